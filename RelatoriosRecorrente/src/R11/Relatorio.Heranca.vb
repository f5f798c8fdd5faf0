Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

Namespace R11

Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
End Class

End Namespace
