' Shows a student enrolment's absences per subject and time slot within a date range in a grid.
' The user can filter them by date, subject, slot and absence type, switch a row's absence kind by
' clicking, delete an absence or add one. LoadForm_Mine drives the setup: it loads the full record
' list into loaderInicial, fills the grid from it, then builds the four filter combos from that
' same list. Each combo change rebuilds the grid from loaderInicial minus the records
' RemoveRegistos rejects. Deleting calls the absence service, reloads loaderInicial and reapplies
' the filters; adding opens a dialog whose creation event reruns the full setup.
Imports GalmelioDal
Imports Gizmox.WebGUI.Forms
Imports Recorrente = RecorrenteService.Services

Public Class MarcacaoFaltasporDisciplina

    ''' <summary>
    ''' Service instance used here only for deletions in ApagaFalta.
    ''' </summary>
    Dim ServicoFaltas As New RecorrenteService.Services.FaltasService
    ''' <summary>
    ''' Every record for the enrolment and date range as last loaded; the grid, the combo entries
    ''' and the filtering all derive from it, so it must be filled before PreencheCombos or
    ''' PreencheTabelaComFiltros run.
    ''' </summary>
    Dim loaderInicial As New List(Of MarcacaoFaltasDisciplinas)
    ''' <summary>
    ''' True while LoadForm_Mine rebuilds the grid and combos, so the SelectedValueChanged handlers
    ''' fired by data binding don't refilter mid-setup.
    ''' </summary>
    Dim Inicio As Boolean
    Dim _ID_Matricula As Integer

#Region " Membros EM "

    Private _Data_Inicio As DateTime
    Private _Data_Fim As DateTime
    Private _UtilizadorNaoPodeJustificarFaltas As Boolean
#End Region

    ''' <summary>
    ''' Raised after a deletion has been sent and the data reloaded, so the host can react to it.
    ''' </summary>
    Public Event ApagouFalta()

    ''' <summary>
    ''' Enrolment whose absences are loaded; set it, Data_Inicio and Data_Fim before calling
    ''' LoadForm_Mine, which passes all three to the loader.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public Property ID_Matricula() As Integer
        Get
            Return _ID_Matricula
        End Get
        Set(ByVal value As Integer)
            _ID_Matricula = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    Public Property Data_Inicio() As System.DateTime
        Get
            Return _Data_Inicio
        End Get
        Set(ByVal value As System.DateTime)
            _Data_Inicio = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    Public Property Data_Fim() As System.DateTime
        Get
            Return _Data_Fim
        End Get
        Set(ByVal value As System.DateTime)
            _Data_Fim = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    Public Property UtilizadorNaoPodeJustificarFaltas() As Boolean
        Get
            Return _UtilizadorNaoPodeJustificarFaltas
        End Get
        Set(ByVal value As Boolean)
            _UtilizadorNaoPodeJustificarFaltas = value
        End Set
    End Property

    ''' <summary>
    ''' Builds one two-column table (ID, Valor) per filter, each starting with a placeholder row
    ''' whose ID is 0, which RemoveRegistos reads as no filter. A record adds a row to a table only
    ''' the first time its value is seen, so two records on the same date give one date entry.
    ''' </summary>
    Private Sub PreencheCombos()
        Dim DatasTable As New DataTable
        Dim DisciplinasTable As New DataTable
        Dim TemposTable As New DataTable
        Dim FaltasTable As New DataTable

        ' Date IDs are strings because the short date text itself is the value; RemoveRegistos
        ' parses it back with CDate.
        DatasTable.Columns.Add("ID", GetType(String))
        DatasTable.Columns.Add("Valor", GetType(String))
        DatasTable.AcceptChanges()
        DatasTable.Rows.Add("0", "<Datas>")
        DatasTable.AcceptChanges()

        DisciplinasTable.Columns.Add("ID", GetType(Integer))
        DisciplinasTable.Columns.Add("Valor", GetType(String))
        DisciplinasTable.AcceptChanges()
        ' The string "0" is converted to the Integer column type when the row is added.
        DisciplinasTable.Rows.Add("0", "<Disciplinas>")
        DisciplinasTable.AcceptChanges()

        TemposTable.Columns.Add("ID", GetType(Integer))
        TemposTable.Columns.Add("Valor", GetType(String))
        TemposTable.AcceptChanges()
        TemposTable.Rows.Add("0", "<Tempos>")
        TemposTable.AcceptChanges()

        FaltasTable.Columns.Add("ID", GetType(Integer))
        FaltasTable.Columns.Add("Valor", GetType(String))
        FaltasTable.AcceptChanges()
        FaltasTable.Rows.Add("0", "<Faltas>")
        FaltasTable.AcceptChanges()

        Dim DatasLista As New List(Of DateTime)
        Dim DisciplinasLista As New List(Of Integer)
        Dim TemposLista As New List(Of Integer)
        Dim FaltasLista As New List(Of Integer)

        For Each falta As MarcacaoFaltasDisciplinas In loaderInicial
            ' The lists only record which values were already seen; appending repeats to them
            ' afterwards doesn't change the Contains checks.
            If Not DatasLista.Contains(falta.Data) Then
                DatasTable.Rows.Add(falta.Data.ToShortDateString(), falta.Data.ToShortDateString())
            End If
            DatasLista.Add(falta.Data)
            If Not DisciplinasLista.Contains(falta.FK_Disciplina) Then
                DisciplinasTable.Rows.Add(falta.FK_Disciplina, falta.Disciplina)
            End If
            DisciplinasLista.Add(falta.FK_Disciplina)
            If Not TemposLista.Contains(falta.Tempo) Then
                ' Tempo goes in as both ID and text; the Integer ID column converts it, and
                ' RemoveRegistos compares it back as text.
                TemposTable.Rows.Add(falta.Tempo, falta.Tempo)
            End If
            TemposLista.Add(falta.Tempo)
            If Not FaltasLista.Contains(falta.FK_TipoFalta) Then
                FaltasTable.Rows.Add(falta.FK_TipoFalta, falta.Abreviatura_Falta)
            End If
            FaltasLista.Add(falta.FK_TipoFalta)
        Next

        Me.CmbData.DisplayMember = "Valor"
        Me.CmbData.ValueMember = "ID"
        Me.CmbData.DataSource = DatasTable.DefaultView
        Me.CmbData.SelectedIndex = 0

        Dim DisciplinasView As DataView = DisciplinasTable.DefaultView
        ' The sort is set on DefaultView and the combo is bound to that same DefaultView through
        ' .Table, so the ordering carries into the combo.
        DisciplinasView.Sort = "Valor"
        Me.CmbDisciplina.DisplayMember = "Valor"
        Me.CmbDisciplina.ValueMember = "ID"
        Me.CmbDisciplina.DataSource = DisciplinasView.Table.DefaultView
        Me.CmbDisciplina.SelectedIndex = 0

        Dim TemposView As DataView = TemposTable.DefaultView
        TemposView.Sort = "ID"
        Me.CmbTempo.DisplayMember = "Valor"
        Me.CmbTempo.ValueMember = "ID"
        Me.CmbTempo.DataSource = TemposView.Table.DefaultView
        Me.CmbTempo.SelectedIndex = 0

        Me.CmbTipoFalta.DisplayMember = "Valor"
        Me.CmbTipoFalta.ValueMember = "ID"
        Me.CmbTipoFalta.DataSource = FaltasTable.DefaultView
        Me.CmbTipoFalta.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from a clone of loaderInicial filtered by the current combo selections;
    ''' each grid row keeps its record in Tag so clicks and deletion can reach it.
    ''' </summary>
    Private Sub PreencheTabelaComFiltros()
        Me.Cursor = Cursors.WaitCursor
        Me.DGFaltasPorDisciplina.Clear()
        Dim SubLista As New List(Of MarcacaoFaltasDisciplinas)
        SubLista = loaderInicial.Clone()

        ' Drops every record for which RemoveRegistos returns True, that is, every record failing
        ' any active filter.
        SubLista.RemoveAll(AddressOf RemoveRegistos)

        For Each falta As MarcacaoFaltasDisciplinas In SubLista
            Me.DGFaltasPorDisciplina.Rows.Add(falta.Data.ToShortDateString(), falta.Disciplina, falta.Tempo,
                                              falta.FaltasInjustificadas, falta.FaltasJustificadas, falta.FaltasMaterial,
                                              falta.FaltasDisciplinares, 0)
            ' Tag holds the record object; CellClick and ApagaFalta read it back from here.
            Me.DGFaltasPorDisciplina.Rows(Me.DGFaltasPorDisciplina.Rows.Count - 1).Tag = falta
        Next
        Me.DGFaltasPorDisciplina.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
        Me.DGFaltasPorDisciplina.AutoResizeRows()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Predicate for RemoveAll: a filter is active only when its combo value isn't the placeholder
    ''' 0, and the record is dropped if it mismatches any active filter. For example, with date and
    ''' slot left at their placeholders and subject 12 and type 3 selected, a record with subject 12
    ''' and type 5 returns True and is removed, while one with subject 12 and type 3 stays.
    ''' </summary>
    Function RemoveRegistos(ByVal o As MarcacaoFaltasDisciplinas) As Boolean
        Dim resultado As Boolean = False
        ' Dates are compared after parsing the stored short date text back to a DateTime.
        If CStr(CmbData.SelectedValue) <> "0" Then
            If o.Data <> CDate(CmbData.SelectedValue) Then
                resultado = True
            End If
        End If
        If CInt(CmbDisciplina.SelectedValue) <> 0 Then
            If Not o.FK_Disciplina = CInt(CmbDisciplina.SelectedValue) Then
                resultado = True
            End If
        End If

        If CInt(CmbTempo.SelectedValue) <> 0 Then
            If o.Tempo <> CStr(CmbTempo.SelectedValue) Then
                resultado = True
            End If
        End If

        If CInt(CmbTipoFalta.SelectedValue) <> 0 Then
            If Not o.FK_TipoFalta = CInt(CmbTipoFalta.SelectedValue) Then
                resultado = True
            End If
        End If
        Return resultado
    End Function

    ''' <summary>
    ''' Full reload, also used as the handler for AddFalta.FaltaCriada. After an addition the data
    ''' is reloaded and the combos are rebuilt, which returns every filter to its first entry.
    ''' </summary>
    Public Sub LoadForm_Mine()
        Inicio = True
        ' Must precede PreencheCombos, which builds the combo entries from the loaderInicial this
        ' fills.
        FillDGFaltasPorDisciplina()
        PreencheCombos()
        ' Users who may not justify absences get a grid with no editable cells, and CellClick also
        ' exits on read-only cells.
        DGFaltasPorDisciplina.ReadOnly = UtilizadorNaoPodeJustificarFaltas
        ' The add button is shown only to the three user types tested here.
        btAddFalta.Visible = TipoUtilizadorProgramaDirectorTurma Or TipoUtilizadorProgramaInovar Or TipoUtilizadorProgramaAdministrador
        Inicio = False
    End Sub

    ''' <summary>
    ''' Loads the records for ID_Matricula between Data_Inicio and Data_Fim into loaderInicial and
    ''' lists all of them unfiltered.
    ''' </summary>
    Private Sub FillDGFaltasPorDisciplina()
        Me.Cursor = Cursors.WaitCursor
        Me.DGFaltasPorDisciplina.Clear()
        Dim loader As New MarcacaoFaltasDisciplinasLoader
        loaderInicial = loader.LoadFor(ID_Matricula, Data_Inicio, Data_Fim)

        For Each falta As MarcacaoFaltasDisciplinas In loaderInicial
            Me.DGFaltasPorDisciplina.Rows.Add(falta.Data.ToShortDateString(), falta.Disciplina, falta.Tempo,
                                              falta.FaltasInjustificadas, falta.FaltasJustificadas, falta.FaltasMaterial,
                                              falta.FaltasDisciplinares, 0)
            Me.DGFaltasPorDisciplina.Rows(Me.DGFaltasPorDisciplina.Rows.Count - 1).Tag = falta
        Next
        Me.DGFaltasPorDisciplina.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
        Me.DGFaltasPorDisciplina.AutoResizeRows()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DGFaltasPorDisciplina_CellBeginEdit(sender As System.Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGFaltasPorDisciplina.CellBeginEdit
    End Sub

    ''' <summary>
    ''' Clicking one of the four absence-kind columns (3 injustificada, 4 justificada, 5 material, 6
    ''' disciplinar) keeps them mutually exclusive. The other three cells are zeroed and MexeuLinha
    ''' is set to 1. On the record in Tag, the clicked flag is toggled while the other three are
    ''' cleared. For example, a record marked Injustificada that is clicked in column 4 ends with
    ''' only FaltasJustificadas True.
    ''' </summary>
    Private Sub DGFaltasPorDisciplina_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGFaltasPorDisciplina.CellClick
        ' Header clicks give a negative index and read-only cells are skipped, so those clicks
        ' never change the record.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Me.DGFaltasPorDisciplina.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True Then Exit Sub
        ' An empty cell is turned into 0 before the switch so later reads see a number.
        If Me.DGFaltasPorDisciplina.CurrentRow.Cells(e.ColumnIndex).Value Is DBNull.Value Then Me.DGFaltasPorDisciplina.CurrentRow.Cells(e.ColumnIndex).Value = 0
        Dim falta As MarcacaoFaltasDisciplinas = Me.DGFaltasPorDisciplina.Rows(e.RowIndex).Tag
        Select Case e.ColumnIndex
            Case 3 'Falta Injustificada

                Me.DGFaltasPorDisciplina.CurrentRow.Cells(4).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(5).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(6).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells("MexeuLinha").Value = 1

                falta.FaltasInjustificadas = Not falta.FaltasInjustificadas
                falta.FaltasDisciplinares = False
                falta.FaltasMaterial = False
                falta.FaltasJustificadas = False
            Case 5 'Falta Material
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(3).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(4).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(6).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells("MexeuLinha").Value = 1

                falta.FaltasInjustificadas = False
                falta.FaltasDisciplinares = False
                falta.FaltasMaterial = Not falta.FaltasMaterial
                falta.FaltasJustificadas = False
            Case 6 'Falta Disciplinar
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(3).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(4).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(5).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells("MexeuLinha").Value = 1

                falta.FaltasInjustificadas = False
                falta.FaltasDisciplinares = Not falta.FaltasDisciplinares
                falta.FaltasMaterial = False
                falta.FaltasJustificadas = False
            Case 4 'Falta Justificada
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(3).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(5).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells(6).Value = 0
                Me.DGFaltasPorDisciplina.CurrentRow.Cells("MexeuLinha").Value = 1

                falta.FaltasInjustificadas = False
                falta.FaltasDisciplinares = False
                falta.FaltasMaterial = False
                falta.FaltasJustificadas = Not falta.FaltasJustificadas

        End Select
    End Sub

    Private Sub DGFaltasPorDisciplina_DataError(sender As System.Object, e As Gizmox.WebGUI.Forms.DataGridViewDataErrorEventArgs) Handles DGFaltasPorDisciplina.DataError

    End Sub

    ''' <summary>
    ''' Each combo change refilters the grid unless LoadForm_Mine is still setting up or the date
    ''' combo has no selection.
    ''' </summary>
    Private Sub CmbData_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbData.SelectedValueChanged
        If Inicio Or Me.CmbData.SelectedItem Is Nothing Then Exit Sub
        PreencheTabelaComFiltros()
    End Sub

    Private Sub CmbDisciplina_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbDisciplina.SelectedValueChanged
        If Inicio Or Me.CmbData.SelectedItem Is Nothing Then Exit Sub
        PreencheTabelaComFiltros()
    End Sub

    Private Sub CmbTempo_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbTempo.SelectedValueChanged
        If Inicio Or Me.CmbData.SelectedItem Is Nothing Then Exit Sub
        PreencheTabelaComFiltros()
    End Sub

    Private Sub CmbTipoFalta_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbTipoFalta.SelectedValueChanged
        If Inicio Or Me.CmbData.SelectedItem Is Nothing Then Exit Sub
        PreencheTabelaComFiltros()
    End Sub

    ''' <summary>
    ''' Requires a current row; the yes/no prompt is given ApagaFalta as the action to run.
    ''' </summary>
    Private Sub BtApagar_Click(sender As System.Object, e As System.EventArgs) Handles BtApagar.Click
        If DGFaltasPorDisciplina.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou o registo que pretende eliminar.")
            Exit Sub
        End If

        MyMsg.YN("Eliminar a Falta seleccionada ?", New Action(AddressOf ApagaFalta))
    End Sub

    ''' <summary>
    ''' Deletes the current row's record through the service, passing its line key, absence type,
    ''' lesson time id, the user type name and the channel "WEB". It then reloads loaderInicial and
    ''' reapplies the current filters. The combos aren't rebuilt, so their entries still reflect the
    ''' data from before the deletion.
    ''' </summary>
    Private Sub ApagaFalta()
        Me.Cursor = Cursors.WaitCursor
        Dim falta As MarcacaoFaltasDisciplinas = Me.DGFaltasPorDisciplina.Rows(Me.DGFaltasPorDisciplina.CurrentRow.Index).Tag

        ServicoFaltas.ApagaFaltaAluno(falta.PK_LinhaMatriculaFalta, falta.FK_TipoFalta, falta.ID_TempoLectivo, NomeTipoUtilizadorPrograma, "WEB")

        loaderInicial.Clear()

        Dim loader As New MarcacaoFaltasDisciplinasLoader

        loaderInicial = loader.LoadFor(ID_Matricula, Data_Inicio, Data_Fim)

        PreencheTabelaComFiltros()

        ' Raised only after the reload, so a host responding to it sees the updated grid.
        RaiseEvent ApagouFalta()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the add dialog for this enrolment; its FaltaCriada event reruns LoadForm_Mine so the
    ''' new absence appears.
    ''' </summary>
    Private Sub btAddFalta_Click(sender As System.Object, e As System.EventArgs) Handles btAddFalta.Click
        Dim frm As New AddFalta
        frm.PopulateForm(_ID_Matricula)
        ' The handler is attached before ShowDialog so that a creation made in the dialog is not
        ' missed.
        AddHandler frm.FaltaCriada, AddressOf LoadForm_Mine
        frm.ShowDialog()
    End Sub
End Class
