' Builds a Telerik report whose header text boxes are filled once, at construction, from a
' Construtor that carries school contact details and up to 23 subject names. Its data-driven
' content comes from a Formula object attached later with SetToReport. The caller fills a
' Construtor, passes it to the constructor, then calls SetToReport. The two steps touch different
' state, so the header values stay as set while the data source can be replaced.
Namespace R13
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' Each txtDiscN box shows the subject name from the Construtor property with the same number.
    ''' Declaration order does not matter because the constructor maps them by name, txtDisc8
    ''' included.
    ''' </summary>
    Friend WithEvents txtDisc1 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc2 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc3 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc4 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc5 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc6 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc7 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc9 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc10 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc11 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc12 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc13 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc14 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc15 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc16 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc17 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc18 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc19 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc20 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc21 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc22 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc8 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc23 As Telerik.Reporting.TextBox
    Private WithEvents txtNomeEscola As Telerik.Reporting.TextBox
    Friend WithEvents TextBox43 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox45 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox47 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox49 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox51 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox52 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox53 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox54 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox55 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox56 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox57 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox58 As Telerik.Reporting.TextBox
    Private WithEvents TextBox59 As Telerik.Reporting.TextBox
    Private WithEvents txtFaxEscola As Telerik.Reporting.TextBox
    Private WithEvents txtTelfEscola As Telerik.Reporting.TextBox
    Private WithEvents txtEmailEscola As Telerik.Reporting.TextBox
    Private WithEvents txtIDRelatorio As Telerik.Reporting.TextBox
    Private WithEvents txtMoradaEscola As Telerik.Reporting.TextBox

    ''' <summary>
    ''' Passing Nothing for d throws NullReferenceException at the first property read. A property
    ''' that is Nothing just leaves that box's Value as Nothing.
    ''' </summary>
    Public Sub New(d As Construtor)

        InitializeComponent()

        ' Receives the whole report before the per-report values are written, so any value it puts
        ' into the boxes assigned below is overwritten.
        Utils.SetDadosComuns(Me)

        txtNomeEscola.Value = d.NomeEscola
        ' The report identifier box shows NomeMod; there is no separate identifier property.
        txtIDRelatorio.Value = d.NomeMod
        txtTelfEscola.Value = d.TelefoneEscola
        txtFaxEscola.Value = d.FaxEscola
        txtEmailEscola.Value = d.EmailEscola

        ' A fixed one-to-one copy of all 23 slots. With fewer subjects, the caller leaves the
        ' higher-numbered Nome_DiscN properties unset, and those boxes receive Nothing.
        With d
            txtDisc1.Value = .Nome_Disc1
            txtDisc2.Value = .Nome_Disc2
            txtDisc3.Value = .Nome_Disc3
            txtDisc4.Value = .Nome_Disc4
            txtDisc5.Value = .Nome_Disc5
            txtDisc6.Value = .Nome_Disc6
            txtDisc7.Value = .Nome_Disc7
            txtDisc8.Value = .Nome_Disc8
            txtDisc9.Value = .Nome_Disc9
            txtDisc10.Value = .Nome_Disc10
            txtDisc11.Value = .Nome_Disc11
            txtDisc12.Value = .Nome_Disc12
            txtDisc13.Value = .Nome_Disc13
            txtDisc14.Value = .Nome_Disc14
            txtDisc15.Value = .Nome_Disc15
            txtDisc16.Value = .Nome_Disc16
            txtDisc17.Value = .Nome_Disc17
            txtDisc18.Value = .Nome_Disc18
            txtDisc19.Value = .Nome_Disc19
            txtDisc20.Value = .Nome_Disc20
            txtDisc21.Value = .Nome_Disc21
            txtDisc22.Value = .Nome_Disc22
            txtDisc23.Value = .Nome_Disc23
        End With

    End Sub

    ''' <summary>
    ''' Only replaces DataSource; the header values set in the constructor are untouched, so the
    ''' same instance can be rebound to another Formula.
    ''' </summary>
    Public Sub SetToReport(item As Formula)
        Me.DataSource = item
    End Sub
End Class
End Namespace

Namespace R13
''' <summary>
''' Plain settable bag of strings, each Nothing until assigned. It must be filled before it is
''' passed to the Relatorio constructor, which reads it only once.
''' </summary>
Public Class Construtor

    Public Property NomeEscola As String
    Public Property NomeMod As String
    Public Property Empresa As String
    Public Property EscolaLicenciada As String
    Public Property TelefoneEscola As String
    Public Property FaxEscola As String
    Public Property EmailEscola As String
    Public Property Nome_Disc1 As String
    Public Property Nome_Disc2 As String
    Public Property Nome_Disc3 As String
    Public Property Nome_Disc4 As String
    Public Property Nome_Disc5 As String
    Public Property Nome_Disc6 As String
    Public Property Nome_Disc7 As String
    Public Property Nome_Disc8 As String
    Public Property Nome_Disc9 As String
    Public Property Nome_Disc10 As String
    Public Property Nome_Disc11 As String
    Public Property Nome_Disc12 As String
    Public Property Nome_Disc13 As String
    Public Property Nome_Disc14 As String
    Public Property Nome_Disc15 As String
    Public Property Nome_Disc16 As String
    Public Property Nome_Disc17 As String
    Public Property Nome_Disc18 As String
    Public Property Nome_Disc19 As String
    Public Property Nome_Disc20 As String
    Public Property Nome_Disc21 As String
    Public Property Nome_Disc22 As String
    Public Property Nome_Disc23 As String
End Class
End Namespace
