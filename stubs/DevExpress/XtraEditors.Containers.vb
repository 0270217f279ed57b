' Stand-in for DevExpress: the container controls of DevExpress.XtraEditors (GroupControl, PanelControl,
' SplitContainerControl, SeparatorControl) and the header buttons of a GroupControl, built on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraEditors.ButtonPanel

    ''' <summary>What a panel button carries: its caption, image, state, tag and group.</summary>
    Public Class ButtonProperties
        Public Property Caption As String = ""
        Public Property UseCaption As Boolean = True
        Public Property Image As Image
        Public Property UseImage As Boolean = True
        Public Property ToolTip As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Checked As Boolean
        Public Property Tag As Object
        Public Property GroupIndex As Integer = -1

        ''' <summary>Takes the values a button's constructor is given.</summary>
        Friend Sub Fill(caption As String, useCaption As Boolean, image As Image, useImage As Boolean, toolTip As String,
                        width As Integer, enabled As Boolean, checked As Boolean, visible As Boolean, tag As Object,
                        groupIndex As Integer)
            Me.Caption = caption
            Me.UseCaption = useCaption
            Me.Image = image
            Me.UseImage = useImage
            Me.ToolTip = toolTip
            Me.Width = width
            Me.Enabled = enabled
            Me.Checked = checked
            Me.Visible = visible
            Me.Tag = tag
            Me.GroupIndex = groupIndex
        End Sub
    End Class

    Public Interface IBaseButton
        ReadOnly Property Properties As ButtonProperties
    End Interface

    ''' <summary>Buttons of a panel or a group's header; the owner is told when buttons are added.</summary>
    Public Class BaseButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of IBaseButton)

        Friend OnChanged As Action

        Public Sub AddRange(buttons As IEnumerable(Of IBaseButton))
            For Each b In buttons
                Add(b)
            Next
        End Sub

        ''' <summary>
        ''' Only additions rebuild the header buttons; removing a button, clearing the collection,
        ''' or changing a button's properties later leaves the drawn buttons unchanged, unlike
        ''' DevExpress, which refreshes the header.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, newItem As IBaseButton)
            MyBase.InsertItem(index, newItem)
            If OnChanged IsNot Nothing Then OnChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl

    Public Class ButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class GroupBoxButton
        Implements IBaseButton

        Public ReadOnly Property Properties As New ButtonProperties Implements IBaseButton.Properties

        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions,
                       style As DevExpress.XtraBars.Docking2010.ButtonStyle, toolTip As String, width As Integer,
                       enabled As Boolean, superTip As SuperToolTip, useImage As Boolean, checked As Boolean,
                       visible As Boolean, tag As Object, groupIndex As Integer)
            ' The style and superTip arguments are dropped, so no super tip appears on hover,
            ' unlike DevExpress.
            Properties.Fill(caption, useCaption, If(imageOptions IsNot Nothing, imageOptions.Image, Nothing), useImage, toolTip,
                            width, enabled, checked, visible, tag, groupIndex)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class GroupCaptionImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A bordered container with a caption bar; its header buttons raise CustomButtonClick.</summary>
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 24
        Private ReadOnly headerButtons As New List(Of Button)

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions
        Public ReadOnly Property CustomHeaderButtons As New BaseButtonCollection
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Event CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs)

        Public Sub New()
            Padding = New System.Windows.Forms.Padding(2, HeaderHeight + 1, 2, 2)
            CustomHeaderButtons.OnChanged = AddressOf MakeHeaderButtons
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Private Function CaptionFont() As Font
            Return If(AppearanceCaption.Options.UseFont AndAlso AppearanceCaption.Font IsNot Nothing, AppearanceCaption.Font, Font)
        End Function

        Private Sub MakeHeaderButtons()
            For Each b In headerButtons
                Controls.Remove(b)
                b.Dispose()
            Next
            headerButtons.Clear()
            For Each item In CustomHeaderButtons
                Dim p = item.Properties
                ' ToolTip, Checked and GroupIndex are not applied to the header button, so it
                ' shows no tooltip and does not toggle as a check button, unlike DevExpress.
                Dim b As New Button With {.Text = If(p.UseCaption, p.Caption, ""), .Enabled = p.Enabled, .Visible = p.Visible,
                    .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Height = HeaderHeight - 4,
                    .FlatStyle = FlatStyle.Flat, .TextImageRelation = TextImageRelation.ImageBeforeText}
                If p.UseImage AndAlso p.Image IsNot Nothing Then b.Image = New Bitmap(p.Image, 16, 16)
                AddHandler b.Click, Sub() RaiseEvent CustomButtonClick(Me, New DevExpress.XtraBars.Docking2010.BaseButtonEventArgs(item))
                headerButtons.Add(b)
                Controls.Add(b)
            Next
            PerformLayout()
        End Sub

        ''' <summary>Puts the header buttons after the caption text.</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            ' CustomHeaderButtonsLocation is never read; buttons always follow the caption text,
            ' whereas DevExpress places them according to that setting.
            Dim x = 6 + If(CaptionImageOptions.Image IsNot Nothing, 20, 0) + TextRenderer.MeasureText(Text, CaptionFont()).Width + 8
            For Each b In headerButtons
                b.Location = New Point(x, 2)
                x += b.Width + 4
            Next
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            PerformLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, 0, 0, r.Width, HeaderHeight)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, r.Width - 1, r.Height - 1)
            Dim x = 6
            If CaptionImageOptions.Image IsNot Nothing Then
                e.Graphics.DrawImage(CaptionImageOptions.Image, x, (HeaderHeight - 16) \ 2, 16, 16)
                x += 20
            End If
            Dim captionColor = If(AppearanceCaption.Options.UseForeColor, AppearanceCaption.ForeColor, ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont(), New Rectangle(x, 0, Math.Max(0, r.Width - x), HeaderHeight), captionColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Only the back colour of Appearance is used, and only once at EndInit; later changes
            ' to Appearance have no effect, unlike DevExpress.
            If Appearance.Options.UseBackColor Then BackColor = Appearance.BackColor
            PerformLayout()
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private borderStyleValue As DevExpress.XtraEditors.Controls.BorderStyles

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return borderStyleValue
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                borderStyleValue = value
                ' Every style except NoBorder maps to a single flat line, so the different
                ' DevExpress border looks all appear the same here.
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Appearance.Options.UseBackColor Then BackColor = Appearance.BackColor
        End Sub
    End Class

    ''' <summary>One side of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Two panels with a movable splitter between them: side by side when Horizontal, else one above the
    ''' other. SplitterPosition is the size of Panel1; Panel1 keeps it when the control is resized.</summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly split As New SplitContainer With {.Dock = DockStyle.Fill, .FixedPanel = FixedPanel.Panel1}
        Private positionValue As Integer = -1
        Private applying As Boolean

        Public ReadOnly Property Panel1 As New SplitGroupPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Panel2 As New SplitGroupPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            split.Panel1.Controls.Add(Panel1)
            split.Panel2.Controls.Add(Panel2)
            Controls.Add(split)
            AddHandler split.SplitterMoved,
                Sub()
                    If Not applying Then positionValue = split.SplitterDistance
                End Sub
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return split.Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                split.Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
                ApplyPosition()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return If(positionValue >= 0, positionValue, split.SplitterDistance)
            End Get
            Set(value As Integer)
                positionValue = value
                ApplyPosition()
            End Set
        End Property

        ''' <summary>Sets the splitter where it was asked for, once the control is large enough to hold it.</summary>
        Private Sub ApplyPosition()
            If positionValue < 0 Then Return
            Dim room = If(split.Orientation = Orientation.Vertical, split.Width, split.Height) - split.SplitterWidth
            If positionValue < room AndAlso split.SplitterDistance <> positionValue Then
                applying = True
                Try
                    split.SplitterDistance = positionValue
                Finally
                    applying = False
                End Try
            End If
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplyPosition()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyPosition()
        End Sub
    End Class

    ''' <summary>A thin horizontal line across the middle of the control.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height \ 2, Width, Height \ 2)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
