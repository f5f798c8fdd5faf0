' Builds a Telerik certificate report. The constructor fills the header text boxes and two HTML
' paragraphs from a Construtor record. The AddSource overloads then bind Formula rows as the
' report's detail data. Construction must come first, because InitializeComponent creates the text
' boxes that these steps write to.
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data

Partial Class R33
    Inherits Telerik.Reporting.Report
    ''' <summary>
    ''' Input for the constructor. Every field is a string, copied as given into a text box or a
    ''' format template.
    ''' </summary>
    Public Class Construtor
        Public Property IDRelatorio As String
        Public Property CargoServicosAdmin As String
        Public Property ChefeSA As String
        Public Property Ciclo As String
        Public Property ConcelhoEscola As String
        Public Property Conclui_Frequenta As String
        Public Property Curso As String
        Public Property DadosDocIdentificacao As String
        Public Property DataConclusao As String
        Public Property DataNascimento As String
        Public Property DocIdentificacao As String
        Public Property Freguesia As String
        Public Property MediaAcesso As String
        Public Property MediaFinal As String
        Public Property NomeAluno As String
        Public Property NomeMae As String
        Public Property NomePai As String
        Public Property NumDocIdentificacao As String
        Public Property NumProcAluno As String
    End Class
    ''' <summary>
    ''' One detail row of the bound data source. All its values are strings.
    ''' </summary>
    Public Class Formula
        Public Property Disciplina As String
        Public Property ModulosConcluidos As String
        Public Property TotalModulos As String
        Public Property ClssificacaoFinal As String
    End Class
    Public Sub New(ByVal dados As R33.Construtor)
        Me.InitializeComponent()
        Utils.SetDadosComuns(Me)

        ' The placeholders {0} to {9} take the ten arguments in order. The values are inserted
        ' into the HTML as given, and only {8} (Conclui_Frequenta) is bolded.
        Me.htmlCertificado.Value = "{0}, filho(a) de {1} e de {2}, nascido(a) em {3}, {4}, portador(a) do {5} nº {6}, {7}, <b>{8}</b> nesta escola  o {9}, tendo concluído os seguintes Módulos Capitalizáveis:".FormatWith(
            dados.NomeAluno _
            , dados.NomePai _
            , dados.NomeMae _
            , dados.DataNascimento _
            , dados.Freguesia _
            , dados.DocIdentificacao _
            , dados.NumDocIdentificacao _
            , dados.DadosDocIdentificacao _
            , dados.Conclui_Frequenta _
            , dados.Ciclo)
        Me.htmlConstaNumProc.Value = "Consta dos documentos arquivados neste Estabelecimento de Ensino com o processo <b>{0}</b>.".FormatWith(dados.NumProcAluno)
        ' The printed date is the current date when the report is constructed, not DataConclusao.
        Me.txtConcelhoEscolaData.Value = "{0}, Data {1}".FormatWith(dados.ConcelhoEscola, Date.Now.To_ddmmyyyy_ZeroPadded)
        Me.txtCargoServicosAdmin.Value = dados.CargoServicosAdmin
        Me.txtChefeSAE.Value = dados.ChefeSA
        Me.txtCurso.Value = dados.Curso
        Me.txtDataConclusao.Value = dados.DataConclusao
        Me.txtIDRelatorio.Value = dados.IDRelatorio
        Me.txtMediaAcesso.Value = dados.MediaAcesso
        Me.txtMediaFinal.Value = dados.MediaFinal
    End Sub
    ''' <summary>
    ''' Assigning DataSource replaces any source set by an earlier call.
    ''' </summary>
    Public Overloads Sub AddSource(ByVal items As System.Collections.Generic.IEnumerable(Of Formula))
        Me.DataSource = items
    End Sub
    ''' <summary>
    ''' Converts the table with ToTypedList, then delegates to the IEnumerable overload, so both
    ''' paths end in the same DataSource assignment.
    ''' </summary>
    Public Overloads Sub AddSource(ByVal source As System.Data.DataTable)
        Me.AddSource(source.ToTypedList(Of Formula))
    End Sub
End Class
