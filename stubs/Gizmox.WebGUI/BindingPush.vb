' Part of the Visual WebGui stand-in: VWG writes a bound control property into its data source on every change
' (DataSourceUpdateMode.OnPropertyChanged), whatever the case of the property name given ("text") and whether or
' not the control was ever shown (a page of a tab never selected). Windows Forms pushes only for a created control
' and an exact event name, so the stand-in's bindable controls push themselves.
Imports System.ComponentModel
Imports WF = System.Windows.Forms

Namespace Gizmox.WebGUI.Forms
    Friend Module BindingPush
        Sub Hook(c As WF.Control)
            AddHandler c.DataBindings.CollectionChanged,
                Sub(s, e)
                    Dim b = TryCast(e.Element, WF.Binding)
                    If e.Action <> CollectionChangeAction.Add OrElse b Is Nothing OrElse b.DataSourceUpdateMode <> WF.DataSourceUpdateMode.OnPropertyChanged Then Return
                    Dim ev = TypeDescriptor.GetEvents(c).Find(b.PropertyName & "Changed", True)
                    If ev IsNot Nothing Then ev.AddEventHandler(c, New EventHandler(Sub() Push(c, b)))
                End Sub
        End Sub

        Private Sub Push(c As WF.Control, b As WF.Binding)
            Dim src = b.DataSource
            If src Is Nothing OrElse TypeOf src Is IList OrElse TypeOf src Is IListSource Then Return
            Dim target = TypeDescriptor.GetProperties(src).Find(b.BindingMemberInfo.BindingField, True)
            Dim own = TypeDescriptor.GetProperties(c).Find(b.PropertyName, True)
            If target Is Nothing OrElse own Is Nothing OrElse target.IsReadOnly Then Return
            Dim v = own.GetValue(c)
            Dim t = If(Nullable.GetUnderlyingType(target.PropertyType), target.PropertyType)
            Try
                If v Is Nothing OrElse v Is DBNull.Value OrElse (t IsNot GetType(String) AndAlso TypeOf v Is String AndAlso CStr(v).Trim() = "") Then
                    v = If(target.PropertyType.IsValueType AndAlso t Is target.PropertyType, Activator.CreateInstance(t), Nothing)
                ElseIf Not t.IsInstanceOfType(v) Then
                    v = Convert.ChangeType(v, t, Globalization.CultureInfo.CurrentCulture)
                End If
                target.SetValue(src, v)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                ' A text the source's type can't hold is left out, as the binding's own parse would.
            End Try
        End Sub
    End Module
End Namespace
