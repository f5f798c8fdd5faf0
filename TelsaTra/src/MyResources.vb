''' <summary>
''' Turns icon and image enum values into handles for resources embedded in the running assembly,
''' using each value's description as the resource name. It also writes byte arrays to temporary
''' files.
''' </summary>
Friend Class MyResources

    Private Shared ass As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

    Friend Shared Function GetIcon(icon As MyResourcesIcons) As Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle
        Return GetHandle(GalmelioMais.Core.Extensions.Enums.GetDescription(icon))
    End Function

    Friend Shared Function GetImage(image As MyResourcesImages) As Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle
        Return GetHandle(GalmelioMais.Core.Extensions.Enums.GetDescription(image))
    End Function

    Private Shared Function GetHandle(file As String) As Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle
        Return New Gizmox.WebGUI.Common.Resources.AssemblyResourceHandle(ass, file)
    End Function

    ''' <summary>
    ''' Returns the path of a new temporary file holding the bytes, or an empty string on any
    ''' failure. Nothing here deletes the file.
    ''' </summary>
    Public Shared Function GetTempPath(file As Byte()) As String
        Try
            Dim tempFile As String = System.IO.Path.GetTempFileName()
            System.IO.File.WriteAllBytes(tempFile, file)
            Return tempFile
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Class
