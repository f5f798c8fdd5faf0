' Sends school email over SMTP, with the server, port, SSL and credentials supplied on each call,
' and passes sent-email history requests on to the shared EmailEnviadoService. Each send builds a
' MailMessage whose From is the SMTP login, while the given sender address and school name go only
' into Reply-To. Errors raised inside each method's Try come back as the exception message, and an
' empty string means success. EnviaConvocatoriaAosProfsDaTurma gathers a class council's
' addresses, filters them with EmailValido and sends one message per address through SendEmail,
' which calls SendEmailComAnexos with no attachments.
Imports System.Net.Mail
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL.DAL
Imports GalmelioServices
Imports GalmelioServices.DALDTOs

Namespace EMAIL
    Public Class EmailService
        ''' <summary>
        ''' The port is overridden only when PortaSMTP is non-empty, and this happens before the
        ''' Try, so a non-numeric port makes CInt throw to the caller instead of returning text.
        ''' </summary>
        Public Function SendConvocatoriaParaExameOral(ByVal NomeEscola As String, ByVal ServidorSMTP As String, ByVal LoginSMTP As String, ByVal PasswSMTP As String, ByVal PortaSMTP As String, ByVal UsaSSL As Boolean, ByVal DefaultCredencials As Boolean, ByVal Assunto As String, ByVal EmailDe As String, _
                                               ByVal EmailPara As String, ByVal Mensagem As String) As String

            Dim _UtilService As New RecorrenteService.Services.UtilService()

            Dim smtp As SmtpClient
            smtp = New SmtpClient(ServidorSMTP)

            If PortaSMTP <> "" Then
                smtp.Port = CInt(PortaSMTP)
            End If
            smtp.EnableSsl = UsaSSL
            smtp.UseDefaultCredentials = DefaultCredencials


            smtp.DeliveryMethod = SmtpDeliveryMethod.Network
            ' Credentials are assigned after UseDefaultCredentials because setting that property
            ' replaces Credentials, so the reverse order would lose the login.
            If Not DefaultCredencials Then
                smtp.Credentials = New System.Net.NetworkCredential(LoginSMTP, PasswSMTP)
            End If

            ' The MailMessage string constructor accepts comma-separated addresses in EmailPara,
            ' and the sender shown is always LoginSMTP.
            Dim message As New Net.Mail.MailMessage(LoginSMTP, EmailPara, Assunto, Mensagem)
            message.ReplyToList.Add(New Net.Mail.MailAddress(EmailDe, NomeEscola))

            Try

                smtp.Send(message)

                Return ""
            Catch ex As Exception
                Return ex.Message
            Finally
                message.Dispose()
                smtp.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Every step here, including parsing the port and addresses, sits inside the Try, so any
        ''' failure is returned as text; a Nothing LAnexos also ends in the Catch.
        ''' </summary>
        Public Function SendEmailComAnexos(ByVal NomeEscola As String, ByVal ServidorSMTP As String, ByVal LoginSMTP As String, ByVal PasswSMTP As String,
                                         ByVal PortaSMTP As String, ByVal UsaSSL As Boolean, ByVal DefaultCredencials As Boolean, ByVal Assunto As String,
                                         ByVal EmailDe As String,
                                           ByVal EmailPara As String, ByVal Mensagem As String, ByVal LAnexos As List(Of DTOAnexoEmail),
                                           Optional bcc As IEnumerable(Of String) = Nothing) As String

            Dim _UtilService As New RecorrenteService.Services.UtilService()

            Try
                Using message As New Net.Mail.MailMessage(LoginSMTP, EmailPara, Assunto, Mensagem)

                    message.ReplyToList.Add(New Net.Mail.MailAddress(EmailDe, NomeEscola))
                    If bcc IsNot Nothing Then
                        For Each endereco In bcc
                            ' Each bcc entry goes through MailAddressCollection.Add, so one entry
                            ' may hold several comma-separated addresses, and a malformed one
                            ' raises FormatException, which is caught below.
                            message.Bcc.Add(endereco)
                        Next
                    End If

                    'anexos
                    For Each anexo In LAnexos
                        Dim ms As System.IO.Stream

                        ms = _UtilService.ByteArrayToStream(anexo.Ficheiro_Anexo)

                        Dim at As System.Net.Mail.Attachment

                        ' Nome_Anexo becomes the attachment's name as recipients see it.
                        at = New Net.Mail.Attachment(ms, anexo.Nome_Anexo)

                        message.Attachments.Add(at)

                    Next

                    ' The client is created only after the message is complete, and its inner
                    ' Using disposes it before the outer Using disposes the message and its
                    ' attachments.
                    Using smtp As New SmtpClient(ServidorSMTP)

                        If PortaSMTP <> "" Then
                            smtp.Port = CInt(PortaSMTP)
                        End If

                        smtp.EnableSsl = UsaSSL
                        smtp.UseDefaultCredentials = DefaultCredencials

                        smtp.DeliveryMethod = SmtpDeliveryMethod.Network
                        If Not DefaultCredencials Then
                            smtp.Credentials = New System.Net.NetworkCredential(LoginSMTP, PasswSMTP)
                        End If

                        smtp.Send(message)

                    End Using

                End Using

                ' Both Using blocks have exited by this point, so the message and client are
                ' released before success is reported.
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function


        ''' <summary>
        ''' 20170830 tentativa de resolver os emails de retorno
        ''' como a tentativa anterior não deu certo com o SendEmailComAnexo
        ''' </summary>
        ''' <param name="NomeEscola"></param>
        ''' <param name="ServidorSMTP"></param>
        ''' <param name="LoginSMTP"></param>
        ''' <param name="PasswSMTP"></param>
        ''' <param name="PortaSMTP"></param>
        ''' <param name="UsaSSL"></param>
        ''' <param name="DefaultCredencials"></param>
        ''' <param name="Assunto"></param>
        ''' <param name="EmailDe"></param>
        ''' <param name="EmailPara"></param>
        ''' <param name="Mensagem"></param>
        ''' <param name="LAnexos"></param>
        ''' <returns></returns>
        Public Function SendEmailComAnexos2(ByVal NomeEscola As String, ByVal ServidorSMTP As String, ByVal LoginSMTP As String, ByVal PasswSMTP As String,
                                         ByVal PortaSMTP As String, ByVal UsaSSL As Boolean, ByVal DefaultCredencials As Boolean, ByVal Assunto As String,
                                         ByVal EmailDe As String,
                                           ByVal EmailPara As String, ByVal Mensagem As String, ByVal LAnexos As List(Of DTOAnexoEmail)) As String

            Dim _UtilService As New RecorrenteService.Services.UtilService()
            Dim smtp As SmtpClient
            smtp = New SmtpClient(ServidorSMTP)
            If PortaSMTP <> "" Then
                smtp.Port = CInt(PortaSMTP)
            End If
            smtp.EnableSsl = UsaSSL
            smtp.UseDefaultCredentials = DefaultCredencials
            smtp.DeliveryMethod = SmtpDeliveryMethod.Network
            If Not DefaultCredencials Then
                smtp.Credentials = New System.Net.NetworkCredential(LoginSMTP, PasswSMTP)
            End If


            ' Unlike SendEmailComAnexos, the message and its attachments are built before the Try,
            ' so a bad address or attachment throws to the caller instead of becoming the returned
            ' text.
            Dim message As New Net.Mail.MailMessage(LoginSMTP, EmailPara, Assunto, Mensagem)
            message.ReplyToList.Add(New Net.Mail.MailAddress(EmailDe, NomeEscola))
            For Each anexo In LAnexos
                Dim ms As System.IO.Stream
                ms = _UtilService.ByteArrayToStream(anexo.Ficheiro_Anexo)
                Dim at As System.Net.Mail.Attachment
                at = New Net.Mail.Attachment(ms, anexo.Nome_Anexo)
                message.Attachments.Add(at)
            Next
            Try
                smtp.Send(message)
                Return ""
            Catch ex As Exception
                Return ex.Message
            Finally
                ' Disposing the message also disposes its attachments.
                message.Dispose()
                smtp.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' These members forward unchanged to GalmelioServices.EMAIL.EmailEnviadoService.
        ''' </summary>
        Public Function DaEmailsEnviados(ByVal IDProfessor As Integer, ByVal TipoPrograma As String, ByVal anoletivo As Integer) As List(Of DTOEmailEnviado)
            Return GalmelioServices.EMAIL.EmailEnviadoService.DaEmailsEnviados(IDProfessor, TipoPrograma, anoletivo)
        End Function
        Public Function DaListaAnexosEmailEnviado(ByVal IDEmailEnviado As Integer) As List(Of DTOAnexoEmail)
            Return GalmelioServices.EMAIL.EmailEnviadoService.DaListaAnexosEmailEnviado(IDEmailEnviado)
        End Function
        Public Sub ApagarEmail(ByVal IDEmailEnviado As Integer, ByVal IDUtilizador As Integer, ByVal TipoUtilizador As String, ByVal EnderecoIP As String)
            GalmelioServices.EMAIL.EmailEnviadoService.ApagarEmail(IDEmailEnviado, IDUtilizador, TipoUtilizador, EnderecoIP)
        End Sub
        Public Function GravaEmailEnviado(ByVal Email As DTOEmailEnviado, ByVal IDUtilizador As Integer, ByVal TipoUtilizador As String, ByVal EnderecoIP As String) As Integer
            Return GalmelioServices.EMAIL.EmailEnviadoService.GravaEmailEnviado(Email, IDUtilizador, TipoUtilizador, EnderecoIP, TipoUtilizador)
        End Function

        Public Function EnviaConvocatoriaAosProfsDaTurma(pkacta As Integer, smtp As String, login As String, pass As String, ssl As Boolean, porta As String) As String
            Dim ata As New EquipaPedagogicaActa(pkacta)
            ' IsNew means no stored minute was loaded for pkacta, so the function stops and
            ' returns a message containing that ID.
            If ata.IsNew Then Return " Ata inválida (ID={0})".FormatWith(pkacta)

            'encontrar os IDs de professores que são membros desta turma, sem repetições (podem existir registos duplicados, diferentes entidades, mas com o mesmo professor)
            Dim idProfs = New RecorrenteService.Services.ProfessorService().DaListaProfessoresTurma(ata.Fk_Turma).Distinct("IDProfessor")
            ' The query loads the Professor rows whose primary key is in the distinct ID list.
            Dim profs = New ProfessorCollection().Where(Professor.Columns.Pk_Professor, SubSonic.Comparison.In, idProfs).Load()
            ' Distinct compares strings by exact case, so addresses that differ only in letter
            ' case both stay in the list.
            Dim profsEmailsList = profs.Select(Function(x) Trim(x.Email)).Distinct().ToList()
            Dim prof1 As New Professor(ata.Fk_Secretario)
            Dim prof2 As New Professor(ata.Fk_Presidente)
            ' The secretary and the president are invited even if they are not in the class list.
            ' Their addresses are trimmed like the others and may repeat ones already present, hence the
            ' second Distinct below.
            profsEmailsList.Add(Trim(prof1.Email))
            profsEmailsList.Add(Trim(prof2.Email))

            ' VB's Trim turns a Nothing email into an empty string, and EmailValido rejects it
            ' here, so a secretary or president with no address is dropped.
            profsEmailsList.RemoveAll(Function(x) Not EmailValido(x))
            profsEmailsList = profsEmailsList.Distinct().ToList()

            ' Nothing is sent when filtering leaves no valid recipient.
            If profsEmailsList.Count = 0 Then Return "Não existem emails válidos para destino."

            Dim turma As New Turma(ata.Fk_Turma)
            ' The class director's email becomes the Reply-To of every invitation; an invalid one
            ' makes each send fail, and each failure is returned.
            Dim diretor As New Professor(turma.Fk_ProfessorDirectorTurma)

            Dim corpo As String = "Convocam-se os senhores Professores do Conselho de Turma do " _
                & turma.Designacao & " para uma reunião a realizar no dia " _
                & ata.Data.To_ddmmyyyy_ZeroPadded() & ", pelas " & ata.Hora _
                & " horas, com a seguinte ordem de trabalhos:" & vbCrLf & vbCrLf
            ' The agenda items are numbered from 1 in load order, for example "1 - item" and "2 -
            ' item", one per line after a blank line.
            Dim tpcs = New EquipaPedagogicaActasOrdemTrabalhoCollection().Where(EquipaPedagogicaActasOrdemTrabalho.Columns.Fk_EquipaPedagogicaActas, ata.Pk_EquipaPedagogicaActas).Load()
            Dim ndx As Integer = 1
            For Each tpc In tpcs
                corpo &= ndx & " - " & tpc.OrdemTrabalhos & vbCrLf
                ndx += 1
            Next
            Dim str As String = ""
            ' Each recipient gets a separate message, and each failure message is added on its own
            ' line, so an empty result means every send succeeded.
            For Each prof As String In profsEmailsList
                Dim r As String = SendEmail(smtp, login, pass, "Reunião Conselho de Turma", diretor.Email, prof, corpo, ssl, porta.ToString())
                If r <> "" Then str &= r & vbCrLf
            Next
            Return str
        End Function

        ''' <summary>
        ''' An empty display name and DefaultCredencials set to False mean loginSMTP and passwSMTP
        ''' are always sent as credentials, and the empty list keeps the attachment loop from
        ''' receiving Nothing.
        ''' </summary>
        Public Function SendEmail(servidorSMTP As String,
                          loginSMTP As String,
                          passwSMTP As String,
                          assunto As String,
                          emailDe As String,
                          emailPara As String,
                          mensagem As String,
                          usaSSL As Boolean,
                          portaSMTP As String,
                          Optional bcc As IEnumerable(Of String) = Nothing) As String
            'converter para os emails com anexos, para simplificar o código nas chamadas
            Return SendEmailComAnexos(
                "", servidorSMTP, loginSMTP, passwSMTP, portaSMTP, usaSSL, False, assunto, emailDe, emailPara, mensagem,
                New List(Of DTOAnexoEmail), bcc)
        End Function

        Public Function EmailValido(ByVal email As String) As Boolean
            email = Trim(email)
            If email = "" Then Return False
            Dim a As String() = email.Split("@"c)
            If a.Length < 2 Then Return False
            Dim b As String = a(1)
            Return b.Contains(".")
        End Function

    End Class

End Namespace
