' Shows a set of report buttons in a flow panel. PopulateForm first clears the panel, then adds
' each supplied button that is a UserControl, and hooks CleanMe to Disposed so the buttons are
' disposed along with the bar.
Imports System.Collections.Generic
Imports Gizmox.WebGUI.Forms

Public Class BarraImpressoes

#Region "Metodos Publicos"

    Public Sub PopulateForm(botoes As IEnumerable(Of IAmReportButton))
        CleanMe(Me, Nothing)

        For Each childF In botoes
            ' Each item is converted to Control first, so an item that is not a Control throws
            ' here rather than being skipped.
            Dim childControl As Control = childF
            If (TypeOf (childControl) Is UserControl) Then
                Me.FlowLayoutPanel1.Controls.Add(childControl)
            End If
        Next
        ' Each call adds another handler, so repeated calls make CleanMe run more than once at
        ' disposal.
        AddHandler Me.Disposed, AddressOf CleanMe
    End Sub

    Public Sub CleanMe(sender As Object, e As EventArgs)
        Me.FlowLayoutPanel1.DisposeChildren
        Me.FlowLayoutPanel1.Controls.Clear
    End Sub

#End Region

#Region "Eventos dos controlos"

#Region "Btns"

    Private Sub btListagemReports_Click(sender As Object, e As EventArgs) Handles btListagemReports.Click
        PrintHelper.ListagemRelatorios(Me.Controls)
    End Sub

#End Region

#End Region

End Class
