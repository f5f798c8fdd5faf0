''' <summary>
''' The school data shared by every report (name, company, licensed-school footer and logos), read by
''' Utils.SetDadosComuns. The program loads it once; until then it holds an empty school.
''' </summary>
Public NotInheritable Class DadosComuns
    Private Sub New()
    End Sub

    Public Shared Property Escola As MyCache.Escola = New MyCache.Escola
End Class
