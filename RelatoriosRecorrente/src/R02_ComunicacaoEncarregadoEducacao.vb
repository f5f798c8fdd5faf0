' Builds a Telerik report letter telling a guardian about a pupil's absences. The constructor
' takes a Construtor of ready-made strings and writes them into the report's text and HTML boxes
' once InitializeComponent has created them. The absence rows come from Formula items, which
' AddSource sets as the report's data source, either directly or after converting a DataTable.
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports Telerik.Reporting.Processing

Partial Public Class R02_ComunicacaoEncarregadoEducacao
    Inherits Telerik.Reporting.Report
    Public Sub New(ByVal dados As Construtor)
        InitializeComponent()

        ' Runs after InitializeComponent, so the report's components already exist when the common
        ' data is applied.
        Utils.SetDadosComuns(Me)

        txtFaltasDadas.Value = "Faltas dadas {0} pelo(a) seu(a) Educando(a), {1}, no {2} - {3}".FormatWith(dados.DataDeXaY, dados.NomeAluno, dados.NomeCurso, dados.AnoInicioFim)

        txtCodigoPostal.Value = dados.CodigoPostal
        txtEncEducacao.Value = dados.EncEducacao
        txtMorada.Value = dados.Morada
        txtLocalidade.Value = dados.Localidade

        txtConcelhoDataDiretor.Value = "{0},  {1}".FormatWith(dados.Concelho, dados.DataDiretorTurma)

        ' Uses an HTML box so that only the director's name and the class, each in its own span,
        ' are underlined.
        htmlDiretorTurma.Value = "<span style='text-decoration: underline'>{0}</span> da Turma <span style='text-decoration: underline'>{1}</span>".FormatWith(dados.DiretorDeTurma, dados.Turma)

        txtDiaDaSemanaHoraAtendimento.Value = "{0} das  {1}".FormatWith(dados.DiaSemana, dados.HoraAtendimento)

        ' The trailing underscores leave a blank for the document number to be written by hand.
        txtDoEncarregadoEducacao.Value = "{0}, Encarregado(a) de Educação do(a) Aluno(a) {1}, {2}, Turma {3}, confirma ter recebido a Comunicação de Faltas acima referida, referente ao Documento nº :  _______".FormatWith(dados.EncEducacao, dados.NomeAluno, dados.NumProcesso, dados.Turma)

    End Sub

    Public Class Construtor
        Public Property AnoInicioFim As String
        Public Property Concelho As String
        Public Property DataDiretorTurma As String
        Public Property CodigoPostal As String
        Public Property DataDeXaY As String
        Public Property DiaSemana As String
        Public Property DiretorDeTurma As String
        Public Property EncEducacao As String
        Public Property HoraAtendimento As String
        Public Property Localidade As String
        Public Property Morada As String
        Public Property NomeAluno As String
        Public Property NomeCurso As String
        Public Property NumProcesso As String
        Public Property Turma As String
    End Class
    ''' <summary>
    ''' Each item is one absence-table row; DiasFaltas is a string, so the list of days arrives
    ''' already formatted.
    ''' </summary>
    Public Class Formula
        Public Property Disciplina As String
        Public Property TotalFaltas As Integer
        Public Property TotalInjustificadas As Integer
        Public Property DiasFaltas As String
    End Class

    Public Sub AddSource(items As IEnumerable(Of Formula))
        Me.DataSource = items
    End Sub

    Public Sub AddSource(source As DataTable)
        ' Turns the table into Formula items and passes them to the enumerable overload, so both
        ' paths set DataSource the same way.
        AddSource(source.ToTypedList(Of Formula))
    End Sub
End Class
