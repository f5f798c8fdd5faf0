' Student search control: Enter in the search box queries the student service and reports the
' chosen student through ProcessoAlunoAlterado as ID, name and class ID. No match shows a warning,
' one match is raised directly, and several open a results popup whose AlunoClicado handler is
' LevaProcesso. The "new" button and the list-all checkbox feed the same event, and Load sets
' button visibility from the user's role and school settings.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

Public Class ControlDePesquisa
    Inherits UserControlBase

    Private ServicoAluno As New AlunoService
    ''' <summary>
    ''' Handlers receive (0, "", 0) when the "new" button is used.
    ''' </summary>
    Public Event ProcessoAlunoAlterado(IDAluno As Integer, NomeAluno As String, IDTurma As Integer)


    Private Sub txtProcurar_EnterKeyDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProcurar.EnterKeyDown
        ' Whitespace-only input is ignored, but the untrimmed text is what gets searched.
        If Trim(txtProcurar.Text) <> "" Then
            ProcuraAluno(txtProcurar.Text)
        End If
    End Sub

    Private Sub ProcuraAluno(ByVal Texto As String)
        Dim numero As Boolean = False
        ' Text such as "123" passes IsNumeric, so the service is told to search it as a number
        ' rather than a name.
        If IsNumeric(Texto) Then
            numero = True
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim ListaDeAlunos As List(Of DTOProcuraAlunos) = ServicoAluno.DaListaAlunosProcura(UserHelper.IDDaEscola, ckbTodosOsAlunos.Checked, numero, Texto, UserHelper.AnoLectivoInteiro)
        Me.Cursor = Cursors.Default

        Select Case ListaDeAlunos.Count
            Case 0
                MyMsg.W("Não foi encontrado nenhum(a) aluno(a).")
                txtProcurar.Focus()
            Case 1
                RaiseEvent ProcessoAlunoAlterado(ListaDeAlunos(0).PK_Aluno, ListaDeAlunos(0).NomeAluno, ListaDeAlunos(0).FK_Turma)
            Case Is > 1
                Dim PopUpDeProcura As New JResultadosDaPesquisa
                PopUpDeProcura.ListaResultados = ListaDeAlunos
                PopUpDeProcura.PopulateForm()
                ' The handler must be attached before ShowDialog so a click in the popup reaches
                ' LevaProcesso, which clears the search box before raising.
                AddHandler PopUpDeProcura.AlunoClicado, AddressOf LevaProcesso
                PopUpDeProcura.ShowDialog()

        End Select
    End Sub


    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        LevaProcesso(0, "", 0)
    End Sub


    Private Sub LevaProcesso(IDAluno As Integer, NomeAluno As String, IDTurma As Integer)
        txtProcurar.Text = ""
        RaiseEvent ProcessoAlunoAlterado(IDAluno, NomeAluno, IDTurma)
    End Sub

    Private Sub ckbAlunosMatriculados_CheckedChanged(sender As Object, e As EventArgs) Handles ckbAlunosMatriculados.CheckedChanged
        If ckbAlunosMatriculados.Checked Then
            'listar todos

            Me.Cursor = Cursors.WaitCursor
            Dim ListaDeAlunos As List(Of DTOProcuraAlunos) = ServicoAluno.DaListagemGeralAlunosRecorrente(UserHelper.AnoLectivoInteiro, UserHelper.IDDaEscola)

            Dim PopUpDeProcura As New JResultadosDaPesquisa
            PopUpDeProcura.ListaResultados = ListaDeAlunos
            PopUpDeProcura.PopulateForm()
            AddHandler PopUpDeProcura.AlunoClicado, AddressOf LevaProcesso
            PopUpDeProcura.ShowDialog()

            Me.Cursor = Cursors.Default
            ' Unchecking makes the box a one-shot trigger; the resulting CheckedChanged does
            ' nothing because of the Checked guard.
            ckbAlunosMatriculados.Checked = False
        End If

    End Sub

    Private Sub ControlDePesquisa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btNovo.Visible = Not UserHelper.EscolaUsaProgramaWinGA

        If UserHelper.TipoUtilizadorProgramaAdministrador OrElse UserHelper.TipoUtilizadorProgramaServicos Then
            ' For other user types btSige keeps its designer visibility.
            If UserHelper.EscolaUsaProgramaSIGE2 Or UserHelper.EscolaUsaProgramaSIGE3 Then
                btSige.Visible = True
            Else
                btSige.Visible = False
            End If
        End If

        ' Runs after the WinGA check, so accounting users never see btNovo.
        If UserHelper.TipoUtilizadorProgramaContabilidade Then
            btNovo.Visible = False
        End If
    End Sub

    Private Sub btSige_Click(sender As Object, e As EventArgs) Handles btSige.Click
        Dim formActualizaSige As New JActualizaTurmasSige
        formActualizaSige.PopulateForm()
        formActualizaSige.ShowDialog()
    End Sub
End Class
