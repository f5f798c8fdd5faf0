' Code-behind for the parent (father and mother) section of a student record. Populate decides
' whether the two parent panels are hidden behind the personal-data control or simply reset. The
' profession search buttons each open a selection dialog stored in the shared JProcProf field, and
' its EscolheuProfissao event copies the chosen id into the matching combo and public code field.
' The birth-date boxes open a JData dialog whose NovaData event writes the date back.
' CleanDataBindings strips bindings before the control is reused.
Imports Gizmox.WebGUI.Forms
Imports GalmelioDal

Imports GalmelioMais.Core

Public Class RegistoFiliacaoAluno
    Private JProcProf As JSeleccionarProfissaoForm

    Public Codigo_Socio_Pai As Integer
    Public Codigo_Socio_Mae As Integer

#Region "RGPD"

    ''' <summary>
    ''' Built once per instance against the dbSOCIO connection string and released in the Disposed
    ''' handler.
    ''' </summary>
    Private _rgpdService As New RGPD_UI.ControlsHidder(GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.Shared.BdItem.dbSOCIO))

    ''' <summary>
    ''' A new record has no stored parent data to protect, so the service is only reset; an existing
    ''' record gets both panels hidden.
    ''' </summary>
    Public Sub Populate(dados As GalmelioDal.DALIDENT.IdentAluno)
        If dados.IsNew Then
            If _rgpdService IsNot Nothing Then _rgpdService.Reset()
        Else
            SetRGPD(dados)
        End If
    End Sub

    Private Sub SetRGPD(dados As GalmelioDal.DALIDENT.IdentAluno)
        ' Users who are not of the Inovar program type get the hidden content in read-only mode.
        Dim [ReadOnly] = Not UserHelper.TipoUtilizadorProgramaInovar
        ' Father and mother each get their own log object, differing only in the "Aluno-Pai" /
        ' "Aluno-Mãe" label, so each panel is handled separately.
        Dim LOGPai = RGPD_Helper.BuildLog_Aluno(UserHelper.NomeTipoUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma, UserHelper.UtilizadorProgramaPKProfessor, UserHelper.UtilizadorProgramaPKProfessor, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me), "Aluno-Pai", dados)
        _rgpdService.HideContent([ReadOnly], pnlPai, grpPai, 60, RGPD_UI.LogConfig.ComDetalhesAutomaticos(LOGPai), RGPD_UI.ButtonConfig.LargeRightAligned(40, 6))
        Dim LOGMae = RGPD_Helper.BuildLog_Aluno(UserHelper.NomeTipoUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma, UserHelper.UtilizadorProgramaPKProfessor, UserHelper.UtilizadorProgramaPKProfessor, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me), "Aluno-Mãe", dados)
        _rgpdService.HideContent([ReadOnly], pnlMae, grpMae, 60, RGPD_UI.LogConfig.ComDetalhesAutomaticos(LOGMae), RGPD_UI.ButtonConfig.LargeRightAligned(40, 6))
    End Sub

#End Region

    Private Sub btProcurarProfissao_Click(sender As Object, e As System.EventArgs) Handles btProcurarProfissao.Click
        ' A fresh dialog per click means the handler is attached to a new instance each time, and
        ' the earlier dialog's subscription is not reused.
        JProcProf = New JSeleccionarProfissaoForm
        'indicar que é o pai
        JProcProf.ProfissaoDeQuem = 1
        JProcProf.PopulateForm()
        AddHandler JProcProf.EscolheuProfissao, New JSeleccionarProfissaoForm.EscolheuProfissaoEventHandler(AddressOf VerificaProfissaoPai)
        JProcProf.ShowDialog()
    End Sub
    Private Sub btProcurarProfissaoMae_Click(sender As Object, e As System.EventArgs) Handles btProcurarProfissaoMae.Click
        JProcProf = New JSeleccionarProfissaoForm
        'indica que é a mãe
        JProcProf.ProfissaoDeQuem = 2
        JProcProf.PopulateForm()
        AddHandler JProcProf.EscolheuProfissao, New JSeleccionarProfissaoForm.EscolheuProfissaoEventHandler(AddressOf VerificaProfissaoMae)
        JProcProf.ShowDialog()
    End Sub

    Private Sub VerificaProfissaoPai()
        ' If the dialog was closed without confirming, FezOK is false and both the combo and the
        ' stored code keep their previous values.
        If JProcProf.FezOK Then
            cmbProfissaoPai.SelectedValue = CInt(JProcProf.IDProfissao)
            ' The code is read back from the combo rather than taken from IDProfissao, so it holds
            ' whatever value the combo actually accepted.
            Codigo_Socio_Pai = cmbProfissaoPai.SelectedValue
        End If
    End Sub

    Private Sub VerificaProfissaoMae()
        If JProcProf.FezOK Then
            cmbProfissaoMae.SelectedValue = CInt(JProcProf.IDProfissao)
            Codigo_Socio_Mae = cmbProfissaoMae.SelectedValue
        End If
    End Sub

    Public Overloads Sub CleanDataBindings()
        CleanData(Me)
    End Sub
    ''' <summary>
    ''' Depth-first: a container's children are cleared before the container itself is type-checked.
    ''' Only TextBox, ComboBox and CheckBox lose their bindings; other control types keep them.
    ''' </summary>
    Private Overloads Sub CleanData(container As Gizmox.WebGUI.Forms.Control)
        For Each ctrl As Gizmox.WebGUI.Forms.Control In container.Controls
            If ctrl.HasChildren Then
                CleanData(ctrl)
            End If

            If TypeOf ctrl Is TextBox Then
                ctrl.DataBindings.Clear()
            End If

            If TypeOf ctrl Is ComboBox Then
                ctrl.DataBindings.Clear()
            End If
            If TypeOf ctrl Is CheckBox Then
                ctrl.DataBindings.Clear()
            End If
        Next
    End Sub

    Private Sub RegistoFiliacaoAluno_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If _rgpdService IsNot Nothing Then _rgpdService.Dispose()
    End Sub

    Private Sub RegistoFiliacaoAluno_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Both NIF fields accept only positive integer input.
        txtNIFPai.Validator = Utils.PositiveInteger
        txtNIFMae.Validator = Utils.PositiveInteger
    End Sub

    Private Sub msktxtNasciPai_Click(sender As Object, e As System.EventArgs) Handles msktxtNasciPai.Click
        ' The box's current text is passed as the dialog's starting value, and RecebeDataPai
        ' writes the returned string back unchanged.
        Dim NovaData As New JData
        NovaData.PopulateForm("Data nascimento", msktxtNasciPai.Text, False)
        AddHandler NovaData.NovaData, AddressOf RecebeDataPai
        NovaData.ShowDialog()
    End Sub

    Private Sub RecebeDataPai(ByVal d As String)
        msktxtNasciPai.Text = d
    End Sub
    Private Sub RecebeDataMae(ByVal d As String)
        msktxtNasciMae.Text = d
    End Sub

    Private Sub msktxtNasciMae_Click(sender As Object, e As System.EventArgs) Handles msktxtNasciMae.Click
        Dim NovaData As New JData
        NovaData.PopulateForm("Data nascimento", msktxtNasciMae.Text, False)
        AddHandler NovaData.NovaData, AddressOf RecebeDataMae
        NovaData.ShowDialog()
    End Sub
End Class
