' Schedules the written and oral recovery exams for one discipline module and sets the teachers
' assigned to it, all by editing a DTOExamesRecuperacaoDisciplina in place. PopulateForm must run
' first: it loads the teacher combo, copies the DTO into the controls and lists its teachers in
' the grid. The add and remove buttons change the grid and the DTO's ListaProfessores together.
' Saving writes the fields back, closes the form and raises RefreshDTO with that same DTO. Two
' WarningOnDirty instances, wired in Load, mark the save button and the add-teacher button when
' their controls change.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services
Imports RecorrenteService.DBSIGAServer
Imports RecorrenteService.DALDTOs
Imports GalmelioDal
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Web

Public Class JMarcarProvaRecuperacao
    Inherits GalmelioMais.Core.Web.FormBase

    Public Event RefreshDTO(ByVal exame As DTOExamesRecuperacaoDisciplina)

    Private listaProfs As List(Of DALIDENT.Professor)
    Private exame As DTOExamesRecuperacaoDisciplina
    Private _epoca As DTOEpocaRecuperacao
    Private _disciplina As String
    Private dirtyWarning As New WarningOnDirty
    Private dirtyWarningProfessor As New WarningOnDirty

    Public Sub PopulateForm(ByVal dtoExame As DTOExamesRecuperacaoDisciplina, ByVal epoca As DTOEpocaRecuperacao, ByVal nomeDisciplina As String)
        Dim utilSvc As New RecorrenteService.Services.UtilService
        'Provoca a não subida do warning até preencher os dados
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarningProfessor.SetWarningsToEnableTo(False)

        dirtyWarning.SetOriginalWarningControlTemplate()
        dirtyWarningProfessor.SetOriginalWarningControlTemplate()

        _epoca = epoca
        _disciplina = nomeDisciplina
        PreencheComboProfs()


        exame = dtoExame
        ' _disciplina must already be set here, because CheckWarning reads it; setting the
        ' checkbox just below raises CheckedChanged if its value changes, which runs CheckWarning
        ' again.
        CheckWarning() 'Verificar se há warning

        'exame oral
        Me.ckbSujeitoExame.Checked = dtoExame.SujeitoExameOral
        Me.msktxtData.Text = utilSvc.IfDefaultDataReturnVal(dtoExame.DataExEscrito, "")
        Me.msmtxtHora.Text = dtoExame.HoraExEscrito
        Me.txtSalaOral.Text = dtoExame.SalaExOral

        Me.mskDataOral.Text = utilSvc.IfDefaultDataReturnVal(dtoExame.DataExOral, "")
        Me.mskHoraOral.Text = dtoExame.HoraExOral

        Me.lbNomeModulo.Text = nomeDisciplina & " - " & dtoExame.Modulos

        DGProfessores.Clear()

        'preenche datagrid com dados atuais
        For Each item In (From x In exame.ListaProfessores Order By x.Nome)
            DGProfessores.Rows.Add(New Object() {item.Nome})
            ' Each row's Tag holds the teacher object itself, so btApagar_Click can remove that
            ' same object from ListaProfessores.
            DGProfessores.LastRow.Tag = item
        Next

        ' The combo stays locked until btAdd is clicked.
        cmbProfessor.Enabled = False
        btAddProf.Enabled = False

        'volta a permitir subida do warning
        dirtyWarning.SetWarningsToEnableTo(True)
        dirtyWarningProfessor.SetWarningsToEnableTo(True)

    End Sub

    Private Sub PreencheComboProfs()
        Dim profDA As New ProfessorService
        listaProfs = profDA.DaListaProfessores

        Dim tbProfessores As New DataTable

        tbProfessores.Columns.Add("ID", GetType(Integer))
        tbProfessores.Columns.Add("Nome", GetType(String))

        tbProfessores.AcceptChanges()

        For Each prof In listaProfs
            tbProfessores.Rows.Add(prof.Pk_Professor, prof.Nome)
        Next
        tbProfessores.AcceptChanges()

        cmbProfessor.DisplayMember = "Nome"
        cmbProfessor.ValueMember = "ID"
        cmbProfessor.DataSource = tbProfessores.DefaultView
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        'Atualizar alterações na DTO

        'exame escrito
        If IsDate(msktxtData.Text) Then
            exame.DataExEscrito = CDateMinha(msktxtData.Text)
        Else
            ' A date field that does not parse is saved as 1 January 1900, not left empty.
            exame.DataExEscrito = New Date(1900, 1, 1)
        End If
        exame.HoraExEscrito = ""
        ' The time is kept only if its trimmed text is longer than four characters: "09:30" (5) is
        ' saved, "9:30" (4) becomes an empty string.
        If Trim(msmtxtHora.Text).Length > 4 Then exame.HoraExEscrito = msmtxtHora.Text

        'oral
        If IsDate(mskDataOral.Text) Then
            exame.DataExOral = CDateMinha(mskDataOral.Text)
        Else
            exame.DataExOral = New Date(1900, 1, 1)
        End If
        exame.HoraExOral = ""
        If Trim(mskHoraOral.Text).Length > 4 Then exame.HoraExOral = mskHoraOral.Text
        exame.SalaExOral = txtSalaOral.Text
        exame.SujeitoExameOral = ckbSujeitoExame.Checked


        'Gravar Professor
        If exame.ListaProfessores.Count > 0 Then
            'Enquanto o exame só possuir um docente
            exame.Professor = exame.ListaProfessores(0).Nome
        Else
            exame.Professor = ""
        End If
        Me.Close()
        Me.Dispose()
        ' The event is raised after Close and Dispose, and the handler gets the same DTO object
        ' that was edited.
        RaiseEvent RefreshDTO(exame)

    End Sub

    Private Sub btAdd_Click(sender As Object, e As EventArgs) Handles btAdd.Click
        cmbProfessor.Enabled = True
        btAddProf.Enabled = True
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click

        If DGProfessores.CurrentRow IsNot Nothing Then
            Dim cProfessor As DALIDENT.Professor = DGProfessores.CurrentRow.Tag
            ' Remove finds the teacher by the object kept in the row's Tag.
            exame.ListaProfessores.Remove(cProfessor)
            DGProfessores.Rows.Remove(DGProfessores.CurrentRow)
        End If

    End Sub

    Private Sub btAddProf_Click(sender As Object, e As EventArgs) Handles btAddProf.Click

        If cmbProfessor.SelectedValue IsNot Nothing Then
            ' Duplicates are detected by Pk_Professor, so the same teacher cannot be added twice.
            Dim cProfessor = exame.ListaProfessores.Find(Function(x) x.Pk_Professor = CInt(cmbProfessor.SelectedValue))

            If cProfessor IsNot Nothing Then
                MyMsg.W("Este docente já foi introduzido.")
                Exit Sub
            Else
                ' The teacher object comes from listaProfs, the list loaded into the combo by
                ' PreencheComboProfs.
                cProfessor = listaProfs.Find(Function(x) x.Pk_Professor = CInt(cmbProfessor.SelectedValue))
            End If

            DGProfessores.Rows.Add(New Object() {cProfessor.Nome})
            DGProfessores.LastRow.Tag = cProfessor

            exame.ListaProfessores.Add(cProfessor)

            ' Clearing the selection and locking the combo again means each new teacher needs
            ' another click on btAdd.
            cmbProfessor.SelectedIndex = -1
            cmbProfessor.Enabled = False
            btAddProf.Enabled = False

        End If
    End Sub

    Private Sub DGProfessores_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGProfessores.CellBeginEdit
    End Sub

    Private Sub btSalas_Click(sender As Object, e As EventArgs) Handles btSalas.Click
        Dim frm As New JConfigSalasPorExame
        ' The rooms dialog gets the same exame instance, so its edits go into the DTO saved here.
        frm.PopulateForm(exame, _epoca, _disciplina)
        frm.ShowDialog()
    End Sub

    Private Sub JMarcarProvaRecuperacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarningProfessor.SetWarningControl(btAddProf)

        ' The save button is flagged by changes in both group boxes and the checkbox; the add
        ' button only by the combo.
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {GroupBox2, GroupBox3, ckbSujeitoExame})
        dirtyWarningProfessor.SetControlsToHandlerWhenDirty(New Control() {cmbProfessor})

    End Sub

    Private Sub ckbSujeitoExame_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSujeitoExame.CheckedChanged
        CheckWarning()
    End Sub

    Private Sub CheckWarning()

        ' The oral exam fields are enabled only while the oral exam box is checked.
        Me.GroupBox3.Enabled = ckbSujeitoExame.Checked
        lblWarning.Visible = False

        'Verificar se a disciplina tem prova escrita e prova oral (Aviso)
        Dim disciplina As String = _disciplina
        ' Stripping these suffixes lets a name like "Português (Esp. 12)" match the plain
        ' "Português" in the list below.
        disciplina = disciplina.Replace(" (Geral 10/11)", "")
        disciplina = disciplina.Replace(" (Esp. 10/11)", "")
        disciplina = disciplina.Replace(" (Esp. 12)", "")

        ' The warning appears only when no oral exam is set and the discipline is one of the
        ' listed languages.
        If Not ckbSujeitoExame.Checked Then
            Dim exigeProvaOral As Boolean = IsIn(disciplina, "Português", "Alemão (continuação)", "Alemão (iniciação)", "Espanhol (continuação)", "Espanhol (iniciação)", "Francês (continuação)", "Francês (iniciação)", "Inglês (continuação)", "Inglês (iniciação)")
            lblWarning.Visible = exigeProvaOral
        End If
    End Sub
End Class
