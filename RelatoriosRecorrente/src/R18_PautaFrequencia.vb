' Fills a Telerik report's header text boxes from a Construtor object when the report is built,
' then lets the caller set up to ten column captions through a Cabecalho and bind the rows.
' Construction must come first, because InitializeComponent creates the text boxes that every
' other method writes to. Rows are bound by assigning the report's DataSource, either from a
' sequence of Formula objects or from a DataTable that is first converted to that type. One flag
' shows or hides the observations caption and its text together.
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions

Partial Public Class R18_PautaFrequencia
    Inherits Telerik.Reporting.Report

    Private WithEvents TextBox2 As Telerik.Reporting.TextBox
    Private WithEvents TextBox3 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' TextBoxObs and txtObservacoes are toggled together by the constructor, so the caption never
    ''' appears without its text box.
    ''' </summary>
    Private WithEvents TextBoxObs As Telerik.Reporting.TextBox
    Private WithEvents txtObservacoes As Telerik.Reporting.TextBox

    Public Sub New(dados As Construtor)
        'This call is required by the designer.
        InitializeComponent()
        Utils.SetDadosComuns(Me)
        txtAlineas.Value = dados.Alineas
        ' Joins four values into one line; for example AnoLetivo "A", Periodo "1", Ano "10" and
        ' Turma "B" give "A - 1 / 10 - B".
        txtAnoLetivoPeriodoAnoTurma.Value = "{0} - {1} / {2} - {3}".FormatWith(dados.AnoLetivo, dados.Periodo, dados.Ano, dados.Turma)
        txtEscola.Value = dados.Escola
        txtNomeMod.Value = dados.NomeMod
        txtNomeCurso.Value = dados.NomeCurso
        txtOrgaoGestao.Value = dados.OrgaoGestao
        txtNomeEscola.Value = dados.NomeEscola
        ' Both controls follow ComObs, so when it is False they stay hidden even if Observacoes
        ' holds text.
        TextBoxObs.Visible = dados.ComObs
        txtObservacoes.Visible = dados.ComObs
        txtObservacoes.Value = dados.Observacoes
        'Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Slot N of the Cabecalho feeds header column N, for both the discipline and the
    ''' formation-type captions.
    ''' </summary>
    Public Sub SetCabecalhoDaTabela(cabecalho As Cabecalho)
        txtDisc1.Value = cabecalho.Disc1
        txtDisc2.Value = cabecalho.Disc2
        txtDisc3.Value = cabecalho.Disc3
        txtDisc4.Value = cabecalho.Disc4
        txtDisc5.Value = cabecalho.Disc5
        txtDisc6.Value = cabecalho.Disc6
        txtDisc7.Value = cabecalho.Disc7
        txtDisc8.Value = cabecalho.Disc8
        txtDisc9.Value = cabecalho.Disc9
        txtDisc10.Value = cabecalho.Disc10
        txtTipoFormacao1.Value = cabecalho.TipoFormacao1
        txtTipoFormacao2.Value = cabecalho.TipoFormacao2
        txtTipoFormacao3.Value = cabecalho.TipoFormacao3
        txtTipoFormacao4.Value = cabecalho.TipoFormacao4
        txtTipoFormacao5.Value = cabecalho.TipoFormacao5
        txtTipoFormacao6.Value = cabecalho.TipoFormacao6
        txtTipoFormacao7.Value = cabecalho.TipoFormacao7
        txtTipoFormacao8.Value = cabecalho.TipoFormacao8
        txtTipoFormacao9.Value = cabecalho.TipoFormacao9
        txtTipoFormacao10.Value = cabecalho.TipoFormacao10
    End Sub

    Public Sub AddSource(items As IEnumerable(Of Formula))
        Me.DataSource = items
    End Sub
    ''' <summary>
    ''' Converts the DataTable rows into Formula objects and reuses the sequence overload, so both
    ''' paths end in the same DataSource assignment.
    ''' </summary>
    Public Sub AddSource(source As DataTable)
        AddSource(GalmelioMais.Core.Extensions.Data.DataTables.ToTypedList(Of Formula)(source))
    End Sub


    ''' <summary>
    ''' Carries the header values the constructor copies; NomeMod starts as "R18" unless the caller
    ''' replaces it.
    ''' </summary>
    Public Class Construtor
        Public Property AnoLetivo As String
        Public Property Ano As String
        Public Property Alineas As String
        Public Property Periodo As String
        Public Property Turma As String
        Public Property Escola As String
        Public Property NomeMod As String = "R18"
        Public Property NomeCurso As String
        Public Property OrgaoGestao As String
        Public Property NomeEscola As String
        Public Property ComObs As Boolean
        Public Property Observacoes As String
    End Class

    Public Class Cabecalho
        Public Property TipoFormacao1 As String
        Public Property TipoFormacao2 As String
        Public Property TipoFormacao3 As String
        Public Property TipoFormacao4 As String
        Public Property TipoFormacao5 As String
        Public Property TipoFormacao6 As String
        Public Property TipoFormacao7 As String
        Public Property TipoFormacao8 As String
        Public Property TipoFormacao9 As String
        Public Property TipoFormacao10 As String
        Public Property Disc1 As String
        Public Property Disc2 As String
        Public Property Disc3 As String
        Public Property Disc4 As String
        Public Property Disc5 As String
        Public Property Disc6 As String
        Public Property Disc7 As String
        Public Property Disc8 As String
        Public Property Disc9 As String
        Public Property Disc10 As String
    End Class
End Class
