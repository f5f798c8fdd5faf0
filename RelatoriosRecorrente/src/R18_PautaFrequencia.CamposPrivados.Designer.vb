Partial Class R18_PautaFrequencia
    Inherits Telerik.Reporting.Report

    Private WithEvents txtNomeCurso As Telerik.Reporting.TextBox
    Private WithEvents txtEscola As Telerik.Reporting.TextBox
    Private WithEvents txtAnoLetivoPeriodoAnoTurma As Telerik.Reporting.TextBox
    Private WithEvents txtNomeEscola As Telerik.Reporting.TextBox
    Private WithEvents pbLogoCentral As Telerik.Reporting.PictureBox
    Private WithEvents pbLogoDireita As Telerik.Reporting.PictureBox
    Private WithEvents pbLogoEsquerda As Telerik.Reporting.PictureBox
    Private WithEvents txtAlineas As Telerik.Reporting.TextBox
    Private WithEvents txtNomeMod As Telerik.Reporting.TextBox
    Private WithEvents txtOrgaoGestao As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao1 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao2 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao3 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc1 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc2 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc3 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc6 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc5 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc4 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao6 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao5 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao4 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao8 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao9 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao10 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc8 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc9 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc10 As Telerik.Reporting.TextBox
    Private WithEvents txtDisc7 As Telerik.Reporting.TextBox
    Private WithEvents txtTipoFormacao7 As Telerik.Reporting.TextBox
End Class
