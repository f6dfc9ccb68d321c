' Stand-in for the NETXP command bars (NETXP.Controls.Bars): menu and tool bars on a ToolStrip, status bar.
Imports System.ComponentModel

Namespace NETXP.Controls.Bars
    Public Enum CommandBarStyle
        ToolBar
        Menu
    End Enum

    Public Enum ButtonItemStyle
        Push
        DropDown
        SplitButtonDropDown
        ComboButton
    End Enum

    Public Enum ButtonItemCheckType
        Check
        RadioCheck
    End Enum

    ' Each item shows through one ToolStripItem (Part) on the bar or drop-down it was added to.
    Public Class CommandBarItem
        Inherits Component
        Public Event Click As EventHandler
        Friend ReadOnly Part As ToolStripItem
        Public Property PadHorizontal As Integer
        Public Property PadVertical As Integer

        Friend Sub New(ByVal part As ToolStripItem)
            Me.Part = part
            AddHandler part.Click, AddressOf PartClick
        End Sub

        ' A shortcut key clicks the item even while its menu or bar is disabled: such a click is dropped.
        Private Sub PartClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim p As ToolStripItem = Part
            Do While p.OwnerItem IsNot Nothing
                p = p.OwnerItem
                If Not p.Enabled Then Return
            Loop
            If p.Owner Is Nothing OrElse p.Owner.Enabled Then RaiseEvent Click(Me, e)
        End Sub

        Public Property Text() As String
            Get
                Return Part.Text
            End Get
            Set(ByVal value As String)
                Part.Text = value
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return Part.Image
            End Get
            Set(ByVal value As Image)
                Part.Image = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return Part.Enabled
            End Get
            Set(ByVal value As Boolean)
                Part.Enabled = value
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return Part.Available
            End Get
            Set(ByVal value As Boolean)
                Part.Available = value
                If Part.Owner IsNot Nothing Then Part.Owner.PerformLayout()
            End Set
        End Property
    End Class

    Public Class CommandBarItemCollection
        Private ReadOnly Target As ToolStripItemCollection

        Friend Sub New(ByVal target As ToolStripItemCollection)
            Me.Target = target
        End Sub

        Public Sub AddRange(ByVal items As CommandBarItem())
            For Each i As CommandBarItem In items
                Target.Add(i.Part)
            Next
        End Sub
    End Class

    ' A button on a tool bar, a menu on a menu bar, or a command in a drop-down; its sub-items drop down from it.
    Public Class CommandBarButtonItem
        Inherits CommandBarItem
        Public ReadOnly Property Items As CommandBarItemCollection
        ''' <summary>
        ''' Style, CheckType, ShowText, HotImage and Infrequent are only stored. Nothing in this
        ''' stub reads them, so every button draws and behaves as a plain ToolStripMenuItem whatever
        ''' they hold.
        ''' </summary>
        Public Property Style As ButtonItemStyle
        Public Property CheckType As ButtonItemCheckType
        Public Property ShowText As Boolean
        Public Property HotImage As Image
        Public Property Infrequent As Boolean

        Public Sub New()
            MyBase.New(New ToolStripMenuItem)
            Part.Overflow = ToolStripItemOverflow.AsNeeded
            Items = New CommandBarItemCollection(Menu.DropDownItems)
            ' The form images here are blank: an item without text shows as a frame.
            AddHandler Part.Paint, Sub(s, e) If Part.Text = "" Then e.Graphics.DrawRectangle(SystemPens.ControlDark, 1, 1, Part.Width - 3, Part.Height - 3)
        End Sub

        Private ReadOnly Property Menu() As ToolStripMenuItem
            Get
                Return CType(Part, ToolStripMenuItem)
            End Get
        End Property

        Public Property Checked() As Boolean
            Get
                Return Menu.Checked
            End Get
            Set(ByVal value As Boolean)
                Menu.Checked = value
            End Set
        End Property

        Public Property Shortcut() As Shortcut
            Get
                Return CType(Menu.ShortcutKeys, Shortcut)
            End Get
            Set(ByVal value As Shortcut)
                Menu.ShortcutKeys = CType(value, Keys)
                ' Mono takes up a shortcut only when the item is added to its menu: add it again.
                Dim o As ToolStrip = Menu.Owner
                If o IsNot Nothing Then
                    Dim i As Integer = o.Items.IndexOf(Menu)
                    o.Items.Remove(Menu)
                    o.Items.Insert(i, Menu)
                End If
            End Set
        End Property
    End Class

    Public Class CommandBarSeparatorItem
        Inherits CommandBarItem

        Public Sub New()
            MyBase.New(New ToolStripSeparator)
        End Sub
    End Class

    Public Class CommandBarLabelItem
        Inherits CommandBarItem

        Public Sub New()
            MyBase.New(New ToolStripLabel)
            Part.Font = New Font(Part.Font, FontStyle.Bold)
        End Sub
    End Class

    Public Class CommandBarItemChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class CommandBarComboItem
        Inherits CommandBarItem
        Public Event Changed(ByVal sender As Object, ByVal e As CommandBarItemChangedEventArgs)

        Public Sub New()
            MyBase.New(New ToolStripComboBox)
            AddHandler Combo.SelectionChangeCommitted, Sub(s, e) RaiseEvent Changed(Me, New CommandBarItemChangedEventArgs)
        End Sub

        Public ReadOnly Property Combo() As ComboBox
            Get
                Return CType(Part, ToolStripComboBox).ComboBox
            End Get
        End Property

        Public ReadOnly Property Items() As ComboBox.ObjectCollection
            Get
                Return Combo.Items
            End Get
        End Property

        Public Property ComboText() As String
            Get
                Return Combo.Text
            End Get
            Set(ByVal value As String)
                Combo.Text = value
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return Part.Width
            End Get
            Set(ByVal value As Integer)
                Part.Width = value
            End Set
        End Property
    End Class

    Public Class CommandBarMargins
        Public Left, Top, Right, Bottom As Integer
    End Class

    Public Class CommandBar
        Inherits ToolStrip
        Implements ISupportInitialize
        Public Shadows ReadOnly Property Items As CommandBarItemCollection
        Public ReadOnly Property Margins As New CommandBarMargins
        Public Property Style As CommandBarStyle
        Public Property CustomizeText As String
        Public Property ID As Integer
        Public Property FullRow As Boolean
        Public Property RowNumber As Integer
        ''' <summary>
        ''' AllowClose, AllowTearOff, MenuEnabled, EnableCustomize, CustomizeText, ID, FullRow,
        ''' RowNumber and MdiContainer are only stored, and no code in this stub reads them. The
        ''' Margins fields are never applied to the bar's layout either.
        ''' </summary>
        Public Property AllowClose As Boolean
        Public Property AllowTearOff As Boolean
        Public Property MenuEnabled As Boolean
        Public Property EnableCustomize As Boolean
        Public Property MdiContainer As Form
        ' Paint BackColor instead of the renderer's background.
        Public Property CustomBackground As Boolean
        Friend Shown As Boolean = True

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Items = New CommandBarItemCollection(MyBase.Items)
        End Sub

        Public Property ShowGripper() As Boolean
            Get
                Return GripStyle = ToolStripGripStyle.Visible
            End Get
            Set(ByVal value As Boolean)
                GripStyle = If(value, ToolStripGripStyle.Visible, ToolStripGripStyle.Hidden)
            End Set
        End Property

        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            Shown = value
            MyBase.SetVisibleCore(value)
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If CustomBackground Then e.Graphics.Clear(BackColor) Else MyBase.OnPaintBackground(e)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so each property the designer sets during
        ''' initialisation takes effect at once rather than being held until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Holds bars one under another and takes their height.
    Public Class CommandBarDock
        Inherits Panel
        Public Property Manager As CommandBarManager

        Public Sub New()
            Dock = DockStyle.Top
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            e.Control.Dock = DockStyle.Top
            e.Control.BringToFront()
            MyBase.OnControlAdded(e)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim h As Integer
            For Each c As CommandBar In Controls
                If c.Shown Then h += c.Height
            Next
            If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then Height = h
        End Sub
    End Class

    Public Class CommandBarManager
        Inherits Component
        ''' <summary>
        ''' The manager only holds its form and docks. It does no layout or bar management of its
        ''' own, and each dock sizes itself through CommandBarDock.OnLayout.
        ''' </summary>
        Public Property Form As Form
        Public Property TopDock As CommandBarDock
        Public Property BottomDock As CommandBarDock
        Public Property LeftDock As CommandBarDock
        Public Property RightDock As CommandBarDock
    End Class

    ' Draws its owner-drawn panels: the text, or for a ProgressPanel the progress.
    Public Class StatusBar
        Inherits System.Windows.Forms.StatusBar

        Public Property ShowSizeGrip() As Boolean
            Get
                Return SizingGrip
            End Get
            Set(ByVal value As Boolean)
                SizingGrip = value
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(ByVal e As StatusBarDrawItemEventArgs)
            Dim p As ProgressPanel = TryCast(e.Panel, ProgressPanel), r As Rectangle = e.Bounds
            If p Is Nothing Then
                TextRenderer.DrawText(e.Graphics, e.Panel.Text, Font, r, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            ElseIf p.Maximum > p.Minimum Then
                r.Width = r.Width * Math.Max(0, Math.Min(p.Value, p.Maximum) - p.Minimum) \ (p.Maximum - p.Minimum)
                e.Graphics.FillRectangle(SystemBrushes.Highlight, r)
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class ProgressPanel
        Inherits StatusBarPanel
        Private _value As Integer
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100

        Public Property Value() As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                _value = value
                If Parent IsNot Nothing Then Parent.Refresh()
            End Set
        End Property
    End Class
End Namespace
