Namespace GalmelioMais.Core

    ''' <summary>
    ''' The maker's shared items. A module, so that its types are reached both as
    ''' GalmelioMais.Core.[Shared].BdItem and, with GalmelioMais.Core imported, as plain BdItem.
    ''' </summary>
    Public Module [Shared]

        ''' <summary>
        ''' The databases. Global.asax sets the connection string of each …Ss item; the other
        ''' names the programs use are the same items under another name.
        ''' </summary>
        Public Enum BdItem
            RecorrenteSs = 1
            IdentutiliadorSs = 2
            ImagensSs = 3
            MisiSs = 4
            SaseSs = 5
            BasicoSs = 6
            UtilizadoresSs = 7
            ' Recorrente (the program's own database)
            Recorrente = RecorrenteSs
            RecorrenteDB = RecorrenteSs
            RecorrenteServices = RecorrenteSs
            TelsaTra = RecorrenteSs
            Escola = RecorrenteSs
            Aluno = RecorrenteSs
            Bd_GalmelioMais = RecorrenteSs
            FacturacaoService = RecorrenteSs
            Inovar = RecorrenteSs ' CriaEE reads the enrolments (M_ tables) through it
            ' identification (pupils, guardians, teachers)
            Ident = IdentutiliadorSs
            InovarMain = IdentutiliadorSs
            Identificacao = IdentutiliadorSs
            DbERPprodMatricula = IdentutiliadorSs
            DbERPprodGeral = IdentutiliadorSs
            ' images and files
            Imagens = ImagensSs
            DestaquesFicheiros = ImagensSs
            ' MISI
            Misi = MisiSs
            Exportacoes = MisiSs
            Sase = SaseSs
            Basico = BasicoSs
            ' users, sign-in and RGPD
            Utilizadores = UtilizadoresSs
            GalmelioAuth = UtilizadoresSs
            dbSOCIO = UtilizadoresSs
            InovarDesenv = UtilizadoresSs
            BD_GalmelioGestao = UtilizadoresSs
            BdDirecao = UtilizadoresSs
        End Enum

        ''' <summary>The maker's programs.</summary>
        Public Enum AppItem
            Recorrente = 7
            TelsaTra = Recorrente
        End Enum

        ''' <summary>What a download is.</summary>
        Public Enum DownloadContentType
            Pdf = 4
            Word = 2
            Excel = 1
            Zip = 3
            Text = 5
            Attachment = 6
        End Enum

        ''' <summary>The MIME type of a download kind.</summary>
        <Runtime.CompilerServices.Extension>
        Public Function MimeType(tipo As DownloadContentType) As String
            Select Case tipo
                Case DownloadContentType.Pdf : Return "application/pdf"
                Case DownloadContentType.Word : Return "application/msword"
                Case DownloadContentType.Excel : Return "application/vnd.ms-excel"
                Case DownloadContentType.Zip : Return "application/zip"
                Case DownloadContentType.Text : Return "text/plain"
                Case Else : Return "application/octet-stream"
            End Select
        End Function
    End Module

End Namespace
