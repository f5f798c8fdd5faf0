Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports GalmelioMais.Core.Extensions

Public Class Zip

    ''' <summary>
    ''' Comprime um stream
    ''' </summary>
    ''' <param name="mStream">o stream a comprimir</param>
    Public Shared Function CompressStreamsToByteArray(ByVal mStream As Stream, ByVal fileExtension As String) As Byte()
        Return CompressStreamsToByteArray(New Stream() {mStream}.ToList, New String() {"pag_1" & fileExtension}.ToList)
    End Function

    ''' <summary>
    ''' Comprime uma coleção de streams
    ''' </summary>
    ''' <param name="mStreams">a coleção de streams</param>
    Public Shared Function CompressStreamsToByteArray(ByVal mStreams As List(Of Stream), ByVal fileExtension As String) As Byte()
        Dim fileNames As New List(Of String)
        For i As Integer = 1 To mStreams.Count
            fileNames.Add("pag_" & i & fileExtension)
        Next
        Return CompressStreamsToByteArray(mStreams, fileNames)
    End Function

    ''' <summary>
    ''' Comprime uma coleção de streams
    ''' </summary>
    ''' <param name="mStreams">a coleção de streams</param>
    ''' <param name="fileNames">a coleção de nomes de ficheiro dentro do zip</param>
    Public Shared Function CompressStreamsToByteArray(ByVal mStreams As List(Of Stream), ByVal fileNames As List(Of String)) As Byte()
        If fileNames.Count < mStreams.Count Then
            Throw New Exception("Faltam nomes de ficheiro para o arquivo zipado a criar.")
        End If

        'Add Original stream to zip Array
        Using mStreamOut As MemoryStream = New MemoryStream()
            ' Create zip output stream.
            Using zStream As ZipOutputStream = New ZipOutputStream(mStreamOut)
                Dim original As Byte()
                Dim fileName As String
                Dim nextEntry As ZipEntry
                For i As Integer = 0 To mStreams.Count - 1
                    original = mStreams(i).ToByteArray(8192)
                    fileName = fileNames(i)
                    nextEntry = New ZipEntry(fileName)
                    zStream.PutNextEntry(nextEntry)
                    zStream.Write(original, 0, original.Length)
                    zStream.CloseEntry()
                Next
                zStream.Finish()
                zStream.Close()
                mStreamOut.Close()
                Return mStreamOut.ToArray
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Extrai o conteudo de um zip para uma pasta.
    ''' Ele verifica se há recursivamente pastas dentro da estrutura e cria essas pastas ou sub-pastas.
    ''' </summary>
    ''' <param name="zipFilePath">Ficheiro zip a descomprimir</param>
    ''' <param name="targetPath">Pasta para onde os ficheiros vão ser extraídos</param>
    ''' <param name="password">Acrescente uma password se o seu zip estiver protegido.</param>
    Public Shared Sub DeCompress(ByVal zipFilePath As String, ByVal targetPath As String, ByVal password As String)
        Dim archive As New ZipFile(zipFilePath)
        If Not String.IsNullOrEmpty(password) Then
            archive.Password = password
        End If
        Dim zipStream As Stream = Nothing

        For Each element As ZipEntry In archive
            zipStream = archive.GetInputStream(element)
            ExtractFile(zipStream, element, targetPath)
        Next

        If Not zipStream Is Nothing Then
            zipStream.Dispose()
        End If
        archive.Close()
    End Sub

    ''' <summary>
    ''' Extrai o conteudo de um zip para uma pasta.
    ''' Ele verifica se há recursivamente pastas dentro da estrutura e cria essas pastas ou sub-pastas.
    ''' </summary>
    ''' <param name="zipFilePath">Ficheiro zip a descomprimir</param>
    ''' <param name="targetPath">Pasta para onde os ficheiros vão ser extraídos</param>
    Public Shared Sub DeCompress(ByVal zipFilePath As String, ByVal targetPath As String)
        DeCompress(zipFilePath, targetPath, "")
    End Sub

    ''' <summary>
    ''' Extrai o conteudo de um zip para a pasta onde este se encontra.
    ''' Ele verifica se há recursivamente pastas dentro da estrutura e cria essas pastas ou sub-pastas.
    ''' </summary>
    ''' <param name="zipFilePath">Ficheiro zip a descomprimir</param>
    Public Shared Sub DeCompress(ByVal zipFilePath As String)
        DeCompress(zipFilePath, "", "")
    End Sub

    Private Shared Sub ExtractFile(ByVal inputStream As Stream, ByVal theEntry As ZipEntry, ByVal targetDir As String)
        Dim targetName As String = ""

        If Path.IsPathRooted(theEntry.Name) Then
            Dim drive As String = Path.GetPathRoot(theEntry.Name)
            Dim driveLen As Integer = drive.Length
            targetName = theEntry.Name.Substring(driveLen)
            targetName = Path.Combine(Path.GetDirectoryName(targetName), Path.GetFileName(theEntry.Name))
        Else
            targetName = theEntry.Name
        End If

        Dim fullPath = Path.Combine(targetDir, targetName)
        Dim dirName = Path.GetDirectoryName(Path.GetFullPath(fullPath))

        If Not Directory.Exists(dirName) Then
            Directory.CreateDirectory(dirName)
        End If

        If Not String.IsNullOrEmpty(targetName) And Not Path.GetFileName(targetName) = "" Then
            Using streamWriter As FileStream = New FileStream(fullPath, FileMode.Create, FileAccess.Write)
                CopyStreams(inputStream, streamWriter)
            End Using
        End If
    End Sub
    Private Shared Sub CopyStreams(ByVal source As Stream, ByVal destination As Stream)
        Dim buffer As Byte() = New Byte(8192) {}
        Dim count As Integer = source.Read(buffer, 0, buffer.Length)

        Do While (count > 0)
            destination.Write(buffer, 0, count)
            count = source.Read(buffer, 0, buffer.Length)
        Loop

        destination.Flush()
    End Sub

End Class
