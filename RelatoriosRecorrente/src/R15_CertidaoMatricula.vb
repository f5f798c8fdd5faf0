' Fills a designer-built enrolment certificate layout from a Construtor object. The caller sets
' the Construtor's properties first. The constructor then copies them into the text and picture
' controls, composing most sentences with FormatWith templates. The values are read only once, at
' construction.
Imports System.Drawing
Imports GalmelioMais.Core.Extensions

Partial Public Class R15_CertidaoMatricula
    Public Sub New(ByVal dados As Construtor)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Utils.SetDadosComuns(Me)

        txtCertificaQue.Value = "{0}, {1} do(a) {2}, certifica que:".FormatWith(dados.NomeChefeSA, dados.ServicoAdmin, dados.Escola)
        ' Estrangeiro chooses the birthplace wording. False uses parish and municipality, so
        ' Freguesia "X" and Concelho "Y" give " na freguesia de X , concelho de Y". True uses only
        ' Naturalidade. The result fills placeholder {6} in the next sentence.
        Dim textoNaturalidade As String = If(dados.Estrangeiro = False, " na freguesia de {0} , concelho de {1}".FormatWith(dados.Freguesia, dados.Concelho), " natural de {0} ".FormatWith(dados.Naturalidade))
        ' Arguments map to placeholders in order. DataNascimento is already a string, so the date
        ' appears exactly as the caller formatted it.
        txtAlunoNIdentNiss.Value = "O(A) aluno(a) {0} com o nº de identificação civil {1} e NISS {2}, filho(a) de {3} e de {4}, nascido(a) a {5}{6}:".FormatWith(dados.NomeAluno, dados.NumeroIdentificacao, dados.NISS, dados.NomePai, dados.NomeMae, dados.DataNascimento, textoNaturalidade)
        ' TextoSituacao is appended after the class number, just before the closing full stop.
        txtMatriculouSe.Value = "- Matriculou-se no ano letivo de {0} neste estabelecimento de ensino no regime do Novo Ensino Secundário Recorrente, {1} turma {2}, com o número {3} {4}.".FormatWith(dados.AnoLetivoCorrente, dados.Ano, dados.Turma, dados.Numero, dados.TextoSituacao)
        txtObs.Value = dados.Obs
        txtConsta.Value = "Consta dos documentos arquivados neste Estabelecimento de Ensino com o processo n.º {0}.".FormatWith(dados.NumProcesso)
        txtServAdmin.Value = dados.ServicoAdmin
        ' The template has no space after the comma, so the municipality and date print as
        ' "Lisboa,<date>".
        txtConcelhoEscolaData.Value = "{0},{1}".FormatWith(dados.ConcelhoEscola, dados.DataCertidao)
        txtNomeChefeSA.Value = "(" & dados.NomeChefeSA & ")"
        txtIDRelatorio.Value = dados.IDRelatorio
        txtTelfEscola.Value = dados.TelefoneEscola
        txtFaxEscola.Value = dados.FaxEscola
        txtEmailEscola.Value = dados.EmailEscola
        txtMoradaEscola.Value = dados.MoradaEscola
        pbLogoCentral.Value = dados.LogotipoCentral

    End Sub

    Public Class Construtor
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Defaults to "R15" and is shown in txtIDRelatorio unless the caller replaces it.
        ''' </summary>
        Public Property IDRelatorio As String = "R15"
        Public Property FaxEscola As String
        Public Property TelefoneEscola As String
        Public Property EmailEscola As String
        Public Property LogotipoCentral As Image
        Public Property MoradaEscola As String
        Public Property Ano As String
        Public Property AnoLetivoCorrente As String
        Public Property Concelho As String
        Public Property DataConcelho As String
        Public Property DataCertidao As String
        Public Property DataNascimento As String
        ''' <summary>
        ''' Defaults to False, so the parish and municipality wording is used unless the caller sets
        ''' it.
        ''' </summary>
        Public Property Estrangeiro As Boolean = False
        Public Property Freguesia As String
        Public Property Naturalidade As String
        Public Property NISS As String
        Public Property NomeAluno As String
        Public Property NomeChefeSA As String
        Public Property Escola As String
        Public Property NomeMae As String
        Public Property NomePai As String
        Public Property Numero As String
        Public Property NumeroIdentificacao As String
        Public Property NumProcesso As String
        Public Property Obs As String
        Public Property ServicoAdmin As String
        Public Property TextoSituacao As String
        Public Property ConcelhoEscola As String
        Public Property Turma As String

    End Class
End Class
