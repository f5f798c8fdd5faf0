''' <summary>
''' Manages which teachers are assigned to one discipline of a class, per shift, and lets the user
''' add, edit or remove those assignments. PopulateForm stores the discipline, fills both combos and
''' the grid, and locks the edit fields. Each grid row carries its DTO in Tag, which the click,
''' save, remove and closing handlers read back. _idProfSelecionado decides whether a save updates
''' the clicked row or adds a new one. On closing, FechouJanela reports the first row's teacher
''' name.
''' </summary>
Public Class JAdicionaProfessor
    Inherits GalmelioMais.Core.Web.FormBase


    ''' <summary>
    ''' Carries the teacher name of the first grid row, or an empty string when the grid has no
    ''' rows.
    ''' </summary>
    Public Event FechouJanela(nomePrimeiroProfessor As String)

    Dim sProfessor As New RecorrenteService.Services.ProfessorService()
    Dim sTurma As New RecorrenteService.Services.TurmaService()
    ''' <summary>
    ''' Load links it to the save button and the PAAdd panel, so edits inside the panel are
    ''' signalled through the save button.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty()

    Dim _disciplina As RecorrenteService.DALDTOs.DTODisciplinasDaTurma
    ''' <summary>
    ''' Zero makes the next save add a new row; otherwise it holds the PK_ProfessorTurno of the
    ''' clicked row, and the save updates that row.
    ''' </summary>
    Dim _idProfSelecionado As Integer

    ''' <summary>
    ''' Warnings are switched off while the form fills itself, so the programmatic selections are
    ''' not taken for user edits, and switched back on at the end.
    ''' </summary>
    Public Sub PopulateForm(disciplina As RecorrenteService.DALDTOs.DTODisciplinasDaTurma, nomeTurma As String)
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None ' tirar Close Buttom

        'Muda warningtemplate
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' PreencheCmbTurnos and PreencheProfessoresDisciplina read this, so it must be set before
        ' they run.
        _disciplina = disciplina

#Region "Component properties"

        Enabeling(False)

        Me.lblDisciplina.Text = disciplina.NomeDisciplina
        Me.lblTurma.Text = nomeTurma

#End Region

        PreencheCmbProfessores()
        PreencheCmbTurnos()
        PreencheProfessoresDisciplina()


        'Muda warningtemplate para comportamento normal
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub
    ''' <summary>
    ''' True also enables the PAAdd panel; False leaves the panel's state alone but locks the fields
    ''' and clears both combo selections, so a later save fails validation until a row or Add fills
    ''' them again.
    ''' </summary>
    Private Sub Enabeling(status As Boolean)
        If status Then Me.PAAdd.Enabled = True
        Me.cmbDocente.Enabled = status
        Me.cmbTurno.Enabled = status
        Me.dtpFim.Enabled = status
        Me.dtpInicio.Enabled = status
        Me.ckbAtivo.Enabled = status
        Me.btGuarda.Enabled = status
        If (status = False) Then
            Me.cmbDocente.SelectedItem = Nothing
            Me.cmbTurno.SelectedItem = Nothing
        End If
    End Sub


    Private Sub PreencheCmbProfessores()

        ' The value member PK_Professor matches the FK_Professor that CellClick assigns to
        ' SelectedValue.
        Dim dt As DataTable = sProfessor.DaListaProfessoresParaDisciplina(UserHelper.IDDaEscola)

        Me.cmbDocente.DataSource = dt.DefaultView
        Me.cmbDocente.DisplayMember = "Nome"
        Me.cmbDocente.ValueMember = "PK_Professor"

        Me.cmbDocente.SelectedItem = Nothing
    End Sub

    Private Sub PreencheCmbTurnos()
        ' PK_OfertaTurno matches FK_OfertaTurno from the grid DTOs; the displayed Numero text is
        ' later parsed with CInt on save, so it must be numeric.
        Dim dt As DataTable = sTurma.DaTurnosDaDisciplina(_disciplina.PK_OfertaCurricular)

        Me.cmbTurno.DataSource = dt.DefaultView
        Me.cmbTurno.DisplayMember = "Numero"
        Me.cmbTurno.ValueMember = "PK_OfertaTurno"

        Me.cmbTurno.SelectedItem = Nothing
    End Sub

    Private Sub PreencheProfessoresDisciplina()
        Me.DGProfessores.Clear()

        ' Every row gets its DTO in Tag right after being added, because later handlers cast Tag
        ' back to this type.
        For Each itemProf As RecorrenteService.DALDTOs.DTOProfessorNaDisciplinaNew In sProfessor.DaListaProfessoresNaDisciplina(_disciplina.PK_OfertaCurricular)
            Me.DGProfessores.Rows.Add(New Object() {itemProf.NomeProfessor, itemProf.Turno, itemProf.DataInicio.ToShortDateString(), itemProf.DataFim.ToShortDateString(), itemProf.ProfActivo})
            Me.DGProfessores.LastRow.Tag = itemProf
        Next
        Me.DGProfessores.Sort(Me.dgtTurno, System.ComponentModel.ListSortDirection.Ascending)

    End Sub

    ''' <summary>
    ''' Checks run in order (teacher, shift, start not after end, both dates within the school year)
    ''' and the first failure shows a warning and stops.
    ''' </summary>
    Private Sub BtGravar_Click() Handles btGuarda.Click
        If Me.cmbDocente.SelectedItem Is Nothing Then
            MyMsg.W("Não selecionou um professor!")
            Exit Sub
        End If
        If Me.cmbTurno.SelectedItem Is Nothing Then
            MyMsg.W("Não selecionou um turno!")
            Exit Sub
        End If
        ' Only a strictly later start fails, so a start and end on the same day is accepted.
        If Me.dtpInicio.Value > Me.dtpFim.Value Then
            MyMsg.W("A Data de Inicio não pode ser maior do que a Data de Fim.")
            Exit Sub
        End If
        Dim msgErrada As String = "O intervalo de datas tem que estar compreendido entre '" +
                                  UserHelper.AnoLectivoInicio1Periodo.ToShortDateString + "' e '" + UserHelper.AnoLectivoFim3Periodo.ToShortDateString + "'."
        If Me.dtpInicio.Value < UserHelper.AnoLectivoInicio1Periodo Or dtpInicio.Value > UserHelper.AnoLectivoFim3Periodo _
          Or Me.dtpFim.Value < UserHelper.AnoLectivoInicio1Periodo Or dtpFim.Value > UserHelper.AnoLectivoFim3Periodo Then
            MyMsg.W(msgErrada)
            Exit Sub
        End If


        ' The DTO carries _idProfSelecionado, and the DTO returned by GuardaProfessorNaTurma
        ' becomes the row's Tag.
        Dim profTurma As New RecorrenteService.DALDTOs.DTOProfessorNaDisciplinaNew(CInt(Me.cmbTurno.SelectedValue), CInt(Me.cmbDocente.SelectedValue), Me.cmbDocente.GetItemText(Me.cmbDocente.SelectedItem),
                                                                         CInt(Me.cmbTurno.GetItemText(Me.cmbTurno.SelectedItem)), _idProfSelecionado, Me.dtpInicio.Value, Me.dtpFim.Value, Me.ckbAtivo.Checked)
        Dim newProfTurma As RecorrenteService.DALDTOs.DTOProfessorNaDisciplinaNew = sProfessor.GuardaProfessorNaTurma(profTurma)

        ' The update writes to CurrentRow, which is assumed to still be the row clicked before
        ' editing.
        If _idProfSelecionado <> 0 Then
            'Existiu um select e para foi o select o feito 
            ' mudar dados no grid
            Me.DGProfessores.CurrentRow.Tag = newProfTurma
            Me.DGProfessores.CurrentRow.Cells(Me.dgtNome.Name).Value = newProfTurma.NomeProfessor

            Me.DGProfessores.CurrentRow.Cells(Me.dgtTurno.Name).Value = newProfTurma.Turno
            Me.DGProfessores.CurrentRow.Cells(Me.dgtInicio.Name).Value = newProfTurma.DataInicio.ToShortDateString
            Me.DGProfessores.CurrentRow.Cells(Me.dgtFim.Name).Value = newProfTurma.DataFim.ToShortDateString
            Me.DGProfessores.CurrentRow.Cells(Me.dgtAtivo.Name).Value = newProfTurma.ProfActivo
        Else
            'Não existiu nenhum selecionado e por isso foi adicionado um novo

            Me.DGProfessores.Rows.Add(New Object() {newProfTurma.NomeProfessor, newProfTurma.Turno, newProfTurma.DataInicio.ToShortDateString, newProfTurma.DataFim.ToShortDateString, newProfTurma.ProfActivo})
            Me.DGProfessores.LastRow.Tag = newProfTurma
        End If

        ' _idProfSelecionado is not reset here; the next save first needs a row click or Add, and
        ' both set it again.
        Enabeling(False)

    End Sub


    Private Sub DGProfessores_CellBeginEdit(sender As System.Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGProfessores.CellBeginEdit

    End Sub

    ''' <summary>
    ''' Loads the row's DTO into the edit fields and remembers its key, so the next save updates
    ''' this row.
    ''' </summary>
    Private Sub DGProfessor_CellClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGProfessores.CellClick
        If Not Me.DGProfessores.CurrentRow Is Nothing Then
            Dim profTurma As RecorrenteService.DALDTOs.DTOProfessorNaDisciplinaNew = Me.DGProfessores.CurrentRow.Tag

            _idProfSelecionado = profTurma.PK_ProfessorTurno
            Me.cmbDocente.SelectedValue = profTurma.FK_Professor
            Me.cmbTurno.SelectedValue = profTurma.FK_OfertaTurno
            Me.dtpInicio.Value = profTurma.DataInicio
            Me.dtpFim.Value = profTurma.DataFim
            Me.ckbAtivo.Checked = profTurma.ProfActivo

            Enabeling(True)

            ' Warning que troca tema se existir alguma modificação na edição no PaAdd 
            dirtyWarning.SetOriginalWarningControlTemplate()

        End If
    End Sub


    Private Sub btNovo_Click(sender As System.Object, e As System.EventArgs) Handles btAdiciona.Click
        ' Without period dates, the form is closed and disposed instead of preparing a new entry,
        ' and only then is the warning shown.
        If Not UserHelper.TemDatasPeriodoPreenchdias Then
            Me.Close()
            Me.Dispose()
            MyMsg.W("Não tem as datas de período preenchidas.")
        Else
            Me.cmbDocente.SelectedItem = Nothing
            Me.cmbTurno.SelectedItem = Nothing
            ' When the discipline has exactly one shift, it is preselected.
            If Me.cmbTurno.Items.Count = 1 Then
                Me.cmbTurno.SelectedIndex = 0
            End If
            ' The default range spans the whole school year, which passes the range check in
            ' BtGravar.
            Me.dtpInicio.Value = UserHelper.AnoLectivoInicio1Periodo
            Me.dtpFim.Value = UserHelper.AnoLectivoFim3Periodo
            Me.ckbAtivo.Checked = True

            _idProfSelecionado = 0


            Enabeling(True)

            ' Warning que troca tema se existir alguma modificação na edição no PaAdd 
            dirtyWarning.SetOriginalWarningControlTemplate()

        End If
    End Sub

    Private Sub btApagar_Click(sender As System.Object, e As System.EventArgs) Handles btApaga.Click
        ' The panel is disabled before the checks, even when removal stops early, until a row or
        ' the add button enables it again.
        Me.PAAdd.Enabled = False

        If Me.DGProfessores.CurrentRow Is Nothing Then
            MyMsg.W("Não selecionou um docente.")
            Exit Sub
        End If

        Dim profTurma As RecorrenteService.DALDTOs.DTOProfessorNaDisciplinaNew = Me.DGProfessores.CurrentRow.Tag

        If sProfessor.VerificaSePodeApagarProfessor(profTurma.PK_ProfessorTurno) = False Then
            MyMsg.W("Não pode remover o professor!")
            Exit Sub
        End If

        ' RemoveDocente runs only if the user answers yes, and it reads CurrentRow again at that
        ' moment.
        MyMsg.YN("Deseja remover o professor selecionado?", AddressOf Me.RemoveDocente)
    End Sub

    Private Sub RemoveDocente()
        ' The record is deleted through the service first; the grid row is removed only
        ' afterwards.
        Dim profTurma As RecorrenteService.DALDTOs.DTOProfessorNaDisciplinaNew = Me.DGProfessores.CurrentRow.Tag
        sProfessor.ApagaProfessorTurma(profTurma.PK_ProfessorTurno)
        Me.DGProfessores.Rows.Remove(Me.DGProfessores.CurrentRow)
        Enabeling(False)
    End Sub

    Private Sub JAdicionaProfessor_FormClosing(sender As Object, e As Gizmox.WebGUI.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The name comes from the first row's Tag DTO rather than from its cell text.
        Dim nomeProfessorParaMandarNaPrimeiraCellPorCausaDaExceptionDoComTagNescessario As String = ""
        If DGProfessores.Rows.Count > 0 Then
            nomeProfessorParaMandarNaPrimeiraCellPorCausaDaExceptionDoComTagNescessario = CType(DGProfessores.Rows(0).Tag, RecorrenteService.DALDTOs.DTOProfessorNaDisciplinaNew).NomeProfessor
        End If
        RaiseEvent FechouJanela(nomeProfessorParaMandarNaPrimeiraCellPorCausaDaExceptionDoComTagNescessario)
    End Sub

    Private Sub JAdicionaProfessor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The save button shows the dirty state, and every control inside PAAdd is watched for
        ' changes.
        dirtyWarning.SetWarningControl(Me.btGuarda)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me.PAAdd)
    End Sub
End Class
