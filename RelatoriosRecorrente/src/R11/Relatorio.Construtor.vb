' Builds the R11 Telerik report, filling its header and subject captions from a Construtor object
' passed to the constructor. The constructor creates the controls first and then copies each
' Construtor property into its text box. SetToReport then binds one Formula object as the report's
' data. VerificaDados is a shared helper that replaces blank text with a dash.
Imports Relatorios.Recorrente.Core
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

Namespace R11
Partial Public Class Relatorio : Inherits Telerik.Reporting.Report
    Private WithEvents pbLogoCentral As Telerik.Reporting.PictureBox
    Private WithEvents txtNomeEscola As Telerik.Reporting.TextBox
    Private WithEvents txtPeriodo As Telerik.Reporting.TextBox
    Private WithEvents txtAnoTurma As Telerik.Reporting.TextBox
    Private WithEvents txtIDRelatorio As Telerik.Reporting.TextBox
    Private WithEvents TextBox158 As Telerik.Reporting.TextBox
    Private WithEvents txtEscola As Telerik.Reporting.TextBox
    Private WithEvents txtFaxEscola As Telerik.Reporting.TextBox
    Private WithEvents txtTelfEscola As Telerik.Reporting.TextBox
    Private WithEvents txtEmailEscola As Telerik.Reporting.TextBox
    Private WithEvents txtMoradaEscola As Telerik.Reporting.TextBox

    ''' <summary>
    ''' InitializeComponent must run before the With block, so the text boxes exist when their
    ''' values are written.
    ''' </summary>
    Public Sub New(d As Construtor)
        InitializeComponent()
        SetDadosComuns(Me)

        With d
            txtDisc1.Value = .Disc1
            txtDisc2.Value = .Disc2
            txtDisc3.Value = .Disc3
            txtDisc4.Value = .Disc4
            txtDisc5.Value = .Disc5
            txtDisc6.Value = .Disc6
            txtDisc7.Value = .Disc7
            txtDisc8.Value = .Disc8
            txtDisc9.Value = .Disc9
            txtDisc10.Value = .Disc10
            txtDisc11.Value = .Disc11
            txtDisc12.Value = .Disc12

            txtOrgaoGestao.Value = .OrgaoGestao
            txtLocalidadeEscola.Value = .LocalidadeEscola

            ' For example, Ano "5" and Turma "B" produce "5 - Turma B".
            txtAnoTurma.Value = $"{ .Ano } - Turma { .Turma }"
            txtPeriodo.Value = $"{ .DataInicio } - { .DataTermo }"
            txtEscola.Value = .Escola
            ' This defaults to "R11" unless the caller changes NomeMod.
            txtIDRelatorio.Value = d.NomeMod

            ' The labels have no space after the colon. A Nothing value concatenates as empty
            ' text, leaving only the label, such as "Fax:".
            txtEmailEscola.Value = "E-mail:" & .EmailEscola
            txtFaxEscola.Value = "Fax:" & .FaxEscola
            txtTelfEscola.Value = "Tel:" & .TelEscola
        End With
    End Sub

    Public Sub SetToReport(item As Formula)
        ' The whole report is bound to this single Formula instance.
        Me.DataSource = item
    End Sub

    Public Shared Function VerificaDados(source As String) As String
        ' Nothing, "" and whitespace-only text such as "  " all return "-". Any other text is
        ' returned unchanged, including its spaces.
        If (String.IsNullOrWhiteSpace(source)) Then
            Return "-"
        Else
            Return source
        End If
    End Function

End Class

Public Class Construtor
    ''' <summary>
    ''' NomeMod is the only property given a default. All the others start as Nothing until the
    ''' caller sets them.
    ''' </summary>
    Sub New()
        Me.NomeMod = "R11"
    End Sub

    Public Property Ano As String
    Public Property Turma As String
    Public Property DataInicio As String
    Public Property DataTermo As String
    Public Property Escola As String
    Public Property OrgaoGestao As String
    Public Property LocalidadeEscola As String
    Public Property EmailEscola As String
    Public Property FaxEscola As String
    Public Property TelEscola As String

    Public Property NomeMod As String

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
    Public Property Disc11 As String
    Public Property Disc12 As String
End Class

End Namespace
