' Stands in for Visual WebGui (Gizmox.WebGUI.Common: resource handles, gateways, interfaces, configuration).
' A resource handle converts to the image the Windows Forms controls show; a missing resource gives a blank image.
Imports System.Drawing
Imports WF = System.Windows.Forms

Namespace Gizmox.WebGUI.Forms
    ''' <summary>VWG's grid cell as the screens name it. The grid's cells are Windows Forms cells; this one stands for any
    ''' of them (each converts to it, and back) and passes what the screens read and set on to it.</summary>
    Public Class DataGridViewCell
        Public ReadOnly Property Inner As WF.DataGridViewCell
        Public Sub New(inner As WF.DataGridViewCell)
            Me.Inner = inner
        End Sub
        Public Shared Widening Operator CType(c As WF.DataGridViewCell) As DataGridViewCell
            Return If(c Is Nothing, Nothing, New DataGridViewCell(c))
        End Operator
        Public Shared Widening Operator CType(c As DataGridViewCell) As WF.DataGridViewCell
            Return If(c Is Nothing, Nothing, c.Inner)
        End Operator
        Public ReadOnly Property RowIndex As Integer
            Get
                Return Inner.RowIndex
            End Get
        End Property
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return Inner.ColumnIndex
            End Get
        End Property
        Public ReadOnly Property OwningRow As WF.DataGridViewRow
            Get
                Return Inner.OwningRow
            End Get
        End Property
        Public ReadOnly Property FormattedValue As Object
            Get
                Return Inner.FormattedValue
            End Get
        End Property
        Public Property Value As Object
            Get
                Return Inner.Value
            End Get
            Set(value As Object)
                Inner.Value = value
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return Inner.ToolTipText
            End Get
            Set(value As String)
                Inner.ToolTipText = value
            End Set
        End Property
        Public Property ErrorText As String
            Get
                Return Inner.ErrorText
            End Get
            Set(value As String)
                Inner.ErrorText = value
            End Set
        End Property
    End Class
End Namespace

Namespace Gizmox.WebGUI.Common.Resources

    ''' <summary>A handle to an image or file served by the application.</summary>
    Public MustInherit Class ResourceHandle
        Public Property Name As String

        ''' <summary>The resource's bytes, or Nothing when it can't be had.</summary>
        Public MustOverride Function GetBytes() As Byte()

        ''' <summary>The resource as an image; a blank placeholder when it is missing or not an image.</summary>
        Public Overridable Function ToImage() As Image
            Try
                Dim data = GetBytes()
                If data IsNot Nothing AndAlso data.Length > 0 Then
                    Return Image.FromStream(New IO.MemoryStream(data))
                End If
            Catch
            End Try
            Return New Bitmap(16, 16)
        End Function

        Public Shared Widening Operator CType(handle As ResourceHandle) As Image
            Return If(handle Is Nothing, Nothing, handle.ToImage())
        End Operator

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>A resource embedded in an assembly (name matched at the end of the manifest resource name).</summary>
    Public Class AssemblyResourceHandle
        Inherits ResourceHandle
        Public ReadOnly Property Assembly As Reflection.Assembly
        Public Sub New(assembly As Reflection.Assembly, name As String)
            Me.Assembly = assembly : Me.Name = name
        End Sub
        Public Sub New(type As Type, name As String)
            Me.New(type.Assembly, name)
        End Sub
        Public Overrides Function GetBytes() As Byte()
            If Assembly Is Nothing OrElse String.IsNullOrEmpty(Name) Then Return Nothing
            Dim res = Assembly.GetManifestResourceNames().FirstOrDefault(Function(r) r.EndsWith(Name, StringComparison.OrdinalIgnoreCase))
            If res Is Nothing Then Return Nothing
            Using s = Assembly.GetManifestResourceStream(res), m As New IO.MemoryStream()
                s.CopyTo(m)
                Return m.ToArray()
            End Using
        End Function
    End Class

    ''' <summary>A file of the application's Resources folder (Images/Icons under the application's base directory).</summary>
    Public Class FileResourceHandle
        Inherits ResourceHandle
        Private ReadOnly _folder As String
        Protected Sub New(folder As String, name As String)
            _folder = folder : Me.Name = name
        End Sub
        Public Overrides Function GetBytes() As Byte()
            For Each root In {AppDomain.CurrentDomain.BaseDirectory, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..")}
                Dim path = IO.Path.Combine(root, "Resources", _folder, Name)
                If IO.File.Exists(path) Then Return IO.File.ReadAllBytes(path)
            Next
            Return Nothing
        End Function
    End Class

    Public Class ImageResourceHandle
        Inherits FileResourceHandle
        Public Sub New(name As String)
            MyBase.New("Images", name)
        End Sub
    End Class

    Public Class IconResourceHandle
        Inherits FileResourceHandle
        Public Sub New(name As String)
            MyBase.New("Icons", name)
        End Sub
    End Class

    ''' <summary>A handle whose bytes come from a gateway (a component that serves them); here from the given bytes.</summary>
    Public Class GatewayResourceHandle
        Inherits ResourceHandle
        Public Property Data As Byte()
        Public Sub New(name As String, data As Byte())
            Me.Name = name : Me.Data = data
        End Sub
        Public Overrides Function GetBytes() As Byte()
            Return Data
        End Function
    End Class

    ''' <summary>An uploaded file: on the desktop, the local file that was chosen.</summary>
    Public Class HttpPostedFileHandle
        Inherits ResourceHandle
        Public ReadOnly Property PostedFileName As String
        Public Sub New(path As String)
            PostedFileName = path : Name = IO.Path.GetFileName(path)
        End Sub
        Public ReadOnly Property ContentLength As Integer
            Get
                Return CInt(New IO.FileInfo(PostedFileName).Length)
            End Get
        End Property
        Public Overrides Function GetBytes() As Byte()
            Return If(IO.File.Exists(PostedFileName), IO.File.ReadAllBytes(PostedFileName), Nothing)
        End Function
    End Class

    ''' <summary>A resource read from a database: the first column of the first row the reader returns.</summary>
    Public MustInherit Class DatabaseResourceHandle
        Inherits ResourceHandle
        Public Property Qualifier As String
        Protected Sub New()
        End Sub
        Protected Sub New(qualifier As String)
            Me.Qualifier = qualifier : Name = qualifier
        End Sub
        Protected MustOverride Function GetConnection() As IDbConnection
        Protected MustOverride Function GetDataReader(connection As IDbConnection, qualifier As String) As IDataReader
        Protected Overridable ReadOnly Property UseAuthentication As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides Function GetBytes() As Byte()
            Dim connection = GetConnection()
            Try
                If connection IsNot Nothing AndAlso connection.State <> ConnectionState.Open Then connection.Open()
                Using reader = GetDataReader(connection, Qualifier)
                    If reader IsNot Nothing AndAlso reader.Read() AndAlso Not reader.IsDBNull(0) Then Return CType(reader.GetValue(0), Byte())
                End Using
            Finally
                If connection IsNot Nothing Then connection.Dispose()
            End Try
            Return Nothing
        End Function
    End Class

End Namespace

Namespace Gizmox.WebGUI.Common.Interfaces
    ''' <summary>A component that serves its own content (download, image) through a gateway.</summary>
    Public Interface IGatewayComponent
        Sub ProcessRequest(context As Object, action As String)
    End Interface
End Namespace

Namespace Gizmox.WebGUI.Common.Gateways
    Public Class GatewayReference
        Public ReadOnly Property Component As Object
        Public ReadOnly Property Action As String
        Public Sub New(component As Object, action As String)
            Me.Component = component : Me.Action = action
        End Sub
    End Class
End Namespace

Namespace Gizmox.WebGUI.Common.Configuration
    ''' <summary>The WebGUI configuration section: kept as its XML so the host can read it.</summary>
    Public Class ConfigHandler
        Implements System.Configuration.IConfigurationSectionHandler
        Public Function Create(parent As Object, configContext As Object, section As Xml.XmlNode) As Object Implements System.Configuration.IConfigurationSectionHandler.Create
            Return section
        End Function
    End Class
End Namespace
