' Partial Telerik report class that fills its text boxes from a Construtor and binds to a Formula.
' The constructor builds the controls, applies shared settings through Utils.SetDadosComuns, and
' then copies the Construtor values into the text boxes. SetToReport is a separate step that sets
' the data source after construction.
Imports System.Drawing
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

Namespace R07
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report

    Private WithEvents pbLogoMinEducacao As Telerik.Reporting.PictureBox
    Private WithEvents pbLogoSoMinTrabalho As Telerik.Reporting.PictureBox
    Private WithEvents pbLogoSoMinEducacao As Telerik.Reporting.PictureBox
    Private WithEvents pbLogoMinTrabalho As Telerik.Reporting.PictureBox
    Private WithEvents txtNomeMod As Telerik.Reporting.TextBox
    Private WithEvents txtEmpresa As Telerik.Reporting.TextBox
    Private WithEvents txtEscolaLicenciada As Telerik.Reporting.TextBox
    Private WithEvents pbLogoRodape As Telerik.Reporting.PictureBox
    Private WithEvents txtAnoInicioFim As Telerik.Reporting.TextBox
    Private WithEvents TextBox202 As Telerik.Reporting.TextBox
    Private WithEvents txtNomeCurso As Telerik.Reporting.TextBox

    Public Sub New(ByVal d As Construtor)
        InitializeComponent()
        Utils.SetDadosComuns(Me)

        ' The fifteen Disc values map one to one onto txtDisc1 to txtDisc15.
        With d
            txtNomeCurso.Value = .NomeCurso
            txtAnoInicioFim.Value = .AnoInicioFim
            txtAnoLetivo.Value = .AnoLetivo
            txtNomeMod.Value = .NomeMod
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
            txtDisc13.Value = .Disc13
            txtDisc14.Value = .Disc14
            txtDisc15.Value = .Disc15
            ' For NomeTurma "A1" the value becomes Nome Turma: <span
            ' style="color:#000080">A1</span>, which wraps the name in navy-colored markup.
            txtTurma.Value = String.Concat("Nome Turma: <span style=""color:#000080"">", .NomeTurma, "</span>")
        End With
    End Sub

    ''' <summary>
    ''' This replaces the report's DataSource with the given item.
    ''' </summary>
    Public Sub SetToReport(ByVal item As Formula)
        MyBase.DataSource = item
    End Sub
End Class
End Namespace
