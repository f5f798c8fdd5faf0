' A window for choosing a subject, date, time, room, observation and output format, which lists
' that subject's students in a grid with a selection column and raises SelecionouOpcoes with only
' the checked students. On load it fills the subject and observation combos. Picking a subject, or
' pressing the all-students button, reloads the grid. Saving validates the input, builds a
' filtered copy of the grid's table, stamps the room on the chosen rows and clears the selection.
' The _preencheuDisciplinas flag stops grid reloads while the subject combo is being bound.
Imports System.Linq
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Ext
Imports Agenda

Public Class JEscolhe_Disciplina_DataHoraSala_PDFouDOC

    Public Event SelecionouOpcoes(data As DateTime, hora As String, sala As String, dt As DataTable, disciplina As String, ano As Integer, modulos As String, tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, idObs As String)
    Dim sImp As New RecorrenteService.Services.ImpressoesServicesNew
    ''' <summary>
    ''' Kept False while the subject combo is bound, so the SelectedValueChanged events raised by
    ''' binding do not load students.
    ''' </summary>
    Dim _preencheuDisciplinas As Boolean

    Private Sub JEscolhe_Disciplina12ano_DataHoraSala_PDFouDOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.rbtPDF.Checked = True
        Me.dtpData.Value = Now
        Me.mtxtHora.Text = Now.ToShortTimeString
        PreencheDisciplinas()
        PreencheComboObs()
    End Sub

    Private Sub PreencheComboObs()

        ' Datasource temporaria...
        ' Para combo
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()
        ' The first row lets the user choose no observation, shown as "<Vazio>".
        dt.Rows.Add("", "<Vazio>")
        Dim lObs As List(Of RecorrenteService.GestorDeObservacoes.Observacoes) = (New RecorrenteService.GestorDeObservacoes).GetObservacoesDisponiveis
        For Each obs As RecorrenteService.GestorDeObservacoes.Observacoes In lObs
            dt.Rows.Add(obs.GuidID, obs.Designacao)
        Next
        Me.cmbObs.SetDataSource(dt, "Key", "Value")

    End Sub
    Private Sub PreencheDisciplinas()
        Dim dtCBo As New DataTable
        dtCBo.Columns.Add("PK_Disciplina", GetType(Integer))
        dtCBo.Columns.Add("Disciplina", GetType(String))
        dtCBo.AcceptChanges()

        For Each l As RecorrenteService.DALDTOs.DTODisciplinaParaImpressao In sImp.DaListaDisciplinasEmCursoNaoOficial(True)
            dtCBo.Rows.Add(l.IDDisciplina, l.Nome)
        Next
        dtCBo.AcceptChanges()
        _preencheuDisciplinas = False
        Me.cmbDisciplina.DataSource = dtCBo.DefaultView
        Me.cmbDisciplina.DisplayMember = "Disciplina"
        Me.cmbDisciplina.ValueMember = "PK_Disciplina"
        ' Starting with no subject selected makes BadDataOn refuse to save until the user picks
        ' one.
        Me.cmbDisciplina.SelectedIndex = -1
        _preencheuDisciplinas = True
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
        DisposeHandlers()
    End Sub

    ''' <summary>
    ''' Returns True when the input is invalid, after warning the user. The date must fall between
    ''' the active school year's first-period start and third-period end, and a subject must be
    ''' chosen. Only the first failing check is reported.
    ''' </summary>
    Private Function BadDataOn() As Boolean
        Dim err As New Dictionary(Of String, Boolean)

        If Not Utils.VerificaDataEntreLimites(Me.dtpData.Value, UserHelper.AnoLectivoInicio1Periodo, UserHelper.AnoLectivoFim3Periodo, False) Then
            MyMsg.W("A data não pode estar fora do alcance do ano lectivo ativo.")
        ElseIf Me.cmbDisciplina.SelectedItem Is Nothing Then
            MyMsg.W("Não selecionou a disciplina.")
        Else
            Return False
        End If
        Return True
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If BadDataOn() Then Exit Sub

        Dim tipo As GalmelioMais.Core.Shared.DownloadContentType = Nothing
        Dim extensao As String = ""

        ' Select Case True takes the first checked radio button. If none were checked, tipo would
        ' stay Nothing and extensao empty. Load checks PDF so a format is normally set.
        Select Case True
            Case Me.rbtPDF.Checked
                tipo = GalmelioMais.Core.Shared.DownloadContentType.Pdf
                extensao = ".pdf"
            Case Me.rbtDoc.Checked
                tipo = GalmelioMais.Core.Shared.DownloadContentType.Word
                extensao = ".doc"
            Case Me.rbtExcel.Checked
                tipo = GalmelioMais.Core.Shared.DownloadContentType.Excel
                extensao = ".xls"
        End Select

        Dim sala As String = Me.txtSala.Text
        Dim dis As String = Me.cmbDisciplina.GetItemText(Me.cmbDisciplina.SelectedItem)
        Dim _dt As DataTable = Me.DGAlunos.DataSource
        ' The copy is what the event receives, so removing unselected rows from it leaves the
        ' grid's own table intact.
        Dim dt As DataTable = _dt.Copy

        dt.Rows.RemoveRange(dt.Select("Sel = False"))
        dt.AcceptChanges()

        ' In the grid's table each sent row gets the room with a trailing semicolon (room "B12"
        ' becomes "B12;") and is unchecked, so the next save starts with nothing selected.
        Dim todos = _dt.Select("Sel = True")
        For Each drO In todos
            drO.Item("Sala") = sala & ";"
            drO.Item("Sel") = False
            drO.AcceptChanges()
        Next

        ' Unchecking the box raises CheckStateChanged, which writes False into every row's Sel and
        ' rebinds the grid.
        Me.ckbTodos.Checked = False

        RaiseEvent SelecionouOpcoes(Me.dtpData.Value,
                               Me.mtxtHora.Text,
                               sala,
                               dt,
                               dis,
                               0,
                               Me.txtModulos.Text,
                               tipo,
                               extensao,
                               CStr(Me.cmbObs.SelectedValue))

    End Sub

    Private Sub DisposeHandlers()
        ' SelecionouOpcoesEvent is the event's backing delegate; each handler in its invocation
        ' list is detached in turn.
        If Me.SelecionouOpcoesEvent IsNot Nothing Then
            For Each d As SelecionouOpcoesEventHandler In Me.SelecionouOpcoesEvent.GetInvocationList
                RemoveHandler Me.SelecionouOpcoes, d
            Next
        End If
    End Sub

    Private Sub cmbDisciplina_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbDisciplina.SelectedValueChanged
        If Me.cmbDisciplina.SelectedValue IsNot Nothing AndAlso _preencheuDisciplinas Then
            Dim idD As Integer = CInt(Me.cmbDisciplina.SelectedValue)
            PreencheAlunos(idD)
        End If
    End Sub

    Private Sub btTodos_Click(sender As Object, e As EventArgs) Handles btTodos.Click
        ' Passes 0 instead of a subject id to the student query.
        PreencheAlunos(0)
    End Sub

    Private Sub PreencheAlunos(idDisciplina As Integer)
        ' Resets the select-all box before the new student list is shown.
        Me.ckbTodos.Checked = False

        Dim dt As DataTable = sImp.ImprimirMapa24(idDisciplina, UserHelper.AnoLectivoInteiro, UserHelper.AnoLectivoPeriodoActivo)
        ' Sala and Sel are added to the query result, then filled through SetValue, because
        ' btnSave_Click filters and writes on these columns.
        dt.Columns.Add("Sala", GetType(String))
        dt.Columns.Add("Sel", GetType(Boolean))
        dt.AcceptChanges()

        dt.SetValue("Sala", "")
        dt.SetValue("Sel", False)

        ' The grid is unbound and cleared before rebinding. With AutoGenerateColumns off it keeps
        ' its designer columns.
        Me.DGAlunos.DataSource = Nothing
        Me.DGAlunos.Rows.Clear()
        Me.DGAlunos.AutoGenerateColumns = False
        Me.DGAlunos.DataSource = dt
        Me.DGAlunos.Update()
    End Sub

    Private Sub ckbTodos_CheckStateChanged(sender As Object, e As EventArgs) Handles ckbTodos.CheckStateChanged
        ' The select-all state is written into Sel, and the grid is rebound so the checkboxes show
        ' the new values.
        Dim b As Boolean = Me.ckbTodos.Checked
        Dim dt As DataTable = Me.DGAlunos.DataSource
        dt.SetValue("Sel", b)
        Me.DGAlunos.DataSource = Nothing
        Me.DGAlunos.Rows.Clear()
        Me.DGAlunos.AutoGenerateColumns = False
        Me.DGAlunos.DataSource = dt
        Me.DGAlunos.Update()
    End Sub

End Class
