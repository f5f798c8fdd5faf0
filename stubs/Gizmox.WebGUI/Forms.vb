' Stands in for Visual WebGui (Gizmox.WebGUI.Forms): forms, user controls, the VWG-only types (borders, VWG
' enums, context and session) and the structures the designers build, over Windows Forms.
Imports System.Collections.Specialized
Imports System.Drawing
Imports WF = System.Windows.Forms

Namespace Gizmox.WebGUI.Forms

    ''' <summary>VWG's common control type. Every Gizmox control converts to it (Option Strict Off).</summary>
    Public Interface Control
        Inherits IDisposable
        ReadOnly Property Context As IContext
        Property Enabled As Boolean
        Property Visible As Boolean
        Property Text As String
        Property Name As String
        Property BackColor As Color
        Property ForeColor As Color
        ReadOnly Property Controls As ControlCollection
        ReadOnly Property HasChildren As Boolean
        ReadOnly Property DataBindings As WF.ControlBindingsCollection
        Event Click As EventHandler

        ''' <summary>VWG's control collection: the children of a control (converts from the Windows Forms one). It yields the
        ''' VWG controls only, not the inner parts Windows Forms adds to some controls (a grid's scroll bars, an up-down's box).</summary>
        Class ControlCollection
            Implements IEnumerable
            Public ReadOnly Property Inner As WF.Control.ControlCollection
            Public Sub New(inner As WF.Control.ControlCollection)
                Me.Inner = inner
            End Sub
            Public ReadOnly Property Count As Integer
                Get
                    Return Inner.Count
                End Get
            End Property
            Default Public ReadOnly Property Item(index As Integer) As WF.Control
                Get
                    Return Inner(index)
                End Get
            End Property
            Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
                Return Inner.Cast(Of WF.Control).Where(Function(c) TypeOf c Is Control).GetEnumerator()
            End Function
            Public Shared Widening Operator CType(c As WF.Control.ControlCollection) As ControlCollection
                Return If(c Is Nothing, Nothing, New ControlCollection(c))
            End Operator
        End Class
    End Interface

    ''' <summary>VWG's component type (the designers set AllowDrag through it).</summary>
    Public Interface Component
        Property AllowDrag As Boolean
    End Interface

    Public Enum BorderStyle
        [None] = 0
        [FixedSingle] = 1
        [Fixed3D] = 2
        [Solid] = 3
        [Clear] = 4
        [Dashed] = 5
        [Dotted] = 6
        [Double] = 7
        [Groove] = 8
        [Inset] = 9
        [Outset] = 10
        [Ridge] = 11
        [Flat] = 12
        [System3D] = 13
        [Single] = 14
    End Enum

    Public Enum FormBorderStyle
        [None] = 0
        [FixedSingle] = 1
        [Fixed3D] = 2
        [FixedDialog] = 3
        [Sizable] = 4
        [FixedToolWindow] = 5
        [SizableToolWindow] = 6
        [ThinSizable] = 7
        [SingleFixed] = 8
        [BorderOnly] = 9
    End Enum

    Public Enum FormStyle
        [Application] = 0
        [Dialog] = 1
        [MDIChild] = 2
    End Enum

    Friend Module VwgStyles
        ''' <summary>
        ''' Dashed, Dotted, Double, Solid, Flat, FixedSingle and Single all fall to Windows Forms'
        ''' FixedSingle, so those VWG border looks show as one plain line in this stub.
        ''' </summary>
        Function ToWinForms(value As BorderStyle) As WF.BorderStyle
            Select Case value
                Case BorderStyle.None, BorderStyle.Clear : Return WF.BorderStyle.None
                Case BorderStyle.Fixed3D, BorderStyle.Inset, BorderStyle.Outset, BorderStyle.System3D, BorderStyle.Groove, BorderStyle.Ridge : Return WF.BorderStyle.Fixed3D
                Case Else : Return WF.BorderStyle.FixedSingle
            End Select
        End Function

        Function ToWinForms(value As FormBorderStyle) As WF.FormBorderStyle
            Select Case value
                Case FormBorderStyle.ThinSizable : Return WF.FormBorderStyle.Sizable
                Case FormBorderStyle.SingleFixed, FormBorderStyle.BorderOnly : Return WF.FormBorderStyle.FixedSingle
                Case Else : Return CType(value, WF.FormBorderStyle)
            End Select
        End Function
    End Module

    ''' <summary>Border colour of a VWG control (one colour, or one per side).</summary>
    Public Class BorderColor
        Public Property Left As Color
        Public Property Top As Color
        Public Property Right As Color
        Public Property Bottom As Color
        Public Sub New(all As Color)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Color, top As Color, right As Color, bottom As Color)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Shared Widening Operator CType(c As Color) As BorderColor
            Return New BorderColor(c)
        End Operator
    End Class

    ''' <summary>Border width of a VWG control (one width, or one per side).</summary>
    Public Class BorderWidth
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Shared Widening Operator CType(w As Integer) As BorderWidth
            Return New BorderWidth(w)
        End Operator
    End Class

    ''' <summary>VWG padding; converts both ways to the Windows Forms padding the controls hold.</summary>
    Public Structure Padding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public ReadOnly Property All As Integer
            Get
                Return If(Left = Top AndAlso Top = Right AndAlso Right = Bottom, Left, -1)
            End Get
        End Property
        Public Shared ReadOnly Empty As New Padding(0)
        Public Shared Widening Operator CType(p As Padding) As WF.Padding
            Return New WF.Padding(p.Left, p.Top, p.Right, p.Bottom)
        End Operator
        Public Shared Widening Operator CType(p As WF.Padding) As Padding
            Return New Padding(p.Left, p.Top, p.Right, p.Bottom)
        End Operator
    End Structure

    Public Class ColumnStyle
        Inherits WF.ColumnStyle
        Public Sub New()
        End Sub
        Public Sub New(sizeType As SizeType)
            MyBase.New(CType(sizeType, WF.SizeType))
        End Sub
        Public Sub New(sizeType As SizeType, width As Single)
            MyBase.New(CType(sizeType, WF.SizeType), width)
        End Sub
    End Class

    Public Class RowStyle
        Inherits WF.RowStyle
        Public Sub New()
        End Sub
        Public Sub New(sizeType As SizeType)
            MyBase.New(CType(sizeType, WF.SizeType))
        End Sub
        Public Sub New(sizeType As SizeType, height As Single)
            MyBase.New(CType(sizeType, WF.SizeType), height)
        End Sub
    End Class

    ''' <summary>VWG cursors: the Windows Forms ones.</summary>
    Public NotInheritable Class Cursors
        ''' <summary>
        ''' This stub offers only these four cursors, far fewer than VWG's Cursors class.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As WF.Cursor = WF.Cursors.Default
        Public Shared ReadOnly Property Hand As WF.Cursor = WF.Cursors.Hand
        Public Shared ReadOnly Property WaitCursor As WF.Cursor = WF.Cursors.WaitCursor
        Public Shared ReadOnly Property Arrow As WF.Cursor = WF.Cursors.Arrow
    End Class

    Public Class ToolTip
        Inherits WF.ToolTip
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ErrorProvider
        Inherits WF.ErrorProvider
    End Class

    Public Delegate Sub KeyEventHandler(sender As Object, e As KeyEventArgs)
    Public Class KeyEventArgs
        Inherits WF.KeyEventArgs
        Public Sub New(keyData As WF.Keys)
            MyBase.New(keyData)
        End Sub
    End Class

    Public Delegate Sub FormClosingEventHandler(sender As Object, e As FormClosingEventArgs)
    Public Class FormClosingEventArgs
        Inherits WF.FormClosingEventArgs
        Public Sub New(closeReason As WF.CloseReason, cancel As Boolean)
            MyBase.New(closeReason, cancel)
        End Sub
    End Class

    Public Class FormClosedEventArgs
        Inherits WF.FormClosedEventArgs
        Public Sub New(closeReason As WF.CloseReason)
            MyBase.New(closeReason)
        End Sub
    End Class

    ''' <summary>VWG's application-level events.</summary>
    Public NotInheritable Class Application
        ''' <summary>Raised when the session's thread is suspended (the browser left); the desktop host raises it on exit.</summary>
        Public Shared Event ThreadSuspend As EventHandler
        Public Shared Sub RaiseThreadSuspend(sender As Object)
            RaiseEvent ThreadSuspend(sender, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>VWG form: a Windows Forms form with the VWG members (context, session, callback dialogs).</summary>
    Partial Public Class Form
        Inherits WF.Form
        Implements Control

        Public Delegate Sub FormClosedEventHandler(sender As Object, e As FormClosedEventArgs)
        Public Shadows Event FormClosed As FormClosedEventHandler
        Public Shadows Event FormClosing As FormClosingEventHandler
        Public Event Closed As EventHandler

        Public Property BorderStyle As BorderStyle
        ''' <summary>
        ''' BorderColor, BorderWidth, CustomStyle, CustomTemplate and FormStyle are only stored on
        ''' the form in this stub, and the window's look never changes with them, unlike VWG, which
        ''' renders its borders from them.
        ''' </summary>
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property FormStyle As FormStyle

        Private _formBorderStyle As FormBorderStyle = FormBorderStyle.Sizable
        Public Shadows Property FormBorderStyle As FormBorderStyle
            Get
                Return _formBorderStyle
            End Get
            Set(value As FormBorderStyle)
                _formBorderStyle = value
                MyBase.FormBorderStyle = VwgStyles.ToWinForms(value)
            End Set
        End Property

        ''' <summary>VWG's Size is the form's content area, whatever its border: the window adds its caption and borders.</summary>
        Public Shadows Property Size As Size
            Get
                Return ClientSize
            End Get
            Set(value As Size)
                ClientSize = value
            End Set
        End Property

        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property

        Public ReadOnly Property Session As ISessionHandle
            Get
                Return VWGContext.Current.Session
            End Get
        End Property

        ''' <summary>VWG's non-modal pop-up: shown over the application.</summary>
        Public Sub ShowPopup()
            Show()
        End Sub

        ''' <summary>VWG's callback form: the handler runs when the dialog closes.</summary>
        Public Overloads Function ShowDialog(handler As EventHandler) As WF.DialogResult
            ' This blocks until the form closes, and Closed runs the handler before the call
            ' returns. In VWG the call returns at once and the handler runs later, so code after
            ' this call sees the closed dialog here but not there.
            If handler IsNot Nothing Then AddHandler Closed, handler
            Return ShowDialog()
        End Function

        Private _inDialog, _disposeAfterDialog As Boolean

        ''' <summary>The web host's dialogs outlive a Dispose from their own buttons or from a child's event; Windows Forms'
        ''' modal loop would wait forever for a form whose handle is gone. So while the dialog is shown, Dispose closes it
        ''' (the loop ends, the other forms are enabled again) and the form is disposed once ShowDialog returns.</summary>
        Public Overloads Function ShowDialog() As WF.DialogResult
            _inDialog = True
            Try
                Return MyBase.ShowDialog()
            Finally
                _inDialog = False
                If _disposeAfterDialog Then Dispose()
            End Try
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _inDialog Then
                _disposeAfterDialog = True
                If Visible Then Close()
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnFormClosing(e As WF.FormClosingEventArgs)
            MyBase.OnFormClosing(e)
            Dim args As New FormClosingEventArgs(e.CloseReason, e.Cancel)
            RaiseEvent FormClosing(Me, args)
            e.Cancel = args.Cancel
        End Sub

        Protected Overrides Sub OnFormClosed(e As WF.FormClosedEventArgs)
            MyBase.OnFormClosed(e)
            RaiseEvent FormClosed(Me, New FormClosedEventArgs(e.CloseReason))
            RaiseEvent Closed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>VWG user control with the VWG members.</summary>
    Partial Public Class UserControl
        Inherits WF.UserControl
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As WF.Padding
            Get
                Return WF.Padding.Empty
            End Get
        End Property

        Private _borderStyle As BorderStyle
        Public Shadows Property BorderStyle As BorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyle)
                _borderStyle = value
                MyBase.BorderStyle = VwgStyles.ToWinForms(value)
            End Set
        End Property
        ''' <summary>
        ''' BorderColor, BorderWidth, CustomStyle, CustomTemplate and FormBorderStyle are only
        ''' stored in this stub. Only BorderStyle reaches the Windows Forms control, through the
        ''' mapping in VwgStyles.
        ''' </summary>
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property FormBorderStyle As FormBorderStyle
        Public Shadows Property Dock As DockStyle
            Get
                Return CType(MyBase.Dock, DockStyle)
            End Get
            Set(value As DockStyle)
                MyBase.Dock = CType(value, WF.DockStyle)
            End Set
        End Property
        Public Shadows Property AutoValidate As AutoValidate
            Get
                Return CType(MyBase.AutoValidate, AutoValidate)
            End Get
            Set(value As AutoValidate)
                MyBase.AutoValidate = CType(value, WF.AutoValidate)
            End Set
        End Property
        Public Shadows Property BackgroundImageLayout As ImageLayout
            Get
                Return CType(MyBase.BackgroundImageLayout, ImageLayout)
            End Get
            Set(value As ImageLayout)
                MyBase.BackgroundImageLayout = CType(value, WF.ImageLayout)
            End Set
        End Property

        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property

        Public ReadOnly Property Session As ISessionHandle
            Get
                Return VWGContext.Current.Session
            End Get
        End Property
    End Class

    Public Class WatermarkTextBox
        Inherits TextBox
        ''' <summary>The grey hint shown while the box is empty.</summary>
        Public Property Message As String
    End Class

    ''' <summary>VWG message box; the callback forms call the handler once the box is closed.</summary>
    Public NotInheritable Class MessageBox
        Public Shared Function Show(text As String) As DialogResult
            Return Show(text, "", MessageBoxButtons.OK, MessageBoxIcon.None, Nothing)
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return Show(text, caption, MessageBoxButtons.OK, MessageBoxIcon.None, Nothing)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return Show(text, caption, buttons, MessageBoxIcon.None, Nothing)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return Show(text, caption, buttons, icon, Nothing)
        End Function
        Public Shared Function Show(text As String, handler As EventHandler) As DialogResult
            Return Show(text, "", MessageBoxButtons.OK, MessageBoxIcon.None, handler)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, handler As EventHandler) As DialogResult
            Dim result = WF.MessageBox.Show(text, caption, CType(buttons, WF.MessageBoxButtons), CType(icon, WF.MessageBoxIcon))
            ' This stub blocks in the modal Windows Forms box and then runs the handler before
            ' returning, unlike VWG, where Show returns at once and the handler runs when the user
            ' answers.
            If handler IsNot Nothing Then handler(New MessageBoxResult(CType(result, DialogResult)), EventArgs.Empty)
            Return CType(result, DialogResult)
        End Function
    End Class

    ''' <summary>The sender a message box callback receives: the button that closed it.</summary>
    Public Class MessageBoxResult
        Public ReadOnly Property DialogResult As DialogResult
        Public Sub New(result As DialogResult)
            DialogResult = result
        End Sub
    End Class

    ''' <summary>
    ''' VWG upload dialog. On the desktop the chosen local file is the "uploaded" file: FileName is its path
    ''' and Files holds its posted-file handle; FileOk then Closed are raised as VWG does.
    ''' </summary>
    Public Class OpenFileDialog
        Inherits System.ComponentModel.Component
        Public Event FileOk As System.ComponentModel.CancelEventHandler
        Public Event Closed As EventHandler
        Public Property Multiselect As Boolean
        Public Property Filter As String = ""
        Public Property Title As String = ""
        Public Property Theme As String
        Public Property FileName As String = ""
        Public Property DialogResult As DialogResult
        Public ReadOnly Property Files As New List(Of Object)
        Public ReadOnly Property File As Object
            Get
                Return If(Files.Count > 0, Files(0), Nothing)
            End Get
        End Property

        Public Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function

        Public Function ShowDialog(handler As EventHandler) As DialogResult
            Files.Clear()
            Using dlg As New WF.OpenFileDialog With {.Multiselect = Multiselect, .Filter = Filter, .Title = Title}
                DialogResult = CType(dlg.ShowDialog(), DialogResult)
                If DialogResult = DialogResult.OK Then
                    FileName = dlg.FileName
                    For Each f In dlg.FileNames
                        Files.Add(New Gizmox.WebGUI.Common.Resources.HttpPostedFileHandle(f))
                    Next
                    Dim args As New System.ComponentModel.CancelEventArgs()
                    RaiseEvent FileOk(Me, args)
                    If args.Cancel Then DialogResult = DialogResult.Cancel
                End If
            End Using
            RaiseEvent Closed(Me, EventArgs.Empty)
            If handler IsNot Nothing Then handler(Me, EventArgs.Empty)
            Return DialogResult
        End Function
    End Class

    ''' <summary>The VWG context a form or control runs in.</summary>
    Public Interface IContext
        ReadOnly Property Arguments As NameValueCollection
        ReadOnly Property Session As ISessionHandle
        ReadOnly Property HttpContext As System.Web.HttpContext
        ReadOnly Property Server As System.Web.HttpServerUtility
        Sub Redirect(url As String)
    End Interface

    ''' <summary>The VWG session: logged-on flag, id and items.</summary>
    Public Interface ISessionHandle
        Property IsLoggedOn As Boolean
        ReadOnly Property SessionID As String
        Default Property Item(name As String) As Object
        ReadOnly Property Contents As ISessionHandle
        Sub Remove(name As String)
        Sub RemoveAll()
        Sub Clear()
        Sub Abandon()
    End Interface

    ''' <summary>
    ''' The current VWG context. The host sets Current (and its Arguments) for the application it runs;
    ''' the session keeps its items in the ASP.NET session when HttpContext.Current has one.
    ''' </summary>
    Public Class VWGContext
        Implements IContext

        ''' <summary>
        ''' One shared context serves the whole process here, so every form and user control sees
        ''' the same Arguments and Session, whereas VWG gives each session its own context.
        ''' </summary>
        Public Shared Property Current As VWGContext = New VWGContext()

        ''' <summary>Raised by Redirect; the host decides what a redirect means on the desktop.</summary>
        Public Shared Event Redirected As EventHandler(Of RedirectEventArgs)

        Public ReadOnly Property Arguments As New NameValueCollection Implements IContext.Arguments
        Public Property Session As VWGSession = New VWGSession()
        Public Property LastRedirect As String

        Private ReadOnly Property SessionHandle As ISessionHandle Implements IContext.Session
            Get
                Return Session
            End Get
        End Property

        Public ReadOnly Property HttpContext As System.Web.HttpContext Implements IContext.HttpContext
            Get
                Return System.Web.HttpContext.Current
            End Get
        End Property

        Public ReadOnly Property Server As System.Web.HttpServerUtility Implements IContext.Server
            Get
                Return If(System.Web.HttpContext.Current Is Nothing, Nothing, System.Web.HttpContext.Current.Server)
            End Get
        End Property

        Public Sub Redirect(url As String) Implements IContext.Redirect
            LastRedirect = url
            RaiseEvent Redirected(Me, New RedirectEventArgs(url))
        End Sub
    End Class

    Public Class RedirectEventArgs
        Inherits EventArgs
        Public ReadOnly Property Url As String
        Public Sub New(url As String)
            Me.Url = url
        End Sub
    End Class

    Public Class VWGSession
        Implements ISessionHandle

        Private Const LoggedOnKey As String = "Gizmox.WebGUI.IsLoggedOn"
        Private ReadOnly _items As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _id As String = Guid.NewGuid().ToString("N")

        Private Shared ReadOnly Property Web As System.Web.SessionState.HttpSessionState
            Get
                Return If(System.Web.HttpContext.Current Is Nothing, Nothing, System.Web.HttpContext.Current.Session)
            End Get
        End Property

        Public Property IsLoggedOn As Boolean Implements ISessionHandle.IsLoggedOn
            Get
                Return Item(LoggedOnKey) IsNot Nothing AndAlso CBool(Item(LoggedOnKey))
            End Get
            Set(value As Boolean)
                Item(LoggedOnKey) = value
            End Set
        End Property

        Public ReadOnly Property SessionID As String Implements ISessionHandle.SessionID
            Get
                Return If(Web Is Nothing, _id, Web.SessionID)
            End Get
        End Property

        Default Public Property Item(name As String) As Object Implements ISessionHandle.Item
            Get
                If Web IsNot Nothing Then Return Web(name)
                Dim v As Object = Nothing
                _items.TryGetValue(name, v)
                Return v
            End Get
            Set(value As Object)
                If Web IsNot Nothing Then Web(name) = value Else _items(name) = value
            End Set
        End Property

        Public ReadOnly Property Contents As ISessionHandle Implements ISessionHandle.Contents
            Get
                Return Me
            End Get
        End Property

        Public Sub Remove(name As String) Implements ISessionHandle.Remove
            If Web IsNot Nothing Then Web.Remove(name) Else _items.Remove(name)
        End Sub

        Public Sub RemoveAll() Implements ISessionHandle.RemoveAll
            If Web IsNot Nothing Then Web.RemoveAll() Else _items.Clear()
        End Sub

        Public Sub Clear() Implements ISessionHandle.Clear
            RemoveAll()
        End Sub

        ''' <summary>Ends the session: its items go and it is no longer logged on.</summary>
        Public Sub Abandon() Implements ISessionHandle.Abandon
            RemoveAll()
            If Web IsNot Nothing Then Web.Abandon()
        End Sub
    End Class

    Namespace Authentication
        ''' <summary>VWG logon form: the application shows it until the session is logged on.</summary>
        Public Class LogonForm
            Inherits Form
        End Class
    End Namespace

End Namespace
