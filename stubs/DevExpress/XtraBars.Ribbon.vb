' Stand-in for DevExpress: DevExpress.XtraBars.Ribbon, built on System.Windows.Forms. A RibbonForm is a form; a
' RibbonControl is docked at the top and shows its pages as tabs, each page's group links as tool strip buttons
' (large image above the caption). Item shortcuts are taken from the form's key strokes.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonControlStyle
        Office2013
        Office2019
    End Enum

    Public Enum RibbonControlColorScheme
        Blue
    End Enum

    Public Enum ShowPageHeadersMode
        Show
    End Enum

    Public Enum RibbonPageGroupState
        Expanded
    End Enum

    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        Private ribbonValue As RibbonControl

        Public Property AllowFormGlass As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        Public Property Ribbon As RibbonControl
            Get
                Return ribbonValue
            End Get
            Set(value As RibbonControl)
                If ribbonValue Is Nothing AndAlso value IsNot Nothing Then
                    KeyPreview = True
                    AddHandler KeyDown, AddressOf RibbonShortcut
                End If
                ribbonValue = value
            End Set
        End Property

        Private Sub RibbonShortcut(sender As Object, e As KeyEventArgs)
            If ribbonValue IsNot Nothing Then BarManager.ClickShortcut(sender, ribbonValue.Items, e)
        End Sub
    End Class

    Public Class RibbonPageGroup
        Inherits Component

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Name As String
        Public Property Text As String = ""
        Public Property CaptionButtonVisible As DefaultBoolean = DefaultBoolean.Default
        Public Property State As RibbonPageGroupState
    End Class

    Public Class RibbonPage
        Inherits Component

        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    Public Class RibbonOptionsPageCategories
        Public Property ShowCaptions As Boolean = True
    End Class

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    ''' <summary>Shows its pages as tabs; each tab holds the page's group links as buttons, groups apart.</summary>
    Public Class RibbonControl
        Inherits UserControl
        Implements ISupportInitialize, DevExpress.Utils.Menu.IDXMenuManager

        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property OptionsPageCategories As New RibbonOptionsPageCategories
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property Controller As BarAndDockingController
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' RibbonStyle and ColorScheme are stored but never read, so the ribbon looks the same for
        ''' every value, unlike DevExpress, where they change its look.
        ''' </summary>
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ColorScheme As RibbonControlColorScheme
        Public Property ShowApplicationButton As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowExpandCollapseButton As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowToolbarCustomizeItem As Boolean = True

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(tabs)
        End Sub

        ''' <summary>Gives the control (and the controls inside it) the popup menu as its context menu.</summary>
        Public Sub SetPopupContextMenu(target As Control, menu As PopupMenu)
            target.ContextMenuStrip = menu.Strip
            For Each child As Control In target.Controls
                SetPopupContextMenu(child, menu)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Builds the tabs once from the pages present now, so pages, groups or links added later
        ''' are not shown, and group captions are never drawn, unlike DevExpress, which updates the
        ''' ribbon as these change and shows each group's caption.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item In Items
                item.Ribbon = Me
            Next
            tabs.TabPages.Clear()
            Dim stripHeight = 0
            For Each page In Pages
                Dim strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .ImageScalingSize = New Size(32, 32)}
                For Each group In page.Groups
                    If strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                    For Each link In group.ItemLinks
                        If link.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                        Dim b = link.Item.CreateButton(True)
                        b.ImageScaling = ToolStripItemImageScaling.None
                        strip.Items.Add(b)
                    Next
                Next
                Dim tab As New TabPage(page.Text)
                tab.Controls.Add(strip)
                tabs.TabPages.Add(tab)
                stripHeight = Math.Max(stripHeight, strip.PreferredSize.Height)
            Next
            Height = stripHeight + Font.Height + 16
        End Sub
    End Class

    ''' <summary>The application menu's view; the screens hide the application button, so it stays hidden.</summary>
    Public Class BackstageViewControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Items As New List(Of BackstageViewTabItem)
        Public Property Controller As BarAndDockingController
        Public Property VisibleInDesignTime As Boolean

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    Public Class BackstageViewTabItem
        Inherits Component

        Public Property Caption As String = ""
        Public Property ContentControl As BackstageViewClientControl
        Public Property Name As String
    End Class

End Namespace
