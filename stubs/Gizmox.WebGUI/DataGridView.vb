' Stands in for Visual WebGui (Gizmox.WebGUI.Forms DataGridView, its columns, cells and events) over the
' Windows Forms grid. The grid raises its cell events with the VWG argument types the screens handle.
Imports WF = System.Windows.Forms

Namespace Gizmox.WebGUI.Forms

    Public Delegate Sub DataGridViewCellEventHandler(sender As Object, e As DataGridViewCellEventArgs)
    Public Delegate Sub DataGridViewCellCancelEventHandler(sender As Object, e As DataGridViewCellCancelEventArgs)
    Public Delegate Sub DataGridViewDataErrorEventHandler(sender As Object, e As DataGridViewDataErrorEventArgs)
    Public Delegate Sub DataGridViewCellValidatingEventHandler(sender As Object, e As DataGridViewCellValidatingEventArgs)

    Public Class DataGridViewCellEventArgs
        Inherits WF.DataGridViewCellEventArgs
        Public Sub New(columnIndex As Integer, rowIndex As Integer)
            MyBase.New(columnIndex, rowIndex)
        End Sub
    End Class

    Public Class DataGridViewCellCancelEventArgs
        Inherits WF.DataGridViewCellCancelEventArgs
        Public Sub New(columnIndex As Integer, rowIndex As Integer)
            MyBase.New(columnIndex, rowIndex)
        End Sub
    End Class

    Public Class DataGridViewDataErrorEventArgs
        Inherits WF.DataGridViewDataErrorEventArgs
        Public Sub New(exception As Exception, columnIndex As Integer, rowIndex As Integer, context As WF.DataGridViewDataErrorContexts)
            MyBase.New(exception, columnIndex, rowIndex, context)
        End Sub
    End Class

    Public Class DataGridViewCellValidatingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property FormattedValue As Object
        Public Sub New(columnIndex As Integer, rowIndex As Integer, formattedValue As Object)
            Me.ColumnIndex = columnIndex : Me.RowIndex = rowIndex : Me.FormattedValue = formattedValue
        End Sub
    End Class

    Public Class DataGridViewCellStyle
        Inherits WF.DataGridViewCellStyle
        Public Shadows Property WrapMode As DataGridViewTriState
            Get
                Return CType(MyBase.WrapMode, DataGridViewTriState)
            End Get
            Set(value As DataGridViewTriState)
                MyBase.WrapMode = CType(value, WF.DataGridViewTriState)
            End Set
        End Property
    End Class

    ''' <summary>VWG's row collection: publicly enumerable, its row states in the VWG enum.</summary>
    Public Class DataGridViewRowCollection
        Inherits WF.DataGridViewRowCollection
        Public Sub New(grid As WF.DataGridView)
            MyBase.New(grid)
        End Sub
        Public Function GetEnumerator() As IEnumerator
            Return CType(Me, IEnumerable).GetEnumerator()
        End Function
        ''' <summary>The index of the last row in all the given states (None: the last row), or -1.</summary>
        Public Overloads Function GetLastRow(includeFilter As DataGridViewElementStates) As Integer
            Dim f = CType(includeFilter, WF.DataGridViewElementStates)
            For i = Count - 1 To 0 Step -1
                If (GetRowState(i) And f) = f Then Return i
            Next
            Return -1
        End Function
        ''' <summary>Removes a row as Windows Forms does where Mono falls short: the removed row's index (and its cells'
        ''' RowIndex) becomes -1, where Mono kept the old one, so a cell of it in a list taken before (the selected
        ''' cells) passed for a cell of the row now at that place; and the current cell leaves the row first, for the
        ''' next row (else the previous one), where Mono left it on the removed row.</summary>
        Public Overrides Sub Remove(dataGridViewRow As WF.DataGridViewRow)
            Dim grid = dataGridViewRow.DataGridView
            If grid IsNot Nothing AndAlso grid.CurrentCell IsNot Nothing AndAlso grid.CurrentCell.OwningRow Is dataGridViewRow Then
                Dim i = dataGridViewRow.Index, col = grid.CurrentCell.ColumnIndex
                Dim other = If(i + 1 < Count AndAlso Item(i + 1).Visible, i + 1, If(i > 0 AndAlso Item(i - 1).Visible, i - 1, -1))
                grid.CurrentCell = If(other < 0, Nothing, Item(other).Cells(col))
            End If
            MyBase.Remove(dataGridViewRow)
            SetBandIndex.Invoke(dataGridViewRow, {-1})
        End Sub
        Private Shared ReadOnly SetBandIndex As Reflection.MethodInfo = GetType(WF.DataGridViewBand).GetMethod("SetIndex", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
    End Class

    ''' <summary>VWG's collection of the selected cells.</summary>
    Public Class DataGridViewSelectedCellCollection
        Implements IEnumerable
        Private ReadOnly _cells As WF.DataGridViewSelectedCellCollection
        Public Sub New(cells As WF.DataGridViewSelectedCellCollection)
            _cells = cells
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _cells.Cast(Of WF.DataGridViewCell).Select(Function(c) New DataGridViewCell(c)).GetEnumerator()
        End Function
    End Class

    Public Class DataGridViewColumnHeaderCell
        Inherits WF.DataGridViewColumnHeaderCell
    End Class

    Public Class DataGridViewRow
        Inherits WF.DataGridViewRow
    End Class

    ''' <summary>VWG's common column type; the typed columns derive from it and differ by their cell template.</summary>
    Public Class DataGridViewColumn
        Inherits WF.DataGridViewColumn
        Public Sub New()
            MyBase.New(New WF.DataGridViewTextBoxCell())
        End Sub
        Public Sub New(cellTemplate As WF.DataGridViewCell)
            MyBase.New(cellTemplate)
        End Sub
    End Class

    ''' <summary>VWG text cell: a cell of no value type of its own (rows the program adds) takes the text typed as its
    ''' value, as the web grid sends it and Windows Forms keeps it (Mono parsed it with the converter of the value the cell
    ''' held, so "16,5" or "abc" in a cell holding an Integer failed, EndEdit left the cell in edit mode and CellEndEdit,
    ''' which reads the typed text, never ran).</summary>
    Public Class DataGridViewTextBoxCell
        Inherits WF.DataGridViewTextBoxCell
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As WF.DataGridViewCellStyle, formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                                                      valueTypeConverter As System.ComponentModel.TypeConverter) As Object
            If ValueType Is GetType(Object) AndAlso TypeOf formattedValue Is String Then Return formattedValue
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
        ''' <summary>A cell's height as Mono draws its text: its lines and the text's margins in the cell (4 pixels), where Mono
        ''' gave the lines' height alone, so a row sized to its cells (AutoResizeRows) cut the last line of a cell of several.</summary>
        Protected Overrides Function GetPreferredSize(graphics As System.Drawing.Graphics, cellStyle As WF.DataGridViewCellStyle, rowIndex As Integer, constraintSize As System.Drawing.Size) As System.Drawing.Size
            Dim s = MyBase.GetPreferredSize(graphics, cellStyle, rowIndex, constraintSize), text = FormattedValue
            If text IsNot Nothing Then s.Height = Math.Max(s.Height, WF.TextRenderer.MeasureText(text.ToString(), cellStyle.Font).Height + 4)
            Return s
        End Function
    End Class

    Public Class DataGridViewTextBoxColumn
        Inherits DataGridViewColumn
        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
            SortMode = WF.DataGridViewColumnSortMode.Automatic
        End Sub
        Public Property MaxInputLength As Integer
            Get
                Return CType(CellTemplate, WF.DataGridViewTextBoxCell).MaxInputLength
            End Get
            Set(value As Integer)
                CType(CellTemplate, WF.DataGridViewTextBoxCell).MaxInputLength = value
            End Set
        End Property
    End Class

    Public Class DataGridViewCheckBoxColumn
        Inherits DataGridViewColumn
        Public Sub New()
            MyBase.New(New WF.DataGridViewCheckBoxCell())
        End Sub
        Private ReadOnly Property Template As WF.DataGridViewCheckBoxCell
            Get
                Return CType(CellTemplate, WF.DataGridViewCheckBoxCell)
            End Get
        End Property
        Public Property ThreeState As Boolean
            Get
                Return Template.ThreeState
            End Get
            Set(value As Boolean)
                Template.ThreeState = value
            End Set
        End Property
        Public Property TrueValue As Object
            Get
                Return Template.TrueValue
            End Get
            Set(value As Object)
                Template.TrueValue = value
            End Set
        End Property
        Public Property FalseValue As Object
            Get
                Return Template.FalseValue
            End Get
            Set(value As Object)
                Template.FalseValue = value
            End Set
        End Property
    End Class

    ''' <summary>VWG combo cell: shows the display text of the item (of its data source, else its items) whose value
    ''' member is the cell's value.</summary>
    Public Class DataGridViewComboBoxCell
        Inherits WF.DataGridViewComboBoxCell
        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As WF.DataGridViewCellStyle, valueTypeConverter As System.ComponentModel.TypeConverter,
                                                       formattedValueTypeConverter As System.ComponentModel.TypeConverter, context As WF.DataGridViewDataErrorContexts) As Object
            If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Not String.IsNullOrEmpty(ValueMember) Then
                Dim src = If(TypeOf DataSource Is System.ComponentModel.IListSource, CType(DataSource, System.ComponentModel.IListSource).GetList(), TryCast(DataSource, IList))
                For Each item In If(src, CType(Items, IList))
                    Dim props = System.ComponentModel.TypeDescriptor.GetProperties(item)
                    If props(ValueMember) IsNot Nothing AndAlso Convert.ToString(props(ValueMember).GetValue(item)) = Convert.ToString(value) Then
                        Return If(props(DisplayMember) Is Nothing, item.ToString(), Convert.ToString(props(DisplayMember).GetValue(item)))
                    End If
                Next
            End If
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function
    End Class

    Public Class DataGridViewComboBoxColumn
        Inherits DataGridViewColumn
        Public Sub New()
            MyBase.New(New DataGridViewComboBoxCell())
        End Sub
        ''' <summary>As Windows Forms does, a setting of the column goes to the cells its rows already hold.</summary>
        Private Sub ToCells(apply As Action(Of WF.DataGridViewComboBoxCell))
            apply(Template)
            If DataGridView Is Nothing Then Return
            For Each row As WF.DataGridViewRow In DataGridView.Rows
                Dim c = TryCast(row.Cells(Index), WF.DataGridViewComboBoxCell)
                If c IsNot Nothing Then apply(c)
            Next
        End Sub
        Private ReadOnly Property Template As WF.DataGridViewComboBoxCell
            Get
                Return CType(CellTemplate, WF.DataGridViewComboBoxCell)
            End Get
        End Property
        Public Property AutoComplete As Boolean
            Get
                Return Template.AutoComplete
            End Get
            Set(value As Boolean)
                Template.AutoComplete = value
            End Set
        End Property
        Public Property DisplayStyleForCurrentCellOnly As Boolean
            Get
                Return Template.DisplayStyleForCurrentCellOnly
            End Get
            Set(value As Boolean)
                Template.DisplayStyleForCurrentCellOnly = value
            End Set
        End Property
        Public Property DataSource As Object
            Get
                Return Template.DataSource
            End Get
            Set(value As Object)
                ToCells(Sub(c) c.DataSource = value)
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return Template.DisplayMember
            End Get
            Set(value As String)
                ToCells(Sub(c) c.DisplayMember = value)
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return Template.ValueMember
            End Get
            Set(value As String)
                ToCells(Sub(c) c.ValueMember = value)
            End Set
        End Property
        Public ReadOnly Property Items As WF.DataGridViewComboBoxCell.ObjectCollection
            Get
                Return Template.Items
            End Get
        End Property
        Public Property DropDownWidth As Integer
            Get
                Return Template.DropDownWidth
            End Get
            Set(value As Integer)
                Template.DropDownWidth = value
            End Set
        End Property
    End Class

    ''' <summary>VWG image cell: a value that is a resource handle shows as its image.</summary>
    Public Class DataGridViewImageCell
        Inherits WF.DataGridViewImageCell
        Private Shared ReadOnly _images As New Dictionary(Of String, System.Drawing.Image)
        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As WF.DataGridViewCellStyle, valueTypeConverter As System.ComponentModel.TypeConverter,
                                                       formattedValueTypeConverter As System.ComponentModel.TypeConverter, context As WF.DataGridViewDataErrorContexts) As Object
            Dim handle = TryCast(value, Gizmox.WebGUI.Common.Resources.ResourceHandle)
            If handle Is Nothing Then Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
            Dim key = handle.GetType().Name & ":" & handle.Name
            If Not _images.ContainsKey(key) Then _images(key) = handle.ToImage()
            Return _images(key)
        End Function
    End Class

    Public Class DataGridViewImageColumn
        Inherits DataGridViewColumn
        Public Sub New()
            MyBase.New(New DataGridViewImageCell())
        End Sub
        Private ReadOnly Property Template As WF.DataGridViewImageCell
            Get
                Return CType(CellTemplate, WF.DataGridViewImageCell)
            End Get
        End Property
        ''' <summary>The image the column's cells show when they hold no value of their own.</summary>
        Public Property Image As System.Drawing.Image
            Get
                Return TryCast(DefaultCellStyle.NullValue, System.Drawing.Image)
            End Get
            Set(value As System.Drawing.Image)
                DefaultCellStyle.NullValue = value
            End Set
        End Property
        Public Property ImageLayout As DataGridViewImageCellLayout
            Get
                Return CType(Template.ImageLayout, DataGridViewImageCellLayout)
            End Get
            Set(value As DataGridViewImageCellLayout)
                Template.ImageLayout = CType(value, WF.DataGridViewImageCellLayout)
            End Set
        End Property
        Public Property ValuesAreIcons As Boolean
            Get
                Return Template.ValueIsIcon
            End Get
            Set(value As Boolean)
                Template.ValueIsIcon = value
            End Set
        End Property
    End Class

    Public Class DataGridViewButtonColumn
        Inherits DataGridViewColumn
        Public Sub New()
            MyBase.New(New WF.DataGridViewButtonCell())
        End Sub
    End Class

    ''' <summary>VWG grid: the Windows Forms grid, raising its cell events with the VWG argument types.</summary>
    Partial Public Class DataGridView
        Inherits WF.DataGridView
        Implements Component

        Public Shadows Event CellClick As DataGridViewCellEventHandler
        Public Shadows Event CellDoubleClick As DataGridViewCellEventHandler
        Public Shadows Event CellEndEdit As DataGridViewCellEventHandler
        Public Shadows Event CellValueChanged As DataGridViewCellEventHandler
        Public Shadows Event CellValidated As DataGridViewCellEventHandler
        Public Shadows Event CellBeginEdit As DataGridViewCellCancelEventHandler
        Public Shadows Event DataError As DataGridViewDataErrorEventHandler
        Public Shadows Event CellValidating As DataGridViewCellValidatingEventHandler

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
        ''' As on the other controls, BorderColor and BorderWidth are only kept as set in this stub
        ''' and leave the grid's drawn border unchanged, whereas Visual WebGui renders them.
        ''' </summary>
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
        Public Property AllowDrag As Boolean Implements Component.AllowDrag
        Public Property AllowDragTargetsPropagation As Boolean
        ''' <summary>VWG paging: the desktop grid shows every row, so these are kept only as set.</summary>
        Public Property UseInternalPaging As Boolean
        Public Property ItemsPerPage As Integer
        Public Property DisableNavigation As Boolean
        Public Property CurrentPage As Integer = 1

        Public Sub New()
            RowTemplate = New DataGridViewRow()
        End Sub

        ''' <summary>VWG selects whole columns while its columns sort themselves; Windows Forms refuses both at once, so the
        ''' columns then sort only when the program asks.</summary>
        Public Shadows Property SelectionMode As DataGridViewSelectionMode
            Get
                Return CType(MyBase.SelectionMode, DataGridViewSelectionMode)
            End Get
            Set(value As DataGridViewSelectionMode)
                If value = DataGridViewSelectionMode.FullColumnSelect OrElse value = DataGridViewSelectionMode.ColumnHeaderSelect Then
                    For Each c As WF.DataGridViewColumn In Columns
                        If c.SortMode = WF.DataGridViewColumnSortMode.Automatic Then c.SortMode = WF.DataGridViewColumnSortMode.Programmatic
                    Next
                End If
                MyBase.SelectionMode = CType(value, WF.DataGridViewSelectionMode)
            End Set
        End Property

        ''' <summary>VWG's Custom border (sides styled one by one) is drawn as Windows Forms' single line.</summary>
        Public Shadows Property CellBorderStyle As DataGridViewCellBorderStyle
            Get
                Return CType(MyBase.CellBorderStyle, DataGridViewCellBorderStyle)
            End Get
            Set(value As DataGridViewCellBorderStyle)
                MyBase.CellBorderStyle = If(value = DataGridViewCellBorderStyle.Custom, WF.DataGridViewCellBorderStyle.Single, CType(value, WF.DataGridViewCellBorderStyle))
            End Set
        End Property

        Protected Overrides Function CreateRowsInstance() As WF.DataGridViewRowCollection
            Return New DataGridViewRowCollection(Me)
        End Function
        Public Shadows ReadOnly Property Rows As DataGridViewRowCollection
            Get
                Return CType(MyBase.Rows, DataGridViewRowCollection)
            End Get
        End Property
        Public Shadows ReadOnly Property SelectedCells As DataGridViewSelectedCellCollection
            Get
                Return New DataGridViewSelectedCellCollection(MyBase.SelectedCells)
            End Get
        End Property
        Public Shadows Property RowsDefaultCellStyle As DataGridViewCellStyle
            Get
                Dim s = TryCast(MyBase.RowsDefaultCellStyle, DataGridViewCellStyle)
                If s Is Nothing Then
                    s = New DataGridViewCellStyle()
                    s.ApplyStyle(MyBase.RowsDefaultCellStyle)
                    MyBase.RowsDefaultCellStyle = s
                End If
                Return s
            End Get
            Set(value As DataGridViewCellStyle)
                MyBase.RowsDefaultCellStyle = value
            End Set
        End Property

        Protected Overrides Sub OnCellClick(e As WF.DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            RaiseEvent CellClick(Me, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
        End Sub
        Protected Overrides Sub OnCellDoubleClick(e As WF.DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            RaiseEvent CellDoubleClick(Me, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
        End Sub
        Protected Overrides Sub OnCellEndEdit(e As WF.DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            RaiseEvent CellEndEdit(Me, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
        End Sub
        Protected Overrides Sub OnCellValueChanged(e As WF.DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            RaiseEvent CellValueChanged(Me, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
        End Sub
        Protected Overrides Sub OnCellValidated(e As WF.DataGridViewCellEventArgs)
            MyBase.OnCellValidated(e)
            RaiseEvent CellValidated(Me, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
        End Sub
        Protected Overrides Sub OnCellBeginEdit(e As WF.DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            Dim args As New DataGridViewCellCancelEventArgs(e.ColumnIndex, e.RowIndex) With {.Cancel = e.Cancel}
            RaiseEvent CellBeginEdit(Me, args)
            e.Cancel = args.Cancel
        End Sub
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As WF.DataGridViewDataErrorEventArgs)
            Dim args As New DataGridViewDataErrorEventArgs(e.Exception, e.ColumnIndex, e.RowIndex, e.Context)
            RaiseEvent DataError(Me, args)
            e.ThrowException = args.ThrowException
            e.Cancel = args.Cancel
        End Sub
        Protected Overrides Sub OnCellValidating(e As WF.DataGridViewCellValidatingEventArgs)
            MyBase.OnCellValidating(e)
            Dim args As New DataGridViewCellValidatingEventArgs(e.ColumnIndex, e.RowIndex, e.FormattedValue) With {.Cancel = e.Cancel}
            RaiseEvent CellValidating(Me, args)
            e.Cancel = args.Cancel
        End Sub
    End Class

End Namespace
