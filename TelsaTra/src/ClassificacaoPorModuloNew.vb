' A user control that shows one discipline's modules with grade, date, equivalence flag and
' administrative approval, lets the user edit them in a grid, and saves or deletes them through
' HabilitacoesServiceNew. PopulateForm fills the grid from the discipline DTO, and each row's Tag
' keeps its module DTO so that Save, RecebeData and the delete path can write back to it. Save
' checks every row, stops on any error, and otherwise persists the valid modules and raises
' GuardouModulosDisciplina. The dirty-warning helper is bound to the save button and grid on Load,
' and it is switched off while the grid is being filled.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Web
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Imports RecEpocaRec = RecorrenteService.Services.InscricaoEpocaRecuperacaoService

Public Class ClassificacaoPorModuloNew
    Inherits UserControlBase

#Region "Vars etc"

    Private sHab As New HabilitacoesServiceNew

    ''' <summary>
    ''' Raised only after a successful save, with the saved module DTOs and the discipline's
    ''' PK_HabilitacoesREcorrenteDisciplina.
    ''' </summary>
    Public Event GuardouModulosDisciplina(listaParaGuardar As List(Of DTOHabilitacaoDisciplinaModulo), pkDisciplinas As Integer)

    Private _rDisciplinas As DTOHabilitacaoDisciplina
    Private _idAluno As Integer

    Private dirtyWarning As New WarningOnDirty

    Private PodeMexerModulos As Boolean = False

#End Region


#Region "Populate"


    ''' <summary>
    ''' Warnings are disabled before the fill and re-enabled after it, so adding the rows does not
    ''' mark the form dirty. The discipline and student id are kept for the later save and delete
    ''' calls.
    ''' </summary>
    Public Sub PopulateForm(rDisciplinas As DTOHabilitacaoDisciplina, idAluno As Integer)

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        DGNotaPorModulo.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.lblNomeDisciplina.Text = rDisciplinas.NomeDisciplina
        Me._rDisciplinas = rDisciplinas
        Me._idAluno = idAluno

        ' Only administrator program users see the delete button.
        btApagaModulo.Visible = UserHelper.TipoUtilizadorProgramaAdministrador

        FillDGNotaPorModulo()

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub


    Public Sub Clean()
        DGNotaPorModulo.Clear()
    End Sub

    Private Sub FillDGNotaPorModulo()

        DGNotaPorModulo.Clear()

        For Each hm In _rDisciplinas.ListaModulos

            Dim sData As String = ""
            ' A date of 1900-01-01 is the "no date" value used across this control, and it is
            ' shown as an empty cell.
            If hm.DataNota <> New DateTime(1900, 1, 1) Then sData = hm.DataNota.ToShortDateString()
            Dim m As String = hm.NomeModulo
            ' Equivalence grades get a trailing asterisk, which matches the footnote label shown
            ' below the grid.
            If hm.NotaEquivalencia Then m += " *"

            DGNotaPorModulo.Rows.Add(m, hm.Nota, sData, hm.NotaEquivalencia, hm.AprovacaoAdm)
            Dim LastRow As DataGridViewRow = DGNotaPorModulo.LastRow()
            LastRow.Cells(0).ToolTipText = hm.NomeModulo
            LastRow.Cells(1).ToolTipText = hm.NomeModulo
            LastRow.Cells(2).ToolTipText = hm.NomeModulo
            LastRow.Cells(3).ToolTipText = "* ao abrigo do Despacho Normativo 1/2008, de 8 de janeiro"
            LastRow.Cells(4).ToolTipText = "Aprovação Administrativa"
            ' The row's Tag holds the live DTO, so edits in Save and RecebeData change the objects
            ' inside _rDisciplinas.ListaModulos.
            LastRow.Tag = hm

            DGNotaPorModulo.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
            DGNotaPorModulo.AutoResizeRows()

        Next

        ' The footnote label is shown only when at least one module has an equivalence grade.
        Label1.Visible = _rDisciplinas.ListaModulos.Where(Function(x) x.NotaEquivalencia).Count > 0

        ' Sorting by module name is safe because each row carries its own DTO in Tag and does not
        ' depend on its index.
        DGNotaPorModulo.Sort(DGNotaPorModulo.Columns(dgtModulo.Name), System.ComponentModel.ListSortDirection.Ascending)

        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default

    End Sub


#End Region

#Region "Save"

    Private Sub Save()

        Dim listaModulosParaGuardar As New List(Of DTOHabilitacaoDisciplinaModulo)
        Dim erro_data As New List(Of String)
        Dim erro_nota As New List(Of String)

        For Each row As DataGridViewRow In DGNotaPorModulo.Rows

            Dim hm As DTOHabilitacaoDisciplinaModulo = row.Tag
            ' ValidateNota runs before ValidateData. A blank or zero grade clears the date cell,
            ' so ValidateData then sees it empty and stores the sentinel date.
            Dim isvalid_nota As Boolean = ValidateNota(hm, row.Cells(dgtNotaModulo.Index), row.Cells(dgtData.Index))

            If Not isvalid_nota Then erro_nota.Add("-" & hm.NomeModulo)
            Dim isvalid_data As Boolean = ValidateData(hm, row.Cells(dgtData.Index))
            If Not isvalid_data Then erro_data.Add("-" & hm.NomeModulo)

            ' Only rows that pass both checks take the checkbox values and join the list to save.
            If isvalid_nota AndAlso isvalid_data Then
                hm.NotaEquivalencia = row.Cells(dgckbNotaPorEquivalencia.Name).Value
                hm.AprovacaoAdm = row.Cells(dgtAA.Name).Value
                listaModulosParaGuardar.Add(hm)
            End If

        Next

        Dim msg As String = ""

        If erro_nota.Any Then
            msg = "Os seguintes módulos têm notas inválidas (devem ser entre 10 e 20):" & Environment.NewLine
            msg &= String.Join(Environment.NewLine, erro_nota.ToArray)
        End If

        If erro_data.Any Then
            msg &= Environment.NewLine & Environment.NewLine & "Os seguintes módulos têm datas inválidas (dd-mm-aaaa):" & Environment.NewLine
            msg &= String.Join(Environment.NewLine, erro_data.ToArray)
        End If

        ' Any error stops the whole save, so nothing is persisted and the form stays in edit mode.
        ' The DTOs of rows that did pass may already hold their new grade and date values.
        If Not String.IsNullOrEmpty(msg) Then
            MyMsg.W(msg)
            dirtyWarning.IsInEditMode = True
            Exit Sub
        End If

        'Grava os novos módulos, mais os seus campos
        sHab.GuardaModulos(listaModulosParaGuardar, UserHelper.NomeTipoUtilizadorPrograma)
        RaiseEvent GuardouModulosDisciplina(listaModulosParaGuardar, _rDisciplinas.PK_HabilitacoesREcorrenteDisciplina)

    End Sub

    ''' <summary>
    ''' A blank cell stores the sentinel date. A parseable date in year 1900 or later is stored and
    ''' written back to the cell as zero-padded day-month-year. Any other value fails.
    ''' </summary>
    Private Function ValidateData(dto As DTOHabilitacaoDisciplinaModulo, cell As DataGridViewCell) As Boolean
        Dim txt As String = cell.Value
        If String.IsNullOrWhiteSpace(txt) Then
            dto.DataNota = New Date(1900, 1, 1)
        Else
            If Not IsDate(txt) Then Return False
            Dim saveDate As Date = CDate(txt)
            If saveDate.Year < 1900 Then Return False
            dto.DataNota = saveDate
            cell.Value = saveDate.To_ddmmyyyy_ZeroPadded
        End If
        Return True
    End Function

    ''' <summary>
    ''' A blank grade or "0" clears both the grade and the date. A numeric grade from 10 to 20 is
    ''' accepted, for example "15" sets Nota to 15. "9", "21" or "abc" fail.
    ''' </summary>
    Private Function ValidateNota(dto As DTOHabilitacaoDisciplinaModulo, cell As DataGridViewCell, cellData As DataGridViewCell) As Boolean
        Dim txt As String = cell.Value

        If String.IsNullOrWhiteSpace(txt) Then
            cell.Value = 0
            dto.Nota = 0
            dto.DataNota = New Date(1900, 1, 1)
            cellData.Value = ""
            Return True
        End If

        If Not IsNumeric(txt) Then Return False

        Dim nota As Integer = CInt(txt)

        If nota = 0 Then
            dto.Nota = 0
            dto.DataNota = New Date(1900, 1, 1)
            cellData.Value = ""
            Return True
        End If

        If nota > 20 Or nota < 10 Then Return False
        dto.Nota = CInt(cell.Value)

        Return True
    End Function

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        Save()
    End Sub

#End Region


    Private Sub DGNotaPorModulo_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGNotaPorModulo.CellBeginEdit

    End Sub


    ''' <summary>
    ''' Sets the date of the current row. Text that is not a date resets the DTO to the sentinel and
    ''' leaves the cell empty.
    ''' </summary>
    Private Sub RecebeData(data As String)

        Dim hm As DTOHabilitacaoDisciplinaModulo = DGNotaPorModulo.CurrentRow.Tag

        If Not IsDate(data) Then
            'nada
            hm.DataNota = New Date(1900, 1, 1)
            Dim sData As String = ""
            If hm.DataNota <> New DateTime(1900, 1, 1) Then sData = hm.DataNota.ToShortDateString()
            DGNotaPorModulo.CurrentRow.Cells(dgtData.Name).Value = sData
            Exit Sub
        End If

        hm.DataNota = CDate(data)
        DGNotaPorModulo.CurrentRow.Cells(dgtData.Name).Value = hm.DataNota.ToShortDateString()

    End Sub

#Region "Apaga Modulo"

    ''' <summary>
    ''' Deletion needs a selected row and must pass the recovery-exam check. The actual removal runs
    ''' only if the user confirms the dialog.
    ''' </summary>
    Private Sub btApagaModulo_Click(sender As Object, e As EventArgs) Handles btApagaModulo.Click

        If DGNotaPorModulo.CurrentRow Is Nothing Then Exit Sub
        If Not VerificaPodeApagar() Then Exit Sub

        MyMsg.YN("Deseja apagar o modulo selecionado?", New Action(AddressOf ApagaModulo))
    End Sub

    ''' <summary>
    ''' Removes the module from the in-memory list, from the service, and from the grid, using the
    ''' row that is current when the confirmation arrives.
    ''' </summary>
    Private Sub ApagaModulo()
        Dim hm As DTOHabilitacaoDisciplinaModulo = DGNotaPorModulo.CurrentRow.Tag
        _rDisciplinas.ListaModulos.Remove(hm)
        sHab.ApagaModulo(hm.PK_HabilitacaoDisciplinaModulo, UserHelper.NomeTipoUtilizadorPrograma, "")
        DGNotaPorModulo.Rows.Remove(DGNotaPorModulo.CurrentRow)
    End Sub

    Private Function VerificaPodeApagar() As Boolean
        Dim hm As DTOHabilitacaoDisciplinaModulo = DGNotaPorModulo.CurrentRow.Tag
        ' Deletion is blocked while the student is enrolled in a recovery-period exam for this
        ' discipline, option group and module.
        If RecEpocaRec.VerificaAlunoInscritoAExameDisciplinaModulo(_idAluno, _rDisciplinas.FK_Disciplina, _rDisciplinas.FK_GrupoOpcaoDisciplinar, hm.FK_Modulo) Then
            MyMsg.W("Não é possível apagar """ & hm.NomeModulo & """, por o aluno estar inscrito a exames de épocas de recuperação ao mesmo.", "AVISO")
            Return False
        End If
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Binds the dirty warning to the save button and makes edits in the grid mark the form dirty.
    ''' </summary>
    Private Sub ClassificacaoPorModuloNew_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {DGNotaPorModulo})
    End Sub

End Class
