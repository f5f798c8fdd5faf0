' Lets the user switch a curricular offering between paired discipline codes and option groups,
' then repoints it to the matching curriculum-matrix row. PopulateForm must run first: it stores
' the DTO and ticks radio buttons from its codes. The save handler turns the ticked buttons back
' into codes, searches the same course's matrix rows for that discipline and group, and saves the
' offering. If nothing matches, it warns and changes nothing.
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL
Imports Gizmox.WebGUI.Forms

Public Class JConfigTipo
    ''' <summary>
    ''' Set by PopulateForm and read by BtGravar_Click, so saving before PopulateForm has run has no
    ''' DTO to work from.
    ''' </summary>
    Dim c As DTODisciplinasDaTurma


    Public Sub PopulateForm(c As DTODisciplinasDaTurma)
        Me.c = c
        ' Codes not listed here leave both type buttons as they were.
        Select Case c.FK_Disciplina
            Case 17, 274, 331, 339
                rbtContinuacao.Checked = True
            Case 20, 275, 333, 401
                rbtIniciacao.Checked = True
        End Select

        Select Case c.FK_GrupoOpcaoDisciplinar
            Case 21
                rbtGeral.Checked = True
            Case 24
                rbtEsp1.Checked = True
            Case 43
                rbtEsp2.Checked = True
        End Select
    End Sub


    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        ' When no group button is ticked, grupo stays 0 and the query then looks for a row with
        ' group 0.
        Dim grupo As Integer = 0
        If rbtGeral.Checked Then grupo = 21
        If rbtEsp1.Checked Then grupo = 24
        If rbtEsp2.Checked Then grupo = 43

        Dim disciplina As Integer = 0
        ' Each Case pairs a continuation code with its initiation code, so the choice can only
        ' swap within the current pair; for example, current 274 with Iniciação ticked gives 275.
        Select Case c.FK_Disciplina
            Case 17, 20
                If rbtIniciacao.Checked Then disciplina = 20
                If rbtContinuacao.Checked Then disciplina = 17
            Case 274, 275
                If rbtIniciacao.Checked Then disciplina = 275
                If rbtContinuacao.Checked Then disciplina = 274
            Case 331, 333
                If rbtIniciacao.Checked Then disciplina = 333
                If rbtContinuacao.Checked Then disciplina = 331
            Case 339, 401
                If rbtIniciacao.Checked Then disciplina = 401
                If rbtContinuacao.Checked Then disciplina = 339
        End Select

        Dim ocId As Integer = c.PK_OfertaCurricular
        Dim oc As New OfertaCurricular(ocId)
        ' The existing matrix row provides the course, so the lookup stays within the same course.
        Dim mc As New MatrizCurricular(oc.Fk_MatrizCurricular)

        Dim matrizc = DB.Select().From(MatrizCurricular.Schema) _
        .Where(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(disciplina) _
        .And(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupo) _
        .And(MatrizCurricular.Columns.Fk_Curso).IsEqualTo(mc.Fk_Curso) _
        .ExecuteAsCollection(Of MatrizCurricularCollection)()

        If matrizc.Count = 0 Then
            MyMsg.W("Não pode alterar a disciplina selecionada para as opções escolhidas.")
            Exit Sub
        End If

        ' When several rows match, the first one returned is used.
        oc.Fk_MatrizCurricular = (matrizc.First).Pk_MatrizCurricular
        oc.Save(UserHelper.NomeTipoUtilizadorPrograma)
        Me.Close()
        Me.Dispose()
        ' The warning is shown after the form closes.
        MyMsg.W("Para visualizar a alteração, deve sair e entrar novamente no programa.")
    End Sub
End Class
