' Stand-in for DevExpress: the other DevExpress.XtraBars items and controls (sub items, popup menus, standalone dock
' controls, the docking manager) and DevExpress.XtraBars.Docking2010 button panels, built on System.Windows.Forms.
' Popup menus and sub items show their links as tool strip menus; a button panel shows its buttons as buttons.
Namespace DevExpress.XtraBars

    ''' <summary>The links of a ribbon page group or a popup menu.</summary>
    Public Class BarItemLinkCollection
        Inherits List(Of LinkPersistInfo)

        Public Overloads Sub Add(item As BarItem)
            Add(New LinkPersistInfo(item))
        End Sub

        Public Overloads Sub Add(item As BarItem, beginGroup As Boolean)
            Add(New LinkPersistInfo(item, beginGroup))
        End Sub
    End Class

    Friend Module BarLinks
        ''' <summary>Adds a menu entry for each link, with a separator where a group begins.</summary>
        Friend Sub FillMenu(links As IEnumerable(Of LinkPersistInfo), target As ToolStripItemCollection)
            For Each link In links
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(link.Item.CreateMenuItem())
            Next
        End Sub
    End Module

    ''' <summary>An item that drops down its links.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New LinksInfo

        Friend Overrides Function CreateButton(Optional large As Boolean = False) As ToolStripItem
            Dim b = New ToolStripDropDownButton
            FillMenu(LinksPersistInfo, b.DropDownItems)
            Return Track(b, large)
        End Function

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim b = New ToolStripMenuItem
            FillMenu(LinksPersistInfo, b.DropDownItems)
            Return Track(b, False)
        End Function
    End Class

    ''' <summary>An item that shows its caption as a header, not clickable.</summary>
    Public Class BarHeaderItem
        Inherits BarItem

        Friend Overrides Function CreateButton(Optional large As Boolean = False) As ToolStripItem
            Return Track(New ToolStripLabel With {.Font = New Font(Control.DefaultFont, FontStyle.Bold)}, False)
        End Function

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Return CreateButton()
        End Function
    End Class

    ''' <summary>A context menu that shows its links; controls get it through RibbonControl.SetPopupContextMenu.</summary>
    Public Class PopupMenu
        Inherits DevExpress.Utils.DesignerComponent

        Friend ReadOnly Strip As New ContextMenuStrip

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Name As String
        Public Property Ribbon As Ribbon.RibbonControl

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' The menu is built once here from the links present at EndInit, so links added later are
        ''' not shown, unlike DevExpress, which shows the current links each time the menu opens.
        ''' </summary>
        Public Overrides Sub EndInit()
            Strip.Items.Clear()
            FillMenu(ItemLinks, Strip.Items)
        End Sub
    End Class

    ''' <summary>A panel where a bar docked as Standalone shows its buttons.</summary>
    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    Public Class BarManagerProperties
        Public Property AllowLinkLighting As Boolean = True
    End Class

    Public Class RibbonProperties
        Public Property ScaleGalleryItems As Boolean = True
    End Class

    ''' <summary>Holds the look shared by bars and ribbons.</summary>
    Public Class BarAndDockingController
        Inherits DevExpress.Utils.DesignerComponent

        Public ReadOnly Property PropertiesBar As New BarManagerProperties
        Public ReadOnly Property PropertiesRibbon As New RibbonProperties

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    ''' <summary>The form's dock panel manager; the screens dock no panels, so it only holds its settings.</summary>
    Public Class DockManager
        Inherits DevExpress.Utils.DesignerComponent

        Public Property Form As Control
        Public Property MenuManager As DevExpress.Utils.Menu.IDXMenuManager
        Public ReadOnly Property TopZIndexControls As New List(Of String)

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton
    End Enum

    Public Class BaseButtonEventArgs
        Inherits EventArgs

        Public ReadOnly Property Button As DevExpress.XtraEditors.ButtonPanel.IBaseButton

        Public Sub New(button As DevExpress.XtraEditors.ButtonPanel.IBaseButton)
            Me.Button = button
        End Sub
    End Class

    Public Class ButtonEventArgs
        Inherits BaseButtonEventArgs

        Public Sub New(button As DevExpress.XtraEditors.ButtonPanel.IBaseButton)
            MyBase.New(button)
        End Sub
    End Class

    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    Public Class WindowsUIButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class WindowsUIButton
        Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton

        Public ReadOnly Property Properties As New DevExpress.XtraEditors.ButtonPanel.ButtonProperties Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton.Properties
        Public ReadOnly Property ImageOptions As WindowsUIButtonImageOptions
        Public ReadOnly Property SuperTip As DevExpress.Utils.SuperToolTip

        Public Sub New(caption As String, useCaption As Boolean, imageOptions As WindowsUIButtonImageOptions, style As ButtonStyle,
                       toolTip As String, width As Integer, enabled As Boolean, superTip As DevExpress.Utils.SuperToolTip,
                       useImage As Boolean, checked As Boolean, visible As Boolean, tag As Object, groupIndex As Integer,
                       isLeft As Boolean)
            Me.ImageOptions = If(imageOptions, New WindowsUIButtonImageOptions)
            Me.SuperTip = superTip
            ' A super tip is shown only as a plain tool tip of its item texts and replaces the
            ' toolTip argument, where DevExpress shows it as a rich tool tip.
            Properties.Fill(caption, useCaption, Me.ImageOptions.Image, useImage,
                            If(superTip IsNot Nothing, superTip.ToString(), toolTip), width, enabled, checked, visible, tag,
                            groupIndex)
        End Sub
    End Class

    ''' <summary>Shows its buttons side by side and raises ButtonClick with the button clicked.</summary>
    Public Class WindowsUIButtonPanel
        Inherits Panel

        Private ReadOnly tips As New ToolTip
        Private intervalValue As Integer

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.ButtonPanel.BaseButtonCollection
        ''' <summary>
        ''' Stored but never read, so glyphs keep their own colours, unlike DevExpress, which paints
        ''' them in the foreground colour when this is on.
        ''' </summary>
        Public Property AllowGlyphSkinning As Boolean
        ''' <summary>
        ''' Stored but never read: buttons are always laid out from the left edge, unlike
        ''' DevExpress, which places them by this alignment.
        ''' </summary>
        Public Property ContentAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Event ButtonClick As ButtonEventHandler

        Public Sub New()
            Buttons.OnChanged = AddressOf ShowButtons
        End Sub

        Public Property ButtonInterval As Integer
            Get
                Return intervalValue
            End Get
            Set(value As Integer)
                intervalValue = value
                ShowButtons()
            End Set
        End Property

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            For Each c As Control In Controls
                c.Height = Math.Max(24, Height)
            Next
        End Sub

        Private Sub ShowButtons()
            Controls.Clear()
            Dim x = 0
            For Each item In Buttons
                Dim p = item.Properties
                Dim image = If(p.UseImage, p.Image, Nothing)
                Dim c As New Button With {
                    .FlatStyle = FlatStyle.Flat, .Text = If(p.UseCaption, p.Caption, ""), .Image = image,
                    .TextImageRelation = TextImageRelation.ImageBeforeText, .Tag = p.Tag, .Visible = p.Visible,
                    .Enabled = p.Enabled, .ForeColor = ForeColor, .Location = New Point(x, 0)}
                c.FlatAppearance.BorderSize = 0
                If p.Checked Then c.BackColor = SystemColors.ControlDark
                Dim textWidth = If(c.Text = "", 0, TextRenderer.MeasureText(c.Text, Font).Width + 8)
                c.Size = New Size(If(p.Width > 0, p.Width, Math.Max(24, If(image Is Nothing, 0, image.Width + 8) + textWidth)), Math.Max(24, Height))
                tips.SetToolTip(c, p.ToolTip)
                AddHandler c.Click, Sub() RaiseEvent ButtonClick(Me, New ButtonEventArgs(item))
                Controls.Add(c)
                If p.Visible Then x += c.Width + intervalValue
            Next
        End Sub
    End Class

End Namespace
