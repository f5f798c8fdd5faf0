' Builds the R23 report, which sets up its page from a Construtor and then gets its detail rows
' from Formula items. The constructor runs InitializeComponent and Utils.SetDadosComuns first. It
' then copies each Construtor value into a text or HTML field. AddSource is called after
' construction to set the rows, either as a list or as a DataTable.
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data

Partial Public Class R23

    ''' <summary>
    ''' Holds the header values that the constructor reads once and copies into the report fields.
    ''' </summary>
    Public Class Construtor
        ''' <summary>
        ''' Defaults to "R23" and is shown in txtNomeMod unless the caller sets another value.
        ''' </summary>
        Public Property NomeMod As String = "R23"
        Public Property NomeEscola As String
        Public Property CargoDireccao As String
        Public Property CargoDireccaoFinal As String
        Public Property ClassificacaoFinalCurso As String
        Public Property Concelho As String
        Public Property DataNascimento As String
        Public Property Freguesia As String
        Public Property Nome As String
        Public Property NomeCurso As String
        Public Property NomeMae As String
        Public Property NomePai As String
        Public Property NumeroIdentificacao As String
        Public Property TipoIdentificacao As String
        Public Property Observacoes As String

    End Class

    Public Sub New(dados As Construtor)
        InitializeComponent()
        Utils.SetDadosComuns(Me)
        ' FormatWith puts the father's name in {0} and the mother's name in {1}, and the grey
        ' spans style the linking words.
        htmlFiliacao.Value = "<span style='color: #c0c0c0'>Filho de</span> {0} <span style='color: #c0c0c0'>e de</span> {1}".FormatWith(dados.NomePai, dados.NomeMae)
        htmlClassificacoes.Value = "Obteve as seguintes classificações no curso <b>{0}</b>, do Novo Ensino Recorrente.".FormatWith(dados.NomeCurso)
        ' {0} gets the course name and {1} the final classification, and both appear in bold.
        htmlClassificacao.Value = "Em face das classificações obtidas em todos os módulos, na totalidade das disciplinas que constituem o curso <b>{0}</b>, ao abrigo do(a) Decreto-Lei nº 139/2012, de 5 de Julho, o(a) aluno(a) concluiu o curso com a classificação final de <b>{1}</b> valores.".FormatWith(dados.NomeCurso, dados.ClassificacaoFinalCurso)
        txtNomeMod.Value = dados.NomeMod
        txtNome.Value = dados.Nome
        txtDataNascimento.Value = dados.DataNascimento
        txtTipoId.Value = dados.TipoIdentificacao
        txtNId.Value = dados.NumeroIdentificacao
        txtFreguesia.Value = dados.Freguesia
        txtConcelho.Value = dados.Concelho
        txtCargoDireccao.Value = dados.CargoDireccao
        txtObservacoes.Value = dados.Observacoes
        txtCargoDireccaoFinal.Value = dados.CargoDireccaoFinal
        txtNomeEscola.Value = dados.NomeEscola

        ' Both panels start hidden, so only one of them is shown by the check below.
        Panel2.Visible = False
        Panel5.Visible = False

        ' When Observacoes is null or empty, Panel5 is shown, and when it has any text, Panel2 is
        ' shown instead.
        If String.IsNullOrEmpty(txtObservacoes.Value) Then
            Panel5.Visible = True
        Else
            Panel2.Visible = True

        End If

    End Sub

    Public Sub AddSource(items As IEnumerable(Of Formula))
        Me.DataSource = items
    End Sub

    ''' <summary>
    ''' Turns the table's rows into Formula objects with ToTypedList and passes them to the list
    ''' overload, so both overloads end by setting DataSource.
    ''' </summary>
    Public Sub AddSource(source As DataTable)
        Me.AddSource(source.ToTypedList(Of Formula))
    End Sub

    ''' <summary>
    ''' Holds one detail row of the report, with every value kept as a string.
    ''' </summary>
    Public Class Formula

        Public Property NomeAluno As String
        Public Property NumProcesso As String
        Public Property Disciplina As String
        Public Property DesignacaoModulo As String
        Public Property Classificacao As String
        Public Property ClassificacaoFinal As String
        Public Property Data As String
        Public Property NumTermo As String
        Public Property NumModulos As String

    End Class
End Class
