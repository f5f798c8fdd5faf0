' Lists the summaries of one joint-class group, for one discipline and professor, in a grid, and
' lets the user create, edit or delete them through a JSumarioAC dialog. The host sets
' idDisciplina, FK_GrupoAulasConjuntas and FK_Professor and then calls PopulateForm, which sets
' the date window and the button visibility and fills the grid. Each grid row keeps its Sumario
' object in Tag, and the handlers read the summary id back from there. Selection is reported
' through SumarioSeleccionadoChanged, where 0 means no summary. For professors at schools that use
' IP ranges, create, edit and delete first check the caller's IP.
Imports System.Collections.Generic
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports GalmelioDestaques
Imports GalmelioDestaques.JSumario
Imports RecorrenteService.Services
Imports RecorrenteService
Imports GalmelioMais.Core.Web.Extensions.UI
Imports GalmelioMais.Core


Public Class RegistoSumariosAC
    Inherits UserControl

    Private ServicoProfessor As New ProfessorService
    Private sAulasConj As New AulasConjuntasServiceNew
    Private ServicoFaltas As New FaltasService
    Private ServicoCurso As New CursoService
    Private ServicoTurma As New TurmaService
    Private ServicoGamaIPs As New GamaIPService
    ''' <summary>
    ''' The date window goes to both the loader and the delete call. It is only set in PopulateForm,
    ''' so FillDGRegistoSumarios must not run before it.
    ''' </summary>
    Private DataInicioSumarios As Date
    Private DataFimSumarios As Date
    ''' <summary>
    ''' This is the first class of the joint group. It is used to look up the professor's active
    ''' start and end dates.
    ''' </summary>
    Private IDPrimeiraTurma As Integer = 0
    Private _NomeDisciplina As String


    ''' <summary>
    ''' Raised with the selected summary id, or with 0 when the grid has no rows.
    ''' </summary>
    Public Event SumarioSeleccionadoChanged(idSumario As Integer)
    <ComponentModel.Browsable(False)>
    Public Property idDisciplina As Integer
    <ComponentModel.Browsable(False)>
    Public Property NomeDisciplina As String
        Set(value As String)
            ' Setting the name refreshes the label at once, so callers need no separate
            ' PopulateLabel call.
            _NomeDisciplina = value
            PopulateLabel()
        End Set
        Get
            Return _NomeDisciplina
        End Get
    End Property

    Public Property FK_GrupoAulasConjuntas As Integer

    Public Property FK_Professor As Integer


    Public Sub PopulateLabel()

        LblDisciplina.Text = NomeDisciplina
    End Sub

    Public Sub PopulateForm()
        BtNovo.Visible = True
        btApagar.Visible = True

        ' This lookup must come before the professor branch, because that branch's date lookups
        ' use IDPrimeiraTurma.
        IDPrimeiraTurma = sAulasConj.DaIDPrimeiraTurmaAulasConjuntas(FK_GrupoAulasConjuntas)

        ' Non-administrators lose the delete button here. For professors, the next branch
        ' overrides this with ProfessorPodeApagarSumario.
        If Not UserHelper.TipoUtilizadorProgramaAdministrador Then btApagar.Visible = False

        If UserHelper.TipoUtilizadorProgramaProfessor Then
            btApagar.Visible = UserHelper.ProfessorPodeApagarSumario
            DataInicioSumarios = ServicoProfessor.DaDataInicioProfessorActivo(FK_Professor, idDisciplina, IDPrimeiraTurma)
            DataFimSumarios = ServicoProfessor.DaDataTermoProfessorActivo(FK_Professor, idDisciplina, IDPrimeiraTurma)
        Else
            ' Other users get the whole school year, from 1 September of year Y to 31 August of
            ' Y+1. In the second line, + binds tighter than &, so the year is incremented before
            ' it is joined to the string.
            DataInicioSumarios = Utils.CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro)
            DataFimSumarios = Utils.CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1)
        End If


        FillDGRegistoSumarios()

        ' The first row is selected, and its cell 1 (the date) is made current, so the host always
        ' receives an initial selection.
        If DGRegistoSumarios.Rows.Count <> 0 Then

            DGRegistoSumarios.CurrentCell = DGRegistoSumarios.Rows(0).Cells(1)
            DGRegistoSumarios.CurrentRow.Selected = True
            Dim sumar As Sumario
            sumar = DGRegistoSumarios.Rows(0).Tag
            Dim idSumario As Integer
            idSumario = sumar.idSumario

            RaiseEvent SumarioSeleccionadoChanged(idSumario)

        Else
            RaiseEvent SumarioSeleccionadoChanged(0)
        End If
    End Sub


    ''' <summary>
    ''' Clears and reloads the grid for the current window, discipline, group and professor. The
    ''' columns are id, date text, attachment flag and text, and cell 2 gets a tooltip that matches
    ''' the flag.
    ''' </summary>
    Public Sub FillDGRegistoSumarios()

        Me.Cursor = Cursors.WaitCursor
        DGRegistoSumarios.Clear()

        For Each sumar As Sumario In New SumariosLoader().LoadFromAulasConjuntas(DataInicioSumarios, DataFimSumarios, idDisciplina, FK_GrupoAulasConjuntas, FK_Professor)
            DGRegistoSumarios.Rows.Add(sumar.idSumario, sumar.Data_Texto, sumar.TemAnexos, sumar.TextoSumario)
            Dim row As DataGridViewRow = DGRegistoSumarios.LastRow
            row.Tag = sumar
            If sumar.TemAnexos Then
                row.Cells(2).ToolTipText = "Este sumário tem anexos."
            Else
                row.Cells(2).ToolTipText = "Este sumário não tem anexos."
            End If
        Next
        ' Wrapping plus AutoResizeRows lets long summary texts show in full height.
        DGRegistoSumarios.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        DGRegistoSumarios.AutoResizeRows()
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub DGRegistoSumarios_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGRegistoSumarios.CellBeginEdit


    End Sub

    Private Sub DGRegistoSumarios_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGRegistoSumarios.CellClick
        ' A RowIndex of -1 is the header row, which has no Sumario in Tag.
        If e.RowIndex <> -1 Then
            Dim sumar As Sumario
            sumar = DGRegistoSumarios.Rows(e.RowIndex).Tag
            Dim idSumario As Integer
            idSumario = sumar.idSumario

            RaiseEvent SumarioSeleccionadoChanged(idSumario)
        End If
    End Sub


    Private Sub BtNovo_Click(sender As Object, e As EventArgs) Handles BtNovo.Click

        If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.EscolaUsaGamaIPS Then
            If Not ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)) Then
                MyMsg.W("Este computador (IP) não tem permissão para fazer Sumários.")
                Exit Sub
            End If
        End If

        ' Without a discipline the dialog could not be filled, so the user is warned and nothing
        ' opens.
        If idDisciplina = 0 Then
            MyMsg.W("Não seleccionou a Disciplina.")
            Exit Sub
        End If

        Dim jsumario As New JSumarioAC

        ' An id of 0 tells the dialog to create a new summary instead of loading one.
        jsumario.idSumario = 0
        jsumario.FK_Disciplina = idDisciplina
        jsumario.fk_GrupoAulasConjuntas = FK_GrupoAulasConjuntas
        jsumario.FK_Professor = FK_Professor
        jsumario.NomeDisciplina = LblDisciplina.Text

        jsumario.PopulateForm()
        ' The handler is attached before ShowDialog so that a save reloads the grid and selects
        ' the saved row.
        AddHandler jsumario.GravouDados, AddressOf CriouNovoSumario
        jsumario.ShowDialog()


    End Sub
    ''' <summary>
    ''' Reloads the grid and then searches the rows for the saved id. If no row matches, for example
    ''' because the summary falls outside the date window, no selection event is raised.
    ''' </summary>
    Private Sub CriouNovoSumario(IDSumar As Integer)
        Me.Cursor = Cursors.WaitCursor
        FillDGRegistoSumarios()

        For Each dgr As DataGridViewRow In DGRegistoSumarios.Rows

            Dim sumar As Sumario
            sumar = dgr.Tag
            If sumar.idSumario = IDSumar Then
                dgr.Selected = True
                DGRegistoSumarios.CurrentCell = dgr.Cells(1)

                RaiseEvent SumarioSeleccionadoChanged(sumar.idSumario)
                Me.Cursor = Cursors.Default
                Exit For
            End If
        Next
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub DGRegistoSumarios_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGRegistoSumarios.CellDoubleClick


        ' The IP check runs only when a row exists to open.
        If DGRegistoSumarios.CurrentRow Is Nothing = False Then

            If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.EscolaUsaGamaIPS Then
                If Not ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)) Then
                    MyMsg.W("Este computador (IP) não tem permissão para alterar Sumários.")
                    Exit Sub
                End If
            End If


            Dim sumar As Sumario
            sumar = DGRegistoSumarios.CurrentRow.Tag
            Dim jsumario As New JSumarioAC
            jsumario.idSumario = sumar.idSumario
            jsumario.FK_Disciplina = idDisciplina
            jsumario.fk_GrupoAulasConjuntas = FK_GrupoAulasConjuntas
            jsumario.FK_Professor = FK_Professor
            jsumario.NomeDisciplina = LblDisciplina.Text

            jsumario.PopulateForm()
            ' Both handlers are attached. ActualizouDados patches the current row in place, while
            ' GravouDados reloads the grid and reselects the row.
            AddHandler jsumario.ActualizouDados, AddressOf ActualizaDadosSumario
            AddHandler jsumario.GravouDados, AddressOf CriouNovoSumario
            jsumario.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Updates the current row without reloading. The attachment flag is recomputed by loading the
    ''' document record for this summary, where IsNew False means one exists. This relies on
    ''' CurrentRow still being the row that was edited.
    ''' </summary>
    Private Sub ActualizaDadosSumario(Texto As String)

        Dim row As DataGridViewRow = DGRegistoSumarios.CurrentRow
        Dim sumar As Sumario
        sumar = row.Tag
        Dim ds As New GalmelioDal.DALIMAGENS.DocumentosSumariosRecorrente(GalmelioDal.DALIMAGENS.DocumentosSumariosRecorrente.Columns.Fk_Sumario, sumar.idSumario)
        Dim Anexos As Boolean = Not ds.IsNew
        sumar.TextoSumario = Texto
        sumar.TemAnexos = Anexos
        row.Cells(2).Value = Anexos
        row.Cells(3).Value = Texto

    End Sub

    ''' <summary>
    ''' The checks run in order: selection, then ownership and IP for professors, then recorded
    ''' absences. Confirmation is asked only after all of them pass.
    ''' </summary>
    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If DGRegistoSumarios.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou o sumário que pretende apagar.")
            Exit Sub
        End If

        Dim sumar As Sumario
        sumar = DGRegistoSumarios.CurrentRow.Tag

        ' The stored summary is loaded so its owner, date and lesson time are read from the saved
        ' record rather than from the grid.
        Dim sSumar As New TelsaTraDAL.DAL.ProfessorSumario(sumar.idSumario)

        If UserHelper.TipoUtilizadorProgramaProfessor Then
            If sSumar.Fk_Professor <> FK_Professor Then
                MyMsg.W("Não é possivel apagar um sumário feito por outro docente.")
                Exit Sub
            End If

            If UserHelper.EscolaUsaGamaIPS Then
                If Not ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)) Then
                    MyMsg.W("Este computador (IP) não tem permissão para apagar Sumários.")
                    Exit Sub
                End If
            End If
        End If

        Dim id_ofertaturno As New List(Of Integer)
        ' The offer/shift ids linked to the joint summary let the absence lookup cover every class
        ' in the group on that day and lesson time.
        id_ofertaturno = sAulasConj.DaListaIDOfertaTurnoSumarioAulasConjuntas(sSumar.SumarioAulasConjuntas)

        Dim PKAlunosFaltaram As List(Of Integer) = ServicoFaltas.DaListaPKAlunosFaltaramDiaTempoLectivoDisciplina(sSumar.DataSumario.Date, sSumar.Fk_TempoLectivo, id_ofertaturno)

        If PKAlunosFaltaram.Count <> 0 Then
            Dim strProcessos As String = ""

            ' The process numbers are joined with ", ". For example, three students with 101, 102
            ' and 103 give "101, 102, 103".
            For i = 0 To PKAlunosFaltaram.Count - 1
                Dim ia As New GalmelioDal.DALIDENT.IdentAluno(PKAlunosFaltaram(i))
                If Trim(strProcessos) = "" Then
                    strProcessos = ia.NumeroProcesso
                Else
                    strProcessos = strProcessos & ", " & ia.NumeroProcesso
                End If
            Next

            MyMsg.W("Não é possível apagar o sumário porque existem faltas associadas :" & vbCrLf & _
                         "  Processo(s) : " & strProcessos)
            Exit Sub
        End If


        ' ApagaSumario runs as the callback, so deletion happens only when the user answers yes.
        MyMsg.YN("Apagar sumário seleccionado.", AddressOf ApagaSumario)

    End Sub

    ''' <summary>
    ''' Reads CurrentRow again when the user confirms. It passes the date window, the user id, a
    ''' "name (type)" description and the caller IP to the delete call, then reloads the grid.
    ''' </summary>
    Private Sub ApagaSumario()
        Me.Cursor = Cursors.WaitCursor

        Dim sumar As Sumario
        sumar = DGRegistoSumarios.CurrentRow.Tag
        sAulasConj.ApagaSumarioAulasConjuntasWeb(sumar.idSumario, DataInicioSumarios, DataFimSumarios, UserHelper.IDUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma & " (" & UserHelper.TipoTipoUtilizadorPrograma & ")", GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
        FillDGRegistoSumarios()

        ' After a delete that empties the list, the selection event is raised with 0.
        If DGRegistoSumarios.Rows.Count <> 0 Then

            DGRegistoSumarios.CurrentCell = DGRegistoSumarios.Rows(0).Cells(1)
            DGRegistoSumarios.CurrentRow.Selected = True
            Dim sumar1 As Sumario
            sumar1 = DGRegistoSumarios.Rows(0).Tag

            RaiseEvent SumarioSeleccionadoChanged(sumar1.idSumario)
        Else
            RaiseEvent SumarioSeleccionadoChanged(0)
        End If


        Me.Cursor = Cursors.Default
    End Sub
End Class
