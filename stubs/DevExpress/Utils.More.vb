' Stand-in for DevExpress: the rest of DevExpress.Utils (tool tips, key shortcuts, badges, behaviours, menus) and
' DevExpress.LookAndFeel skin colours, built on System.Windows.Forms. A badge shows its text as a small label over
' the corner of its target control.
Namespace DevExpress.Utils

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    Public Enum Locations
        [Default]
        Left
        Right
    End Enum

    Public Enum GroupElementLocation
        [Default]
        AfterText
    End Enum

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys

        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ToolTipItemImageOptions
        Public Property Image As Image
    End Class

    Public Class ToolTipItemAppearance
        Inherits AppearanceObject

        Public Property Image As Image
    End Class

    Public Class ToolTipTitleItem
        Public Property Text As String = ""
        Public ReadOnly Property Appearance As New ToolTipItemAppearance
        Public ReadOnly Property ImageOptions As New ToolTipItemImageOptions
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipTitleItem)

        ''' <summary>The items' texts, one a line, as a plain tool tip shows them.</summary>
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Controls

    Public Class SnapOptions
    End Class

End Namespace

Namespace DevExpress.Utils.Menu

    ''' <summary>What an editor's or grid's MenuManager holds: a bar manager or a ribbon.</summary>
    Public Interface IDXMenuManager
    End Interface

End Namespace

Namespace DevExpress.Utils.BehaviorSource

    Public Class SnapWindowBehaviorSourceForForm
    End Class

End Namespace

Namespace DevExpress.Utils.Behaviors

    Public Class Behavior
        Protected Sub New()
        End Sub
    End Class

    ''' <summary>Holds the behaviours attached to controls.</summary>
    Public Class BehaviorManager
        Inherits DesignerComponent

        Private ReadOnly attached As New Dictionary(Of Control, Behavior())

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' Only stores the array; nothing here reads the dictionary, so a behaviour such as window
        ''' snapping has no effect, unlike DevExpress, which applies the behaviours to the target.
        ''' </summary>
        Public Sub SetBehaviors(target As Control, behaviors As Behavior())
            attached(target) = behaviors
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Behaviors.Common

    Public Class SnapWindowBehavior
        Inherits Behavior

        Public ReadOnly Property Options As Controls.SnapOptions

        Private Sub New(options As Controls.SnapOptions)
            Me.Options = options
        End Sub

        Public Shared Function Create(sourceType As Type, options As Controls.SnapOptions) As Behavior
            Return New SnapWindowBehavior(options)
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.VisualEffects

    Public Enum BadgePaintStyle
        [Default]
        Information
        Question
        Critical
    End Enum

    Public Enum TargetElementRegion
        [Default]
        Header
        Nonclient
    End Enum

    Public Class BadgeProperties
        Private ReadOnly owner As Badge
        Private textValue As String = ""
        Private locationValue As ContentAlignment? = ContentAlignment.TopRight
        Private paintStyleValue As BadgePaintStyle? = BadgePaintStyle.Default

        Friend Sub New(owner As Badge)
            Me.owner = owner
        End Sub

        ''' <summary>
        ''' Stored but never read: the label always keeps a padding of 2 pixels left and right,
        ''' where DevExpress uses this as the margin around the badge text.
        ''' </summary>
        Public Property TextMargin As Padding?

        Public Property Text As String
            Get
                Return textValue
            End Get
            Set(value As String)
                textValue = value
                owner.UpdateLabel()
            End Set
        End Property

        Public Property Location As ContentAlignment?
            Get
                Return locationValue
            End Get
            Set(value As ContentAlignment?)
                locationValue = value
                owner.UpdateLabel()
            End Set
        End Property

        Public Property PaintStyle As BadgePaintStyle?
            Get
                Return paintStyleValue
            End Get
            Set(value As BadgePaintStyle?)
                paintStyleValue = value
                owner.UpdateLabel()
            End Set
        End Property
    End Class

    ''' <summary>A small label with the badge's text over a corner of the target control.</summary>
    Public Class Badge
        Inherits Component

        Private ReadOnly label As New Label With {.AutoSize = True, .ForeColor = Color.White, .Padding = New Padding(2, 0, 2, 0), .Visible = False}
        Private targetValue As Control
        Private visibleValue As Boolean = True

        Public ReadOnly Property Properties As BadgeProperties
        Public Property TargetElementRegion As TargetElementRegion

        Public Sub New()
            Properties = New BadgeProperties(Me)
        End Sub

        Public Property TargetElement As Control
            Get
                Return targetValue
            End Get
            Set(value As Control)
                If targetValue IsNot Nothing Then
                    targetValue.Controls.Remove(label)
                    RemoveHandler targetValue.Resize, AddressOf TargetResized
                End If
                targetValue = value
                If value IsNot Nothing Then
                    value.Controls.Add(label)
                    AddHandler value.Resize, AddressOf TargetResized
                End If
                UpdateLabel()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return visibleValue
            End Get
            Set(value As Boolean)
                visibleValue = value
                UpdateLabel()
            End Set
        End Property

        Private Sub TargetResized(sender As Object, e As EventArgs)
            UpdateLabel()
        End Sub

        Friend Sub UpdateLabel()
            label.Text = Properties.Text
            label.BackColor = BackColorOf(If(Properties.PaintStyle, BadgePaintStyle.Default))
            label.Visible = visibleValue AndAlso targetValue IsNot Nothing AndAlso Properties.Text <> ""
            If targetValue Is Nothing Then Return
            Dim place = If(Properties.Location, ContentAlignment.TopRight)
            Dim size = label.PreferredSize
            Dim x = 0
            Dim y = 0
            Select Case place
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    x = (targetValue.ClientSize.Width - size.Width) \ 2
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x = targetValue.ClientSize.Width - size.Width
            End Select
            Select Case place
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y = (targetValue.ClientSize.Height - size.Height) \ 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = targetValue.ClientSize.Height - size.Height
            End Select
            label.Location = New Point(Math.Max(0, x), Math.Max(0, y))
            label.BringToFront()
        End Sub

        Private Shared Function BackColorOf(style As BadgePaintStyle) As Color
            Select Case style
                Case BadgePaintStyle.Information : Return Color.RoyalBlue
                Case BadgePaintStyle.Question : Return Color.DarkOrange
                Case Else : Return Color.Firebrick
            End Select
        End Function
    End Class

    ''' <summary>Holds a form's badges.</summary>
    Public Class AdornerUIManager
        Inherits DesignerComponent

        ''' <summary>
        ''' Adding a badge here does nothing in this stub, since a badge shows as soon as its
        ''' TargetElement is set; DevExpress shows only the badges in this list.
        ''' </summary>
        Public ReadOnly Property Elements As New List(Of Badge)
        Public Property Owner As Control

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>The skin's named colours.</summary>
    Public Class DXSkinColors

        ''' <summary>
        ''' These colours are fixed here, unlike DevExpress, where they follow the active skin.
        ''' </summary>
        Public Class ForeColors
            Public Shared ReadOnly Property Information As Color = Color.RoyalBlue
            Public Shared ReadOnly Property Question As Color = Color.DarkOrange
            Public Shared ReadOnly Property Warning As Color = Color.DarkGoldenrod
            Public Shared ReadOnly Property Critical As Color = Color.Firebrick
        End Class

        Public Class FillColors
            Public Shared ReadOnly Property Danger As Color = Color.FromArgb(192, 0, 0)
        End Class

    End Class

End Namespace
