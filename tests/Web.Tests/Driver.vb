Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Web
Imports DesktopHost
Imports WF = System.Windows.Forms

''' <summary>What the user sees after a step on the forms.</summary>
<Serializable>
Public Class Ecra
    Public LoggedOn As Boolean
    ''' <summary>The open forms (type names), oldest first.</summary>
    Public Forms As New List(Of String)
    ''' <summary>The topmost open dialog or message box (type name, e.g. MyMsgObject, MessageBoxForm, JSumario), or Nothing.</summary>
    Public Dialog As String
    ''' <summary>The texts of the dialogs and message boxes seen in this step.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The exceptions the program raised in this step (the host shows each as an error message).</summary>
    Public Errors As New List(Of String)
    Public MenuVisible As New List(Of String)
    Public Session As New Dictionary(Of String, String)
End Class

''' <summary>A grid as the user reads it: the columns (names and headers) and each row's formatted cells.</summary>
<Serializable>
Public Class Grelha
    Public Columns As New List(Of String)
    Public Headers As New List(Of String)
    Public Rows As New List(Of String())
    ''' <summary>Each row's fore colour (its DefaultCellStyle's, e.g. "Orange"), "0" when the row sets none.</summary>
    Public RowColors As New List(Of String)
    ''' <summary>The text cells that cut their text as the grid draws it, one line per line of text, on none wider than its
    ''' column nor more than the row's height less the cell's border and text margins (4 pixels) hold: "row,column".</summary>
    Public Cut As New List(Of String)
    Public Function Cell(row As Integer, column As String) As String
        Return Rows(row)(Columns.IndexOf(column))
    End Function
End Class

''' <summary>One control as the user sees it; Items are a combo's or list's item texts.</summary>
<Serializable>
Public Class Controlo
    Public Type As String
    Public Text As String
    Public Visible As Boolean
    Public Enabled As Boolean
    ''' <summary>Where it shows on the screen (x, y, width, height) and the part of it its parents leave visible.</summary>
    Public Bounds, VisibleBounds As Drawing.Rectangle
    ''' <summary>The size of the image it shows (a picture box's Image, else its BackgroundImage), Size.Empty when none.</summary>
    Public ImageSize As Drawing.Size
    ''' <summary>A button's pixels in its ForeColor (each channel within 64) as it draws itself, inside its 3 px border.</summary>
    Public ForePixels As Integer
    Public Items As New List(Of String)
End Class

''' <summary>A file the program sent to the user: its name and the text it shows (a PDF's page strings).</summary>
<Serializable>
Public Class Ficheiro
    Public Name As String
    Public Text As String
End Class

''' <summary>
''' Runs in the web program's ASP.NET application domain and drives its forms as the desktop host shows them, on one
''' UI thread with its own message loop (the session's request, culture and error handling are the host's). Each step
''' posts the user's action to that thread and waits until it is done or a dialog it opened is showing.
''' </summary>
Public Class Driver
    Inherits MarshalByRefObject

    Private _ui As WF.Control
    Private _uiThread As Thread
    Private _main As WF.Form
    Private _step As Ecra
    Private _pending As ManualResetEvent = New ManualResetEvent(True)
    Private _running As Integer
    Private _http As HttpContext
    Private _culture As System.Globalization.CultureInfo

    ''' <summary>A delegate posted from the test's thread runs in that thread's execution context: the session's request
    ''' and culture are put back first, as the host keeps them on its thread.</summary>
    Private Sub Enter()
        HttpContext.Current = _http
        Thread.CurrentThread.CurrentCulture = _culture
        Thread.CurrentThread.CurrentUICulture = _culture
    End Sub

    Private Sub Keep()
        _http = HttpContext.Current
        _culture = Thread.CurrentThread.CurrentCulture
    End Sub

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function

    ''' <summary>The UI thread: the host's Start (request, session, culture, Application_Start), then its message loop.</summary>
    Public Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    Call New WebHost().Start()
                                    Keep()
                                    AddHandler WebHost.Failed, Sub(s, a) If _step IsNot Nothing Then _step.Errors.Add(a.Exception.ToString())
                                    _ui = New WF.Control()
                                    Dim h = _ui.Handle
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    ready.Set()
                                End Try
                                If failure Is Nothing Then WF.Application.Run()
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        _uiThread = t
        t.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw New InvalidOperationException(failure.ToString())
    End Sub

    ''' <summary>At the end of the run: the open forms closed and the UI thread's loop ended, so that no thread of the
    ''' program is left for the runner's unload to wait on (a box left open by the last test kept the runner from ending).</summary>
    Public Sub [Stop]()
        Try
            CloseAll()
        Finally
            _ui.BeginInvoke(New WF.MethodInvoker(AddressOf WF.Application.ExitThread))
            _uiThread.Join(TimeSpan.FromSeconds(Limite))
        End Try
    End Sub

    Public Function Connection(item As GalmelioMais.Core.Shared.BdItem) As String
        Return GalmelioMais.Core.SQL.GetConnectionString(item)
    End Function

    Public Function DbVersionText() As String
        Return OnUi(Function() New TelsaTraDAL.Actualizacao.ActualizacaoService().DaVersaoBaseDadosWebTexto(1))
    End Function

    Public Sub Serve(prefix As String)
        Call New Thread(Sub() Call New WebHost().Serve(prefix)) With {.IsBackground = True}.Start()
    End Sub

#Region "The UI thread"
    ''' <summary>A step the test asked for that can't be done (no such control): the test fails with it.</summary>
    Private Class DriverFault
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>How long (s) a step waits for the program before it gives up with an InvalidOperationException.</summary>
    Private Const Limite As Integer = 60

    ''' <summary>Runs f on the UI thread (inside any dialog's loop) and gives its result; its exception is rethrown here.</summary>
    Private Function OnUi(Of T)(f As Func(Of T), Optional until As Date = Nothing) As T
        Dim result As T, failure As Exception = Nothing
        Dim r = _ui.BeginInvoke(New WF.MethodInvoker(Sub()
                                                          Try
                                                              Enter()
                                                              result = f()
                                                          Catch ex As Exception
                                                              failure = ex
                                                          End Try
                                                      End Sub))
        Dim wait = If(until = Nothing, TimeSpan.FromSeconds(Limite), until - Now)
        If Not r.AsyncWaitHandle.WaitOne(If(wait.Ticks > 0, wait, TimeSpan.Zero)) Then Throw New InvalidOperationException("The program's UI thread does not answer in " & Limite & " s.")
        If failure IsNot Nothing Then Throw New InvalidOperationException(If(TypeOf failure Is DriverFault, failure.Message, failure.ToString()))
        Return result
    End Function

    ''' <summary>Posts the user's action and waits until it is done or a new dialog shows; then what the user sees.</summary>
    Private Function Run(action As Action, Optional e As Ecra = Nothing) As Ecra
        e = If(e, New Ecra)
        _step = e
        Dim before = OnUi(Function() Dialogs())
        Dim top = OnUi(Function() before.LastOrDefault(Function(f) f.Modal))
        Dim done As New ManualResetEvent(False)
        Dim fault As DriverFault = Nothing
        _pending = done
        Interlocked.Increment(_running)
        _ui.BeginInvoke(New WF.MethodInvoker(Sub()
                                                  Try
                                                      Enter()
                                                      action()
                                                  Catch ex As DriverFault
                                                      fault = ex
                                                  Catch ex As Exception
                                                      WebHost.ShowError(Me, New ThreadExceptionEventArgs(If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex)))
                                                  Finally
                                                      Interlocked.Decrement(_running)
                                                      done.Set()
                                                  End Try
                                              End Sub))
        Dim until = Now.AddSeconds(Limite)
        Do Until done.WaitOne(20)
            If OnUi(Function() Dialogs().Except(before).Any(), until) Then Exit Do
            If Now > until Then Throw New InvalidOperationException("The step did not end nor show a dialog in " & Limite & " s.")
        Loop
        ' The dialog the step closed ends its modal loop, and the action that waited on it goes on, only on a window message.
        Do While done.WaitOne(0) AndAlso OnUi(Function() Leaving(top, before), until)
            If Now > until Then Throw New InvalidOperationException("The closed dialog " & top.GetType().Name & " did not end its modal loop in " & Limite & " s.")
            Thread.Sleep(20)
        Loop
        ' An earlier step's action that waited on the dialog this step closed goes on now: wait for it too, unless a dialog shows.
        Do While Volatile.Read(_running) > 0 AndAlso Not OnUi(Function() Dialogs().Any(), until)
            If Now > until Then Throw New InvalidOperationException("An earlier step's action did not end nor show a dialog in " & Limite & " s.")
            Thread.Sleep(20)
        Loop
        If fault IsNot Nothing Then Throw New InvalidOperationException(fault.Message)
        For i = 1 To 3
            OnUi(Function() True)
        Next
        Return OnUi(Function() Snapshot(e))
    End Function

    Private Shared ReadOnly ClosingField As FieldInfo = GetType(WF.Form).GetField("closing", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>Whether a modal dialog was closed (or hidden) but is still in its modal loop, no other dialog having shown:
    ''' Mono's loop sees the closing only after a message of the window system, and the driver's calls, which it runs while
    ''' it waits for one, are none (so the action that opened the dialog, a file dialog's FileOk filling a grid…, could go
    ''' on after the next step had read the screen); a repaint is then asked for, which is one.</summary>
    Private Shared Function Leaving(f As WF.Form, before As List(Of WF.Form)) As Boolean
        If f Is Nothing OrElse Not f.Modal OrElse Not f.IsHandleCreated OrElse (f.Visible AndAlso Not CBool(ClosingField.GetValue(f))) OrElse
            Dialogs().Except(before).Any() Then Return False
        Dim shown = If(f.Visible, f, WF.Application.OpenForms.Cast(Of WF.Form).LastOrDefault(Function(x) x.Visible))
        If shown IsNot Nothing Then shown.Invalidate()
        Return True
    End Function

    ''' <summary>The open dialogs and message boxes (visible forms other than the logon and main forms), topmost last.</summary>
    Private Shared Function Dialogs() As List(Of WF.Form)
        Return WF.Application.OpenForms.Cast(Of WF.Form).Where(Function(f) f.Visible AndAlso Not f.IsDisposed AndAlso
                                                                  Not {WebHost.LogonFormType, WebHost.MainFormType}.Contains(f.GetType())).ToList()
    End Function

    Private Shared Function TextsOf(c As WF.Control) As IEnumerable(Of String)
        Dim box = c.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If box IsNot Nothing Then Return {CStr(box.GetValue(c))}
        Dim own = If(String.IsNullOrWhiteSpace(c.Text) OrElse TypeOf c Is WF.Form OrElse TypeOf c Is WF.ButtonBase, New String() {}, {c.Text})
        Return own.Concat(c.Controls.Cast(Of WF.Control).Where(Function(x) x.Visible).SelectMany(AddressOf TextsOf))
    End Function

    Private Shared Function Labels(c As WF.Control) As IEnumerable(Of WF.Control)
        Return c.Controls.Cast(Of WF.Control).SelectMany(Function(x) If(TypeOf x Is WF.Label, {x}, Labels(x)))
    End Function

    Private Shared Function Plain(s As String) As String
        Return If(s, "").Replace("&", "").Trim()
    End Function

    ''' <summary>A control by name, else by type name, else a button, label or tab page by its text, in the open forms
    ''' topmost first (in each, visible ones first). A dotted path "Outer.Inner" looks for Inner inside Outer.</summary>
    Private Shared Function Find(path As String) As WF.Control
        Dim roots = WF.Application.OpenForms.Cast(Of WF.Form).Where(Function(f) f.Visible AndAlso Not f.IsDisposed).Reverse().Cast(Of WF.Control).ToList()
        Dim c = FindIn(roots, path)
        If c Is Nothing AndAlso path.Contains(".") Then
            For Each part In path.Split("."c)
                c = FindIn(roots, part)
                If c Is Nothing Then Exit For
                roots = {c}.ToList()
            Next
        End If
        If c Is Nothing Then Throw New DriverFault("No control '" & path & "' in " & String.Join(", ", WF.Application.OpenForms.Cast(Of WF.Form).Select(Function(f) f.GetType().Name)))
        Return c
    End Function

    Private Shared Function FindIn(roots As List(Of WF.Control), name As String) As WF.Control
        Dim tests As Func(Of WF.Control, Boolean)() = {
            Function(x) x.Name = name,
            Function(x) x.GetType().Name = name AndAlso Not (TypeOf x Is WF.ComboBox AndAlso CType(x, WF.ComboBox).DropDownStyle = WF.ComboBoxStyle.DropDownList),
            Function(x) (TypeOf x Is WF.ButtonBase OrElse TypeOf x Is WF.Label OrElse TypeOf x Is WF.TabPage) AndAlso String.Equals(Plain(x.Text), name, StringComparison.OrdinalIgnoreCase)}
        For Each t In tests
            For Each r In roots
                Dim found = {r}.Concat(All(r)).Where(t).ToList()
                Dim c = If(found.FirstOrDefault(Function(x) x.Visible), found.FirstOrDefault())
                If c IsNot Nothing Then Return c
            Next
        Next
        Return Nothing
    End Function

    Private Shared Function All(c As WF.Control) As IEnumerable(Of WF.Control)
        Return c.Controls.Cast(Of WF.Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>Raises a control's protected On… method, as Windows Forms does for the user's mouse or keys.</summary>
    Private Shared Sub Raise(c As Object, method As String, e As EventArgs)
        Dim m = c.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            First(Function(x) x.Name = method AndAlso x.GetParameters().Length = 1 AndAlso x.GetParameters()(0).ParameterType.IsInstanceOfType(e))
        m.Invoke(c, {e})
    End Sub

    Private Function Snapshot(e As Ecra) As Ecra
        e.LoggedOn = WebHost.IsLoggedOn
        e.Dialog = Nothing
        e.Forms.Clear() : e.MenuVisible.Clear() : e.Session.Clear()
        e.Forms.AddRange(WF.Application.OpenForms.Cast(Of WF.Form).Where(Function(f) Not f.IsDisposed).Select(Function(f) f.GetType().Name))
        Dim top = Dialogs().LastOrDefault()
        If top IsNot Nothing Then
            e.Dialog = top.GetType().Name
            e.Messages.AddRange(TextsOf(top).Where(Function(t) Not e.Messages.Contains(t)))
        End If
        If _main IsNot Nothing AndAlso Not _main.IsDisposed Then
            Dim menu = _main.Controls.Find("MenuProfessor3", True).FirstOrDefault()
            If menu IsNot Nothing AndAlso menu.Visible Then e.MenuVisible.AddRange(Labels(menu).Where(Function(c) c.Visible).Select(Function(c) c.Name))
        End If
        Dim s = HttpContext.Current.Session
        For Each k As String In s.Keys
            e.Session(k) = If(s(k), "").ToString()
        Next
        Return e
    End Function

    ''' <summary>Closes the open forms, topmost first, one a round, until none is left and the last step's action has
    ''' ended; a box the closing opens (unsaved changes…) is closed in a later round. A dialog or message box in its modal
    ''' loop (the host's error box too) is closed, not disposed: that loop would wait forever for a form whose handle is
    ''' gone. A form that refuses to close is then hidden (a modal loop ends on it) or disposed. Gives up after Limite.</summary>
    Private Sub CloseAll()
        Dim until = Now.AddSeconds(Limite)
        Dim tries As New Dictionary(Of WF.Form, Integer), open = "", rounds = 0
        Do
            If Volatile.Read(rounds) < 3 Then
                Interlocked.Increment(rounds)
                _ui.BeginInvoke(New WF.MethodInvoker(Sub()
                                                          Try
                                                              Enter()
                                                              open = String.Join(", ", WF.Application.OpenForms.Cast(Of WF.Form).Select(Function(x) x.GetType().Name))
                                                              Dim f = WF.Application.OpenForms.Cast(Of WF.Form).LastOrDefault()
                                                              If f Is Nothing Then Return
                                                              Dim n = If(tries.ContainsKey(f), tries(f), 0)
                                                              tries(f) = n + 1
                                                              If n < 5 Then f.Close() Else If f.Modal Then f.Hide() Else f.Dispose()
                                                              If Not f.Modal AndAlso Not f.IsDisposed AndAlso Not f.Visible Then f.Dispose()
                                                          Catch ex As Exception
                                                          Finally
                                                              Interlocked.Decrement(rounds)
                                                          End Try
                                                      End Sub))
            End If
            Thread.Sleep(20)
            If _pending.WaitOne(0) AndAlso Volatile.Read(rounds) = 0 AndAlso OnUi(Function() WF.Application.OpenForms.Count = 0, until) Then Exit Do
            If Now > until Then Throw New InvalidOperationException(If(Volatile.Read(rounds) < 3, "The open forms (" & open & ") do not close",
                                                                       "The program's UI thread does not answer") & " in " & Limite & " s.")
        Loop
        _main = Nothing
    End Sub
#End Region

#Region "Steps"
    ''' <summary>A new session and the logon form as the host shows it, typed into and confirmed (its message boxes
    ''' answered OK and read into Messages); the main form follows when logged on.</summary>
    Public Function LogOn(login As String, senha As String) As Ecra
        CloseAll()
        Run(Sub()
                WebHost.NewSession()
                Keep()
                CType(Activator.CreateInstance(WebHost.LogonFormType), WF.Form).Show()
            End Sub)
        SetValue("txtLogin", login)
        SetValue("txtSenha", senha)
        Dim e = Click("cmdOK")
        While e.Dialog IsNot Nothing AndAlso e.Errors.Count = 0
            e = Answer("OK", e)
        End While
        If e.LoggedOn Then
            e = Run(Sub()
                        WF.Application.OpenForms.Cast(Of WF.Form).First(Function(f) f.GetType() Is WebHost.LogonFormType).Close()
                        _main = CType(Activator.CreateInstance(WebHost.MainFormType), WF.Form)
                        _main.Show()
                    End Sub, e)
        End If
        Return e
    End Function

    ''' <summary>What the user sees now.</summary>
    Public Function Screen() As Ecra
        Return Run(Sub()
                   End Sub)
    End Function

    ''' <summary>Clicks a control (by name, else a button/label/tab by its text): a button's PerformClick, else its Click
    ''' (labels, picture boxes, check boxes…); twice: its DoubleClick after the click.</summary>
    Public Function Click(name As String, Optional twice As Boolean = False) As Ecra
        Return Run(Sub()
                       Dim c = Find(name)
                       If TypeOf c Is WF.Button Then CType(c, WF.Button).PerformClick() Else Raise(c, "OnClick", EventArgs.Empty)
                       If twice Then Raise(c, "OnDoubleClick", EventArgs.Empty)
                   End Sub)
    End Function

    ''' <summary>Types into a control as the user does and leaves it: a text box's characters (each through KeyPress, so
    ''' its mask applies); a combo's or list's item by its visible text (else the combo's text); a check box or radio button
    ''' "True"/"False"; a date picker's date as dd-MM-yyyy; an up-down's number. Then Leave, Validating, Validated, LostFocus.</summary>
    Public Function SetValue(name As String, value As String) As Ecra
        Return Run(Sub()
                       Dim c = Find(name)
                       Raise(c, "OnEnter", EventArgs.Empty)
                       Select Case True
                           Case TypeOf c Is WF.MaskedTextBox
                               c.Text = value
                           Case TypeOf c Is WF.TextBoxBase
                               Dim sb As New StringBuilder
                               For Each ch In value
                                   Dim k As New WF.KeyPressEventArgs(ch)
                                   Raise(c, "OnKeyPress", k)
                                   If Not k.Handled Then sb.Append(ch)
                               Next
                               c.Text = sb.ToString()
                           Case TypeOf c Is WF.ListControl
                               Dim l = CType(c, WF.ListControl)
                               Dim items As IList = If(TypeOf c Is WF.ComboBox, CType(c, WF.ComboBox).Items, CType(CType(c, WF.ListBox).Items, IList))
                               Dim i = Enumerable.Range(0, items.Count).Where(Function(n) Plain(l.GetItemText(items(n))) = Plain(value)).DefaultIfEmpty(-1).First()
                               If i < 0 AndAlso TypeOf c Is WF.ComboBox Then c.Text = value Else l.SelectedIndex = i
                               If TypeOf c Is WF.ComboBox Then Raise(c, "OnSelectionChangeCommitted", EventArgs.Empty)
                           Case TypeOf c Is WF.CheckBox
                               CType(c, WF.CheckBox).CheckState = If(CBool(value), WF.CheckState.Checked, WF.CheckState.Unchecked)
                           Case TypeOf c Is WF.RadioButton
                               CType(c, WF.RadioButton).Checked = CBool(value)
                           Case TypeOf c Is WF.DateTimePicker
                               CType(c, WF.DateTimePicker).Value = Date.ParseExact(value, {"dd-MM-yyyy", "dd-MM-yyyy HH:mm"}, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None)
                           Case TypeOf c Is WF.NumericUpDown
                               CType(c, WF.NumericUpDown).Value = CDec(value)
                           Case Else
                               c.Text = value
                       End Select
                       Raise(c, "OnLeave", EventArgs.Empty)
                       Dim v As New ComponentModel.CancelEventArgs()
                       Raise(c, "OnValidating", v)
                       If Not v.Cancel Then Raise(c, "OnValidated", EventArgs.Empty)
                       Raise(c, "OnLostFocus", EventArgs.Empty)
                   End Sub)
    End Function

    ''' <summary>Presses Enter in a control (a text box's EnterKeyDown, a form's AcceptButton through its key handling).</summary>
    Public Function PressEnter(name As String) As Ecra
        Return Run(Sub()
                       Dim c = Find(name)
                       Raise(c, "OnKeyDown", New WF.KeyEventArgs(WF.Keys.Enter))
                       Raise(c, "OnKeyUp", New WF.KeyEventArgs(WF.Keys.Enter))
                   End Sub)
    End Function

    ''' <summary>Selects a tab page (by name or by its text) in its tab control.</summary>
    Public Function SelectTab(nameOrText As String) As Ecra
        Return Run(Sub()
                       Dim page = CType(Find(nameOrText), WF.TabPage)
                       CType(page.Parent, WF.TabControl).SelectedTab = page
                   End Sub)
    End Function

    ''' <summary>A control's text (a check box's Checked, a date picker's dd-MM-yyyy), state and items.</summary>
    Public Function Value(name As String) As Controlo
        Return OnUi(Function()
                        Dim c = Find(name)
                        Dim r As New Controlo With {.Type = c.GetType().Name, .Text = c.Text, .Visible = c.Visible, .Enabled = c.Enabled}
                        r.Bounds = c.RectangleToScreen(c.ClientRectangle)
                        r.VisibleBounds = r.Bounds
                        Dim p = c.Parent
                        While p IsNot Nothing
                            r.VisibleBounds.Intersect(p.RectangleToScreen(p.ClientRectangle))
                            p = p.Parent
                        End While
                        Dim image = If(TryCast(c, WF.PictureBox)?.Image, c.BackgroundImage)
                        If image IsNot Nothing Then r.ImageSize = image.Size
                        If TypeOf c Is WF.ButtonBase AndAlso c.Width > 6 AndAlso c.Height > 6 Then
                            Using b As New Drawing.Bitmap(c.Width, c.Height)
                                c.DrawToBitmap(b, New Drawing.Rectangle(0, 0, c.Width, c.Height))
                                For x = 3 To c.Width - 4
                                    For y = 3 To c.Height - 4
                                        Dim px = b.GetPixel(x, y)
                                        If Math.Abs(CInt(px.R) - c.ForeColor.R) <= 64 AndAlso Math.Abs(CInt(px.G) - c.ForeColor.G) <= 64 AndAlso Math.Abs(CInt(px.B) - c.ForeColor.B) <= 64 Then r.ForePixels += 1
                                    Next
                                Next
                            End Using
                        End If
                        If TypeOf c Is WF.CheckBox Then r.Text = CType(c, WF.CheckBox).Checked.ToString()
                        If TypeOf c Is WF.RadioButton Then r.Text = CType(c, WF.RadioButton).Checked.ToString()
                        If TypeOf c Is WF.DateTimePicker Then r.Text = CType(c, WF.DateTimePicker).Value.ToString("dd-MM-yyyy")
                        If TypeOf c Is WF.ComboBox Then r.Items.AddRange(CType(c, WF.ComboBox).Items.Cast(Of Object).Select(Function(x) CType(c, WF.ComboBox).GetItemText(x)))
                        If TypeOf c Is WF.TabControl Then r.Items.AddRange(CType(c, WF.TabControl).TabPages.Cast(Of WF.TabPage).Select(Function(x) x.Text))
                        If TypeOf c Is WF.ListBox Then r.Items.AddRange(CType(c, WF.ListBox).Items.Cast(Of Object).Select(Function(x) CType(c, WF.ListBox).GetItemText(x)))
                        Return r
                    End Function)
    End Function

    ''' <summary>A grid's columns and rows as the user reads them (hidden columns included; the new-row line left out).</summary>
    Public Function Grid(name As String) As Grelha
        Return OnUi(Function()
                        Dim g = CType(Find(name), WF.DataGridView)
                        Dim r As New Grelha
                        For Each col As WF.DataGridViewColumn In g.Columns
                            r.Columns.Add(col.Name)
                            r.Headers.Add(col.HeaderText)
                        Next
                        For Each row As WF.DataGridViewRow In g.Rows
                            If row.IsNewRow Then Continue For
                            r.Rows.Add(row.Cells.Cast(Of WF.DataGridViewCell).Select(Function(c) CellText(c)).ToArray())
                            r.RowColors.Add(row.DefaultCellStyle.ForeColor.Name)
                            For Each c In row.Cells.OfType(Of WF.DataGridViewTextBoxCell).Where(Function(x) x.Visible)
                                Dim size = WF.TextRenderer.MeasureText(CellText(c), c.InheritedStyle.Font)
                                If size.Width > c.OwningColumn.Width OrElse size.Height + 4 > row.Height Then r.Cut.Add(row.Index & "," & c.OwningColumn.Name)
                            Next
                        Next
                        Return r
                    End Function)
    End Function

    ''' <summary>A cell's text as shown; an image cell's value (a resource handle gives its name).</summary>
    Private Shared Function CellText(c As WF.DataGridViewCell) As String
        If TypeOf c Is WF.DataGridViewImageCell Then Return Convert.ToString(c.Value)
        Try
            Return Convert.ToString(c.FormattedValue)
        Catch ex As Exception
            Return Convert.ToString(c.Value)
        End Try
    End Function

    ''' <summary>A check box cell's editing value, as Mono's cell uses it: its content click toggles that value (so it is
    ''' set to the other one first, toggled:=True) and writes it back when the current cell moves on (so it is the value).</summary>
    Private Shared Sub EditingValue(c As WF.DataGridViewCell, Optional toggled As Boolean = False)
        If Not TypeOf c Is WF.DataGridViewCheckBoxCell Then Return
        Dim v = c.Value IsNot Nothing AndAlso Not IsDBNull(c.Value) AndAlso CBool(c.Value) <> toggled
        Dim editing = CType(c, WF.IDataGridViewEditingCell)
        editing.EditingCellFormattedValue = If(c.FormattedValueType Is GetType(WF.CheckState), CObj(If(v, WF.CheckState.Checked, WF.CheckState.Unchecked)), v)
        editing.EditingCellValueChanged = True
    End Sub

    Private Shared Function Cell(g As WF.DataGridView, row As Integer, column As String) As WF.DataGridViewCell
        Dim col = g.Columns.Cast(Of WF.DataGridViewColumn).FirstOrDefault(Function(x) x.Name = column OrElse x.HeaderText = column)
        Return g.Rows(row).Cells(If(col Is Nothing, CInt(column), col.Index))
    End Function

    ''' <summary>Clicks a grid cell (column by name, header text or index) as the user does: it becomes the current cell,
    ''' which, as a plain click, leaves only it (its row, its column in the full row/column modes) selected; a check box cell
    ''' toggles, then CellClick and CellContentClick; twice: then CellDoubleClick and CellContentDoubleClick.</summary>
    Public Function ClickCell(grid As String, row As Integer, column As String, Optional twice As Boolean = False) As Ecra
        Return Run(Sub()
                       Dim g = CType(Find(grid), WF.DataGridView)
                       Dim c = Cell(g, row, column)
                       If c.Visible Then g.CurrentCell = c
                       If TypeOf c Is WF.DataGridViewCheckBoxCell AndAlso Not c.ReadOnly Then c.Value = Not (c.Value IsNot Nothing AndAlso Not IsDBNull(c.Value) AndAlso CBool(c.Value))
                       Dim a As New Gizmox.WebGUI.Forms.DataGridViewCellEventArgs(c.ColumnIndex, row)
                       Raise(g, "OnCellClick", a)
                       If g.IsDisposed OrElse row >= g.Rows.Count Then Return
                       EditingValue(c, toggled:=True)
                       Raise(g, "OnCellContentClick", a)
                       EditingValue(c)
                       If twice Then
                           Raise(g, "OnCellDoubleClick", a)
                           If g.IsDisposed OrElse row >= g.Rows.Count Then Return
                           EditingValue(c, toggled:=True)
                           Raise(g, "OnCellContentDoubleClick", a)
                           EditingValue(c)
                       End If
                   End Sub)
    End Function

    ''' <summary>Edits a grid cell as the user does: current cell, BeginEdit (CellBeginEdit may refuse), the value typed (a
    ''' combo cell's item by its text), EndEdit (CellValueChanged, CellEndEdit).</summary>
    Public Function SetCell(grid As String, row As Integer, column As String, value As String) As Ecra
        Return Run(Sub()
                       Dim g = CType(Find(grid), WF.DataGridView)
                       Dim c = Cell(g, row, column)
                       g.CurrentCell = c
                       Dim combo = TryCast(c, WF.DataGridViewComboBoxCell)
                       If (TypeOf c Is WF.DataGridViewCheckBoxCell OrElse combo IsNot Nothing) AndAlso Not c.ReadOnly AndAlso Not g.ReadOnly Then
                           Dim a As New Gizmox.WebGUI.Forms.DataGridViewCellEventArgs(c.ColumnIndex, row)
                           Dim cancel As New Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs(c.ColumnIndex, row)
                           Raise(g, "OnCellBeginEdit", cancel)
                           If cancel.Cancel Then Return
                           If combo Is Nothing Then
                               c.Value = CBool(value)
                               EditingValue(c)
                           Else
                               Dim src = If(TypeOf combo.DataSource Is ComponentModel.IListSource, CType(combo.DataSource, ComponentModel.IListSource).GetList(), combo.DataSource)
                               Dim items = If(src IsNot Nothing, CType(src, IEnumerable), combo.Items).Cast(Of Object)
                               Dim item = items.FirstOrDefault(Function(x) Plain(Convert.ToString(Prop(x, combo.DisplayMember))) = value)
                               If item Is Nothing Then item = items.FirstOrDefault(Function(x) Convert.ToString(Prop(x, combo.ValueMember)) = value)
                               If item Is Nothing Then Throw New DriverFault("No item " & value & " in the cell's list")
                               c.Value = Prop(item, combo.ValueMember)
                           End If
                           Raise(g, "OnCellEndEdit", a)
                           Return
                       End If
                       If Not g.BeginEdit(True) Then Return
                       Dim editing = TryCast(g.EditingControl, WF.ComboBox)
                       If editing IsNot Nothing Then
                           editing.SelectedIndex = editing.Items.Cast(Of Object).ToList().FindIndex(Function(x) Plain(editing.GetItemText(x)) = value)
                       ElseIf g.EditingControl IsNot Nothing Then
                           g.EditingControl.Text = value
                       ElseIf combo IsNot Nothing AndAlso combo.DataSource IsNot Nothing Then
                           Dim item = CType(combo.DataSource, IEnumerable).Cast(Of Object).First(Function(x) Plain(Convert.ToString(Prop(x, combo.DisplayMember))) = value)
                           c.Value = Prop(item, combo.ValueMember)
                       ElseIf TypeOf c Is WF.DataGridViewCheckBoxCell Then
                           c.Value = CBool(value)
                       Else
                           c.Value = If(c.ValueType Is Nothing OrElse c.ValueType Is GetType(Object), value, Convert.ChangeType(value, c.ValueType))
                       End If
                       g.EndEdit()
                   End Sub)
    End Function

    Private Shared Function Prop(item As Object, member As String) As Object
        If String.IsNullOrEmpty(member) Then Return item
        Return ComponentModel.TypeDescriptor.GetProperties(item)(member).GetValue(item)
    End Function

    ''' <summary>Answers the topmost dialog or message box: clicks its button by text (Sim/Não/OK/Cancelar, also Yes/No) or
    ''' name; its texts go into Messages.</summary>
    Public Function Answer(button As String, Optional e As Ecra = Nothing) As Ecra
        Dim aliases = New Dictionary(Of String, String) From {{"sim", "yes"}, {"não", "no"}, {"cancelar", "cancel"}, {"yes", "sim"}, {"no", "não"}, {"cancel", "cancelar"}}
        Return Run(Sub()
                       Dim box = Dialogs().LastOrDefault()
                       If box Is Nothing Then Throw New DriverFault("No dialog to answer with " & button)
                       _step.Messages.AddRange(TextsOf(box).Where(Function(s) Not _step.Messages.Contains(s)))
                       Dim names = {button.ToLower(), If(aliases.ContainsKey(button.ToLower()), aliases(button.ToLower()), "")}
                       Dim b = All(box).OfType(Of WF.ButtonBase).FirstOrDefault(Function(x) names.Contains(Plain(x.Text).ToLower()) OrElse x.Name = button)
                       If b Is Nothing Then Throw New DriverFault("No button " & button & " in " & box.GetType().Name)
                       If TypeOf b Is WF.Button Then CType(b, WF.Button).PerformClick() Else Raise(b, "OnClick", EventArgs.Empty)
                   End Sub, e)
    End Function

    ''' <summary>Closes the topmost dialog as its X does.</summary>
    Public Function CloseForm() As Ecra
        Return Run(Sub()
                       Dim box = Dialogs().LastOrDefault()
                       If box Is Nothing Then Throw New DriverFault("No dialog to close")
                       box.Close()
                   End Sub)
    End Function

    ''' <summary>The visible texts of a control and of all its children, in order (labels, text boxes, list items are not).</summary>
    Public Function Texts(name As String) As List(Of String)
        Return OnUi(Function() TextsOf(Find(name)).ToList())
    End Function

    ''' <summary>Clicks the menu's Sair label on the main form, then closes it.</summary>
    Public Function Sair() As Ecra
        Dim e = Click("lbSair")
        CloseAll()
        Return e
    End Function

    ''' <summary>The last file the program sent to the user (SendFile), or Nothing: a PDF's page strings, else its text.</summary>
    Public Function LastDownload() As Ficheiro
        Dim path = GalmelioMais.Core.Web.WebGui.LastDownload
        If path Is Nothing OrElse Not IO.File.Exists(path) Then Return Nothing
        Dim bytes = IO.File.ReadAllBytes(path)
        Dim text = Encoding.UTF8.GetString(bytes)
        If text.StartsWith("%PDF") Then
            Dim sb As New StringBuilder
            For Each m As Match In Regex.Matches(Encoding.GetEncoding(1252).GetString(bytes), "\(((?:\\.|[^\\)])*)\) Tj")
                sb.Append(Regex.Replace(m.Groups(1).Value, "\\(.)", "$1"))
            Next
            text = sb.ToString()
        End If
        Return New Ficheiro With {.Name = IO.Path.GetFileName(path), .Text = text}
    End Function
#End Region

#Region "Test data"
    ''' <summary>Runs an INSERT/UPDATE/DELETE on a connection string of Web.config (RecorrenteCnnStr, IdentCnnStr…) or an
    ''' appSetting (ConexaoUtilizadores) with values @p0, @p1…; gives the new row's id.</summary>
    Public Function Sql(base As String, text As String, ParamArray valores() As Object) As Integer
        Return BaseDados.X(base, text, valores)
    End Function

    ''' <summary>Runs a SELECT with values @p0, @p1…; gives its rows.</summary>
    Public Function Query(base As String, text As String, ParamArray valores() As Object) As DataTable
        Return BaseDados.Q(base, text, valores)
    End Function
#End Region
End Class
