Imports System.Configuration
Imports System.Reflection
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Shared

Namespace GalmelioMais.Core.Web

    ''' <summary>Shared helpers of the web forms: downloads and the caller's address.</summary>
    Public Module WebGui

        ''' <summary>
        ''' The folder downloads are written to: appSettings "DownloadFolder", else the temp folder. On the web
        ''' the file goes to the browser; on the desktop it is kept there so it can be opened and read.
        ''' </summary>
        Public ReadOnly Property DownloadFolder As String
            Get
                Dim folder = ConfigurationManager.AppSettings("DownloadFolder")
                If String.IsNullOrEmpty(folder) Then folder = IO.Path.GetTempPath()
                IO.Directory.CreateDirectory(folder)
                Return folder
            End Get
        End Property

        ''' <summary>The path of the last file sent.</summary>
        Public Property LastDownload As String

        ''' <summary>Sends a file to the user: writes it, under its name, in DownloadFolder and returns the path.</summary>
        Public Function SendFile(data As Byte(), fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            If data Is Nothing Then Return Nothing
            Dim path = IO.Path.Combine(DownloadFolder, IO.Path.GetFileName(fileName))
            IO.File.WriteAllBytes(path, data)
            LastDownload = path
            Return path
        End Function

        ''' <summary>Sends a file that is already on disk (by its path).</summary>
        Public Function SendFile(path As String, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return SendFile(IO.File.ReadAllBytes(path), fileName, tipo)
        End Function

        Public Function SendFile(stream As IO.Stream, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            If stream Is Nothing Then Return Nothing
            If stream.CanSeek Then stream.Position = 0
            Using m As New IO.MemoryStream()
                stream.CopyTo(m)
                Return SendFile(m.ToArray(), fileName, tipo)
            End Using
        End Function
    End Module

    ''' <summary>Base of the program's forms: the VWG form, styled on load, able to send files.</summary>
    Public Class FormBase
        Inherits Form

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Style.Styler.ApplyAll(Me)
        End Sub

        Public Function SendFile(data As Byte(), fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(data, fileName, tipo)
        End Function

        Public Function SendFile(stream As IO.Stream, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(stream, fileName, tipo)
        End Function

        Public Function SendFile(path As String, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(path, fileName, tipo)
        End Function
    End Class

    ''' <summary>Base of the program's user controls: the VWG user control, styled on load, able to send files.</summary>
    Public Class UserControlBase
        Inherits UserControl

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Style.Styler.ApplyAll(Me)
        End Sub

        Public Function SendFile(data As Byte(), fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(data, fileName, tipo)
        End Function

        Public Function SendFile(stream As IO.Stream, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(stream, fileName, tipo)
        End Function

        Public Function SendFile(path As String, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(path, fileName, tipo)
        End Function
    End Class

    ''' <summary>The VWG theme the configuration names (colours come from the controls themselves).</summary>
    Public Class WgxTheme
    End Class

    ''' <summary>
    ''' A long task with a progress message: runs the work, then the completion. The desktop runs both in turn
    ''' on the calling thread (the forms are not thread-safe), with the wait cursor meanwhile.
    ''' </summary>
    Public Class ASyncTask
        Public ReadOnly Property TimeoutSeconds As Integer
        Public ReadOnly Property Message As String
        Public ReadOnly Property Owner As Object
        Public Sub New(timeoutSeconds As Integer, message As String, owner As Object)
            Me.TimeoutSeconds = timeoutSeconds : Me.Message = message : Me.Owner = owner
        End Sub
        Public Sub Run(work As Action, completed As Action)
            Dim cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Try
                work()
            Finally
                System.Windows.Forms.Cursor.Current = cursor
            End Try
            If completed IsNot Nothing Then completed()
        End Sub
    End Class

    Namespace Extensions.UI
        Public Module General
            ''' <summary>The caller's IP address: the request's, or the local machine's when there is no request.</summary>
            Public Function GetCallerIP(Optional source As Object = Nothing) As String
                Dim request As System.Web.HttpRequest = TryCast(source, System.Web.HttpRequest)
                If request Is Nothing AndAlso System.Web.HttpContext.Current IsNot Nothing Then
                    Try
                        request = System.Web.HttpContext.Current.Request
                    Catch ex As System.Web.HttpException
                    End Try
                End If
                Dim ip = If(request Is Nothing, Nothing, request.UserHostAddress)
                Return If(String.IsNullOrEmpty(ip), "127.0.0.1", ip)
            End Function
        End Module
    End Namespace

    Namespace Style

        ''' <summary>A style for one control type: Apply once per control, ForceApply again.</summary>
        Public Interface IStyle
            Sub Apply(c As Control)
            Sub ForceApply(c As Control)
        End Interface

        ''' <summary>
        ''' Base of the program's stylers: applies the default look of T, then the named style a control asks for in
        ''' its CustomTemplate (a method of the styler taking T, e.g. "BtImprime_Style").
        ''' </summary>
        Public MustInherit Class BaseStyle(Of T As Class)
            Private ReadOnly _applied As New System.Runtime.CompilerServices.ConditionalWeakTable(Of Object, Object)

            Protected MustOverride Sub ApplyDefaultStyles(c As T)

            Public Overridable Sub Apply(c As Control)
                Dim dummy As Object = Nothing
                If c Is Nothing OrElse _applied.TryGetValue(c, dummy) Then Return
                ForceApply(c)
            End Sub

            Public Overridable Sub ForceApply(c As Control)
                Dim target = TryCast(c, T)
                If target Is Nothing Then Return
                _applied.Remove(c)
                _applied.Add(c, True)
                ApplyDefaultStyles(target)
                Dim template As String = CStr(CallByName(target, "CustomTemplate", CallType.Get))
                If String.IsNullOrEmpty(template) Then Return
                Dim m = Me.GetType().GetMethod(template, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, {GetType(T)}, Nothing)
                If m IsNot Nothing Then m.Invoke(Me, {target})
            End Sub
        End Class

        ''' <summary>Finds the program's stylers (IStyle classes) and applies them to the controls of the forms.</summary>
        Public NotInheritable Class Styler
            Private Shared ReadOnly _styles As New List(Of IStyle)

            ''' <summary>Registers one instance of every IStyle class of the assembly.</summary>
            Public Shared Sub EnableWith(assembly As Assembly)
                SyncLock _styles
                    For Each t In assembly.GetTypes()
                        If GetType(IStyle).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.IsInterface AndAlso
                           Not _styles.Any(Function(s) s.GetType() Is t) Then
                            _styles.Add(CType(Activator.CreateInstance(t), IStyle))
                        End If
                    Next
                End SyncLock
            End Sub

            Public Shared Sub Apply(c As Control)
                For Each s In _styles.ToArray()
                    s.Apply(c)
                Next
            End Sub

            Public Shared Sub ForceApply(c As Control)
                For Each s In _styles.ToArray()
                    s.ForceApply(c)
                Next
            End Sub

            ''' <summary>Applies the styles to a control and every VWG control inside it.</summary>
            Public Shared Sub ApplyAll(root As System.Windows.Forms.Control)
                If _styles.Count = 0 Then Return
                Dim vwg = TryCast(root, Control)
                If vwg IsNot Nothing Then Apply(vwg)
                For Each child As System.Windows.Forms.Control In root.Controls
                    ApplyAll(child)
                Next
            End Sub
        End Class

    End Namespace

End Namespace
