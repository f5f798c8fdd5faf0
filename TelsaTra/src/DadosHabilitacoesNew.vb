' Loads one student qualification record into this form for display and editing, then writes the
' edited values back to it and saves it. PopulateForm stores the record, sets the number
' validators and fills the controls through FillGroupBoxes. It keeps the dirty warning off while
' doing so, so that filling the controls does not itself count as an unsaved change. The save
' handler copies the controls back into that same stored object and passes it to the service, so
' PopulateForm must run before any save. Load links the warning to the save button and to the
' form's controls.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class DadosHabilitacoesNew

    Private su As New UtilService

    Private sHab As New HabilitacoesServiceNew

    Dim dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' Record shared by PopulateForm, FillGroupBoxes and the save handler; it stays Nothing until
    ''' PopulateForm assigns it.
    ''' </summary>
    Dim _habilitacao As DTOHabilitacaoDoAluno

    Public Sub PopulateForm(habilitacao As DTOHabilitacaoDoAluno)

        Me.Cursor = Cursors.WaitCursor

        'desligar aviso quando os controlos mudam
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _habilitacao = habilitacao

        txtMediaCurso.Validator = Utils.PositiveInteger
        txtMediaAcessoEnsinoSuperior.Validator = Utils.PositiveInteger
        txtAnoLectivoConclusao_AnoInicio.Validator = Utils.PositiveInteger
        txtFolhaTermos.Validator = Utils.PositiveInteger
        txtLivroTermos.Validator = Utils.PositiveInteger


        Me.FillGroupBoxes()

        ' Users of this type get a read-only view: both groups are disabled and the save button is
        ' hidden.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            Me.GroupBox1.Enabled = False
            Me.GroupBox2.Enabled = False
            Me.btGravar.Visible = False
        End If

        ' só ligar aviso no fim do Populate
        dirtyWarning.SetWarningsToEnableTo(True)

        'cursor normal
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub FillGroupBoxes()

        'inicializar controlos
        txtMediaCurso.Text = "0"
        txtAnoLectivoConclusao_AnoInicio.Text = ""

        mkbDataCartaCurso.Text = ""

        txtMediaAcessoEnsinoSuperior.Text = "0"

        txtLivroTermos.Text = "0"
        txtFolhaTermos.Text = "0"

        'passar dados para controlos
        txtMediaCurso.Text = _habilitacao.MediaCurso
        txtAnoLectivoConclusao_AnoInicio.Text = _habilitacao.AnoLectivoConclusao
        CalculaAnoFimCurso()

        ' 1 January 1900 stands for "no date" and is shown as an empty box.
        mkbDataCartaCurso.Text = If(_habilitacao.DataCartaCurso = New DateTime(1900, 1, 1), "", _habilitacao.DataCartaCurso.ToShortDateString())
        mskData.Text = If(_habilitacao.DataConclusao = New DateTime(1900, 1, 1), "", _habilitacao.DataConclusao.ToShortDateString())

        txtMediaAcessoEnsinoSuperior.Text = _habilitacao.MediaAcessoES
        txtLivroTermos.Text = _habilitacao.TermoLivro
        txtFolhaTermos.Text = _habilitacao.TermoFolha

    End Sub

    ''' <summary>
    ''' Shows the two-digit closing year of the school year. For example, "2019" plus one gives
    ''' "2020", and Mid from position 3 for 2 characters gives "20".
    ''' </summary>
    Private Sub CalculaAnoFimCurso()
        'Ano Fim Curso
        If Len(txtAnoLectivoConclusao_AnoInicio.Text) = 4 Then
            txtAnoLectivoConclusao_AnoFim.Text = Mid(CType(CType(txtAnoLectivoConclusao_AnoInicio.Text, Integer) + 1, String), 3, 2)
        Else
            txtAnoLectivoConclusao_AnoFim.Text = ""
        End If
    End Sub

    Private Sub btGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btGravar.Click

        Me.Cursor = Cursors.WaitCursor

        ' "  -  -" is the masked box's empty text. An empty or unparseable date leaves the stored
        ' date unchanged.
        If Trim(mkbDataCartaCurso.Text) <> "" And mkbDataCartaCurso.Text <> "  -  -" Then
            If IsDate(mkbDataCartaCurso.Text) Then
                _habilitacao.DataCartaCurso = CType(mkbDataCartaCurso.Text, Date)
            End If
        End If

        If Trim(mskData.Text) <> "" And mskData.Text <> "  -  -" Then

            If IsDate(mskData.Text) Then
                _habilitacao.DataConclusao = CType(mskData.Text, Date)
            End If

        End If

        ' Only a year of exactly four characters, after trimming, is saved. Any other entry is
        ' saved as an empty string.
        Dim anoConclusao As String = ""
        If Len(Trim(txtAnoLectivoConclusao_AnoInicio.Text)) = 4 Then
            anoConclusao = txtAnoLectivoConclusao_AnoInicio.Text
        End If
        _habilitacao.MediaCurso = su.CDouble(txtMediaCurso.Text)
        _habilitacao.MediaAcessoES = su.CDouble(txtMediaAcessoEnsinoSuperior.Text)
        _habilitacao.TermoLivro = su.CInteger(txtLivroTermos.Text)
        _habilitacao.TermoFolha = su.CInteger(txtFolhaTermos.Text)
        _habilitacao.AnoLectivoConclusao = anoConclusao

        ' The current user type's name is sent along with the record.
        sHab.GuardaHabilitacao(_habilitacao, UserHelper.NomeTipoUtilizadorPrograma)


        Me.Cursor = Cursors.Default

        MyMsg.W("Dados gravados com sucesso.")

    End Sub

    ''' <summary>
    ''' Pressing Enter or leaving the year box both refresh the closing-year box.
    ''' </summary>
    Private Sub txtAnoLectivoConclusao_AnoInicio_EnterKeyDown(ByVal objSender As Object, ByVal objArgs As KeyEventArgs) Handles txtAnoLectivoConclusao_AnoInicio.EnterKeyDown
        CalculaAnoFimCurso()

    End Sub

    Private Sub txtAnoLectivoConclusao_AnoInicio_LostFocus(sender As Object, e As EventArgs) Handles txtAnoLectivoConclusao_AnoInicio.LostFocus
        CalculaAnoFimCurso()
    End Sub

    Private Sub DadosHabilitacoesNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty({Me})
    End Sub
End Class
