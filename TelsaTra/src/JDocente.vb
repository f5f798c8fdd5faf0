' Edits one teacher record (DTOProfessores) in a form. Populate copies the record into the
' controls, fills the user combo and may hide personal-data panels through SetRGPD.
' btGuardar_Click validates the input, writes the controls back into the same object, saves it,
' runs the caller's callback and closes the form. Populate must run before a save, because it sets
' myDocente and mySavedAction, which the save handler uses without checks. The dirty-warning
' helper is muted while Populate fills the controls, and the Load handler links it to the save
' button and the whole form.
Imports Agenda
Imports GalmelioServices
Imports RGPD_UI
Imports GalmelioServices.EnsinoBasico
Imports MembershipRolesProfiles
Imports MembershipRolesProfiles.RGPD
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions.UI
Imports Classes


Public Class JDocente

#Region "Attributes"
    ''' <summary>
    ''' Tracks unsaved edits. It is switched off during Populate so that filling the controls from
    ''' code does not count as an edit.
    ''' </summary>
    Private dirtyWarning As WarningOnDirty = New WarningOnDirty()
    Dim myDocente As DTOProfessores
    Private mySavedAction As Action
    Private _rgpdService As ControlsHidder
#End Region


#Region "Methods"

    Private Sub SetRGPD()
        _rgpdService = New ControlsHidder(GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.Shared.BdItem.BdDirecao))
        ' The adaptation flag is the inverse of UserHelper.TipoUtilizadorProgramaGalmelio.
        Dim comAdaptacoes As Boolean = Not UserHelper.TipoUtilizadorProgramaGalmelio
        Dim rgpdLogDetail = New MembershipRolesProfiles.RGPD.RGPD_LOG_Entidade(
                myDocente.Nome, myDocente.NumeroContribuinte, myDocente.NumBI, "", "",
                myDocente.NumBI, myDocente.PK_Professor, "", "",
                RGPD_TipoEntidade.Docente)
        Dim rgpdLog = RGPD_Helper.BuildLog(
                UserHelper.NomeTipoUtilizadorPrograma,
                UserHelper.NomeTipoUtilizadorPrograma,
                UserHelper.UtilizadorProgramaPKProfessor,
                UserHelper.UtilizadorProgramaPKProfessor,
                General.GetCallerIP(Me),
                "Dados do Docente",
                rgpdLogDetail)
        ' Content is hidden only for a record that already has a key. A new teacher (PK_Professor
        ' 0) is shown with every field visible.
        If myDocente.PK_Professor > 0 Then
            _rgpdService.HideContent(
                comAdaptacoes,
                TableLayoutPanel2,
                Panel1,
                60,
                LogConfig.ComDetalhesAutomaticos(rgpdLog),
                ButtonConfig.SmallLeftAligned(0, 0)
            )
        End If
    End Sub

    Public Sub Populate(ByVal docente As DTOProfessores, ByVal savedAction As Action)
        ' Warnings are disabled before any control text is set and are re-enabled at the end of
        ' Populate, once SetRGPD has run.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        myDocente = docente
        mySavedAction = savedAction
        txtNome.Text = docente.Nome
        txtReduzido.Text = docente.NomeReduzido
        ckbExterno.Checked = docente.Professor_Externo
        txtEmail.Text = docente.Email
        txtCC.Text = docente.NumBI
        txtNIF.Text = docente.NumeroContribuinte
        txtTelefone.Text = docente.Telefone
        PreencheUtilizadores()

        ' SetRGPD reads myDocente, so it must come after the assignment above.
        SetRGPD()
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheUtilizadores()
        Dim table = New DataTable
        table.Columns.Add("Key", GetType(Integer))
        table.Columns.Add("Value", GetType(String))
        table.AcceptChanges()
        Dim docenteService = New GalmelioServices.EnsinoBasico.DocenteService()
        Dim user As KeyValuePair(Of Integer, String)
        ' The first combo row is either the user already linked to this teacher or a placeholder
        ' with key 0. Every user with no roles is then appended after it.
        If docenteService.VerificaSeDocenteTemUtilizador(myDocente.PK_Professor) Then
            user = docenteService.GetUserByPKProfessor(myDocente.PK_Professor)
            table.Rows.Add(user.Key, user.Value)
        Else
            table.Rows.Add(0, "<Criar novo utilizador>")
        End If
        For Each lista In docenteService.GetAllUsersWithNoRoles()
            table.Rows.Add(lista.Key, lista.Value)
        Next
        table.AcceptChanges()
        cmbUtilizador.SetDataSource(table, "Key", "Value")
    End Sub

#End Region

    Private Sub btGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btGuardar.Click
        Dim erros As List(Of String) = New List(Of String)
        If String.IsNullOrEmpty(txtNome.Text) Then
            erros.Add("Nome inválido")
        End If
        Dim oDocenteService = New GalmelioServices.EnsinoBasico.DocenteService()
        Dim nif As Integer
        ' The NIF must parse as an Integer. Empty or non-numeric text adds "NIF inválido" and
        ' skips the duplicate lookup. The lookup excludes the current teacher's own key.
        If Integer.TryParse(txtNIF.Text, nif) Then
            If Not ValidaNIF(nif) Then
                erros.Add("NIF inválido")
            End If
            Dim nomesVerificaMesmoNumContrib As List(Of String) = oDocenteService.VerificaQuemTemMesmoNumeroContribuinteDocenteIgnorandoNIFDaEscola(nif, myDocente.PK_Professor)
            If nomesVerificaMesmoNumContrib.Count > 0 Then
                erros.Add("Existe(m) outro(s) docente(s) com o mesmo número de contribuinte:" + ControlChars.NewLine + String.Join(ControlChars.NewLine, nomesVerificaMesmoNumContrib))
            End If
        Else
            erros.Add("NIF inválido")
        End If
        If String.IsNullOrEmpty(txtCC.Text) Then
            erros.Add("N.º identificação inválido")
        Else
            Dim nomesVerificaMesmoBI As List(Of String) = oDocenteService.VerificaQuemTemMesmoBI(Trim(txtCC.Text), myDocente.PK_Professor)
            If nomesVerificaMesmoBI.Count > 0 Then
                erros.Add("Existe(m) outro(s) docente(s) com o mesmo número de identificação:" + ControlChars.NewLine + String.Join(ControlChars.NewLine, nomesVerificaMesmoBI))
            End If
        End If
        ' All messages are shown together in one box, and nothing is written to myDocente or
        ' saved.
        If erros.Count > 0 Then
            Gizmox.WebGUI.Forms.MessageBox.Show(String.Join(ControlChars.NewLine, erros))
            Return
        End If
        myDocente.Nome = txtNome.Text
        myDocente.NomeReduzido = txtReduzido.Text
        myDocente.Professor_Externo = ckbExterno.Checked
        myDocente.Email = txtEmail.Text
        myDocente.NumBI = txtCC.Text
        myDocente.NumeroContribuinte = txtNIF.Text
        myDocente.Telefone = txtTelefone.Text
        Dim oProfessorService = New RecorrenteService.Services.ProfessorService()
        ' The selected key is passed along with its display text. Key 0 is the "<Criar novo
        ' utilizador>" placeholder row.
        oProfessorService.GravaProfessor(myDocente, CInt(cmbUtilizador.SelectedValue), cmbUtilizador.GetItemText(cmbUtilizador.SelectedItem))
        ' InseriuNovoDocente is published only when PK_Professor is still 0 after GravaProfessor
        ' returns.
        If myDocente.PK_Professor = 0 Then
            Bus.Publish(New TelsaTra.BusMessages.InseriuNovoDocente(SessionId))
        End If

        ' The caller's callback runs before the form closes and is disposed.
        mySavedAction.Invoke()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub JDocente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The save button serves as the warning control, and the whole form is watched for
        ' changes.
        dirtyWarning.SetWarningControl(btGuardar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})
    End Sub
End Class
