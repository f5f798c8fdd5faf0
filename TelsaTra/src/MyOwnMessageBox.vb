' Plain message form that MyMsg.W fills and shows: the write-only properties set the upper-cased
' title and the message text, and BtFechar closes and disposes it.
Imports Gizmox.WebGUI.Forms
Imports System.ComponentModel

Public Class MyOwnMessageBox
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property _TituloMensagem() As String
        Set(ByVal value As String)
            ' ToUpper fails on Nothing, hence the null check in MyMsg.W.
            Me.Text = value.ToUpper
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property _ConteudoMensagem() As String
        Set(ByVal value As String)
            Me.txtMsg.Text = value
        End Set
    End Property

    Private Sub BtFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtFechar.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
