' Stand-in for DevExpress: DevExpress.XtraBars bar manager, bars and items. Bars show their linked items as
' tool strip buttons in the dock controls; item shortcuts are taken from the form's key strokes.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Top
        Bottom
        Standalone
    End Enum

    Public Enum BarCanDockStyle
        All
        Bottom
    End Enum

    Public Enum BarItemPaintStyle
        [Standard]
        CaptionGlyph
    End Enum

    Public Enum BarLinkUserDefines
        None
        PaintStyle
        Width
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys

        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As BarItem

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    Public Class BarItem
        Inherits Component

        Private enabledValue As Boolean = True
        Private visibilityValue As BarItemVisibility = BarItemVisibility.Always
        Private captionValue As String = ""
        Private hintValue As String = ""
        Friend ReadOnly Buttons As New List(Of ToolStripItem)

        Public Property Manager As BarManager
        Friend Property Ribbon As Ribbon.RibbonControl
        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property PaintStyle As BarItemPaintStyle
        ''' <summary>
        ''' ShowItemShortcut and ShortcutKeyDisplayString are stored but never read, so no shortcut
        ''' text appears beside a link, unlike DevExpress menus, which can show it.
        ''' </summary>
        Public Property ShowItemShortcut As DefaultBoolean = DefaultBoolean.Default
        Public Property ShortcutKeyDisplayString As String = ""
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public Property ItemShortcut As BarShortcut
        Public Event ItemClick As ItemClickEventHandler

        Public Property Hint As String
            Get
                Return hintValue
            End Get
            Set(value As String)
                hintValue = value
                For Each b In Buttons
                    b.ToolTipText = value
                Next
            End Set
        End Property

        Public Property Caption As String
            Get
                Return captionValue
            End Get
            Set(value As String)
                captionValue = value
                For Each b In Buttons
                    b.Text = value
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return enabledValue
            End Get
            Set(value As Boolean)
                enabledValue = value
                For Each b In Buttons
                    b.Enabled = value
                Next
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return visibilityValue
            End Get
            Set(value As BarItemVisibility)
                visibilityValue = value
                For Each b In Buttons
                    b.Visible = (value <> BarItemVisibility.Never)
                Next
            End Set
        End Property

        ''' <summary>Raises ItemClick as a click on one of the item's links does, with the ribbon or manager as sender.</summary>
        Public Sub PerformClick()
            RaiseEvent ItemClick(If(CObj(Ribbon), If(CObj(Manager), Me)), New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>A tool strip button for one link; large links (ribbon) show the large image above the caption.</summary>
        Friend Overridable Function CreateButton(Optional large As Boolean = False) As ToolStripItem
            Return Track(New ToolStripButton, large)
        End Function

        ''' <summary>A menu entry for one link in a popup menu or a sub item's drop-down.</summary>
        Friend Overridable Function CreateMenuItem() As ToolStripItem
            Return Track(New ToolStripMenuItem, False)
        End Function

        Friend Function Track(b As ToolStripItem, large As Boolean) As ToolStripItem
            b.Text = Caption
            b.Image = If(large, If(ImageOptions.LargeImage, ImageOptions.Image), ImageOptions.Image)
            ' Every link shows both image and caption whatever PaintStyle holds, whereas in
            ' DevExpress the Standard paint style on a toolbar shows only the glyph when the item
            ' has one.
            b.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            If large Then b.TextImageRelation = TextImageRelation.ImageAboveText
            b.ToolTipText = Hint
            b.Enabled = Enabled
            b.Visible = Visibility <> BarItemVisibility.Never
            b.Name = Name
            If Not TypeOf b Is ToolStripDropDownButton Then AddHandler b.Click, Sub() PerformClick()
            Buttons.Add(b)
            Return b
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            ' The user-defines value and the paint style are ignored here; only the item is kept.
            Me.Item = item
        End Sub

        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean,
                       visible As Boolean, recent As Boolean, width As Integer, tag As Object, paintStyle As BarItemPaintStyle)
            ' Only the item is kept: caption, beginGroup, visible, width, tag and paint style are
            ' dropped, so BeginGroup stays False and no separator is drawn, unlike DevExpress,
            ' which keeps these link settings.
            Me.Item = item
        End Sub
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        ''' <summary>
        ''' None of these options is read when the strip is built, so they change nothing on screen
        ''' here, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Property Manager As BarManager

        Friend Function CreateStrip() As ToolStrip
            Dim strip As New ToolStrip With {.Dock = System.Windows.Forms.DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .Text = Text}
            For Each link In LinksPersistInfo
                If link.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                strip.Items.Add(link.Item.CreateButton())
            Next
            Return strip
        End Function
    End Class

    Public Class BarDockControl
        Inherits Panel

        Public Property Manager As BarManager
    End Class

    Public Class BarManager
        Inherits DesignerComponent
        Implements DevExpress.Utils.Menu.IDXMenuManager

        Private formValue As Control

        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public Property DockManager As Docking.DockManager

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Form As Control
            Get
                Return formValue
            End Get
            Set(value As Control)
                formValue = value
                Dim f = TryCast(value, System.Windows.Forms.Form)
                If f IsNot Nothing Then
                    f.KeyPreview = True
                    AddHandler f.KeyDown, AddressOf FormKeyDown
                End If
            End Set
        End Property

        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            ClickShortcut(sender, Items, e)
        End Sub

        ''' <summary>Clicks the first enabled, shown item whose shortcut is the pressed key.</summary>
        Friend Shared Sub ClickShortcut(form As Object, items As IEnumerable(Of BarItem), e As KeyEventArgs)
            ' Escape in an open drop-down closes the drop-down, not the screen.
            Dim active = TryCast(form, ContainerControl)?.ActiveControl
            While TypeOf active Is ContainerControl AndAlso DirectCast(active, ContainerControl).ActiveControl IsNot Nothing
                active = DirectCast(active, ContainerControl).ActiveControl
            End While
            If e.KeyData = Keys.Escape AndAlso TypeOf active Is ComboBox AndAlso DirectCast(active, ComboBox).DroppedDown Then Return
            For Each item In items
                If item.ItemShortcut IsNot Nothing AndAlso item.ItemShortcut.Key = e.KeyData AndAlso item.Enabled AndAlso item.Visibility <> BarItemVisibility.Never Then
                    e.Handled = True
                    item.PerformClick()
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>Puts each bar's buttons into the dock control on its side, or into its standalone dock control.</summary>
        Public Overrides Sub EndInit()
            For Each item In Items
                item.Manager = Me
            Next
            For Each b In Bars
                b.Manager = Me
                Dim side = DockSideOf(b.DockStyle)
                Dim host As BarDockControl
                If b.DockStyle = BarDockStyle.Standalone Then
                    host = If(b.StandaloneBarDockControl, DockControls.OfType(Of StandaloneBarDockControl).FirstOrDefault())
                Else
                    host = DockControls.FirstOrDefault(Function(d) d.Dock = side AndAlso Not TypeOf d Is StandaloneBarDockControl)
                End If
                If host Is Nothing Then Continue For
                Dim strip = b.CreateStrip()
                ' Each strip is docked to fill its host, and DockRow and DockCol are never read,
                ' so bars that share a side are placed on top of one another, unlike DevExpress,
                ' which lays them out by row and column.
                host.Controls.Add(strip)
                If side = DockStyle.Top OrElse side = DockStyle.Bottom Then host.Height = Math.Max(host.Height, strip.PreferredSize.Height)
            Next
        End Sub

        Private Shared Function DockSideOf(style As BarDockStyle) As DockStyle
            Select Case style
                Case BarDockStyle.Bottom : Return DockStyle.Bottom
                Case Else : Return DockStyle.Top
            End Select
        End Function
    End Class

End Namespace
