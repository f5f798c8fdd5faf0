' Reads and writes binary content through SubSonic data objects: student photos, documents
' attached to a summary, attachments of teacher notifications and the school report logos. Writes
' fill an active-record object and save it. Reads either build DTOs from a DataSet or return an
' open data reader with a Content column and an empty ContentType column. The logo methods read
' one record per school and turn each stored byte array into an image through the helper created
' in the constructor, or pass the bytes through ResizeImage.
Imports System.IO
Imports SubSonic
Imports GalmelioDal
Imports GalmelioDal.DALIMAGENS
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Extensions
Imports System.Drawing

Namespace Services
Public Class ImagensService
    ''' <summary>
    ''' Helper created once per service instance; only DaLogotiposRelatorios uses it, to convert
    ''' stored bytes into images.
    ''' </summary>
    Dim ServicoUtil As UtilService

    Public Sub New() 
        Me.ServicoUtil = New UtilService()
    End Sub

    ''' <summary>
    ''' Loads the photo record for IDImagem, points it at the student, replaces its bytes and saves.
    ''' The key is read after Save, so the caller gets the key of the row actually written,
    ''' including one just inserted.
    ''' </summary>
    Public Function GravaFotoAluno(IDImagem As Integer, IDAluno As Integer, Foto As Byte()) As Integer
        Dim oImagem As New Imagem(IDImagem)
        With oImagem
            .Fk_Aluno = IDAluno
            .ImagemX = Foto
            .Save()
        End With
        Return oImagem.Pk_Imagem
    End Function

    Public Function DaListaDocumentosSumario(IDSumario As Integer) As List(Of DTODocumentosSumario)
        ' Ordered by file name, so the list comes back sorted alphabetically by file.
        Dim oDataSet As DataSet = DB.Select _
                        .From(DocumentosSumariosRecorrente.Schema) _
                        .Where(DocumentosSumariosRecorrente.Columns.Fk_Sumario).IsEqualTo(IDSumario) _
                        .OrderAsc(DocumentosSumariosRecorrente.Columns.NomeFicheiro) _
                        .ExecuteDataSet
        Dim _List As New List(Of DTODocumentosSumario)
        For Each oRow As DataRow In oDataSet.Tables(0).Rows()
            ' Columns are read by name from the row, so renaming a column breaks this line at run
            ' time rather than at compile time.
            _List.Add(New DTODocumentosSumario(oRow("Pk_DocumentoSumarioProfissional"), oRow("FK_Sumario"), oRow("NomeFicheiro"), oRow("Descricao"), oRow("Documento")))
        Next
        Return _List
    End Function

    Public Function DaDadosDocumentoSumario(IDDocumentoSumario As Integer) As DTODocumentosSumario
        Dim oDataSet As DataSet = DB.Select _
                        .From(DocumentosSumariosRecorrente.Schema) _
                        .Where(DocumentosSumariosRecorrente.Columns.Pk_DocumentoSumarioProfissional).IsEqualTo(IDDocumentoSumario) _
                        .ExecuteDataSet
        ' Stays Nothing when no row matches. The loop keeps the last row, which is the only one
        ' when the key is unique.
        Dim _Dado As DTODocumentosSumario = Nothing
        For Each oRow As DataRow In oDataSet.Tables(0).Rows()
            _Dado = New DTODocumentosSumario(oRow("Pk_DocumentoSumarioProfissional"), oRow("FK_Sumario"), oRow("NomeFicheiro"), oRow("Descricao"), oRow("Documento"))
        Next
        Return _Dado
    End Function

    Public Function GravaDocumentoSumario(IDDocumentoSumario As Integer, IDSumario As Integer, NomeFicheiro As String, Descricao As String, Documento As Byte()) As Integer
        ' Loads by key and then overwrites every field, so an update replaces the file bytes as
        ' well as the name and description.
        Dim oDoc As New DocumentosSumariosRecorrente(IDDocumentoSumario)
        With oDoc
            .Fk_Sumario = IDSumario
            .NomeFicheiro = NomeFicheiro
            .Descricao = Descricao
            .Documento = Documento
            .Save()
        End With
        Return oDoc.Pk_DocumentoSumarioProfissional
    End Function

    Public Function GetFotoAluno(ByVal idAluno As Integer) As Byte()
        ' Loads the record whose Fk_Aluno equals idAluno rather than loading by primary key, so if
        ' a student has several photos only one of them is returned.
        Dim oImagem As New Imagem(Imagem.Columns.Fk_Aluno, idAluno)
        Return oImagem.ImagemX
    End Function

    Public Function DaFotoAluno(IDAluno As Integer) As IDataReader
        ' Aliases the photo as Content and adds an empty ContentType, so a consumer that reads
        ' those two column names can stream it. The reader is still open on return, and the caller
        ' must close it.
        Dim Foto As IDataReader = DB.Select(Imagem.Columns.ImagemX & " AS [Content], '' AS ContentType") _
                   .From(Imagem.Schema) _
                   .Where(Imagem.Columns.Fk_Aluno).IsEqualTo(IDAluno) _
                   .ExecuteReader()
        Return Foto
    End Function

    Public Sub ApagaDocumentoSumario(IDDocumentoSumario As Integer)
        DocumentosSumariosRecorrente.Delete(IDDocumentoSumario)
    End Sub

    Public Sub GravaDescricaoSumario(IDDocumentoSumario As Integer, Descricao As String)
        ' Loads the existing document first, so only the description changes and the file name and
        ' bytes are kept.
        Dim oDoc As New DocumentosSumariosRecorrente(IDDocumentoSumario)
        With oDoc
            .Descricao = Descricao
            .Save()
        End With
    End Sub

    Public Function DaLogotiposRelatorios(IDEscola As Integer) As DTOLogotiposRelatorios
        ' Every logo starts as Nothing, so a school with no stored logo of a given kind gets
        ' Nothing for it.
        Dim _DTO As New DTOLogotiposRelatorios(Nothing, Nothing, Nothing, Nothing, True)
        ' Looks up the logo record by school rather than by its own key.
        Dim oLogo As New LogotiposRelatoriosRecorrente(LogotiposRelatoriosRecorrente.Columns.Fk_Escola, IDEscola)
        With oLogo
            If Not .LogotipoEscola Is Nothing Then
                _DTO.Logotipo_Escola = ServicoUtil.ConvertByteArrayToImage(.LogotipoEscola)
            End If
            If Not .LogotipoMinisterio Is Nothing Then
                _DTO.Logotipo_ME = ServicoUtil.ConvertByteArrayToImage(.LogotipoMinisterio)
            End If
            If Not .LogotipoMinisterioTrabalho Is Nothing Then
                _DTO.Logotipo_MT = ServicoUtil.ConvertByteArrayToImage(.LogotipoMinisterioTrabalho)
            End If
            If Not .LogotipoFundoSocialEuropeu Is Nothing Then
                _DTO.Logotipo_FSE = ServicoUtil.ConvertByteArrayToImage(.LogotipoFundoSocialEuropeu)
            End If
            ' The right-alignment flag is nullable. Without a value, the DTO keeps the default
            ' passed to its constructor.
            If .LogotipoEscolaDireitaHasValue Then
                _DTO.LogotipoEscola_Direita = .LogotipoEscolaDireita
            End If
        End With
        Return _DTO
    End Function

    Public Function DaLogotiposRelatoriosByte(IDEscola As Integer) As DTOLogotiposRelatoriosByte
        ' Same lookup as DaLogotiposRelatorios, but each present logo stays as bytes and goes
        ' through ResizeImage instead of being converted to an image.
        Dim _DTO As New DTOLogotiposRelatoriosByte(Nothing, Nothing, Nothing, Nothing, True)
        Dim oLogo As New LogotiposRelatoriosRecorrente(LogotiposRelatoriosRecorrente.Columns.Fk_Escola, IDEscola)
        With oLogo
            If Not .LogotipoEscola Is Nothing Then
                _DTO.Logotipo_Escola = ResizeImage(.LogotipoEscola)
            End If
            If Not .LogotipoMinisterio Is Nothing Then
                _DTO.Logotipo_ME = ResizeImage(.LogotipoMinisterio)
            End If
            If Not .LogotipoMinisterioTrabalho Is Nothing Then
                _DTO.Logotipo_MT = ResizeImage(.LogotipoMinisterioTrabalho)
            End If
            If Not .LogotipoFundoSocialEuropeu Is Nothing Then
                _DTO.Logotipo_FSE = ResizeImage(.LogotipoFundoSocialEuropeu)
            End If
            If .LogotipoEscolaDireitaHasValue Then
                _DTO.LogotipoEscola_Direita = .LogotipoEscolaDireita
            End If
        End With
        Return _DTO
    End Function

    Private Function ResizeImage(imgToResize As Byte()) As Byte()
        ' The stream wraps the stored bytes and stays open while the image is in use, since an
        ' image loaded from a stream depends on it.
        Using ms As New MemoryStream(imgToResize)
            Using oImage = Image.FromStream(ms)
            Dim maxLarguraTamanho = 200
            ' Example: a logo 150 pixels wide is returned unchanged as the same array. A logo 200
            ' pixels wide or more goes to ResizeAs along with its original format, 200 and 0.
            If oImage.Width < maxLarguraTamanho Then
                Return imgToResize
            Else
                Return ms.ResizeAs(oImage.RawFormat, maxLarguraTamanho, 0)

            End If
            End Using
        End Using
    End Function
    Public Function DaFotoLogotipoEscola(IDEscola As Integer) As IDataReader
        ' Same Content/ContentType shape as DaFotoAluno, applied to one logo column of the
        ' school's record. The three methods below differ only in the column they select.
        Dim LogotipoEscola As IDataReader = DB.Select(LogotiposRelatoriosRecorrente.Columns.LogotipoEscola & " AS [Content], '' AS ContentType") _
                   .From(LogotiposRelatoriosRecorrente.Schema) _
                   .Where(LogotiposRelatoriosRecorrente.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                   .ExecuteReader()
        Return LogotipoEscola
    End Function
    Public Function DaFotoLogotipoMinisterioEducacao(IDEscola As Integer) As IDataReader
        Dim LogotipoMinisterioEducacao As IDataReader = DB.Select(LogotiposRelatoriosRecorrente.Columns.LogotipoMinisterio & " AS [Content], '' AS ContentType") _
                   .From(LogotiposRelatoriosRecorrente.Schema) _
                   .Where(LogotiposRelatoriosRecorrente.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                   .ExecuteReader()
        Return LogotipoMinisterioEducacao
    End Function
    Public Function DaFotoLogotipoMinisterioTrabalho(IDEscola As Integer) As IDataReader
        ' Selects the LogotipoMinisterioTrabalho column, whatever the local variable name
        ' suggests.
        Dim LogotipoME As IDataReader = DB.Select(LogotiposRelatoriosRecorrente.Columns.LogotipoMinisterioTrabalho & " AS [Content], '' AS ContentType") _
                  .From(LogotiposRelatoriosRecorrente.Schema) _
                  .Where(LogotiposRelatoriosRecorrente.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                  .ExecuteReader()
        Return LogotipoME
    End Function
    Public Function DaFotoLogotipoFundoSocialEuropeu(IDEscola As Integer) As IDataReader
        Dim LogotipoFSE As IDataReader = DB.Select(LogotiposRelatoriosRecorrente.Columns.LogotipoFundoSocialEuropeu & " AS [Content], '' AS ContentType") _
                  .From(LogotiposRelatoriosRecorrente.Schema) _
                  .Where(LogotiposRelatoriosRecorrente.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                  .ExecuteReader()
        Return LogotipoFSE
    End Function

    Public Sub GravaDocumentosNotificacoes(fkNotificacao As Integer, nomeFicheiro As String, doc As Byte())
        ' Key 0 makes a new attachment on each call, so repeated calls with the same file add
        ' duplicate rows instead of replacing one.
        Dim oDoc As New AnexosNotificacoesProfessore(0)
        oDoc.Fk_NotificacaoProfessor = fkNotificacao
        oDoc.NomeAnexo = nomeFicheiro
        oDoc.FicheiroAnexo = doc
        oDoc.Save()
    End Sub

    Public Function DaListaDocumentosNotificacoes(fkNotificacao As Integer) As AnexosNotificacoesProfessoreCollection
        ' Loads every attachment of the notification into a collection. A notification id with no
        ' attachments yields an empty collection.
        Return New AnexosNotificacoesProfessoreCollection().
            Where(AnexosNotificacoesProfessore.Columns.Fk_NotificacaoProfessor, fkNotificacao).
            Load()
    End Function

End Class
End Namespace
