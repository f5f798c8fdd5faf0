''' <summary>
''' Builds and returns an ObjetoRM filled with fixed text values, checkbox flags and two photo byte
''' arrays. Implementa creates the object, assigns its properties in one With block, and uses
''' imageToByteArray to turn one resource image into GIF bytes for both photo fields.
''' </summary>
Public Class ImplementaRelatorioExemploBoletimRenovacaoMatriculaRecorrente
    Public Function Implementa() As ObjetoRM
        Dim objetoRelatorio As New ObjetoRM
        ' The image is read from project resources once and passed to imageToByteArray twice, so
        ' both photo properties hold identical bytes in separate arrays.
        Dim image As System.Drawing.Image = My.Resources.IconeMilaLia

        With objetoRelatorio
            .NomeAgrupamento = "dsdasdsadawqre"
            .NomeAluno = "dwqcecwcewceq"
            ' Flag properties get the character X to mark a box. Flags not assigned in this block,
            ' such as AlunoComEquivalencias_seSimInserirApenasX, keep their default, and
            ' DataImpressao keeps the time the object was created.
            .AlunoCom9ano_seSimInserirApenasX = "X"c
            .AlunoEmail = "exemploEmail@email.pt"
            .AlunoJaEmModulosDaEscola_seSimInserirApenasX = "X"c
            .AlunoLocalidade = "ZZZZZZZZZZZZZZZ"
            .AlunoResidencia = "XXXXXXXXXXXXXXX"
            .AlunoTelefone = "123456789"
            .AlunoTelemovel = "987654321"
            .AnoLetivo = "11"
            .AnoTurmaInscricao10ano_seSimInserirApenasX = "X"c
            .BilheteIdentidade_seSimInserirApenasX = "X"c
            .ChefeServicosAdministracaoEscolar = "QQQQQQQQQQQQQQQQQQQQ"
            .CURSO = "curso XXXXXXXXXXXXXXX"
            .EEEmail = "qwcoemqcjoeq,jcwe2"
            .EELocalidade = "dwq cedqw,edcc,qwce"
            .EENome = "wedmwcdakdlmlkc"
            .EEParentesco = "dwqqwoeirmjiwocjrmc"
            .EEResidencia = "dewcrimcrv3mrm2cr"
            .EETelefone = "ed3wcrcewrmwimr"
            .EETelemovel = "dqwecmwcjrcmcweoir"
            .EmailEscola = "agrupamento.escola@escola.example"
            .FotoAGrupamento = imageToByteArray(image)
            .FotoAluno = imageToByteArray(image)
            .Funcionario = "funcionariodwqecqwe"
            .IDRelatorio = "reewkcrewckr"
            .Instituicao = "instituicao dsarmwml3cr"
            .MatriculaCompletaSim_seSimInserirApenasX = "X"c
            .MatriculaCompletaNao_seSimInserirApenasX = "X"c
            .MoradaAgrupamento = "sddmwqceoiqwmojiqwicjim"
            .NFaxEscola = "1121111111"
            .NTeleEscola = "222222222"
            .NumBeneficiario = "987654321"
            .NumeroAluno = "12345"
            .NumeroProcesso = "123213"
            .TemModulosEmAtrasoNao_seNaoInserirApenasX = "X"c
            .TemModulosEmAtrasoSim_seSimInserirApenasX = "X"c
            .TurmaInscricao10ano = "12312"
            .TurmaInscricao11ano = "cdasca"
            .TurmaInscricao12ano = "wqc2qceqw"

        End With
        Return objetoRelatorio

    End Function



    ''' <summary>
    ''' Encodes the image as GIF whatever its source format. ToArray copies the written bytes into a
    ''' new array before the Using block disposes the stream, and passing Nothing raises a
    ''' NullReferenceException at Save.
    ''' </summary>
    Private Function imageToByteArray(ByVal imageIn As System.Drawing.Image) As Byte()
        Using ms As New System.IO.MemoryStream()
            imageIn.Save(ms, System.Drawing.Imaging.ImageFormat.Gif)
            Return ms.ToArray()
        End Using
    End Function


End Class
