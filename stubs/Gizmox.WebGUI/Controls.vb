' Stands in for Visual WebGui (Gizmox.WebGUI.Forms controls): each derives from its Windows Forms counterpart
' and adds the VWG members the screens set (border colour/width/style, custom style and template).
Namespace Gizmox.WebGUI.Forms
    Partial Public Class Label
        Inherits System.Windows.Forms.Label
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class Button
        Inherits System.Windows.Forms.Button
        Implements Control
        Public Property BorderStyle As BorderStyle
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class CheckBox
        Inherits System.Windows.Forms.CheckBox
        Implements Control
        Public Property BorderStyle As BorderStyle
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class RadioButton
        Inherits System.Windows.Forms.RadioButton
        Implements Control
        Public Property BorderStyle As BorderStyle
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class GroupBox
        Inherits System.Windows.Forms.GroupBox
        Implements Control
        Public Property BorderStyle As BorderStyle
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class Panel
        Inherits System.Windows.Forms.Panel
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class FlowLayoutPanel
        Inherits System.Windows.Forms.FlowLayoutPanel
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class TableLayoutPanel
        Inherits System.Windows.Forms.TableLayoutPanel
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
        Public Shadows Property Dock As DockStyle
            Get
                Return CType(MyBase.Dock, DockStyle)
            End Get
            Set(value As DockStyle)
                MyBase.Dock = CType(value, System.Windows.Forms.DockStyle)
            End Set
        End Property
        Public Shadows Property CellBorderStyle As TableLayoutPanelCellBorderStyle
            Get
                Return CType(MyBase.CellBorderStyle, TableLayoutPanelCellBorderStyle)
            End Get
            Set(value As TableLayoutPanelCellBorderStyle)
                MyBase.CellBorderStyle = CType(value, System.Windows.Forms.TableLayoutPanelCellBorderStyle)
            End Set
        End Property
        Public Shadows Property GrowStyle As TableLayoutPanelGrowStyle
            Get
                Return CType(MyBase.GrowStyle, TableLayoutPanelGrowStyle)
            End Get
            Set(value As TableLayoutPanelGrowStyle)
                MyBase.GrowStyle = CType(value, System.Windows.Forms.TableLayoutPanelGrowStyle)
            End Set
        End Property
    End Class
    Partial Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Implements Control
        Public Property BorderStyle As BorderStyle
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
        Public Property SelectedItem As System.Windows.Forms.TabPage
            Get
                Return SelectedTab
            End Get
            Set(value As System.Windows.Forms.TabPage)
                SelectedTab = value
            End Set
        End Property
    End Class
    Partial Public Class TabPage
        Inherits System.Windows.Forms.TabPage
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox
        Implements Control
        Public Property BorderStyle As BorderStyle
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class ListBox
        Inherits System.Windows.Forms.ListBox
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class CheckedListBox
        Inherits System.Windows.Forms.CheckedListBox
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class ListView
        Inherits System.Windows.Forms.ListView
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class PictureBox
        Inherits System.Windows.Forms.PictureBox
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class SplitContainer
        Inherits System.Windows.Forms.SplitContainer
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class Splitter
        Inherits System.Windows.Forms.Splitter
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class MaskedTextBox
        Inherits System.Windows.Forms.MaskedTextBox
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
    End Class
    Partial Public Class DateTimePicker
        Inherits System.Windows.Forms.DateTimePicker
        Implements Control
        Public Property BorderStyle As BorderStyle
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
        Public Property CalendarFirstDayOfWeek As Day = Day.Default
    End Class
    Partial Public Class TextBox
        Inherits System.Windows.Forms.TextBox
        Implements Control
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
        Public Property BorderColor As BorderColor
        Public Property BorderWidth As BorderWidth
        Public Property CustomStyle As String
        Public Property CustomTemplate As String
        Public Property AllowDrag As Boolean
        Public ReadOnly Property Context As IContext Implements Control.Context
            Get
                Return VWGContext.Current
            End Get
        End Property
        ' VWG raises EnterKeyDown when Enter is pressed in the box.
        Public Event EnterKeyDown As KeyEventHandler
        Protected Overrides Sub OnKeyDown(e As System.Windows.Forms.KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then RaiseEvent EnterKeyDown(Me, New KeyEventArgs(e.KeyData))
        End Sub
    End Class
End Namespace
