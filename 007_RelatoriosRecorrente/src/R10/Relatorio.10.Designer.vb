Namespace R10
Partial Class Relatorio
    Inherits Telerik.Reporting.Report

End Class
End Namespace
