' Shows a day-by-day list of events for the class in idTurmaSelec, filtered by event category,
' date range, student and subject. The caller sets idTurmaSelec and idProfessorSelec, then calls
' PopulateForm. PopulateForm resets the dates, fills the combos and calls FillMe once. FillMe
' queries servicoEventos and rebuilds flowEventos. The combo and date handlers call FillMe again
' when a filter changes. Three flags coordinate this: inicio mutes the combo handlers while the
' form is being populated, each combo's Tag keeps the value last loaded, and allowDateChanged
' stops the date handler from re-entering itself.
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports Gizmox.WebGUI.Forms
Imports System.Drawing

Public Class MenuEventos
#Region "Declaration"
    ''' <summary>
    ''' servicoTurma feeds the student and subject combos; servicoEventos supplies the events that
    ''' FillMe renders.
    ''' </summary>
    Dim servicoTurma As New RecorrenteService.Services.TurmaService
    Dim servicoEventos As New RecorrenteService.Services.EventosService
#End Region
#Region "Properties"
    ''' <summary>
    ''' A value of 0 means no class is selected; PopulateForm and btnRefresh then clear the list
    ''' instead of querying.
    ''' </summary>
    Private _idTurmaSelec As Integer
    <System.ComponentModel.Browsable(False)>
    Public Property idTurmaSelec() As Integer
        Get
            Return _idTurmaSelec
        End Get
        Set(ByVal Value As Integer)
            _idTurmaSelec = Value
        End Set
    End Property
    Private _idProfessorSelec As Integer
    <System.ComponentModel.Browsable(False)>
    Public Property idProfessorSelec() As Integer
        Get
            Return _idProfessorSelec
        End Get
        Set(ByVal Value As Integer)
            _idProfessorSelec = Value
        End Set
    End Property
    ''' <summary>
    ''' True only while PopulateForm runs, so refilling combos there does not trigger a FillMe for
    ''' each change.
    ''' </summary>
    Private inicio As Boolean
    ''' <summary>
    ''' The category combo is built from an enum and does not depend on idTurmaSelec, so it is
    ''' filled once per instance.
    ''' </summary>
    Private filledCmb As Boolean
    ''' <summary>
    ''' DateWasChanged assigns the pickers itself, which raises ValueChanged again; this flag makes
    ''' those nested calls do nothing.
    ''' </summary>
    Private allowDateChanged As Boolean = True
#End Region
#Region "Methods"
    ''' <summary>
    ''' Builds the blue header bar placed above each day's events. For day 5 of a month the text
    ''' reads "&lt;weekday&gt; / 5 &lt;month name&gt; de &lt;year&gt;", using the Utils name
    ''' helpers.
    ''' </summary>
    Private Function GetPanel(data As Date) As Panel
        Dim resultado As New Panel
        resultado.Dock = DockStyle.Top
        resultado.BackColor = Color.FromArgb(38, 87, 250)
        resultado.Height = 23

        Dim lbl As New Label
        lbl.Dock = DockStyle.Fill
        lbl.BackColor = Color.Transparent
        lbl.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl.ForeColor = Color.White
        lbl.Size = New Drawing.Size(984, 23)
        lbl.Text = Utils.DaDiaSemana(data, True) & " / " & data.Day & " " & Utils.DaNomeMes(data.Month, False) & " de " & data.Year
        lbl.TextAlign = ContentAlignment.MiddleLeft
        lbl.Margin = New Padding(5, 0, 5, 0)
        resultado.Controls.Add(lbl)

        Return resultado

    End Function
    Public Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor
        Me.inicio = True
        If Me.idTurmaSelec = 0 Then
            CleanMe(True)
        Else
            ' Handlers are detached while the default range is set; otherwise each assignment
            ' would run DateWasChanged and a separate FillMe.
            RemoveHandler Me.dtpInicio.ValueChanged, AddressOf DateWasChanged
            RemoveHandler Me.dtpTermo.ValueChanged, AddressOf DateWasChanged
            ' The default window runs from 30 days before today up to today.
            Me.dtpInicio.Value = DateAndTime.Now.Date.Subtract(New TimeSpan(30, 0, 0, 0))
            Me.dtpTermo.Value = DateAndTime.Now.Date
            AddHandler Me.dtpInicio.ValueChanged, AddressOf DateWasChanged
            AddHandler Me.dtpTermo.ValueChanged, AddressOf DateWasChanged

            PreencheCmbAluno()
            PreencheCmbDisciplina()
        End If

        ' Runs on the first call even when idTurmaSelec is 0, so FillMe always has a category
        ' value to read.
        If Me.filledCmb = False Then
            Me.PreencheCmbClasses()
        End If

        FillMe()

        Me.inicio = False
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Disposes the header panels and ListaEventos controls before clearing them, rather than only
    ''' detaching them; cleanAll also unbinds the student and subject combos.
    ''' </summary>
    Private Sub CleanMe(ByVal cleanAll As Boolean)
        Me.flowEventos.DisposeChildren
        Me.flowEventos.Controls.Clear()
        If cleanAll Then
            Me.cmbAluno.DataSource = Nothing
            Me.cmbDisciplina.DataSource = Nothing
        End If
    End Sub
    Private Sub PreencheCmbClasses()
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(Integer))
        dt.Columns.Add("Classe", GetType(String))
        dt.AcceptChanges()

        dt.Rows.Add(-1, "<Vista Geral>") ' -1 Vista Geral e nao null, ja que no codigo a seguir eu testo para verificar se existe alguma coisa selecionada

        ' Adds one row per enum value, keyed by the enum value, with its GetDescription text
        ' shown.
        For Each cmb As RecorrenteService.Services.UtilService.ClassesEventos In System.Enum.GetValues(GetType(RecorrenteService.Services.UtilService.ClassesEventos))
            dt.Rows.Add(cmb, cmb.GetDescription)
        Next
        dt.AcceptChanges()
        Gui.FillCombo(Me.cmbClasses, dt, "Classe", "Key")
        Me.filledCmb = True
    End Sub
    Private Sub PreencheCmbAluno()
        Dim dt As New DataTable
        dt.Columns.Add("PkAluno", GetType(Integer))
        dt.Columns.Add("PkMatricula", GetType(Integer))
        dt.Columns.Add("Aluno", GetType(String))

        dt.AcceptChanges()
        dt.Rows.Add(0, 0, "<Todos>")

        For Each al As RecorrenteService.DALDTOs.DTOListaAlunosDirectorTurma In Me.servicoTurma.DaListaAlunosTurma(Me.idTurmaSelec)
            ' PkMatricula is stored in the table, but the combo's value member is PkAluno.
            dt.Rows.Add(al.FK_Aluno, al.IDMatricula, al.NomeAluno)
        Next
        dt.AcceptChanges()
        Gui.FillCombo(Me.cmbAluno, dt.Sort("Aluno", True), "Aluno", "PkAluno")
    End Sub
    Private Sub PreencheCmbDisciplina()
        Dim dt As New DataTable
        dt.Columns.Add("PkOfertaCurricular", GetType(Integer))
        dt.Columns.Add("Disciplina", GetType(String))

        dt.AcceptChanges()
        dt.Rows.Add(0, "<Todas>")

        For Each dis As RecorrenteService.DALDTOs.DTODisciplinasTurma In Me.servicoTurma.DaListaDisciplinasTurma(Me.idTurmaSelec, UserHelper.ValorFormulaParaMinutosTempoLectivo)
            ' Subjects whose Pk_Disciplina is 323 are left out of the filter list.
            If dis.Pk_Disciplina <> 323 Then
                dt.Rows.Add(dis.Pk_OfertaCurricular, dis.NomeExtenso)
            End If
        Next
        dt.AcceptChanges()
        Gui.FillCombo(Me.cmbDisciplina, dt, "Disciplina", "PkOfertaCurricular")
    End Sub
#End Region
#Region "Events"
    Private Sub cmbClasses_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbClasses.SelectedValueChanged
        ' Tag keeps the value last loaded, so re-selecting the same category does not reload; Tag
        ' is updated only after FillMe returns.
        If Me.inicio OrElse Me.cmbClasses.SelectedItem Is Nothing OrElse Me.idTurmaSelec = 0 Then Return
        If Me.cmbClasses.SelectedValue.Equals(Me.cmbClasses.Tag) = False Then
            FillMe()
            Me.cmbClasses.Tag = Me.cmbClasses.SelectedValue
        End If
    End Sub
    ''' <summary>
    ''' Reads every filter, makes one DaEventos call, then groups the results by calendar date. For
    ''' each distinct date, in first-appearance order, it adds one header followed by that date's
    ''' events. Events at 09:00 and 14:00 on the same day share one header, because only .Date is
    ''' compared.
    ''' </summary>
    Private Sub FillMe()
        Me.Cursor = Cursors.WaitCursor
        Me.CleanMe(False)

        ' "<Vista Geral>" (-1) is cast to the enum as well, so DaEventos receives -1 as the
        ' category.
        Dim classe As RecorrenteService.Services.UtilService.ClassesEventos = CType(CInt(Me.cmbClasses.SelectedValue), RecorrenteService.Services.UtilService.ClassesEventos)
        Dim lst As List(Of RecorrenteService.DALDTOs.DTOEvento) = Me.servicoEventos.DaEventos(UserHelper.IDDaEscola, Me.idTurmaSelec, Me.idProfessorSelec, UserHelper.AnoLectivoInteiro, classe, Me.dtpInicio.Value, Me.dtpTermo.Value, CInt(Me.cmbAluno.SelectedValue), CInt(Me.cmbDisciplina.SelectedValue), UserHelper.ConfigTotalFaltasPorAnoLectivo)

        For Each data As Date In (From x As RecorrenteService.DALDTOs.DTOEvento In lst Select x.Data.Date).Distinct
            Me.flowEventos.Controls.Add(Me.GetPanel(data))
            For Each envento As RecorrenteService.DALDTOs.DTOEvento In lst.FindAll(
                Function(x As RecorrenteService.DALDTOs.DTOEvento)
                    Return x.Data.Date = data.Date
                End Function)

                Dim nv As New ListaEventos(envento.Texto, envento.TextoAdicional)
                nv.Dock = DockStyle.Top
                Me.flowEventos.Controls.Add(nv)
            Next
        Next

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Clamps the start to no earlier than AnoLectivoInicio1Periodo and the end to no later than
    ''' AnoLectivoFim3Periodo. If the start then comes after the end, both are reset to that full
    ''' range and a warning is shown. Only the outer call reaches FillMe.
    ''' </summary>
    Private Sub DateWasChanged(sender As Object, e As EventArgs)
        If Me.allowDateChanged Then
            Me.allowDateChanged = False
            If Me.dtpInicio.Value.Date < UserHelper.AnoLectivoInicio1Periodo.Date Then
                Me.dtpInicio.Value = UserHelper.AnoLectivoInicio1Periodo
            End If

            If Me.dtpTermo.Value.Date > UserHelper.AnoLectivoFim3Periodo.Date Then Me.dtpTermo.Value = UserHelper.AnoLectivoFim3Periodo

            ' This compares full DateTime values, including time of day, unlike the two clamps
            ' above, which compare .Date.
            If Me.dtpInicio.Value > Me.dtpTermo.Value Then
                Me.dtpInicio.Value = UserHelper.AnoLectivoInicio1Periodo
                Me.dtpTermo.Value = UserHelper.AnoLectivoFim3Periodo
                MyMsg.W("Data de inicio não pode ser maior que a data de termo.")
            End If

            Me.allowDateChanged = True
            Me.FillMe()
        End If
    End Sub
    Private Sub cmbAluno_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbAluno.SelectedValueChanged
        ' Same Tag pattern as the category combo, but without the idTurmaSelec check.
        If Me.inicio OrElse Me.cmbAluno.SelectedItem Is Nothing Then Return
        If Me.cmbAluno.SelectedValue.Equals(Me.cmbAluno.Tag) = False Then
            FillMe()
            Me.cmbAluno.Tag = Me.cmbAluno.SelectedValue
        End If
    End Sub
    Private Sub cmbDisciplina_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbDisciplina.SelectedValueChanged
        ' Same Tag pattern as the student combo.
        If Me.inicio OrElse Me.cmbDisciplina.SelectedItem Is Nothing Then Return
        If Me.cmbDisciplina.SelectedValue.Equals(Me.cmbDisciplina.Tag) = False Then
            FillMe()
            Me.cmbDisciplina.Tag = Me.cmbDisciplina.SelectedValue
        End If
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' With no class selected, the list and the student and subject combos are cleared instead
        ' of querying.
        If Me.idTurmaSelec = 0 Then
            Me.CleanMe(True)
            Return
        End If
        Me.FillMe()
    End Sub
#End Region
End Class
