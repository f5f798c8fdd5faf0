Namespace My
    ''' <summary>
    ''' The My.Settings property that MySettings.Designer.vb relies on.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Relatorios.Recorrente.My.MySettings
            Get
                Return Global.Relatorios.Recorrente.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
