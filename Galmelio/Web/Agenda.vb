Imports System.Windows.Forms
Imports G = Gizmox.WebGUI.Forms

' The maker's agenda module (a calendar of a class's marked tests/activities). It is named from the program's
' root namespace, so it lives in TelsaTra.Agenda.
Namespace TelsaTra.Agenda

    ''' <summary>
    ''' Provides an agenda control that shows a month list, a day picker, the day's timetable
    ''' lessons and the day's marked activities, and passes every user action to the host screen
    ''' through events. The host fills the control with PreencheMeses, PreencheMarcacoesMes,
    ''' PreencheActividade and SetTempos. A new marking takes its class, teacher and subject from
    ''' ModuleContext.Header. InPopulateMode is shared state: while it is True, changing the picker
    ''' or the month combo raises no AlterouData, and MostraMes sets it briefly so that selecting a
    ''' month from code does not run the combo handler. The Agenda and Horario models show in the
    ''' lists through their ToString.
    ''' </summary>
    Public Class UserSession
        Public Property Administrator As Boolean
        Public Property AnoLetivo As Integer
        Public Property Name As String
        Public Property IP As String
    End Class

    Public Class Header
        Public Property IDDisciplina As Integer
        Public Property IDProfessor As Integer
        Public Property NomeProfessor As String
        Public Property IDTurma As Integer
        Public Property NomeDisciplina As String
    End Class

    Public Class ModuleContext
        Public Property UserSession As UserSession
        Public Property Header As Header
    End Class

    Namespace Models
        ''' <summary>One marked activity of the agenda.</summary>
        Public Class Agenda
            Public Property Pk_ProfessorAgenda As Integer
            Public Property Fk_Turma As Integer
            Public Property Fk_Professor As Integer
            Public Property Fk_Disciplina As Integer
            Public Property Descricao As String
            Public Property Data As Date
            ''' <summary>
            ''' Both hours are typed Object. The Nova button passes text, and EventoCalendario
            ''' stores the InputBox strings, so here they usually hold text that ToString prints
            ''' unchanged.
            ''' </summary>
            Public Property HoraInicio As Object
            Public Property HoraTermo As Object
            Public Property Disciplina As String
            Public Property CreatedOn As Date
            ''' <summary>
            ''' The nomeDisciplina argument goes into Disciplina, the subject's name. The integer
            ''' disciplina argument goes into Fk_Disciplina.
            ''' </summary>
            Public Sub New(pk As Integer, turma As Integer, professor As Integer, disciplina As Integer, descricao As String, data As Date,
                           horaInicio As Object, horaTermo As Object, nomeDisciplina As String, createdOn As Date)
                Pk_ProfessorAgenda = pk : Fk_Turma = turma : Fk_Professor = professor : Fk_Disciplina = disciplina : Me.Descricao = descricao
                Me.Data = data : Me.HoraInicio = horaInicio : Me.HoraTermo = horaTermo : Me.Disciplina = nomeDisciplina : Me.CreatedOn = createdOn
            End Sub
            ''' <summary>
            ''' lstActividades is bound without a DisplayMember, so this text is what each row
            ''' shows. For example, "08:30", "10:00", "Mat" and "Teste" give "08:30-10:00 Mat:
            ''' Teste".
            ''' </summary>
            Public Overrides Function ToString() As String
                Return $"{HoraInicio}-{HoraTermo} {Disciplina}: {Descricao}"
            End Function
        End Class

        ''' <summary>One lesson of the class's timetable on a day.</summary>
        Public Class Horario
            Public Property Dia As Date
            Public Property HoraInicio As Object
            Public Property HoraTermo As Object
            Public Property NumeroTurno As Object
            Public Property FK_Professor As Integer
            Public Property FK_Turma As Integer
            Public Property FK_Disciplina As Integer
            Public Property Disciplina As String
            Public Property Sala As String
            Public Property Professor As String
            Public Property DisciplinaExtenso As String
            Public Property Ano As Object
            Public Property Turma As Object
            ''' <summary>
            ''' The professorId, turmaId and disciplinaId arguments fill the FK_ ids. The professor
            ''' and disciplina arguments are display names.
            ''' </summary>
            Public Sub New(dia As Date, horaInicio As Object, horaTermo As Object, numeroTurno As Object, professorId As Integer, turmaId As Integer,
                           disciplinaId As Integer, disciplina As String, sala As String, professor As String, disciplinaExtenso As String, ano As Object, turma As Object)
                Me.Dia = dia : Me.HoraInicio = horaInicio : Me.HoraTermo = horaTermo : Me.NumeroTurno = numeroTurno : FK_Professor = professorId
                FK_Turma = turmaId : FK_Disciplina = disciplinaId : Me.Disciplina = disciplina : Me.Sala = sala : Me.Professor = professor
                Me.DisciplinaExtenso = disciplinaExtenso : Me.Ano = ano : Me.Turma = turma
            End Sub
            ''' <summary>
            ''' lstHorario shows each lesson with this text because it has no DisplayMember.
            ''' </summary>
            Public Overrides Function ToString() As String
                Return $"{HoraInicio}-{HoraTermo} {Disciplina} ({Professor}, {Sala})"
            End Function
        End Class
    End Namespace

    ''' <summary>
    ''' The agenda screen: a month picker and a date, the day's timetable (a lesson can be marked) and the day's
    ''' marked activities (new, edit, delete). Every action is raised to the host screen, which saves.
    ''' </summary>
    Public Class MenuAgenda
        Inherits G.UserControl

        ''' <summary>
        ''' Carries the day without its time when the picker changes. When a month is picked, it
        ''' carries the first day of that month.
        ''' </summary>
        Public Event AlterouData(dia As Date)
        ''' <summary>
        ''' EventoCalendario raises this for new and edited activities alike. An activity from the
        ''' Nova button arrives with Pk_ProfessorAgenda 0.
        ''' </summary>
        Public Event FazerNovaMarcacao(a As Models.Agenda)
        Public Event FazerNovaMarcacaoDeHorarios(h As Models.Horario)
        Public Event EditaMarcacao(a As Models.Agenda)
        Public Event EliminarEvento(a As Models.Agenda)

        Public Property ModuleContext As ModuleContext
        ''' <summary>
        ''' While True, neither the picker handler nor the combo handler raises AlterouData. The
        ''' host can set it while it fills the control or calls SetDates.
        ''' </summary>
        Public Property InPopulateMode As Boolean

        ''' <summary>
        ''' The handlers and MostraMes cast items to DataRowView. They read the year from column 0
        ''' and the month from column 1, so the bound source must be a DataTable with that layout.
        ''' </summary>
        Private ReadOnly cmbMeses As New ComboBox With {.Name = "cmbMeses", .Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly dtpDia As New DateTimePicker With {.Name = "dtpDia", .Dock = DockStyle.Top}
        Private ReadOnly lstHorario As New ListBox With {.Name = "lstHorario", .Dock = DockStyle.Top, .Height = 120}
        Private ReadOnly lstActividades As New ListBox With {.Name = "lstActividades", .Dock = DockStyle.Fill}
        Private ReadOnly lblTempos As New Label With {.Dock = DockStyle.Bottom, .Height = 40}
        Private ReadOnly lblDiasMarcados As New Label With {.Name = "lblDiasMarcados", .Dock = DockStyle.Top, .Height = 20}
        Private ReadOnly pnlBotoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 30}
        Private ReadOnly btNovo As New Button With {.Text = "Nova"}
        Private ReadOnly btMarcarHorario As New Button With {.Text = "Marcar aula"}
        Private ReadOnly btEditar As New Button With {.Text = "Editar"}
        Private ReadOnly btEliminar As New Button With {.Text = "Eliminar"}

        Public Sub New()
            pnlBotoes.Controls.AddRange({btNovo, btMarcarHorario, btEditar, btEliminar})
            Controls.AddRange({lstActividades, lstHorario, lblDiasMarcados, dtpDia, cmbMeses, pnlBotoes, lblTempos})
            ' MostraMes runs even in populate mode, so the combo always follows the picker. Only
            ' the event is suppressed.
            AddHandler dtpDia.ValueChanged, Sub()
                                                MostraMes(dtpDia.Value)
                                                If Not InPopulateMode Then RaiseEvent AlterouData(dtpDia.Value.Date)
                                            End Sub
            AddHandler cmbMeses.SelectedIndexChanged, Sub()
                                                          ' MostraMes sets InPopulateMode while it selects a
                                                          ' month, so this return stops the selection from
                                                          ' feeding back into SetDates. SelectedItem is
                                                          ' Nothing, for example, while the data source is
                                                          ' being replaced.
                                                          If InPopulateMode OrElse cmbMeses.SelectedItem Is Nothing Then Return
                                                          Dim m = CType(cmbMeses.SelectedItem, DataRowView)
                                                          ' For example, a row holding month 9 gives day 1 of
                                                          ' month 9 of that row's year.
                                                          Dim d = New Date(CInt(m(0)), CInt(m(1)), 1)
                                                          ' If this changes the day, the picker's handler runs
                                                          ' before the next line. It re-syncs the combo and,
                                                          ' since populate mode is off here, also raises
                                                          ' AlterouData with the same day.
                                                          SetDates(d)
                                                          RaiseEvent AlterouData(d)
                                                      End Sub
            ' Builds a blank activity with Pk 0, the header's ids, the picker's day, empty hours
            ' and Now. Each id falls back to 0 when ModuleContext or Header is Nothing.
            AddHandler btNovo.Click, Sub() EventoCalendario(New Models.Agenda(0, If(ModuleContext?.Header?.IDTurma, 0), If(ModuleContext?.Header?.IDProfessor, 0),
                                                                                            If(ModuleContext?.Header?.IDDisciplina, 0), "", dtpDia.Value.Date, "", "", If(ModuleContext?.Header?.NomeDisciplina, ""), Now))
            ' This button and the two below do nothing when their list has no selection.
            AddHandler btMarcarHorario.Click, Sub() If lstHorario.SelectedItem IsNot Nothing Then RaiseEvent FazerNovaMarcacaoDeHorarios(CType(lstHorario.SelectedItem, Models.Horario))
            AddHandler btEditar.Click, Sub() If lstActividades.SelectedItem IsNot Nothing Then RaiseEvent EditaMarcacao(CType(lstActividades.SelectedItem, Models.Agenda))
            AddHandler btEliminar.Click, Sub() If lstActividades.SelectedItem IsNot Nothing Then RaiseEvent EliminarEvento(CType(lstActividades.SelectedItem, Models.Agenda))
        End Sub

        ''' <summary>The school year's months: the table's first two columns are year and month, the last the name.</summary>
        Public Sub PreencheMeses(meses As DataTable)
            cmbMeses.DataSource = meses
            ' The last column becomes the visible text. With a null table or one with no columns,
            ' DisplayMember is left as it was.
            If meses IsNot Nothing AndAlso meses.Columns.Count > 0 Then cmbMeses.DisplayMember = meses.Columns(meses.Columns.Count - 1).ColumnName
        End Sub

        Public Sub SetDates(d As Date)
            dtpDia.Value = d
        End Sub

        ''' <summary>Selects day d's month in the months' combo (raising nothing).</summary>
        Private Sub MostraMes(d As Date)
            ' Restores the earlier value rather than False, so a caller already in populate mode
            ' stays in it.
            Dim antes = InPopulateMode
            InPopulateMode = True
            ' Every row is checked. If several rows match, the last one stays selected. If none
            ' matches, the current selection is kept.
            For Each m As DataRowView In cmbMeses.Items
                If CInt(m(0)) = d.Year AndAlso CInt(m(1)) = d.Month Then cmbMeses.SelectedItem = m
            Next
            InPopulateMode = antes
        End Sub

        ''' <summary>Shows the days of the month that have marked activities (column Dia).</summary>
        Public Sub PreencheMarcacoesMes(dias As DataTable)
            ' Each row's Dia is converted with CStr and the values are joined by single spaces, so
            ' rows 3, 14 and 27 show "3 14 27". The dias argument must not be Nothing.
            lblDiasMarcados.Text = String.Join(" ", dias.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Dia"))))
        End Sub

        Public Sub PreencheActividade(horario As List(Of Models.Horario), actividades As List(Of Models.Agenda))
            ' Binding without a DisplayMember makes the lists use each model's ToString.
            lstHorario.DataSource = horario
            lstActividades.DataSource = actividades
        End Sub

        Public Sub SetBtnVisibility(value As Boolean)
            ' All four buttons change together. The lists and pickers stay usable either way.
            btNovo.Visible = value : btMarcarHorario.Visible = value : btEditar.Visible = value : btEliminar.Visible = value
        End Sub

        ''' <summary>Asks for an activity's description and hours (new or to edit) and raises it back as a marking to save.</summary>
        Public Sub EventoCalendario(a As Models.Agenda)
            ' InputBox returns an empty string both on Cancel and on an empty answer. Either one
            ' ends the edit with a left unchanged.
            Dim texto = Microsoft.VisualBasic.InputBox("Descrição", "Agenda", a.Descricao)
            If texto = "" Then Return
            a.Descricao = texto
            ' The hours are asked for even when they are empty. A Nothing hour is offered as empty
            ' text, and cancelling a prompt stores an empty string.
            a.HoraInicio = Microsoft.VisualBasic.InputBox("Hora de início", "Agenda", CStr(If(a.HoraInicio, "")))
            a.HoraTermo = Microsoft.VisualBasic.InputBox("Hora de termo", "Agenda", CStr(If(a.HoraTermo, "")))
            ' The object passed in has already been changed in place by the time the event is
            ' raised.
            RaiseEvent FazerNovaMarcacao(a)
        End Sub

        ''' <summary>The lesson times (name → hours) shown under the agenda.</summary>
        Public Sub SetTempos(tempos As Dictionary(Of String, String))
            ' For example, {"T1": "08:15-09:05", "T2": "09:15-10:05"} shows "T1: 08:15-09:05   T2:
            ' 09:15-10:05", with three spaces between entries.
            lblTempos.Text = String.Join("   ", tempos.Select(Function(t) t.Key & ": " & t.Value))
        End Sub
    End Class

    ''' <summary>The combo helpers, also called by this namespace's name from the program.</summary>
    Public Module UiExtensions
        Public Sub SetDataSource(combo As ComboBox, source As Object, valueMember As String, displayMember As String)
            ' The Global qualifier makes Agenda resolve to the root Agenda namespace rather than
            ' TelsaTra.Agenda, where this module lives. Without it, the call would not reach the
            ' extension method below.
            Global.Agenda.UiExtensions.SetDataSource(combo, source, valueMember, displayMember)
        End Sub

        Public Function SkipSelectedValueChanged(Of T)(combo As ComboBox, Optional skipWhenEmpty As Boolean = True) As Boolean
            Return Global.Agenda.UiExtensions.SkipSelectedValueChanged(Of T)(combo, skipWhenEmpty)
        End Function
    End Module

End Namespace

' The screens import the agenda's combo helpers as "Agenda" (extension methods of the combos).
Namespace Agenda
    ''' <summary>Combo helpers the screens share with the agenda.</summary>
    Public Module UiExtensions
        ''' <summary>Binds a combo to a data source with its display and value members.</summary>
        <Runtime.CompilerServices.Extension>
        Public Sub SetDataSource(combo As ComboBox, source As Object, valueMember As String, displayMember As String)
            ' Clearing the source first means the new member names are never checked against the
            ' old source. Binding last then applies both members in one step.
            combo.DataSource = Nothing
            combo.DisplayMember = displayMember
            combo.ValueMember = valueMember
            combo.DataSource = source
        End Sub

        ''' <summary>True when a SelectedValueChanged should be ignored: no value of type T is selected (e.g. while binding), or with skipWhenEmpty the value is T's empty value.</summary>
        <Runtime.CompilerServices.Extension>
        Public Function SkipSelectedValueChanged(Of T)(combo As ComboBox, Optional skipWhenEmpty As Boolean = True) As Boolean
            ' With no selection, for example while a combo is being bound, the change is ignored.
            If combo.SelectedValue Is Nothing Then Return True
            ' Ignores a SelectedValue of any other type, such as a row object seen before the
            ' value member applies.
            If Not TypeOf combo.SelectedValue Is T Then Return True
            ' For Integer, a selected 0 equals CType(Nothing, Integer), so it is skipped unless
            ' skipWhenEmpty is False.
            Return skipWhenEmpty AndAlso combo.SelectedValue.Equals(CType(Nothing, T))
        End Function
    End Module
End Namespace
