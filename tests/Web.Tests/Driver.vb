Imports System.Reflection
Imports System.Web
Imports DesktopHost
Imports Gizmox.WebGUI.Forms
Imports WF = System.Windows.Forms

''' <summary>What the user sees after an action on the forms.</summary>
<Serializable>
Public Class Ecra
    Public LoggedOn As Boolean
    Public Forms As New List(Of String)
    Public Messages As New List(Of String)
    Public MenuVisible As New List(Of String)
    Public Session As New Dictionary(Of String, String)
End Class

''' <summary>Runs in the web program's ASP.NET application domain and drives its forms as the desktop host shows them.</summary>
Public Class Driver
    Inherits MarshalByRefObject

    Private _main As WF.Form

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function

    Public Sub Start()
        Call New WebHost().Start()
    End Sub

    Public Function Connection(item As GalmelioMais.Core.Shared.BdItem) As String
        Return GalmelioMais.Core.SQL.GetConnectionString(item)
    End Function

    Public Function DbVersionText() As String
        Return New TelsaTraDAL.Actualizacao.ActualizacaoService().DaVersaoBaseDadosWebTexto(1)
    End Function

    Public Sub Serve(prefix As String)
        Call New Threading.Thread(Sub() Call New WebHost().Serve(prefix)) With {.IsBackground = True}.Start()
    End Sub

    ''' <summary>While it runs, any window other than the logon and main forms (a message, a dialog) is read into e and closed.</summary>
    Private Shared Function Closer(e As Ecra) As WF.Timer
        Dim t As New WF.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In WF.Application.OpenForms.Cast(Of WF.Form).Where(Function(x) Not {WebHost.LogonFormType, WebHost.MainFormType}.Contains(x.GetType())).ToList()
                                   e.Messages.AddRange(Texts(f))
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Sub Pump(ms As Integer)
        Dim until = Now.AddMilliseconds(ms)
        While Now < until
            WF.Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Shared Function Texts(c As WF.Control) As IEnumerable(Of String)
        Dim own = If(String.IsNullOrWhiteSpace(c.Text) OrElse TypeOf c Is WF.Form, New String() {}, {c.Text})
        Return own.Concat(c.Controls.Cast(Of WF.Control).SelectMany(AddressOf Texts))
    End Function

    Private Shared Function Labels(c As WF.Control) As IEnumerable(Of WF.Control)
        Return c.Controls.Cast(Of WF.Control).SelectMany(Function(x) If(TypeOf x Is WF.Label, {x}, Labels(x)))
    End Function

    Private Shared Function Find(parent As WF.Control, name As String) As WF.Control
        Return parent.Controls.Find(name, True).First()
    End Function

    Private Function Snapshot(e As Ecra) As Ecra
        e.LoggedOn = WebHost.IsLoggedOn
        e.Forms.AddRange(WF.Application.OpenForms.Cast(Of WF.Form).Select(Function(f) f.GetType().Name))
        If _main IsNot Nothing AndAlso Not _main.IsDisposed Then
            Dim menu = Find(Find(_main, "Entrada1"), "MenuProfessor3")
            If menu.Visible Then e.MenuVisible.AddRange(Labels(menu).Where(Function(c) c.Visible).Select(Function(c) c.Name))
        End If
        Dim s = HttpContext.Current.Session
        For Each k As String In s.Keys
            e.Session(k) = CStr(If(s(k), "").ToString())
        Next
        Return e
    End Function

    ''' <summary>The logon form as the host shows it, typed into and confirmed; the main form follows when logged on.</summary>
    Public Function LogOn(login As String, senha As String) As Ecra
        Dim e As New Ecra
        WebHost.NewSession()
        Using Closer(e)
            Dim form = CType(Activator.CreateInstance(WebHost.LogonFormType), WF.Form)
            form.Show()
            Pump(500)
            Find(form, "txtLogin").Text = login
            Find(form, "txtSenha").Text = senha
            CType(Find(form, "cmdOK"), WF.Button).PerformClick()
            Pump(1500)
            If WebHost.IsLoggedOn Then
                form.Close()
                _main = CType(Activator.CreateInstance(WebHost.MainFormType), WF.Form)
                _main.Show()
                Pump(1500)
            Else
                e.Messages.Add("senha=" & Find(form, "txtSenha").Text)
            End If
            Snapshot(e)
            form.Dispose()
        End Using
        Return e
    End Function

    ''' <summary>Clicks the menu's Sair label on the main form.</summary>
    Public Function Sair() As Ecra
        Dim e As New Ecra
        Using Closer(e)
            Dim lbSair = Find(_main, "lbSair")
            GetType(WF.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lbSair, {EventArgs.Empty})
            Pump(500)
            Snapshot(e)
        End Using
        _main.Close()
        _main = Nothing
        Return e
    End Function
End Class
