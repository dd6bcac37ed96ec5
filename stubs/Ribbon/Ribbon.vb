' Stands in for the ribbon control library used by MainForm2: a small working replacement
' written from MainForm2's calls, built from plain Windows Forms controls.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms

    Public Enum RibbonWindowMode
        Inside
        Border
        Glass
    End Enum

    Public Enum RibbonOrbStyle
        Round
        Square
        Flat
    End Enum

    Public Enum RibbonTheme
        Standard
        Blue
        Silver
        Dark
    End Enum

    Public Enum RibbonElementSizeMode
        None
        Compact
        Medium
        Large
    End Enum

    ' A list that tells its owner when an entry is added, so the entry's control is placed.
    Public NotInheritable Class RibbonCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly _added As Action(Of T, Integer)

        Friend Sub New(added As Action(Of T, Integer))
            _added = added
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _added(item, index)
        End Sub

        Friend Shared Sub Place(parent As Control, child As Control, index As Integer)
            parent.Controls.Add(child)
            parent.Controls.SetChildIndex(child, index)
        End Sub
    End Class

    Public Class RibbonOrbDropDown
        Public Property BorderRoundness As Integer
        Public Property Location As Point
        Public Property Name As String
        Public Property Size As Size
        Public Property TabIndex As Integer
    End Class

    ' The control docked at the top of the form: a strip of tab headers over the selected tab's panels.
    Public Class Ribbon
        Inherits Control

        Friend Shared ReadOnly Tips As New ToolTip()

        Private ReadOnly _strip As New FlowLayoutPanel()
        Private ReadOnly _host As New Panel()
        Private ReadOnly _orbDropDown As New RibbonOrbDropDown()
        Private _activeTab As RibbonTab
        Private _minimized As Boolean

        Public Event ActiveTabChanged As EventHandler

        Public ReadOnly Property Tabs As RibbonCollection(Of RibbonTab)

        Public Sub New()
            Tabs = New RibbonCollection(Of RibbonTab)(AddressOf TabAdded)
            _strip.Dock = DockStyle.Top
            _strip.AutoSize = True
            _strip.WrapContents = False
            _host.Dock = DockStyle.Fill
            Controls.Add(_host)
            Controls.Add(_strip)
            Dock = DockStyle.Top
            Height = 130
        End Sub

        Public Property ActiveTab As RibbonTab
            Get
                Return _activeTab
            End Get
            Set(value As RibbonTab)
                If value Is _activeTab Then Return
                ShowTab(value)
                RaiseEvent ActiveTabChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowTab(tab As RibbonTab)
            If _activeTab IsNot Nothing Then _activeTab.Page.Visible = False
            _activeTab = tab
            If tab IsNot Nothing Then
                tab.Page.Visible = True
                tab.Header.Checked = True
            End If
        End Sub

        Private Sub TabAdded(tab As RibbonTab, index As Integer)
            tab.Owner = Me
            tab.Page.Visible = False
            RibbonCollection(Of RibbonTab).Place(_strip, tab.Header, index)
            _host.Controls.Add(tab.Page)
            If _activeTab Is Nothing Then ShowTab(tab)
        End Sub

        Public Property Minimized As Boolean
            Get
                Return _minimized
            End Get
            Set(value As Boolean)
                _minimized = value
                _host.Visible = Not value
            End Set
        End Property

        Public Property RibbonTabFont As Font
            Get
                Return _strip.Font
            End Get
            Set(value As Font)
                _strip.Font = value
            End Set
        End Property

        Public Property TabsMargin As Padding
            Get
                Return _strip.Padding
            End Get
            Set(value As Padding)
                _strip.Padding = value
            End Set
        End Property

        Public ReadOnly Property OrbDropDown As RibbonOrbDropDown
            Get
                Return _orbDropDown
            End Get
        End Property

        Public Property BorderMode As RibbonWindowMode
        Public Property OrbImage As Image
        Public Property OrbStyle As RibbonOrbStyle
        Public Property OrbText As String
        Public Property OrbVisible As Boolean
        Public Property ThemeColor As RibbonTheme
    End Class

    Public Class RibbonTab
        Friend ReadOnly Header As New RadioButton()
        Friend ReadOnly Page As New FlowLayoutPanel()
        Friend Owner As Ribbon
        Private _toolTip As String

        Public ReadOnly Property Panels As RibbonCollection(Of RibbonPanel)

        Public Sub New()
            Panels = New RibbonCollection(Of RibbonPanel)(Sub(p, i) RibbonCollection(Of RibbonPanel).Place(Page, p.Box, i))
            Header.Appearance = Appearance.Button
            Header.AutoSize = True
            Page.Dock = DockStyle.Fill
            Page.WrapContents = False
            AddHandler Header.CheckedChanged, AddressOf HeaderCheckedChanged
        End Sub

        Private Sub HeaderCheckedChanged(sender As Object, e As EventArgs)
            If Header.Checked AndAlso Owner IsNot Nothing Then Owner.ActiveTab = Me
        End Sub

        Public Property Text As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                Ribbon.Tips.SetToolTip(Header, value)
            End Set
        End Property
    End Class

    Public Class RibbonPanel
        Friend ReadOnly Box As New GroupBox()
        Private ReadOnly _flow As New FlowLayoutPanel()

        Public ReadOnly Property Items As RibbonCollection(Of RibbonItem)

        Public Sub New()
            Items = New RibbonCollection(Of RibbonItem)(Sub(item, i) RibbonCollection(Of RibbonItem).Place(_flow, item.View, i))
            Box.AutoSize = True
            Box.AutoSizeMode = AutoSizeMode.GrowAndShrink
            _flow.AutoSize = True
            _flow.Location = Box.DisplayRectangle.Location
            Box.Controls.Add(_flow)
        End Sub

        Public Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property
    End Class

    ' What a panel holds; each item shows itself through one plain control.
    Public MustInherit Class RibbonItem
        Friend ReadOnly View As Control
        Private _toolTip As String

        Protected Sub New(view As Control)
            Me.View = view
        End Sub

        Public Overridable Property Text As String
            Get
                Return View.Text
            End Get
            Set(value As String)
                View.Text = value
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                Ribbon.Tips.SetToolTip(View, value)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return View.Enabled
            End Get
            Set(value As Boolean)
                View.Enabled = value
            End Set
        End Property
    End Class

    Public Class RibbonButton
        Inherits RibbonItem

        Private _image As Image
        Private _smallImage As Image

        Public Event Click As EventHandler

        Public Sub New()
            MyBase.New(New Button())
            Dim b As Button = CType(View, Button)
            b.AutoSize = True
            b.TextImageRelation = TextImageRelation.ImageAboveText
            AddHandler b.Click, Sub(s, e) RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                CType(View, Button).Image = If(_image, _smallImage)
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return _smallImage
            End Get
            Set(value As Image)
                _smallImage = value
                CType(View, Button).Image = If(_image, _smallImage)
            End Set
        End Property
    End Class

    Public Class RibbonComboBox
        Inherits RibbonItem

        Private ReadOnly _label As New Label()
        Private ReadOnly _combo As New ComboBox()

        Public Sub New()
            MyBase.New(New FlowLayoutPanel())
            Dim row As FlowLayoutPanel = CType(View, FlowLayoutPanel)
            row.AutoSize = True
            row.WrapContents = False
            _label.AutoSize = True
            _label.Anchor = AnchorStyles.Left
            row.Controls.Add(_label)
            row.Controls.Add(_combo)
        End Sub

        Public Overrides Property Text As String
            Get
                Return _label.Text
            End Get
            Set(value As String)
                _label.Text = value
            End Set
        End Property

        Public Property TextBoxText As String
            Get
                Return _combo.Text
            End Get
            Set(value As String)
                _combo.Text = value
            End Set
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return _combo.Width
            End Get
            Set(value As Integer)
                _combo.Width = value
            End Set
        End Property

        Public Property MaxSizeMode As RibbonElementSizeMode
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonItem

        Public Sub New()
            MyBase.New(New CheckBox())
            View.AutoSize = True
        End Sub
    End Class

End Namespace
