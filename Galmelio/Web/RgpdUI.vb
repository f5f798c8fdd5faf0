Imports Gizmox.WebGUI.Forms
Imports MembershipRolesProfiles.RGPD

' The maker's data-protection UI (RGPD_UI): personal data stays hidden behind a "Mostrar" button, and showing it
' records who saw it (an RGPD log).
Namespace RGPD_UI

    ''' <summary>What is logged when hidden data is shown: the log, and the labels whose texts go in as details.</summary>
    Public Class LogConfig
        Public Property Log As RGPD_Log
        Public Property Detalhes As List(Of Label)
        Public Property DetalhesAutomaticos As Boolean
        Public Shared Function ComDetalhesAutomaticos(log As RGPD_Log, Optional detalhes As List(Of Label) = Nothing) As LogConfig
            Return New LogConfig With {.Log = log, .Detalhes = detalhes, .DetalhesAutomaticos = True}
        End Function
        Public Shared Function ComDetalhesJaIncluidosNoLog(log As RGPD_Log) As LogConfig
            Return New LogConfig With {.Log = log}
        End Function
    End Class

    ''' <summary>Size and place of the "Mostrar" button.</summary>
    Public Class ButtonConfig
        Public Property Largo As Boolean
        Public Property Direita As Boolean
        Public Property X As Integer
        Public Property Y As Integer
        Public Shared Function LargeRightAligned(x As Integer, y As Integer) As ButtonConfig
            Return New ButtonConfig With {.Largo = True, .Direita = True, .X = x, .Y = y}
        End Function
        Public Shared Function SmallLeftAligned(x As Integer, y As Integer) As ButtonConfig
            Return New ButtonConfig With {.X = x, .Y = y}
        End Function
    End Class

    ''' <summary>Hides sections of personal data until the user asks to see them; each reveal is logged.</summary>
    Public Class ControlsHidder
        Implements IDisposable
        Private ReadOnly _cnnStr As String
        Private ReadOnly _escondidos As New List(Of Tuple(Of System.Windows.Forms.Control, System.Windows.Forms.Control))

        Public Sub New(cnnStr As String)
            _cnnStr = cnnStr
        End Sub

        ''' <summary>
        ''' With mostrar, the section shows as usual. Otherwise the panel is hidden and its group gets a "Mostrar"
        ''' button (height: the group's height while hidden) that shows it and saves the log.
        ''' </summary>
        Public Sub HideContent(mostrar As Boolean, painel As System.Windows.Forms.Control, grupo As System.Windows.Forms.Control, altura As Integer,
                               log As LogConfig, Optional botao As ButtonConfig = Nothing)
            If mostrar Then painel.Visible = True : Return
            If botao Is Nothing Then botao = ButtonConfig.SmallLeftAligned(0, 0)
            painel.Visible = False
            Dim bt As New Button With {.Text = "Mostrar", .Width = If(botao.Largo, 120, 70), .Height = 23}
            bt.Location = New Drawing.Point(If(botao.Direita, Math.Max(0, grupo.Width - bt.Width - botao.X), botao.X), botao.Y + 14)
            AddHandler bt.Click, Sub()
                                     painel.Visible = True
                                     grupo.Controls.Remove(bt)
                                     Regista(log)
                                 End Sub
            grupo.Controls.Add(bt)
            bt.BringToFront()
            _escondidos.Add(Tuple.Create(painel, CType(bt, System.Windows.Forms.Control)))
        End Sub

        ''' <summary>Shows every hidden section again and drops their buttons (no log).</summary>
        Public Sub Reset()
            For Each t In _escondidos
                t.Item1.Visible = True
                If t.Item2.Parent IsNot Nothing Then t.Item2.Parent.Controls.Remove(t.Item2)
            Next
            _escondidos.Clear()
        End Sub

        ''' <summary>Lets go of the hidden sections (their screen is closing).</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            _escondidos.Clear()
        End Sub

        Private Shared Sub Regista(config As LogConfig)
            If config Is Nothing OrElse config.Log Is Nothing Then Return
            GalmelioServices.RGPD_Helper.SaveRGPDLog(config.Log)
        End Sub
    End Class

    ''' <summary>The RGPD access-log viewer: logs of a period, filtered by a text.</summary>
    Public Class LogsMainViewer
        Inherits UserControl
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True}
        Public Sub New()
            Controls.Add(grid)
        End Sub
        Public Sub PopulateForm(logs As IEnumerable(Of RGPD_Log))
            grid.DataSource = logs.ToList()
        End Sub
    End Class

    Namespace Interop
        Friend Module Marker
        End Module
    End Namespace
End Namespace

Namespace GalmelioRGPD.UI
    Friend Module Marker
    End Module
End Namespace
