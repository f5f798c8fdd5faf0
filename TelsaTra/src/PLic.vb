Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web
Imports TelsaTraDAL.DAL

Public Class PLic


    ''' <summary>
    ''' The button only forwards to ImprimirPedido, so the report can also be produced by calling
    ''' that public method directly.
    ''' </summary>
    Private Sub btPLic_Click(sender As Object, e As EventArgs) Handles btPLic.Click
        ImprimirPedido()
    End Sub

    Public Sub New()

        ' This call is required by the Web Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Imprimir Pedido de Licenciamento"


    ''' <summary>
    ''' Builds the licensing request report from the current school, the program user's email and
    ''' the application version, then sends it as a PDF download; the cursor goes back to default
    ''' only if every step before it completes without throwing.
    ''' </summary>
    Public Sub ImprimirPedido()
        Me.Cursor = Cursors.WaitCursor

        ' The version text is the major number, a dot, then whatever DaMinorVersion returns for
        ' the minor number.
        Dim Versao As String = My.Application.Info.Version.Major & "." & DaMinorVersion(My.Application.Info.Version.Minor)

        Dim Email As String = ""
        Email = New Utilizador(UserHelper.IDUtilizadorPrograma).Email
        Dim EscolaAtual As New Escola(UserHelper.IDDaEscola)


        Using rpt As New Reports.R99_PedidoLicenciamento
            ' Each formula value is wrapped in single quotes so the report formula reads it as a
            ' string literal.
            rpt.DataDefinition.FormulaFields("NomeEscola").Text = "'" & EscolaAtual.NomeImpressao & "'"
            ' Every space becomes '#', so "Escola Nova" is printed here as "Escola#Nova".
            rpt.DataDefinition.FormulaFields("NomeEscolaLicenca").Text = "'" & Replace(EscolaAtual.NomeImpressao, " ", "#") & "'"
            rpt.DataDefinition.FormulaFields("NomePrograma").Text = "'TelsaTra Web'"
            rpt.DataDefinition.FormulaFields("CodigoCliente").Text = "'" & EscolaAtual.CodCliente & "'"
            rpt.DataDefinition.FormulaFields("NIF_Cliente").Text = "'" & EscolaAtual.Nif & "'"
            rpt.DataDefinition.FormulaFields("Email").Text = "'" & Email & "'"
            rpt.DataDefinition.FormulaFields("VersaoPrograma").Text = "'" & Versao & "'"
            rpt.DataDefinition.FormulaFields("NomeMod").Text = "'Mod. P067'"

            ' The PDF stream is exported inside the Using block, while the report object is still
            ' alive.
            SendFile(rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat), "Pedido_de_Licenciamento.pdf", DownloadContentType.Pdf)

        End Using

        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
