' Stands in for Visual WebGui: every Gizmox control is a Gizmox.WebGUI.Forms.Control (generated: each member forwards to the control's own).
' VWG lays controls out with no default margin (the designers' sizes add up without it), so none is given here either.
Imports System.Windows.Forms
Namespace Gizmox.WebGUI.Forms
    Partial Public Class Label
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        ''' <summary>
        ''' Handlers added through the Control interface are attached to the Windows Forms Click
        ''' event, so they run when that event fires. Raising I_Click itself runs nothing in this
        ''' stub, because its RaiseEvent block is empty. In Visual WebGui, Control.Click is an
        ''' ordinary event, and raising it calls its handlers.
        ''' </summary>
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class Button
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class CheckBox
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class RadioButton
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class GroupBox
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class Panel
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class FlowLayoutPanel
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class TableLayoutPanel
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class TabControl
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class TabPage
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class ComboBox
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class ListBox
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class PictureBox
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class MaskedTextBox
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class DateTimePicker
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class TextBox
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class Form
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class UserControl
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
    Partial Public Class DataGridView
        Implements Control
        Protected Overrides ReadOnly Property DefaultMargin As System.Windows.Forms.Padding
            Get
                Return System.Windows.Forms.Padding.Empty
            End Get
        End Property
        Private Property I_Enabled As Boolean Implements Control.Enabled
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Private Property I_Visible As Boolean Implements Control.Visible
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property
        Private Property I_Text As String Implements Control.Text
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Private Property I_Name As String Implements Control.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Private Property I_BackColor As System.Drawing.Color Implements Control.BackColor
            Get
                Return BackColor
            End Get
            Set(value As System.Drawing.Color)
                BackColor = value
            End Set
        End Property
        Private Property I_ForeColor As System.Drawing.Color Implements Control.ForeColor
            Get
                Return ForeColor
            End Get
            Set(value As System.Drawing.Color)
                ForeColor = value
            End Set
        End Property
        Private ReadOnly Property I_Controls As Gizmox.WebGUI.Forms.Control.ControlCollection Implements Control.Controls
            Get
                Return Controls
            End Get
        End Property
        Private ReadOnly Property I_HasChildren As Boolean Implements Control.HasChildren
            Get
                Return HasChildren
            End Get
        End Property
        Private ReadOnly Property I_DataBindings As System.Windows.Forms.ControlBindingsCollection Implements Control.DataBindings
            Get
                Return DataBindings
            End Get
        End Property
        Private Custom Event I_Click As EventHandler Implements Control.Click
            AddHandler(value As EventHandler)
                AddHandler Click, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Click, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class
End Namespace
