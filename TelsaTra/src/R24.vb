' Produces an attendance sheet report from options chosen in a dialog and sends it as a single
' PDF, Word or Excel download. A click opens the dialog, whose selection event calls the
' ten-argument Print with the subject, date, time, room, modules, data rows and export type. That
' method fills the header and footer subreports with school details and sets the main formulas and
' data. It then exports the report to a byte array kept in _pdf and sends it.
Imports GalmelioMais.Core.[Shared]
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports Reports


Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class R24
    Inherits UserControlBase
    Implements IAmReportButton

    Dim _send As Boolean = True

#Region "Declarations"

#Region "Fields for Schools Data"
    Dim _pdf As Byte()
#End Region

#End Region

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click

        '-pkAluno mal nós avisamos nas vanstagens do Aluno... ao usar esta opção n precisa...

        Dim wf As New JEscolhe_Disciplina_DataHoraSala_PDFouDOC
        ' The event binds to the Print overload whose parameters match it, not to the
        ' IAmReportButton Print.
        AddHandler wf.SelecionouOpcoes, AddressOf Print

        wf.ShowDialog()

    End Sub

    Private Sub Print(data As Date, hora As String, sala As String, dt As DataTable, disciplina As String, ano As Integer, modulos As String, tipo As DownloadContentType, extensao As String, idObs As String)

        Dim obs As String = ""

        ' An empty id means no observation was chosen, so Obs stays an empty string.
        If idObs <> "" Then '--Valor têm , foi selecionado
            obs = New RecorrenteService.GestorDeObservacoes().GetDescricaoObservacao(idObs)
        End If


        Using f As New R24_PautaDeChamada()

#Region "Cabeçalho"

            f.Subreports("cabecalho").SetFormula("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)
            ' The header subreport takes the school logos as its table data.
            f.Subreports("cabecalho").Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)

#End Region

            f.SetFormula("Disciplina", disciplina)
            f.SetFormula("Data", data.ToShortDateString())
            f.SetFormula("Hora", hora)
            f.SetFormula("Sala", sala)
            f.SetFormula("Coordenador", UserHelper.EscolaNomeChefeServicos)
            f.SetFormula("OrgaoGestao", UserHelper.EscolaNomeCargoOrgaoGestao)
            f.SetFormula("NomeOrgaoGestao", UserHelper.EscolaNomePresidente)
            f.SetFormula("Modulos", modulos)
            f.SetFormula("Obs", obs)

            ' The dt table from the dialog is the only data source for the main report body.
            f.Database.Tables(0).SetDataSource(dt)

#Region "Rodapé"

            f.Subreports("rodape").SetFormula("NomeMod", btPrint.Text)

            f.Subreports("rodape").SetFormula("MoradaEscola", UserHelper.EscolaMoradaEscola)
            f.Subreports("rodape").SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
            f.Subreports("rodape").SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
            f.Subreports("rodape").SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)

#End Region

            ' Only these three types export here, and for any other type _pdf keeps its previous
            ' value, which is then what gets sent. The file is named from the button text plus the
            ' chosen extension, so R24 and .pdf give R24.pdf.
            If tipo = DownloadContentType.PDF Then
                _pdf = f.ExportToStream(ExportFormatType.PortableDocFormat).AsByteArray

            ElseIf tipo = DownloadContentType.Word Then
                _pdf = f.ExportToStream(ExportFormatType.WordForWindows).AsByteArray

            ElseIf tipo = DownloadContentType.Excel Then
                _pdf = f.ExportToStream(ExportFormatType.Excel).AsByteArray
            End If

        End Using

        '-Enviar
        SendFile(_pdf, NomeReduzidoRelatorio & extensao, tipo)


    End Sub

#Region "Methods ofIAmReportButton"

    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property PDF() As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property


    Public ReadOnly Property NomeExtensoRelatorio() As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property


    Public ReadOnly Property NomeReduzidoRelatorio() As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property

    ''' <summary>
    ''' This runs the click path, so the dialog opens and its selection sends the file.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print

        _send = send
        btPrint.PerformClick()

    End Sub

#End Region

End Class
