''' <summary>
''' Its constructor only calls InitializeComponent to set up its components.
''' </summary>
Public Class RGPD_LogSearcher

    Public Sub New()
        InitializeComponent()
    End Sub


End Class
