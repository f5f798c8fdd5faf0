' Declares part of a Telerik report class holding two picture boxes and one text box.
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing
Namespace R07
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
    ''' <summary>
    ''' WithEvents lets methods declaring Handles clauses respond to these controls' events.
    ''' </summary>
    Private WithEvents pbLogoEsquerda As Telerik.Reporting.PictureBox
    Private WithEvents pbLogoDireita As Telerik.Reporting.PictureBox
    Private WithEvents txtNomeEscola As Telerik.Reporting.TextBox
End Class
End Namespace
