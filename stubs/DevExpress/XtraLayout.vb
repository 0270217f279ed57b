' Stand-in for DevExpress: DevExpress.XtraLayout, built on System.Windows.Forms. A LayoutControl is a container
' whose Root group places the child controls: an ordinary group puts its items at their designer Location/Size
' (the items on the right and bottom edges take up the room the control has beyond the designer's), a Table group
' puts them into the cells of its row and column definitions, a tabbed group shows its pages as tabs. An item's
' caption is a label beside its control; items that are hidden (Visibility Never, a collapsed group, a tab page
' not selected) hide their control and caption; disabled items disable them.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Structure Padding
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer

        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub

        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Friend Function Deflate(r As Rectangle) As Rectangle
            Return New Rectangle(r.X + Left, r.Y + Top, Math.Max(0, r.Width - Left - Right), Math.Max(0, r.Height - Top - Bottom))
        End Function
    End Structure

    Public Enum LayoutVisibility
        Always
        Never
    End Enum

    Public Enum LayoutMode
        Regular
        Table
    End Enum

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum

    Public Enum SizeConstraintsType
        [Default]
        Custom
    End Enum

    Public Class RowDefinition
        Public Property Height As Double
        Public Property SizeType As SizeType = SizeType.Absolute
    End Class

    Public Class ColumnDefinition
        Public Property Width As Double
        Public Property SizeType As SizeType = SizeType.Absolute
    End Class

    Public Class OptionsTableLayoutGroup
        Public ReadOnly Property RowDefinitions As New List(Of RowDefinition)
        Public ReadOnly Property ColumnDefinitions As New List(Of ColumnDefinition)
    End Class

    Public Class OptionsTableLayoutItem
        Public Property RowIndex As Integer
        Public Property ColumnIndex As Integer
        Public Property RowSpan As Integer = 1
        Public Property ColumnSpan As Integer = 1
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class

    ''' <summary>The items of a group (or the pages of a tabbed group); each added item learns its parent.</summary>
    Public Class LayoutItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)

        Private ReadOnly owner As BaseLayoutItem

        Friend Sub New(owner As BaseLayoutItem)
            Me.owner = owner
        End Sub

        Public Sub AddRange(items As IEnumerable(Of BaseLayoutItem))
            For Each entry In items
                Add(entry)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, newItem As BaseLayoutItem)
            MyBase.InsertItem(index, newItem)
            newItem.ParentItem = owner
            owner.Changed()
        End Sub
    End Class

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private textValue As String = ""
        Private visibilityValue As LayoutVisibility = LayoutVisibility.Always
        Private enabledValue As Boolean = True
        Private textVisibleValue As Boolean = True

        Friend ParentItem As BaseLayoutItem
        Friend LayoutOwner As LayoutControl

        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property MaxSize As Size
        Public Property MinSize As Size
        ''' <summary>
        ''' MinSize, MaxSize and SizeConstraintsType are stored but never read when items are
        ''' placed. The public layout control keeps an item within MinSize and MaxSize when
        ''' SizeConstraintsType is Custom.
        ''' </summary>
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property AllowHotTrack As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public ReadOnly Property OptionsTableLayoutItem As New OptionsTableLayoutItem
        Public Property Padding As Padding = New Padding(2)

        Public Property Text As String
            Get
                Return textValue
            End Get
            Set(value As String)
                textValue = If(value, "")
                Changed()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return textVisibleValue
            End Get
            Set(value As Boolean)
                textVisibleValue = value
                Changed()
            End Set
        End Property

        Public Property Visibility As LayoutVisibility
            Get
                Return visibilityValue
            End Get
            Set(value As LayoutVisibility)
                visibilityValue = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return enabledValue
            End Get
            Set(value As Boolean)
                enabledValue = value
                Changed()
            End Set
        End Property

        ''' <summary>The layout control whose Root this item is under, if any.</summary>
        Friend ReadOnly Property Owner As LayoutControl
            Get
                Dim item = Me
                While item.ParentItem IsNot Nothing
                    item = item.ParentItem
                End While
                Return item.LayoutOwner
            End Get
        End Property

        ''' <summary>Lays the owner out again after a change made at run time.</summary>
        Friend Sub Changed()
            Dim o = Owner
            If o IsNot Nothing Then o.ArrangeItems()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Places this item (and what it holds) in the given rectangle of the owner.</summary>
        Friend MustOverride Sub Arrange(owner As LayoutControl, bounds As Rectangle, shown As Boolean, enabled As Boolean)
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private controlValue As Control
        Private captionLabel As Label
        Private shownApplied As Boolean? = Nothing
        Private enabledApplied As Boolean = True

        Public Property TextLocation As Locations
        Public Property TextToControlDistance As Integer = 5
        Public Property TextAlignMode As TextAlignModeItem
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject

        Public Property Control As Control
            Get
                Return controlValue
            End Get
            Set(value As Control)
                controlValue = value
                ' A control whose item is hidden stays hidden, whatever the screen sets on it.
                If value IsNot Nothing Then AddHandler value.VisibleChanged, Sub(s, e) If shownApplied = False Then value.Visible = False
                Changed()
            End Set
        End Property

        Friend Overrides Sub Arrange(owner As LayoutControl, bounds As Rectangle, shown As Boolean, enabled As Boolean)
            Dim inner = Padding.Deflate(bounds)
            Dim controlBounds = inner
            Dim hasCaption = TextVisible AndAlso Text <> ""
            If hasCaption Then
                If captionLabel Is Nothing Then
                    captionLabel = New Label With {.AutoSize = False, .AutoEllipsis = True, .BackColor = Color.Transparent}
                    owner.Controls.Add(captionLabel)
                    captionLabel.BringToFront()
                End If
                captionLabel.Text = Text
                If AppearanceItemCaption.Options.UseForeColor Then captionLabel.ForeColor = AppearanceItemCaption.ForeColor
                If AppearanceItemCaption.Options.UseFont AndAlso AppearanceItemCaption.Font IsNot Nothing Then captionLabel.Font = AppearanceItemCaption.Font
                Dim measured = TextRenderer.MeasureText(Text, captionLabel.Font)
                Dim width = If(TextAlignMode = TextAlignModeItem.AutoSize OrElse TextSize.Width <= 0, measured.Width, TextSize.Width)
                ' A caption that would leave the control less than a third of the item is cut to its text.
                If inner.Width - width - TextToControlDistance < inner.Width \ 3 Then width = Math.Min(width, measured.Width)
                Dim top = AppearanceItemCaption.TextOptions.VAlignment = VertAlignment.Top
                Select Case TextLocation.ToString()
                    Case "Top"
                        captionLabel.Bounds = New Rectangle(inner.X, inner.Y, inner.Width, measured.Height)
                        controlBounds = New Rectangle(inner.X, inner.Y + measured.Height + TextToControlDistance, inner.Width, Math.Max(0, inner.Height - measured.Height - TextToControlDistance))
                        top = True
                    Case "Right"
                        ' The caption follows the control, which may stop short at its MaximumSize.
                        Dim controlWidth = Math.Max(0, inner.Width - width - TextToControlDistance)
                        If controlValue IsNot Nothing AndAlso controlValue.MaximumSize.Width > 0 Then controlWidth = Math.Min(controlWidth, controlValue.MaximumSize.Width)
                        captionLabel.Bounds = New Rectangle(inner.X + controlWidth + TextToControlDistance, inner.Y, width, inner.Height)
                        controlBounds = New Rectangle(inner.X, inner.Y, controlWidth, inner.Height)
                    ' Every TextLocation other than Top and Right, Bottom included, puts the
                    ' caption at the left here. The public control places a Bottom caption under
                    ' its control.
                    Case Else
                        captionLabel.Bounds = New Rectangle(inner.X, inner.Y, width, inner.Height)
                        controlBounds = New Rectangle(inner.X + width + TextToControlDistance, inner.Y, Math.Max(0, inner.Width - width - TextToControlDistance), inner.Height)
                End Select
                captionLabel.TextAlign = If(top, ContentAlignment.TopLeft, ContentAlignment.MiddleLeft)
                captionLabel.Visible = shown
                captionLabel.Enabled = enabled
            ElseIf captionLabel IsNot Nothing Then
                captionLabel.Visible = False
            End If
            If controlValue Is Nothing Then Return
            If shown Then controlValue.Bounds = controlBounds
            ' Visible and Enabled are applied only when the item's state changes, so that what the screen sets on
            ' the control of a shown item stays.
            If shownApplied.HasValue Then
                If shown <> shownApplied.Value Then
                    shownApplied = shown
                    controlValue.Visible = shown
                End If
            ElseIf Not shown Then
                controlValue.Visible = False
                shownApplied = False
            ElseIf owner.Visible Then
                ' On screen the item decides: a control the designer left hidden shows with its item.
                If Not controlValue.Visible Then controlValue.Visible = True
                shownApplied = True
            End If
            If enabled <> enabledApplied Then
                controlValue.Enabled = enabled
                enabledApplied = enabled
            End If
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem

        Friend Overrides Sub Arrange(owner As LayoutControl, bounds As Rectangle, shown As Boolean, enabled As Boolean)
        End Sub
    End Class

    Public Class LayoutGroupCaptionImageOptions
        Public Property Image As Image
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Private Const CaptionHeight As Integer = 22
        Private expandedValue As Boolean = True
        Private layoutModeValue As LayoutMode = LayoutMode.Regular

        Public ReadOnly Property Items As LayoutItemCollection
        Public ReadOnly Property OptionsTableLayoutGroup As New OptionsTableLayoutGroup
        Public ReadOnly Property CaptionImageOptions As New LayoutGroupCaptionImageOptions
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default
        ''' <summary>
        ''' No expand button is drawn here, so a group collapses only when code sets Expanded. The
        ''' public group shows a button in its caption that lets the user collapse and expand it.
        ''' </summary>
        Public Property ExpandButtonVisible As Boolean

        Public Sub New()
            Items = New LayoutItemCollection(Me)
            Padding = New Padding(4)
        End Sub

        Public Property LayoutMode As LayoutMode
            Get
                Return layoutModeValue
            End Get
            Set(value As LayoutMode)
                layoutModeValue = value
                Changed()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return expandedValue
            End Get
            Set(value As Boolean)
                expandedValue = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Arrange(owner As LayoutControl, bounds As Rectangle, shown As Boolean, enabled As Boolean)
            Dim content = bounds
            ' A tab page is drawn by its tabbed group; the root and borderless groups draw nothing.
            If GroupBordersVisible AndAlso ParentItem IsNot Nothing AndAlso TypeOf ParentItem IsNot TabbedControlGroup Then
                If shown Then owner.AddFrame(bounds, If(TextVisible, Text, Nothing), If(TextVisible, CaptionImageOptions.Image, Nothing))
                Dim header = If(TextVisible, CaptionHeight, 1)
                content = New Rectangle(bounds.X + 1, bounds.Y + header, Math.Max(0, bounds.Width - 2), Math.Max(0, bounds.Height - header - 1))
            End If
            content = Padding.Deflate(content)
            Dim childrenShown = shown AndAlso expandedValue
            If layoutModeValue = LayoutMode.Table Then
                Dim cols = Spans(OptionsTableLayoutGroup.ColumnDefinitions.Select(Function(c) Tuple.Create(c.SizeType, c.Width)).ToList(), content.Width)
                Dim rows = Spans(OptionsTableLayoutGroup.RowDefinitions.Select(Function(r) Tuple.Create(r.SizeType, r.Height)).ToList(), content.Height)
                For Each item In Items
                    Dim o = item.OptionsTableLayoutItem
                    Dim x = content.X + cols.Take(o.ColumnIndex).Sum()
                    Dim y = content.Y + rows.Take(o.RowIndex).Sum()
                    Dim w = cols.Skip(o.ColumnIndex).Take(Math.Max(1, o.ColumnSpan)).Sum()
                    Dim h = rows.Skip(o.RowIndex).Take(Math.Max(1, o.RowSpan)).Sum()
                    item.Arrange(owner, New Rectangle(x, y, w, h), childrenShown AndAlso item.Visibility <> LayoutVisibility.Never, enabled AndAlso item.Enabled)
                Next
            Else
                Dim designRight = 0, designBottom = 0
                For Each item In Items
                    designRight = Math.Max(designRight, item.Location.X + item.Size.Width)
                    designBottom = Math.Max(designBottom, item.Location.Y + item.Size.Height)
                Next
                For Each item In Items
                    Dim w = item.Size.Width, h = item.Size.Height
                    If item.Location.X + w = designRight Then w = Math.Max(0, w + content.Width - designRight)
                    ' Single-line items keep their height; groups and tall items take the extra height.
                    If item.Location.Y + h = designBottom AndAlso (TypeOf item IsNot LayoutControlItem OrElse h > 40) Then h = Math.Max(0, h + content.Height - designBottom)
                    item.Arrange(owner, New Rectangle(content.X + item.Location.X, content.Y + item.Location.Y, w, h), childrenShown AndAlso item.Visibility <> LayoutVisibility.Never, enabled AndAlso item.Enabled)
                Next
            End If
        End Sub

        ''' <summary>Sizes of table rows or columns: absolute ones as given, percent ones share what is left.</summary>
        Private Shared Function Spans(defs As List(Of Tuple(Of SizeType, Double)), total As Integer) As List(Of Integer)
            Dim fixedSum = defs.Where(Function(d) d.Item1 <> SizeType.Percent).Sum(Function(d) d.Item2)
            Dim percentSum = defs.Where(Function(d) d.Item1 = SizeType.Percent).Sum(Function(d) d.Item2)
            Dim rest = Math.Max(0, total - fixedSum)
            Return defs.Select(Function(d) CInt(If(d.Item1 = SizeType.Percent, If(percentSum > 0, rest * d.Item2 / percentSum, 0), d.Item2))).ToList()
        End Function
    End Class

    Public Class TabbedControlGroup
        Inherits BaseLayoutItem

        Private Const HeaderHeight As Integer = 26
        Private selectedValue As LayoutControlGroup
        Private header As TabControl
        Private syncing As Boolean

        Public ReadOnly Property TabPages As LayoutItemCollection
        Public Property HeaderAutoFill As DefaultBoolean = DefaultBoolean.Default

        Public Sub New()
            TabPages = New LayoutItemCollection(Me)
        End Sub

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return If(selectedValue, TryCast(TabPages.FirstOrDefault(), LayoutControlGroup))
            End Get
            Set(value As LayoutControlGroup)
                selectedValue = value
                Changed()
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TryCast(TabPages(value), LayoutControlGroup)
            End Set
        End Property

        Friend Overrides Sub Arrange(owner As LayoutControl, bounds As Rectangle, shown As Boolean, enabled As Boolean)
            If header Is Nothing Then
                header = New TabControl
                AddHandler header.SelectedIndexChanged,
                    Sub()
                        If Not syncing Then SelectedTabPageIndex = header.SelectedIndex
                    End Sub
                owner.Controls.Add(header)
                header.SendToBack()
            End If
            syncing = True
            While header.TabPages.Count > TabPages.Count
                header.TabPages.RemoveAt(header.TabPages.Count - 1)
            End While
            For i = 0 To TabPages.Count - 1
                If i >= header.TabPages.Count Then header.TabPages.Add(New TabPage)
                header.TabPages(i).Text = TabPages(i).Text
            Next
            If SelectedTabPageIndex >= 0 AndAlso header.SelectedIndex <> SelectedTabPageIndex Then header.SelectedIndex = SelectedTabPageIndex
            syncing = False
            header.Bounds = bounds
            header.Visible = shown
            header.Enabled = enabled
            Dim content = Padding.Deflate(New Rectangle(bounds.X + 1, bounds.Y + HeaderHeight, Math.Max(0, bounds.Width - 2), Math.Max(0, bounds.Height - HeaderHeight - 1)))
            Dim selected = SelectedTabPage
            For Each page In TabPages
                page.Arrange(owner, content, shown AndAlso page Is selected AndAlso page.Visibility <> LayoutVisibility.Never, enabled AndAlso page.Enabled)
            Next
        End Sub
    End Class

    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Nothing is laid out until Root is assigned, because rootValue starts as Nothing. The
        ''' public LayoutControl creates its root group itself.
        ''' </summary>
        Private rootValue As LayoutControlGroup
        Private initializing As Boolean
        Private arranging As Boolean
        Private ReadOnly frames As New List(Of Tuple(Of Rectangle, String, Image))
        Private captionFont As Font

        ''' <summary>
        ''' These options are only stored; this stub has no customization form. The public control
        ''' lets the user rearrange items at run time through one.
        ''' </summary>
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Public Property Root As LayoutControlGroup
            Get
                Return rootValue
            End Get
            Set(value As LayoutControlGroup)
                rootValue = value
                If value IsNot Nothing Then value.LayoutOwner = Me
                ArrangeItems()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            ArrangeItems()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            ArrangeItems()
        End Sub

        ''' <summary>Places every item of the root group in the control's client area.</summary>
        Friend Sub ArrangeItems()
            If initializing OrElse arranging OrElse rootValue Is Nothing Then Return
            arranging = True
            Try
                frames.Clear()
                rootValue.Arrange(Me, ClientRectangle, rootValue.Visibility <> LayoutVisibility.Never, rootValue.Enabled)
            Finally
                arranging = False
            End Try
            Invalidate()
        End Sub

        Friend Sub AddFrame(bounds As Rectangle, caption As String, image As Image)
            frames.Add(Tuple.Create(bounds, caption, image))
        End Sub

        ''' <summary>Draws the border and caption bar of each bordered group.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each f In frames
                Dim r = f.Item1
                If r.Width < 2 OrElse r.Height < 2 Then Continue For
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                If f.Item2 Is Nothing Then Continue For
                Dim bar As New Rectangle(r.X + 1, r.Y + 1, r.Width - 2, 20)
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, bar)
                Dim x = bar.X + 4
                If f.Item3 IsNot Nothing Then
                    e.Graphics.DrawImage(f.Item3, x, bar.Y + 2, 16, 16)
                    x += 20
                End If
                If captionFont Is Nothing Then captionFont = New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, f.Item2, captionFont, New Rectangle(x, bar.Y, bar.Right - x, bar.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class

End Namespace
