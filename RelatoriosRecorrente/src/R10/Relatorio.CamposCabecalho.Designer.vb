Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

Namespace R10
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
    Private WithEvents pbLogoEsquerda As Telerik.Reporting.PictureBox
    Private WithEvents txtNomeEscola As Telerik.Reporting.TextBox
    Private WithEvents pbLogoCentral As Telerik.Reporting.PictureBox
    Private WithEvents pbLogoDireita As Telerik.Reporting.PictureBox
End Class
End Namespace
