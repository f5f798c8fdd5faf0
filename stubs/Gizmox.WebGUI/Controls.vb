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
        ''' <summary>
        ''' In this stub BorderColor and BorderWidth are only stored and nothing draws them, here
        ''' and on the other controls below, whereas Visual WebGui applies them to the border of the
        ''' control it renders.
        ''' </summary>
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
        ''' <summary>VWG draws a button's text at any size. Mono draws it (default Overlay layout) in a box 4 px in from each
        ''' side, and leaves out what doesn't fit that box whole: all of it on buttons 21 px tall or less, the "k" of JData's
        ''' 23 px wide bold "Ok". The box gets back 2 px on each side; centred text is drawn where it was. A designer's Padding
        ''' still wins.</summary>
        Protected Overrides ReadOnly Property DefaultPadding As System.Windows.Forms.Padding
            Get
                Return New System.Windows.Forms.Padding(-2)
            End Get
        End Property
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
        Public Sub New()
            BindingPush.Hook(Me)
        End Sub
        ''' <summary>As the VWG control does, a change of Checked raises CheckStateChanged too (Mono's raises only
        ''' CheckedChanged; its CheckState raises both).</summary>
        Public Shadows Property Checked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
            End Set
        End Property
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
        ''' <summary>A screen docked at the top that is taller than its panel scrolls there, as the browser's page lets the
        ''' user reach its lower part.</summary>
        Protected Overrides Sub OnControlAdded(e As System.Windows.Forms.ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control.Dock = System.Windows.Forms.DockStyle.Top AndAlso e.Control.Height > Height Then AutoScroll = True
        End Sub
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
        Implements Control, System.ComponentModel.ISupportInitialize
        ''' <summary>The designers bracket their settings with BeginInit/EndInit; nothing waits for them here.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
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
        ''' <summary>Every page in the designer's order, hidden ones included (kept when a page is first hidden).</summary>
        Friend AllPages As List(Of System.Windows.Forms.TabPage)
        Friend Sub KeepOrder()
            If AllPages Is Nothing Then AllPages = TabPages.Cast(Of System.Windows.Forms.TabPage).ToList()
        End Sub
        ''' <summary>On the web a hidden page keeps its place: the index counts the hidden pages too.</summary>
        Public Shadows Property SelectedIndex As Integer
            Get
                Return If(AllPages Is Nothing, MyBase.SelectedIndex, AllPages.IndexOf(SelectedTab))
            End Get
            Set(value As Integer)
                If AllPages Is Nothing OrElse value < 0 Then MyBase.SelectedIndex = value Else SelectedTab = AllPages(value)
            End Set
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
        Private _hiddenFrom As TabControl
        ''' <summary>As on the web, a hidden page goes away with its tab header (and comes back in its place when shown).</summary>
        Public Shadows Property Visible As Boolean
            Get
                Return _hiddenFrom Is Nothing
            End Get
            Set(value As Boolean)
                If Not value AndAlso _hiddenFrom Is Nothing AndAlso TypeOf Parent Is TabControl Then
                    _hiddenFrom = CType(Parent, TabControl)
                    _hiddenFrom.KeepOrder()
                    _hiddenFrom.TabPages.Remove(Me)
                ElseIf value AndAlso _hiddenFrom IsNot Nothing Then
                    Dim before = _hiddenFrom.AllPages.TakeWhile(Function(p) p IsNot Me)
                    _hiddenFrom.TabPages.Insert(_hiddenFrom.TabPages.Cast(Of System.Windows.Forms.TabPage).Count(Function(p) before.Contains(p)), Me)
                    _hiddenFrom = Nothing
                End If
            End Set
        End Property
        Public Shadows Sub Hide()
            Visible = False
        End Sub
        Public Shadows Sub Show()
            Visible = True
        End Sub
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
        Public Sub New()
            BindingPush.Hook(Me)
        End Sub
        ''' <summary>VWG takes Nothing (a NULL column) as no selection; Windows Forms' list control throws. A value given as text is
        ''' found in the type of the list's values, as .NET's DataView finds a key (Mono compares it as given).</summary>
        Public Shadows Property SelectedValue As Object
            Get
                Return MyBase.SelectedValue
            End Get
            Set(value As Object)
                If TypeOf value Is String AndAlso Items.Count > 0 AndAlso ValueMember <> "" Then
                    Dim key = FilterItemOnProperty(Items(0), ValueMember)
                    If key IsNot Nothing AndAlso Not TypeOf key Is String Then
                        Try
                            value = Convert.ChangeType(value, key.GetType(), Globalization.CultureInfo.InvariantCulture)
                        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                        End Try
                    End If
                End If
                If value Is Nothing OrElse IsDBNull(value) Then SelectedIndex = -1 Else MyBase.SelectedValue = value
            End Set
        End Property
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
        ''' <summary>VWG takes Nothing (a NULL column) as no selection; Windows Forms' list control throws.</summary>
        Public Shadows Property SelectedValue As Object
            Get
                Return MyBase.SelectedValue
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then SelectedIndex = -1 Else MyBase.SelectedValue = value
            End Set
        End Property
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
        Public Sub New()
            BindingPush.Hook(Me)
        End Sub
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
        Public Sub New()
            BindingPush.Hook(Me)
        End Sub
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

        ''' <summary>The box's validation: typed characters outside its mask are refused; a text that fails its condition is flagged.</summary>
        Public Property Validator As TextBoxValidation
        Private _erro As System.Windows.Forms.ErrorProvider
        Protected Overrides Sub OnKeyPress(e As System.Windows.Forms.KeyPressEventArgs)
            If Validator IsNot Nothing AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Validator.AllowsCharacter(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
            MyBase.OnValidating(e)
            If Validator Is Nothing Then Return
            If _erro Is Nothing Then _erro = New System.Windows.Forms.ErrorProvider()
            _erro.SetError(Me, If(Text = "" OrElse Validator.IsValid(Text), "", Validator.ErrorMessage))
        End Sub
    End Class

    ''' <summary>
    ''' VWG's text box validation: a client-side condition (JavaScript on "value"; the form
    ''' String(value).match(/^regex$/) is checked here with the regex), its error message and the mask of the
    ''' characters that may be typed (a regex character-class body such as "0-9").
    ''' </summary>
    Public Class TextBoxValidation
        Public ReadOnly Property Condition As String
        Public ReadOnly Property ErrorMessage As String
        Public ReadOnly Property CharacterValidationMask As String
        Public Sub New(condition As String, errorMessage As String, characterValidationMask As String)
            Me.Condition = condition : Me.ErrorMessage = errorMessage : Me.CharacterValidationMask = characterValidationMask
        End Sub
        Public Function AllowsCharacter(c As Char) As Boolean
            Return String.IsNullOrEmpty(CharacterValidationMask) OrElse System.Text.RegularExpressions.Regex.IsMatch(c.ToString(), "[" & CharacterValidationMask & "]")
        End Function
        Public Function IsValid(value As String) As Boolean
            Dim m = System.Text.RegularExpressions.Regex.Match(If(Condition, ""), "match\(/(.*)/\)")
            Return Not m.Success OrElse System.Text.RegularExpressions.Regex.IsMatch(value, m.Groups(1).Value)
        End Function
    End Class
End Namespace
