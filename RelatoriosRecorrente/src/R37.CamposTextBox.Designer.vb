Partial Class R37
    Inherits Telerik.Reporting.Report

    Private WithEvents TextBox29 As Telerik.Reporting.TextBox
    Private WithEvents TextBox64 As Telerik.Reporting.TextBox
    Private WithEvents TextBox65 As Telerik.Reporting.TextBox
    Private WithEvents TextBox77 As Telerik.Reporting.TextBox
    Private WithEvents TextBox78 As Telerik.Reporting.TextBox
    Private WithEvents TextBox80 As Telerik.Reporting.TextBox
    Private WithEvents TextBox81 As Telerik.Reporting.TextBox
    Private WithEvents TextBox82 As Telerik.Reporting.TextBox
    Private WithEvents TextBox83 As Telerik.Reporting.TextBox
    Private WithEvents TextBox86 As Telerik.Reporting.TextBox
    Private WithEvents TextBox88 As Telerik.Reporting.TextBox
    Private WithEvents TextBox90 As Telerik.Reporting.TextBox
    Private WithEvents TextBox92 As Telerik.Reporting.TextBox
    Private WithEvents TextBox93 As Telerik.Reporting.TextBox
    Private WithEvents TextBox95 As Telerik.Reporting.TextBox
    Private WithEvents TextBox99 As Telerik.Reporting.TextBox
    Private WithEvents TextBox166 As Telerik.Reporting.TextBox
    Private WithEvents TextBox193 As Telerik.Reporting.TextBox
    Private WithEvents TextBox194 As Telerik.Reporting.TextBox
    Private WithEvents TextBox195 As Telerik.Reporting.TextBox
    Private WithEvents TextBox196 As Telerik.Reporting.TextBox
End Class
