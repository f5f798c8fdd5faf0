Imports System.Configuration
Imports System.Reflection
Imports System.Runtime.CompilerServices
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

        ''' <summary>Sends a Crystal report: exported in the format of the download kind (PDF unless Word or Excel).</summary>
        Public Function SendFile(report As CrystalDecisions.CrystalReports.Engine.ReportDocument, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Dim formato = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            If tipo = DownloadContentType.Word Then formato = CrystalDecisions.Shared.ExportFormatType.WordForWindows
            If tipo = DownloadContentType.Excel Then formato = CrystalDecisions.Shared.ExportFormatType.Excel
            Using stream = report.ExportToStream(formato)
                Return SendFile(stream, fileName, tipo)
            End Using
        End Function

        ''' <summary>The web application's physical folder (no trailing separator).</summary>
        <Extension>
        Public Function GetPhysicalWebPath(c As System.Windows.Forms.Control) As String
            Dim path = If(System.Web.HttpRuntime.AppDomainAppPath, AppDomain.CurrentDomain.BaseDirectory)
            Return path.TrimEnd("\"c, "/"c)
        End Function

        ''' <summary>The maker's shared constants.</summary>
        Public Class Constantes
            ''' <summary>Subject option groups (foreign language: general 10/11, specific 10/11, specific 12).</summary>
            Public Enum GRUPOS
                L_E_Geral_10_11 = 21
                L_E_Espec_10_11 = 24
                L_E_Espec_12 = 43
            End Enum
        End Class
    End Module

    ''' <summary>A screen whose access can be configured per user group: its group and descriptive name.</summary>
    Public Interface IConfigureAccess
        ReadOnly Property Grupo As String
        ReadOnly Property NomeDescritivo As String
    End Interface

    ''' <summary>
    ''' The long-task calls of the base form and control: the completion runs once the work has marked the
    ''' task finished (SetAsyncTaskAsFinished), as VWG's task timer does.
    ''' </summary>
    Public Class AsyncTaskHost
        Private _finished As Boolean
        Public Sub Start(work As Action, completed As Action, timeoutSeconds As Integer, message As String, owner As Object)
            _finished = False
            Call New ASyncTask(timeoutSeconds, message, owner).Run(work, Sub() If _finished AndAlso completed IsNot Nothing Then completed())
        End Sub
        Public Sub SetFinished()
            _finished = True
        End Sub
    End Class

    ''' <summary>Base of the program's forms: the VWG form, styled on load, able to send files.</summary>
    Public Class FormBase
        Inherits Form
        Private ReadOnly _task As New AsyncTaskHost

        Public ReadOnly Property SessionId As String
            Get
                Return Session.SessionID
            End Get
        End Property

        Protected Sub StartAsyncTask(work As Action, completed As Action, timeoutSeconds As Integer, message As String, owner As Object)
            _task.Start(work, completed, timeoutSeconds, message, owner)
        End Sub

        Protected Sub SetAsyncTaskAsFinished()
            _task.SetFinished()
        End Sub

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

        Public Function SendFile(report As CrystalDecisions.CrystalReports.Engine.ReportDocument, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(report, fileName, tipo)
        End Function
    End Class

    ''' <summary>Base of the program's user controls: the VWG user control, styled on load, able to send files.</summary>
    Public Class UserControlBase
        Inherits UserControl
        Private ReadOnly _task As New AsyncTaskHost

        Public ReadOnly Property SessionId As String
            Get
                Return Session.SessionID
            End Get
        End Property

        Protected Sub StartAsyncTask(work As Action, completed As Action, timeoutSeconds As Integer, message As String, owner As Object)
            _task.Start(work, completed, timeoutSeconds, message, owner)
        End Sub

        Protected Sub SetAsyncTaskAsFinished()
            _task.SetFinished()
        End Sub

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

        Public Function SendFile(report As CrystalDecisions.CrystalReports.Engine.ReportDocument, fileName As String, Optional tipo As DownloadContentType = DownloadContentType.Attachment) As String
            Return WebGui.SendFile(report, fileName, tipo)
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
            <Extension>
            Public Function GetCallerIP(source As Object) As String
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

        Public Module DataGrids
            ''' <summary>True when a cell click is not on a data cell (a header, or no such row) and must be ignored.</summary>
            <Extension>
            Public Function SkipCellClick(grid As System.Windows.Forms.DataGridView, e As System.Windows.Forms.DataGridViewCellEventArgs) As Boolean
                Return e Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.RowIndex >= grid.Rows.Count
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

        Public Module StyleExtensions
            ''' <summary>Applies the styles again to a control and every VWG control inside it (e.g. after adding controls).</summary>
            <Extension>
            Public Sub ForceApply(root As System.Windows.Forms.Control)
                Dim vwg = TryCast(root, Control)
                If vwg IsNot Nothing Then Styler.ForceApply(vwg)
                For Each child As System.Windows.Forms.Control In root.Controls
                    ForceApply(child)
                Next
            End Sub
        End Module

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
