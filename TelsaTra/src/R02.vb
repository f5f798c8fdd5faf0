''' <summary>
''' Prints a per-student report over a chosen date range and sends it to the user as a download. A
''' click opens a date popup bounded by the school year; its GerarWord event hands the range and
''' Word flag to ImprimeMapa. ImprimeMapa stores them in fields, then a yes/no prompt picks
''' ImprimeSoUm (selected student) or ImprimeTodos (whole class); both read those fields. The last
''' bytes sent are kept for the PDF property.
''' </summary>
Public Class R02
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Stay at Date.MinValue until ImprimeMapa stores the range picked in the popup.
    ''' </summary>
    Dim DataInicio As Date = Date.MinValue, DataFim As Date = Date.MinValue
    Dim GerarDocWord As Boolean = False
    Dim ServicoTurma As New RecorrenteService.Services.TurmaService

    Private Sub btP021_Click(sender As Object, e As System.EventArgs) Handles btRpt.Click
        Dim Popup As New EscolherIntervaloDatas
        ' With AnoLectivoInteiro = N, the allowed range runs from 01-09-N to 31-08-(N+1); the
        ' addition is done before the string concatenation.
        Popup.PopulateForm(Utils.CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro), Utils.CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1), False, True)
        AddHandler Popup.GerarWord, AddressOf ImprimeMapa
        Popup.ShowDialog()
    End Sub

    Private Sub ImprimeMapa(DataDe As Date, DataAte As Date, GerarWord As Boolean)
        Me.DataInicio = DataDe
        Me.DataFim = DataAte
        Me.GerarDocWord = GerarWord

        ' Yes runs ImprimeSoUm, No runs ImprimeTodos; both read the fields set just above.
        MyMsg.YN("Imprimir apenas Aluno(a) seleccionado(a)?", AddressOf ImprimeSoUm, AddressOf ImprimeTodos)
    End Sub

    Private Sub ImprimeSoUm()

        Dim Stream As System.IO.Stream = ReportingHelperGerarMapas.GerarMapa_P021(ReportingHelper.Reporting_FK_Turma, ReportingHelper.Reporting_Nome_Turma, ReportingHelper.Reporting_FK_Matricula, ReportingHelper.Reporting_FK_Aluno, Me.DataInicio, Me.DataFim, Me.GerarDocWord)
        If Stream Is Nothing Then
            MyMsg.W("Não existem faltas para Imprimir.")
        Else
            ' The document is kept in _pdf so the PDF property returns it.
            _pdf = Stream.AsByteArray
            If Me.GerarDocWord = True Then
                Me.SendFile(_pdf, "Comunicacao_Encarregados_Educacao.doc", GalmelioMais.Core.Shared.DownloadContentType.WORD)
            Else
                Me.SendFile(_pdf, "Comunicacao_Encarregados_Educacao.pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
            End If
        End If
    End Sub

    Private Sub ImprimeTodos()

        Dim IDTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim NomeTurma As String = ReportingHelper.Reporting_Nome_Turma

        Dim ListaPDFs As New List(Of System.IO.Stream)

        For Each Aluno As RecorrenteService.DALDTOs.DTOListaAlunosDirectorTurma In ServicoTurma.DaListaAlunosTurma(IDTurma)
            ' Word output is forced off here because every student's document is merged into a
            ' single PDF below.
            Dim AddStream As System.IO.Stream = ReportingHelperGerarMapas.GerarMapa_P021(IDTurma, NomeTurma, Aluno.IDMatricula, Aluno.FK_Aluno, Me.DataInicio, Me.DataFim, False)
            ' Students with no document to print return Nothing and are left out of the merge.
            If AddStream IsNot Nothing Then
                ListaPDFs.Add(AddStream)
            End If
        Next

        If ListaPDFs.Count = 0 Then
            MyMsg.W("Não existem faltas para Imprimir.")
        Else
            _pdf = Utils.JuntarVariosPDFsNumSo(Me, ListaPDFs)
            Me.SendFile(_pdf, "Comunicacao_Encarregados_Educacao.pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
        End If
    End Sub

#Region "Interface Report Button"

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return Me.ToolTip1.GetToolTip(Me.btRpt)
        End Get
    End Property
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return Me.btRpt.Text
        End Get
    End Property

    Private _pdf As Byte()
    ''' <summary>
    ''' Holds the last sent document, which can be Word bytes when GerarDocWord was set; Nothing
    ''' until one is produced.
    ''' </summary>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' Replays the button click, so the full date popup and yes/no flow runs.
        Me.btRpt.PerformClick()
    End Sub

#End Region

End Class
