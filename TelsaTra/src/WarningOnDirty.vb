Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web

''' <summary>
''' Marks a warning button when the user changes any watched input, and restores the button when it
''' is clicked. SetWarningControl records the button and its original CustomTemplate.
''' SetControlsToHandlerWhenDirty and AddControlsToHandlerWhenDirty walk control trees and attach
''' PaintWarningControl to the change event of each supported input type. The button changes only
''' after SetWarningsToEnableTo(True), because gEnabled starts False. Both paint methods set the
''' edit-mode flag and run an optional external callback. Disable and Dispose detach the same
''' per-type events.
''' </summary>
Public Class WarningOnDirty
    Implements IDisposable

    Private gCtrl As Button
    ''' <summary>
    ''' The template name added while the button is in the warning state. SetWarningCostumeTemplate
    ''' can replace it.
    ''' </summary>
    Private gWStyle As String = "AlertGravar"
    ''' <summary>
    ''' Captured in SetWarningControl. Both paint methods build from it, so repeated edits never
    ''' stack the warning name twice.
    ''' </summary>
    Private gWOriginalStyle As String = ""
    ''' <summary>
    ''' Holds each input control that received a handler, once, so that Disable can detach the
    ''' handlers later.
    ''' </summary>
    Private gWatchedCtrls As List(Of Control)
    ''' <summary>
    ''' While this is False, edits still set the edit-mode flag but the button is not repainted.
    ''' </summary>
    Private gEnabled As Boolean

    Private _IsInEditMode As Boolean
    Private _dirtyChangedExternalAction As Action

    Public Sub SetWarningControl(ctrl As Button)
        gCtrl = ctrl
        gWOriginalStyle = ctrl.CustomTemplate
        ' A click on the button restores its original template and clears the edit-mode flag.
        AddHandler ctrl.Click, AddressOf PaintWarningControlToOriginalColor
    End Sub

    Public Sub SetWarningCostumeTemplate(styleName As String)
        gWStyle = styleName
    End Sub

    ''' <summary>
    ''' Starts a new list, then registers the given controls in the same way as
    ''' AddControlsToHandlerWhenDirty.
    ''' </summary>
    Public Sub SetControlsToHandlerWhenDirty(ParamArray ctrl() As Control)
        gWatchedCtrls = New List(Of Control)
        AddControlsToHandlerWhenDirty(ctrl)
    End Sub

    Public Sub AddControlsToHandlerWhenDirty(ParamArray ctrl() As Control)
        If gWatchedCtrls Is Nothing Then
            gWatchedCtrls = New List(Of Control)
        End If
        For Each _ctrl In ctrl
            ' A control with no children is checked itself. For a container, only its descendants
            ' are checked.
            If _ctrl.Controls.Count = 0 Then
                SearchHandlersToSetIfDirty(_ctrl)
            Else
                SearchHandlersToSetIfDirty(_ctrl.Controls)
            End If
        Next
    End Sub

    Public Sub ClearControlsToHandlerWhenDirty()
        If gWatchedCtrls IsNot Nothing Then
            ' Detaches the handlers while the old list is still available, before the list is
            ' replaced.
            Disable()
            For Each _ctrl In gWatchedCtrls
                _ctrl.DisposeChildren()
            Next
            gWatchedCtrls = New List(Of Control)
        End If
    End Sub

    Public Sub SetWarningsToEnableTo(enabledValue As Boolean)
        gEnabled = enabledValue
    End Sub

    Public Sub SetOriginalWarningControlTemplate()
        PaintWarningControlToOriginalColor(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Setting True while gEnabled is False still sets the flag but does not repaint. The getter
    ''' also reflects changes made by events and by button clicks.
    ''' </summary>
    Public Property IsInEditMode As Boolean
        Get
            Return _IsInEditMode
        End Get
        Set(value As Boolean)
            If value Then
                PaintWarningControl(Nothing, Nothing)
            Else
                PaintWarningControlToOriginalColor(Nothing, Nothing)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The callback runs after each repaint, in either direction. It runs only when a warning
    ''' button is set, and for the warning direction only when warnings are enabled.
    ''' </summary>
    Public Sub SetExternalActionToDirtyChanged(dirtyAction As Action)
        _dirtyChangedExternalAction = dirtyAction
    End Sub

    ''' <summary>
    ''' Has the event-handler signature so it can be attached directly to the input events. The flag
    ''' is set even when no repaint happens.
    ''' </summary>
    Private Sub PaintWarningControl(sender As Object, e As EventArgs)
        _IsInEditMode = True
        If gCtrl IsNot Nothing AndAlso gEnabled Then
            ' An original "BtnX" becomes "BtnX AlertGravar". With an empty original the result is
            ' " AlertGravar", which starts with a space.
            gCtrl.CustomTemplate = String.Join(" ", gWOriginalStyle, gWStyle)
            Style.Styler.ForceApply(gCtrl)
            If _dirtyChangedExternalAction IsNot Nothing Then
                _dirtyChangedExternalAction.Invoke()
            End If
        End If
    End Sub

    Private Sub PaintWarningControlToOriginalColor(sender As Object, e As EventArgs)
        _IsInEditMode = False
        If gCtrl IsNot Nothing Then
            gCtrl.CustomTemplate = gWOriginalStyle
            Style.Styler.ForceApply(gCtrl)
            If _dirtyChangedExternalAction IsNot Nothing Then
                _dirtyChangedExternalAction.Invoke()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each child is checked and then, if it has children, walked in turn. This covers panels
    ''' nested to any depth and checks containers as well.
    ''' </summary>
    Private Sub SearchHandlersToSetIfDirty(ctrl As Control.ControlCollection)
        For Each _ct As Control In ctrl
            SearchHandlersToSetIfDirty(_ct)
            If _ct.HasChildren Then
                SearchHandlersToSetIfDirty(_ct.Controls)
            End If
        Next
    End Sub
    ''' <summary>
    ''' The type checks are separate Ifs, so a control that matches several types gets each matching
    ''' subscription. The Contains check stops duplicate list entries but not duplicate handlers:
    ''' registering a control twice makes the handler run twice per event.
    ''' </summary>
    Private Sub SearchHandlersToSetIfDirty(ct As Control)
        If TypeOf ct Is TextBox Then
            AddHandler DirectCast(ct, TextBox).KeyPress, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is MaskedTextBox Then
            AddHandler DirectCast(ct, MaskedTextBox).KeyPress, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is ComboBox Then
            AddHandler DirectCast(ct, ComboBox).SelectedValueChanged, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is DateTimePicker Then
            AddHandler DirectCast(ct, DateTimePicker).ValueChanged, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is CheckBox Then
            AddHandler DirectCast(ct, CheckBox).CheckedChanged, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is RadioButton Then
            AddHandler DirectCast(ct, RadioButton).CheckedChanged, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is DataGridView Then
            ' A grid marks the button when a cell edit ends, not on each keystroke. A ListBox
            ' marks it on click.
            AddHandler DirectCast(ct, DataGridView).CellEndEdit, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is CheckedListBox Then
            AddHandler DirectCast(ct, CheckedListBox).ItemCheck, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
        If TypeOf ct Is ListBox Then
            AddHandler DirectCast(ct, ListBox).Click, AddressOf PaintWarningControl
            If Not gWatchedCtrls.Contains(ct) Then
                gWatchedCtrls.Add(ct)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same type-to-event pairs as SearchHandlersToSetIfDirty, so the two must be changed
    ''' together. The list itself is kept.
    ''' </summary>
    Private Sub Disable()
        If gWatchedCtrls IsNot Nothing Then
            For Each ct In gWatchedCtrls
                If TypeOf ct Is TextBox Then
                    RemoveHandler DirectCast(ct, TextBox).KeyPress, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is MaskedTextBox Then
                    RemoveHandler DirectCast(ct, MaskedTextBox).KeyPress, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is ComboBox Then
                    RemoveHandler DirectCast(ct, ComboBox).SelectedValueChanged, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is DateTimePicker Then
                    RemoveHandler DirectCast(ct, DateTimePicker).ValueChanged, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is CheckBox Then
                    RemoveHandler DirectCast(ct, CheckBox).CheckedChanged, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is RadioButton Then
                    RemoveHandler DirectCast(ct, RadioButton).CheckedChanged, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is DataGridView Then
                    RemoveHandler DirectCast(ct, DataGridView).CellEndEdit, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is CheckedListBox Then
                    RemoveHandler DirectCast(ct, CheckedListBox).ItemCheck, AddressOf PaintWarningControl
                End If
                If TypeOf ct Is ListBox Then
                    RemoveHandler DirectCast(ct, ListBox).Click, AddressOf PaintWarningControl
                End If
            Next
        End If
    End Sub
    Private Sub Enable()
        For Each ct In gWatchedCtrls
            If ct.Controls.Count = 0 Then
                SearchHandlersToSetIfDirty(ct)
            Else
                SearchHandlersToSetIfDirty(ct.Controls)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Detaches the button's click handler and drops the reference. The button's template is not
    ''' restored.
    ''' </summary>
    Private Sub CleanWarningControl()
        If gCtrl IsNot Nothing Then
            RemoveHandler gCtrl.Click, AddressOf PaintWarningControlToOriginalColor
            gCtrl = Nothing
        End If
    End Sub

#Region "Dispose"
    Private disposedValue As Boolean
    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' A second Dispose does nothing. After disposal the watch list is Nothing.
        If Not Me.disposedValue Then
            If disposing Then
                Disable()
                CleanWarningControl()
                gWatchedCtrls = Nothing
            End If

        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
