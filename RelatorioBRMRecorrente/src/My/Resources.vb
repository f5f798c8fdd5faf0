Namespace My.Resources
    ''' <summary>
    ''' The project's resources. IconeMilaLia (the maker's icon, used by the preview data) is a blank
    ''' placeholder picture.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources
        Friend ReadOnly Property IconeMilaLia() As System.Drawing.Bitmap
            Get
                Dim bmp As New System.Drawing.Bitmap(32, 32)
                Using g = System.Drawing.Graphics.FromImage(bmp)
                    g.Clear(System.Drawing.Color.White)
                End Using
                Return bmp
            End Get
        End Property
    End Module
End Namespace
