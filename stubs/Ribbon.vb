' Stand-in for the third-party Ribbon control library (namespace System.Windows.Forms), which no
' package registry serves. Written from this program's own calls: the ribbon is drawn with plain
' Windows Forms parts, a tool strip holding the orb menu and the quick-access buttons, then one tab
' page per RibbonTab whose tool strip shows the panels' items in order. Clicking an item raises
' its Click. Properties that only style the Office look are kept and draw nothing.
Imports System.ComponentModel

Namespace Global.System.Windows.Forms

    Public Enum RibbonArrowDirection
        Up
        Down
        Right
        Left
    End Enum

    Public Enum RibbonElementSizeMode
        None
        Overflow
        DropDown
        Compact
        Medium
        Large
    End Enum

    Public Enum RibbonOrbStyle
        Office_2007
        Office_2010
    End Enum

    Public Enum RibbonTheme
        Normal
        Blue
        Green
        Purple
        JellyBelly
        Halloween
        Black
    End Enum

    Public Class Ribbon
        Inherits Control

        Private ReadOnly Topo As New ToolStrip()
        Private ReadOnly Abas As New TabControl()
        Private ReadOnly Orb As New ToolStripDropDownButton()
        Private Montado As Boolean

        Public ReadOnly Property Tabs As New List(Of RibbonTab)
        Public ReadOnly Property OrbDropDown As New RibbonOrbDropDown()
        Public ReadOnly Property QuickAcessToolbar As New RibbonQuickAccessToolbar()
        ''' <summary>
        ''' Minimized is only stored in this stub, unlike the real ribbon, where setting it
        ''' collapses the panels and leaves only the tab headers showing.
        ''' </summary>
        Public Property Minimized As Boolean
        Public Property OrbImage As Image
        Public Property OrbStyle As RibbonOrbStyle
        Public Property RibbonTabFont As Font
        Public Property TabsMargin As Padding
        Public Property ThemeColor As RibbonTheme

        Public Sub New()
            Dock = DockStyle.Top
            Height = 110
            Topo.GripStyle = ToolStripGripStyle.Hidden
            Topo.Items.Add(Orb)
            Abas.Dock = DockStyle.Fill
            Controls.Add(Abas)
            Controls.Add(Topo)
        End Sub

        Public Property OrbText As String
            Get
                Return Orb.Text
            End Get
            Set(value As String)
                Orb.Text = value
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' The tab pages and tool strips are built once, from the lists as they stand when the
            ' handle is first created, so tabs, panels or items added later never appear in this
            ' stub, unlike the real ribbon, which shows items added at any time.
            If Montado Then Return
            Montado = True
            For Each lista In {OrbDropDown.MenuItems, OrbDropDown.OptionItems, OrbDropDown.RecentItems}
                For Each item In lista
                    Orb.DropDownItems.Add(item.ToolItem())
                Next
            Next
            For Each item In QuickAcessToolbar.Items
                Topo.Items.Add(item.ToolItem())
            Next
            For Each aba In Tabs
                Dim pagina As New TabPage(aba.Text)
                Dim barra As New ToolStrip() With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden,
                    .LayoutStyle = ToolStripLayoutStyle.Flow, .ImageScalingSize = New Size(32, 32)}
                For Each painel In aba.Panels
                    If barra.Items.Count > 0 Then barra.Items.Add(New ToolStripSeparator())
                    For Each item In painel.Items
                        item.AddTo(barra.Items)
                    Next
                Next
                pagina.Controls.Add(barra)
                Abas.TabPages.Add(pagina)
            Next
        End Sub
    End Class

    Public Class RibbonOrbDropDown
        Inherits Control

        Public ReadOnly Property MenuItems As New List(Of RibbonItem)
        Public ReadOnly Property OptionItems As New List(Of RibbonItem)
        Public ReadOnly Property RecentItems As New List(Of RibbonItem)
        Public Property BorderRoundness As Integer
        Public Property RecentItemsCaption As String
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property Items As New List(Of RibbonItem)
    End Class

    Public Class RibbonTab
        Inherits Component

        Public ReadOnly Property Panels As New List(Of RibbonPanel)
        Public Property Text As String
    End Class

    Public Class RibbonPanel
        Inherits Component

        Public ReadOnly Property Items As New List(Of RibbonItem)
        Public Property Text As String
        Public Property ButtonMoreVisible As Boolean

        Public Property Enabled As Boolean
            Get
                Return Items.TrueForAll(Function(item) item.Enabled)
            End Get
            Set(value As Boolean)
                Items.ForEach(Sub(item) item.Enabled = value)
            End Set
        End Property
    End Class

    ''' <summary>An element of the ribbon; it shows through one tool strip item, made when first asked for.</summary>
    Public MustInherit Class RibbonItem
        Inherits Component

        Public Enum RibbonItemTextAlignment
            Left
            Center
            Right
        End Enum

        Private Item As ToolStripItem
        Private _Text As String
        Private _Image As Image
        Private _SmallImage As Image
        Private _Enabled As Boolean = True
        Private _Visible As Boolean = True
        Private _ToolTip As String

        Public Event Click As EventHandler

        Public Property DropDownArrowDirection As RibbonArrowDirection
        Public Property MaxSizeMode As RibbonElementSizeMode
        Public Property MinSizeMode As RibbonElementSizeMode
        Public Property TextAlignment As RibbonItemTextAlignment
        Public Property ToolTipImage As Image
        Public Property AltKey As String
        Public Property FlashEnabled As Boolean
        Public Property FlashImage As Image
        Public Property FlashSmallImage As Image
        Public Property MinimumSize As Size

        Protected MustOverride Function CreateToolItem() As ToolStripItem

        Friend Function ToolItem() As ToolStripItem
            If Item Is Nothing Then
                Item = CreateToolItem()
                Item.Text = _Text
                Item.Image = If(_Image, _SmallImage)
                Item.Enabled = _Enabled
                Item.Visible = _Visible
                Item.ToolTipText = _ToolTip
                If Not TypeOf Item Is ToolStripMenuItem Then Item.TextImageRelation = TextImageRelation.ImageAboveText
                AddHandler Item.Click, Sub() OnClick(EventArgs.Empty)
            End If
            Return Item
        End Function

        ''' <summary>Puts this element on a tool strip; a button list puts its buttons instead.</summary>
        Friend Overridable Sub AddTo(items As ToolStripItemCollection)
            items.Add(ToolItem())
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Public Sub PerformClick()
            If _Enabled Then OnClick(EventArgs.Empty)
        End Sub

        Public Overridable Property Text As String
            Get
                Return _Text
            End Get
            Set(value As String)
                _Text = value
                If Item IsNot Nothing Then Item.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _Image
            End Get
            Set(value As Image)
                _Image = value
                If Item IsNot Nothing Then Item.Image = If(value, _SmallImage)
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return _SmallImage
            End Get
            Set(value As Image)
                _SmallImage = value
                If Item IsNot Nothing Then Item.Image = If(_Image, value)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(value As Boolean)
                _Enabled = value
                If Item IsNot Nothing Then Item.Enabled = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                _Visible = value
                If Item IsNot Nothing Then Item.Visible = value
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _ToolTip
            End Get
            Set(value As String)
                _ToolTip = value
                If Item IsNot Nothing Then Item.ToolTipText = value
            End Set
        End Property
    End Class

    Public Class RibbonButton
        Inherits RibbonItem

        Public ReadOnly Property DropDownItems As New List(Of RibbonItem)
        Public Property DropDownResizable As Boolean
        Public Property DropDownArrowSize As Size

        Protected Overrides Function CreateToolItem() As ToolStripItem
            If DropDownItems.Count = 0 Then Return New ToolStripButton()
            Dim botao As New ToolStripSplitButton()
            For Each item In DropDownItems
                botao.DropDownItems.Add(item.ToolItem())
            Next
            AddHandler botao.ButtonClick, Sub() PerformClick()
            Return botao
        End Function
    End Class

    Public Class RibbonOrbMenuItem
        Inherits RibbonButton

        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return New ToolStripMenuItem()
        End Function
    End Class

    Public Class RibbonOrbOptionButton
        Inherits RibbonOrbMenuItem
    End Class

    Public Class RibbonOrbRecentItem
        Inherits RibbonOrbMenuItem
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem

        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return New ToolStripSeparator()
        End Function
    End Class

    Public Class RibbonLabel
        Inherits RibbonItem

        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    Public Class RibbonTextBox
        Inherits RibbonItem

        Private ReadOnly Caixa As New ToolStripTextBox() With {.AutoSize = False}

        Public Property TextBoxText As String
            Get
                Return Caixa.Text
            End Get
            Set(value As String)
                Caixa.Text = value
            End Set
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return Caixa.Width
            End Get
            Set(value As Integer)
                Caixa.Width = value
            End Set
        End Property

        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return Caixa
        End Function
    End Class

    Public Class RibbonUpDown
        Inherits RibbonTextBox
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonItem

        Private ReadOnly Caixa As New CheckBox() With {.AutoSize = True, .BackColor = Color.Transparent}

        Public Property Checked As Boolean
            Get
                Return Caixa.Checked
            End Get
            Set(value As Boolean)
                Caixa.Checked = value
            End Set
        End Property

        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return New ToolStripControlHost(Caixa)
        End Function
    End Class

    Public Class RibbonButtonList
        Inherits RibbonItem

        Public ReadOnly Property Buttons As New List(Of RibbonButton)
        Public Property ButtonsSizeMode As RibbonElementSizeMode
        Public Property FlowToBottom As Boolean
        Public Property ItemsSizeInDropwDownMode As Size
        Public Property ItemsWideInLargeMode As Integer
        Public Property ItemsWideInMediumMode As Integer

        Protected Overrides Function CreateToolItem() As ToolStripItem
            Return New ToolStripSeparator()
        End Function

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            For Each botao In Buttons
                If Not Visible Then botao.Visible = False
                items.Add(botao.ToolItem())
            Next
        End Sub
    End Class

End Namespace
