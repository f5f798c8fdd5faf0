' Lets a teacher send email in two ways: a free-form message to addresses typed or picked from a
' teacher list, and a class message to the pupils and/or guardians ticked in a grid, both with
' attachments read into byte arrays. The child control EmailEnviado2 lists emails already sent,
' and picking one fills the read-only detail tab. PopulateForm must run after the four id
' properties are set, because it copies them into EmailEnviado2 and loads the pupils of _idTurma.
' Each send path checks the SMTP settings and the teacher's address, sends one message per
' recipient, records each through GravaEmailEnviado, then clears its own fields and refreshes the
' sent list. The attachment lists, the address-to-name dictionaries and the per-enrolment
' attachment map are the state shared between the pick, delete and send handlers.
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Common.Interfaces
Imports Gizmox.WebGUI.Forms
Imports System.IO
Imports GalmelioMais.Core.Web
Imports RecorrenteService
Imports GalmelioMais.Core.Web.ExtensionsUI

Public Class MenuEmails
    Inherits UserControlBase

    ''' <summary>
    ''' One service instance is shared by both send paths, both for sending and for recording each
    ''' sent message.
    ''' </summary>
    Private ServicoEmail As New RecorrenteService.EMAIL.EmailService
    Private ServicoTurma As New Services.TurmaService
    ''' <summary>
    ''' Attachments for the free-form email, shown in DGEmailNormalAnexos; each grid row's Tag
    ''' points back to an item of this list.
    ''' </summary>
    Private ListaAnexosEmailNormal As New List(Of GalmelioServices.DALDTOs.DTOAnexoEmail)
    ''' <summary>
    ''' Maps a recipient address to a display name, filled only by EscolheuDocentesEmailNormal, so
    ''' addresses typed by hand are recorded with an empty name.
    ''' </summary>
    Private DEmailsNomes_EmailNormal As New Dictionary(Of String, String)
    ''' <summary>
    ''' Attachments sent to every ticked pupil and guardian of the class, in addition to any
    ''' per-enrolment attachments.
    ''' </summary>
    Private ListaAnexosEmailTurma As New List(Of GalmelioServices.DALDTOs.DTOAnexoEmail)
    Private DEmailsNomes_EmailTurma As New Dictionary(Of String, String)
    ''' <summary>
    ''' Per-pupil attachments keyed by enrolment ID (IDMatricula); ApagaAnexoEmailTurma treats an
    ''' attachment whose PK_AnexoEmail is -1 as belonging to this map, and EscolheuMapasPDF replaces
    ''' it as a whole.
    ''' </summary>
    Private LMapasEnviarMail As New Dictionary(Of Integer, List(Of GalmelioServices.DALDTOs.DTOAnexoEmail))

#Region " Events "
    Public Event AlunoSelecionadoChanged(ByVal Aluno As Entidade)
#End Region

#Region " Properties "
    ''' <summary>
    ''' The id fields below are read by PopulateForm, FillDGAlunosTurma and the send handlers, so
    ''' they must be set before PopulateForm is called.
    ''' </summary>
    Private _idTurma As Integer
    <System.ComponentModel.Browsable(False)> Public Property idTurma() As Integer
        Get
            Return _idTurma
        End Get
        Set(ByVal Value As Integer)
            _idTurma = Value
        End Set
    End Property

    Private _idProfessor As Integer
    <System.ComponentModel.Browsable(False)> Public Property idProfessor() As Integer
        Get
            Return _idProfessor
        End Get
        Set(ByVal Value As Integer)
            _idProfessor = Value
        End Set
    End Property

    Private _idDisciplina As Integer
    <System.ComponentModel.Browsable(False)> Public Property idDisciplina() As Integer
        Get
            Return _idDisciplina
        End Get
        Set(ByVal Value As Integer)
            _idDisciplina = Value
        End Set
    End Property

    Private _idOfertaTurno As Integer
    <System.ComponentModel.Browsable(False)> Public Property idOfertaTurno() As Integer
        Get
            Return _idOfertaTurno
        End Get
        Set(ByVal Value As Integer)
            _idOfertaTurno = Value
        End Set
    End Property
#End Region

#Region " Populate Form "
    ''' <summary>
    ''' Pushes the current ids into the sent-email list, reloads it and the pupil grid, and hides
    ''' the detail tab and the PDF button until something selects them again.
    ''' </summary>
    Public Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor
        Me.EmailEnviado2.IDDisciplina = idDisciplina
        Me.EmailEnviado2.IDOfertaTurno = _idOfertaTurno
        Me.EmailEnviado2.IDProfessor = idProfessor
        Me.EmailEnviado2.IDTurma = idTurma
        Me.EmailEnviado2.PopulateForm()
        FillDGAlunosTurma()
        tabDetalhe.Visible = False
        btMapasPDF.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' When the child list reports a deletion, the detail tab may be showing the deleted email, so
    ''' it is hidden.
    ''' </summary>
    Private Sub EmailEnviado1_ApagouEmail() Handles EmailEnviado2.ApagouEmail
        tabDetalhe.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the detail tab from the selected sent email; the attachment panel is cleared first, so
    ''' attachments from a previously viewed email do not pile up.
    ''' </summary>
    Private Sub EmailEnviado1_SeleccionouEmail(ByVal dto As GalmelioServices.DALDTOs.DTOEmailEnviado) Handles EmailEnviado2.SeleccionouEmail
        Me.Cursor = Cursors.WaitCursor
        flAnexos.Controls.Clear()

        lblTitulo.Text = "Detalhes do Envio - enviado em " & dto.Data_Envio

        If dto.Nome_Destinatario = "" Then
            txtDestinatario.Text = dto.Email_Para
            lbEmailDestinatario.Visible = False
        Else
            txtDestinatario.Text = dto.Nome_Destinatario
            lbEmailDestinatario.Text = "(" & dto.Email_Para & ")"
            lbEmailDestinatario.Visible = True
        End If
        txtAssunto.Text = dto.Assunto_Email
        txtTextoEmail.Text = dto.Texto_Email

        ' Stored attachments are fetched by the email's key and each one becomes its own
        ' AnexoEmail control added to the flow panel.
        For Each dtoAnexo As GalmelioServices.DALDTOs.DTOAnexoEmail In New EMAIL.EmailService().DaListaAnexosEmailEnviado(dto.PK_EmailEnviado)
            Dim n As New AnexoEmail()
            n.dtoAnexo = dtoAnexo
            n.PopulateForm()
            flAnexos.Controls.Add(n)
        Next
        tabDetalhe.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Resets the free-form tab after a send; the grid and the address-name map are cleared with
    ''' the list, so none of them hold entries for the old message.
    ''' </summary>
    Private Sub LimpaCamposEmailNormal()
        tabDetalhe.Visible = False
        txtEmailNormalDest.Text = ""
        txtEmailNormalAssunto.Text = ""
        txtEmailNormalTexto.Text = ""
        ListaAnexosEmailNormal.Clear()
        DGEmailNormalAnexos.Clear()
        DEmailsNomes_EmailNormal.Clear()
    End Sub

    ''' <summary>
    ''' Resets the class tab, including the per-enrolment attachments, and unticks columns 2 (pupil)
    ''' and 3 (guardian) in every row.
    ''' </summary>
    Private Sub LimpaCamposEmailTurma()
        tabDetalhe.Visible = False
        txtAssuntoTurma.Text = ""
        txtTextoEmailTurma.Text = ""
        ListaAnexosEmailTurma.Clear()
        DGAnexosTurma.Clear()
        DEmailsNomes_EmailTurma.Clear()
        LMapasEnviarMail.Clear()
        'Marcar todos os Alunos como não seleccionados:
        For Each DGR As DataGridViewRow In DGAlunos.Rows
            DGR.Cells(2).Value = False
            DGR.Cells(3).Value = False
        Next
        DGAlunos.Update()
    End Sub
#End Region

#Region " Traduzir Ficheiro "
    ''' <summary>
    ''' Sends the free-form email, one message per address in the recipient box.
    ''' </summary>
    Private Sub btEnviarEmailNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnviarEmailNormal.Click
        'verificar se existem as configurações da ficha de email.
        If Trim(UserHelper.EmailSMTP) = "" Or Trim(UserHelper.EmailLoginSMTP) = "" Or Trim(UserHelper.EmailPasswSMTP) = "" Then
            MyMsg.W("Não existem configurações da Conta Email.")
            Exit Sub
        End If

        ' The teacher record supplies the sender address and the tax number stored with each sent
        ' message.
        Dim ProfessorAtual As New GalmelioDal.DALIDENT.Professor(idProfessor)
        If Trim(ProfessorAtual.Email) = "" Then
            MyMsg.W("Não existe informação sobre o seu Email.")
            Exit Sub
        End If
        ' The tax number stays 0 when the stored value is blank or not numeric.
        Dim NIFProfessor As Integer = 0
        If Trim(ProfessorAtual.NumeroContribuinte) <> "" Then
            If IsNumeric(ProfessorAtual.NumeroContribuinte) Then
                NIFProfessor = ProfessorAtual.NumeroContribuinte
            End If
        End If
        If Trim(txtEmailNormalDest.Text) = "" Then
            MyMsg.W("Não indicou o(s) Destinatário(s) do Email.")
            txtEmailNormalDest.Focus()
            Exit Sub
        End If

        If Trim(txtEmailNormalAssunto.Text) = "" Then
            MyMsg.W("Não indicou o Assunto do Email.")
            txtEmailNormalAssunto.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim ListaDest() As String = Split(txtEmailNormalDest.Text, ";")
        For n As Integer = 0 To ListaDest.Count - 1
            ListaDest(n) = Trim(ListaDest(n))
            If ListaDest(n) = "" Then Continue For
            Dim NomeDest As String = ""
            ' The name is found only for addresses added through the teacher picker.
            If DEmailsNomes_EmailNormal.ContainsKey(ListaDest(n)) Then
                NomeDest = DEmailsNomes_EmailNormal(ListaDest(n))
            End If

            ' The service returns error text, and an empty string means the send succeeded.
            Dim Erro As String = ServicoEmail.SendEmailComAnexos(UserHelper.EscolaNomeEscolaImpressao, _
                                                                 UserHelper.EmailSMTP, _
                                                                 UserHelper.EmailLoginSMTP, _
                                                                 UserHelper.EmailPasswSMTP, _
                                                                 UserHelper.EmailPortaSMTP, _
                                                                 UserHelper.EmailEnableSSL, _
                                                                 UserHelper.EmailUseDefaultCredentials, _
                                                                 txtEmailNormalAssunto.Text, _
                                                                 ProfessorAtual.Email, _
                                                                 ListaDest(n), _
                                                                 txtEmailNormalTexto.Text, _
                                                                 ListaAnexosEmailNormal)
            ' A failure is shown but the loop goes on to the next address, and the failed message
            ' is still recorded below.
            If Erro <> "" Then
                MyMsg.W(Erro)
            End If
            ' Erro = "" passes a Boolean success flag next to the error text; this path records
            ' Now.Date, the date without time, while EnviaEmailTurma records Now.
            Dim dtoEmail As New GalmelioServices.DALDTOs.DTOEmailEnviado(0, _
                                                                       "GALMELIO-PROFISSIONAL", _
                                                                       0, _
                                                                       idProfessor, _
                                                                       NIFProfessor, _
                                                                       Now.Date, _
                                                                       ProfessorAtual.Email, _
                                                                       ListaDest(n), _
                                                                       txtEmailNormalAssunto.Text, _
                                                                       txtEmailNormalTexto.Text, _
                                                                       NomeDest, _
                                                                       Erro = "", _
                                                                       Erro, _
                                                                       ListaAnexosEmailNormal, _
                                                                       0)
            '----------------------------------------------------------------------
            'GUARDAR O EMAIL ENVIADO
            ' os emails devem ser guardados um a um, pois têm diferentes destinatários.
            '----------------------------------------------------------------------
            ServicoEmail.GravaEmailEnviado(dtoEmail, UserHelper.IDUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma & " (" & UserHelper.TipoTipoUtilizadorPrograma & ")", GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
        Next
        ' Fields are cleared after the loop whatever the outcome of each send, and the sent list
        ' is reloaded so the new records appear.
        LimpaCamposEmailNormal()
        EmailEnviado2.PopulateForm()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Deletion runs only if the user confirms; ApagaAnexoEmailNormal is the callback.
    ''' </summary>
    Private Sub btApagarAnexoEmailNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btApagarAnexoEmailNormal.Click
        If DGEmailNormalAnexos.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o anexo que pretende eliminar.")
            Exit Sub
        End If

        MyMsg.YN("Apagar Anexo seleccionado?", AddressOf ApagaAnexoEmailNormal)
    End Sub

    Private Sub ApagaAnexoEmailNormal()
        Me.Cursor = Cursors.WaitCursor
        ' The row Tag is the same object added to the list by PreencheAnexosEmailNormal, so Remove
        ' finds it by reference before the grid is rebuilt.
        Dim AnexoSelect As GalmelioServices.DALDTOs.DTOAnexoEmail = DGEmailNormalAnexos.CurrentRow.Tag
        ListaAnexosEmailNormal.Remove(AnexoSelect)
        PreencheAnexosEmailNormal()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Deletes the selected class attachment after confirmation, from the per-enrolment map or from
    ''' the general list.
    ''' </summary>
    Private Sub ApagaAnexoEmailTurma()
        Me.Cursor = Cursors.WaitCursor
        Dim AnexoSelect As GalmelioServices.DALDTOs.DTOAnexoEmail = DGAnexosTurma.CurrentRow.Tag
        ' Per-enrolment attachments are matched by name, because the grid shows one row for all of
        ' them sharing a name; the first match is removed from every enrolment's list.
        If AnexoSelect.PK_AnexoEmail = -1 Then 'quer dizer que é um mapa
            For Each IDMatricula As Integer In LMapasEnviarMail.Keys
                For Each AnexoMapa As GalmelioServices.DALDTOs.DTOAnexoEmail In LMapasEnviarMail(IDMatricula)
                    If AnexoSelect.Nome_Anexo = AnexoMapa.Nome_Anexo Then
                        LMapasEnviarMail(IDMatricula).Remove(AnexoMapa)
                        ' Leaving the inner loop right after Remove is required, since going on
                        ' enumerating a list that was just changed throws.
                        Exit For
                    End If
                Next
            Next
        Else
            ListaAnexosEmailTurma.Remove(AnexoSelect)
        End If
        PreencheAnexosEmailTurma()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btNovoAnexoEmailNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovoAnexoEmailNormal.Click
        ' The chosen file is handled in OpenFileDialog1_FileOk.
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the uploaded file and adds it to the free-form attachment list.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim meuOpenFileDialog As OpenFileDialog = CType(sender, OpenFileDialog)

        Dim filename_local As String = meuOpenFileDialog.FileName()
        Dim filename_nome As String = ""
        ' The display name is taken from the posted file name, and Path.GetFileName strips any
        ' folder part sent with it.
        filename_nome &= Path.GetFileName(CType(meuOpenFileDialog.Files(0), Gizmox.WebGUI.Common.Resources.HttpPostedFileHandle).PostedFileName)

        Dim f_Byte As Byte() = Nothing
        If filename_local <> "" And filename_nome <> "" Then
            ' Nothing is added when either name is empty or the file could not be read.
            f_Byte = TransformaFicheiroEmByte(filename_local)
        End If
        If Not f_Byte Is Nothing Then
            ' Every ".zip" in the name becomes ".zip_", e.g. "notas.zip" is attached as
            ' "notas.zip_"; both ids start at 0.
            ListaAnexosEmailNormal.Add(New GalmelioServices.DALDTOs.DTOAnexoEmail(0, 0, Replace(filename_nome, ".zip", ".zip_"), f_Byte))
            PreencheAnexosEmailNormal()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the attachment grid from the list and tags each row with its item, which is what
    ''' the delete handler reads back.
    ''' </summary>
    Private Sub PreencheAnexosEmailNormal()
        Me.Cursor = Cursors.WaitCursor
        DGEmailNormalAnexos.Clear()
        For Each Anexo As GalmelioServices.DALDTOs.DTOAnexoEmail In ListaAnexosEmailNormal
            DGEmailNormalAnexos.Rows.Add(Anexo.Nome_Anexo)
            DGEmailNormalAnexos.LastRow.Tag = Anexo
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the class attachment grid: general attachments first, then per-enrolment
    ''' attachments with one row per distinct name.
    ''' </summary>
    Private Sub PreencheAnexosEmailTurma()
        Me.Cursor = Cursors.WaitCursor
        DGAnexosTurma.Clear()
        For Each Anexo As GalmelioServices.DALDTOs.DTOAnexoEmail In ListaAnexosEmailTurma 'para os restantes anexos
            DGAnexosTurma.Rows.Add(Anexo.Nome_Anexo)
            DGAnexosTurma.LastRow.Tag = Anexo
        Next
        ' Example: three enrolments each holding "Mapa.pdf" give a single row, tagged with the
        ' first such item found.
        Dim ListaNomesAnexosMapas As New List(Of String)
        For Each IDMatricula As Integer In LMapasEnviarMail.Keys
            For Each AnexoMapa As GalmelioServices.DALDTOs.DTOAnexoEmail In LMapasEnviarMail(IDMatricula)
                If Not ListaNomesAnexosMapas.Contains(AnexoMapa.Nome_Anexo) Then
                    DGAnexosTurma.Rows.Add(AnexoMapa.Nome_Anexo)
                    DGAnexosTurma.LastRow.Tag = AnexoMapa
                    ListaNomesAnexosMapas.Add(AnexoMapa.Nome_Anexo)
                End If
            Next
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the class pupils: column 0 holds the process number, 1 the name, 2 the pupil tick and
    ''' 3 the guardian tick, both unticked.
    ''' </summary>
    Private Sub FillDGAlunosTurma()
        Me.Cursor = Cursors.WaitCursor
        DGAlunos.Clear()
        Dim ListaAlunos As List(Of DALDTOs.DTOAlunoTurmaParaEmail) = ServicoTurma.DaListaAlunosTurmaParaEmail(_idTurma)
        For Each dto In ListaAlunos
            Dim NomeAlunoGrelha As String = dto.NomeAluno
            ' Pupils aged 18 or more get a suffix in the grid name, e.g. age 18 shows "Nome (> 18
            ' anos)".
            If dto.Idade_Aluno >= 18 Then
                NomeAlunoGrelha &= " (> 18 anos)"
            End If
            DGAlunos.Rows.Add(dto.Processo, NomeAlunoGrelha, False, False)
            Dim DGR As DataGridViewRow = DGAlunos.LastRow
            DGR.Tag = dto
            DGR.Cells(2).ToolTipText = "Enviar Email para o(a) aluno(a)"
            DGR.Cells(3).ToolTipText = "Enviar Email para o Encarregado de Educação"
            ' A blank pupil or guardian address greys out its tick cell and makes it read-only so
            ' the user cannot tick it by hand.
            If dto.Email_Aluno = "" Then
                DGR.Cells(2).Style.BackColor = Drawing.Color.LightGray
                DGR.Cells(2).ReadOnly = True
            End If
            If dto.Email_EE = "" Then
                DGR.Cells(3).Style.BackColor = Drawing.Color.LightGray
                DGR.Cells(3).ReadOnly = True
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads a whole file into memory; on any error it warns and returns Nothing, which the callers
    ''' take as "do not attach".
    ''' </summary>
    Private Function TransformaFicheiroEmByte(ByVal strFilePath As String) As Byte()
        Me.Cursor = Cursors.WaitCursor
        Dim fs As FileStream
        Dim fileInfo As FileInfo
        Try
            fs = New FileStream(strFilePath, FileMode.Open, FileAccess.Read)
            fileInfo = New FileInfo(strFilePath)
            ' The length comes from FileInfo and is stored as Integer, then exactly that many
            ' bytes are read.
            Dim b_NumBytes As Integer = fileInfo.Length
            Dim BR As New BinaryReader(fs)
            Dim TempByte() As Byte = BR.ReadBytes(b_NumBytes)
            fs.Close()
            Return TempByte
        Catch ex As Exception
            MyMsg.W("Erro ao guardar Ficheiro.")
            Return Nothing
        Finally
            ' The Finally block closes the stream on the error path too and restores the cursor
            ' set at the start.
            If fs IsNot Nothing Then fs.Close()
            fs = Nothing
            fileInfo = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Opens the teacher picker; the chosen teachers come back through SeleccionouDocentes into
    ''' EscolheuDocentesEmailNormal.
    ''' </summary>
    Private Sub btListaDocentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btListaDocentes.Click
        Dim F As New JListaDocentes()
        F.IdProfessor = Me.idProfessor
        AddHandler F.SeleccionouDocentes, AddressOf EscolheuDocentesEmailNormal
        F.PopulateForm()
        F.ShowDialog()
    End Sub

    Private Sub EscolheuDocentesEmailNormal(ByVal L As List(Of DALDTOs.DTOProfessores))
        Dim Dest As String = Trim(txtEmailNormalDest.Text)
        For Each dtoProf As DALDTOs.DTOProfessores In L
            If Dest = "" Then
                Dest = dtoProf.Email
            Else
                Dest = Dest & ";" & dtoProf.Email
            End If
            ' For a repeated address the first name stored is kept, but the address is still
            ' appended again, so it would be sent twice.
            If Not DEmailsNomes_EmailNormal.ContainsKey(dtoProf.Email) Then
                DEmailsNomes_EmailNormal.Add(dtoProf.Email, dtoProf.Nome)
            End If
        Next
        txtEmailNormalDest.Text = Dest
    End Sub

#End Region

#Region " Tab Enviar Email a Turma "

    ''' <summary>
    ''' Sets the pupil tick in every row, including read-only cells for pupils with no address; the
    ''' send loop lists those names instead of sending.
    ''' </summary>
    Private Sub chkTodosAlunos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodosAlunos.CheckedChanged
        For Each DGR As DataGridViewRow In DGAlunos.Rows
            DGR.Cells(2).Value = chkTodosAlunos.Checked
        Next
        DGAlunos.Update()
    End Sub

    ''' <summary>
    ''' Same as above for the guardian column.
    ''' </summary>
    Private Sub chkTodosEE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodosEE.CheckedChanged
        For Each DGR As DataGridViewRow In DGAlunos.Rows
            DGR.Cells(3).Value = chkTodosEE.Checked
        Next
        DGAlunos.Update()
    End Sub

    ''' <summary>
    ''' A pupil counts as selected when either the pupil tick or the guardian tick is set; with none
    ''' selected the user is warned and nothing more happens.
    ''' </summary>
    Private Sub btMapasPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapasPDF.Click
        Dim ListaAlunosSelecionados As New List(Of DALDTOs.DTOAlunoTurmaParaEmail)
        For Each DGR As DataGridViewRow In DGAlunos.Rows
            If CBool(DGR.Cells(2).Value) Or CBool(DGR.Cells(3).Value) Then
                Dim dtoAluno As DALDTOs.DTOAlunoTurmaParaEmail = DGR.Tag
                'seleccionou algum aluno
                ListaAlunosSelecionados.Add(dtoAluno)
            End If
        Next
        If ListaAlunosSelecionados.Count = 0 Then
            MyMsg.W("Não seleccionou nenhum Aluno")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Replaces the whole per-enrolment attachment map with the one passed in, rather than merging,
    ''' and redraws the grid.
    ''' </summary>
    Private Sub EscolheuMapasPDF(ByVal L As Dictionary(Of Integer, List(Of GalmelioServices.DALDTOs.DTOAnexoEmail)))
        LMapasEnviarMail = L
        PreencheAnexosEmailTurma()
    End Sub

    Private Sub btNovoAnexoTurma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovoAnexoTurma.Click
        'guardar no disco local breve para depois abrir, ler e gravar o ficheiro outra vez no disco duro remoto
        OpenFileDialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as OpenFileDialog1_FileOk, but the attachment goes to the class list.
    ''' </summary>
    Private Sub OpenFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog2.FileOk
        Dim meuOpenFileDialog As OpenFileDialog = CType(sender, OpenFileDialog)

        Dim filename_local As String = meuOpenFileDialog.FileName()
        Dim filename_nome As String = ""
        filename_nome &= Path.GetFileName(CType(meuOpenFileDialog.Files(0), Gizmox.WebGUI.Common.Resources.HttpPostedFileHandle).PostedFileName)

        Dim f_Byte As Byte() = Nothing
        If filename_local <> "" And filename_nome <> "" Then
            f_Byte = TransformaFicheiroEmByte(filename_local)
        End If
        If Not f_Byte Is Nothing Then
            ListaAnexosEmailTurma.Add(New GalmelioServices.DALDTOs.DTOAnexoEmail(0, 0, Replace(filename_nome, ".zip", ".zip_"), f_Byte))
            PreencheAnexosEmailTurma()
        End If
    End Sub

    ''' <summary>
    ''' Deletion runs only if the user confirms; ApagaAnexoEmailTurma is the callback.
    ''' </summary>
    Private Sub btApagarAnexoTurma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btApagarAnexoTurma.Click
        If DGAnexosTurma.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o anexo que pretende eliminar.")
            Exit Sub
        End If

        MyMsg.YN("Apagar Anexo seleccionado?", AddressOf ApagaAnexoEmailTurma)
    End Sub

    ''' <summary>
    ''' Sends the class email; unlike the free-form path there is no recipient box to check, since
    ''' recipients come from the ticked grid cells.
    ''' </summary>
    Private Sub btEnviarEmailTurma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnviarEmailTurma.Click
        'verificar se existem as configurações da ficha de email.
        If Trim(UserHelper.EmailSMTP) = "" Or Trim(UserHelper.EmailLoginSMTP) = "" Or Trim(UserHelper.EmailPasswSMTP) = "" Then
            MyMsg.W("Não existem configurações da Conta Email.")
            Exit Sub
        End If

        Dim ProfessorAtual As New GalmelioDal.DALIDENT.Professor(idProfessor)
        If Trim(ProfessorAtual.Email) = "" Then
            MyMsg.W("Não existe informação sobre o seu Email.")
            Exit Sub
        End If
        Dim NIFProfessor As Integer = 0
        If Trim(ProfessorAtual.NumeroContribuinte) <> "" Then
            If IsNumeric(ProfessorAtual.NumeroContribuinte) Then
                NIFProfessor = ProfessorAtual.NumeroContribuinte
            End If
        End If

        If Trim(txtAssuntoTurma.Text) = "" Then
            MyMsg.W("Não indicou o Assunto do Email.")
            txtAssuntoTurma.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim ListaDestinatariosSemEmail As String = ""
        ' Each row's Tag holds the pupil record set by FillDGAlunosTurma.
        For Each DGR As DataGridViewRow In DGAlunos.Rows
            Dim dtoAluno As DALDTOs.DTOAlunoTurmaParaEmail = DGR.Tag
            ' Attachments are built per row: the enrolment's own attachments first, then the
            ' general ones; e.g. one per-pupil PDF and two general files give three attachments,
            ' sent to both pupil and guardian.
            Dim ListaAnexos As New List(Of GalmelioServices.DALDTOs.DTOAnexoEmail)
            If LMapasEnviarMail.ContainsKey(dtoAluno.IDMatricula) Then 'mapas anexos (pdfs)
                ListaAnexos.AddRange(LMapasEnviarMail(dtoAluno.IDMatricula))
            End If
            If ListaAnexosEmailTurma.Count <> 0 Then 'outros anexos
                ListaAnexos.AddRange(ListaAnexosEmailTurma)
            End If
            ' A ticked row with a blank address is not sent; the pupil's name is collected, with "
            ' (EE)" added for a guardian.
            If CBool(DGR.Cells(2).Value) Then
                'enviar email ao aluno
                If Trim(dtoAluno.Email_Aluno) <> "" Then
                    EnviaEmailTurma(NIFProfessor,
                                    ProfessorAtual.Email,
                                    dtoAluno.Email_Aluno,
                                    dtoAluno.NomeAluno,
                                    txtAssuntoTurma.Text,
                                    txtTextoEmailTurma.Text,
                                    ListaAnexos)
                Else
                    ListaDestinatariosSemEmail &= vbCrLf & dtoAluno.NomeAluno
                End If
            End If
            If CBool(DGR.Cells(3).Value) Then
                'enviar email ao EE
                If Trim(dtoAluno.Email_EE) <> "" Then
                    EnviaEmailTurma(NIFProfessor,
                                    ProfessorAtual.Email,
                                    dtoAluno.Email_EE,
                                    dtoAluno.Nome_EE,
                                    txtAssuntoTurma.Text,
                                    txtTextoEmailTurma.Text,
                                    ListaAnexos)
                Else
                    ListaDestinatariosSemEmail &= vbCrLf & dtoAluno.NomeAluno & " (EE)"
                End If
            End If
        Next
        ' All class fields and ticks are cleared before the missing-address list is shown, so a
        ' retry needs the rows ticked again.
        LimpaCamposEmailTurma()
        EmailEnviado2.PopulateForm()
        Me.Cursor = Cursors.Default
        If Trim(ListaDestinatariosSemEmail) <> "" Then
            MyMsg.W(ListaDestinatariosSemEmail)
        End If
    End Sub

    ''' <summary>
    ''' Sends one message to one class recipient and records it, failed or not, with the current
    ''' date and time.
    ''' </summary>
    Private Sub EnviaEmailTurma(ByVal NIFProfessor As Integer,
                                ByVal EmailProfessor As String,
                                ByVal EmailDestinatario As String,
                                ByVal NomeDestinatario As String,
                                ByVal AssuntoEmail As String,
                                ByVal TextoEmail As String,
                                ByVal LAnexos As List(Of GalmelioServices.DALDTOs.DTOAnexoEmail))
        Dim Erro As String = ServicoEmail.SendEmailComAnexos(UserHelper.EscolaNomeEscolaImpressao, _
                                                             UserHelper.EmailSMTP, _
                                                             UserHelper.EmailLoginSMTP, _
                                                             UserHelper.EmailPasswSMTP, _
                                                             UserHelper.EmailPortaSMTP, _
                                                             UserHelper.EmailEnableSSL, _
                                                             UserHelper.EmailUseDefaultCredentials, _
                                                             AssuntoEmail, _
                                                             EmailProfessor, _
                                                             EmailDestinatario, _
                                                             TextoEmail, _
                                                             LAnexos)
        ' The error is shown but the record below is still written, with the success flag false.
        If Erro <> "" Then
            MyMsg.W(Erro)
        End If
        Dim dtoEmail As New GalmelioServices.DALDTOs.DTOEmailEnviado(0, _
                                                                   "GALMELIO-PROFISSIONAL", _
                                                                   0, _
                                                                   idProfessor, _
                                                                   NIFProfessor, _
                                                                   Now, _
                                                                   EmailProfessor, _
                                                                   EmailDestinatario, _
                                                                   AssuntoEmail, _
                                                                   TextoEmail, _
                                                                   NomeDestinatario, _
                                                                   Erro = "", _
                                                                   Erro, _
                                                                   LAnexos, _
                                                                   0)
        '----------------------------------------------------------------------
        'GUARDAR O EMAIL ENVIADO
        ' os emails devem ser guardados um a um, pois têm diferentes destinatários.
        '----------------------------------------------------------------------
        ServicoEmail.GravaEmailEnviado(dtoEmail, UserHelper.IDUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma & " (" & UserHelper.TipoTipoUtilizadorPrograma & ")", GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
    End Sub

    Private Sub DGAlunos_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGAlunos.CellBeginEdit

    End Sub

    Private Sub DGAnexosTurma_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGAnexosTurma.CellBeginEdit

    End Sub
#End Region

    Private Sub DGEmailNormalAnexos_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGEmailNormalAnexos.CellBeginEdit

    End Sub
End Class
