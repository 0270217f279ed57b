' Stand-in for DevExpress: DevExpress.XtraEditors.Controls and DevExpress.XtraEditors.Mask, the editors' buttons,
' list items, lookup columns, masks and the enums their settings take, built on System.Windows.Forms.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>
    ''' This stub has only these five kinds; the DevExpress enum defines more, such as Plus, Minus
    ''' and Delete.
    ''' </summary>
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Clear
        Glyph
        Search
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    ''' <summary>
    ''' DevExpress also has Stretch, Zoom and the one-direction stretch modes; the stub keeps only
    ''' Clip and Squeeze.
    ''' </summary>
    Public Enum PictureSizeMode
        Clip
        Squeeze
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
        Never
    End Enum

    ''' <summary>A list of an editor's settings (buttons, items, columns): a change shows in the editors at once.</summary>
    Public Class EditorItemCollection(Of T)
        Inherits Collection(Of T)

        Friend Owner As RepositoryItem

        Public Sub AddRange(items As T())
            For Each entry In items
                Add(entry)
            Next
        End Sub

        Protected Overridable Sub Changed()
            If Owner IsNot Nothing Then Owner.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub
    End Class

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property Appearance As AppearanceObject
        Public Property AppearanceHovered As AppearanceObject
        Public Property AppearancePressed As AppearanceObject
        Public Property AppearanceDisabled As AppearanceObject
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Property ToolTipAnchor As ToolTipAnchor

        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String,
                       tag As Object, superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut
            Me.Appearance = appearance
            Me.AppearanceHovered = appearanceHovered
            Me.AppearancePressed = appearancePressed
            Me.AppearanceDisabled = appearanceDisabled
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
            Me.ToolTipAnchor = toolTipAnchor
        End Sub

        ''' <summary>What the button shows when it has no image: its caption or a sign of its kind.</summary>
        Friend ReadOnly Property DisplayText As String
            Get
                ' DevExpress paints a skin glyph for a predefined kind; this stub shows a text
                ' sign instead. Every kind other than Combo and Clear, Search and Glyph included,
                ' shows an ellipsis.
                If Not String.IsNullOrEmpty(Caption) Then Return Caption
                Select Case Kind
                    Case ButtonPredefines.Combo : Return ChrW(&H25BC)
                    Case ButtonPredefines.Clear : Return ChrW(&HD7)
                    Case Else : Return "..."
                End Select
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits EditorItemCollection(Of EditorButton)
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ComboBoxItemCollection
        Inherits EditorItemCollection(Of Object)
    End Class

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    Public Class RadioGroupItemCollection
        Inherits EditorItemCollection(Of RadioGroupItem)
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment = HorzAlignment.Default
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder = DevExpress.Data.ColumnSortOrder.None
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType,
                       formatString As String, visible As Boolean, alignment As HorzAlignment,
                       sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption)
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
            Me.SortOrder = sortOrder
            Me.AllowSort = allowSort
        End Sub
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits EditorItemCollection(Of LookUpColumnInfo)
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>
    ''' DevExpress also has other mask types, such as RegEx, Simple and Regular; the stub has only
    ''' these three.
    ''' </summary>
    Public Enum MaskType
        None
        Numeric
        DateTime
    End Enum

    Public Class MaskProperties
        Friend Owner As RepositoryItem
        Private maskTypeValue As MaskType = MaskType.None
        Private editMaskValue As String = ""

        Public Property UseMaskAsDisplayFormat As Boolean

        Public Property MaskType As MaskType
            Get
                Return maskTypeValue
            End Get
            Set(value As MaskType)
                maskTypeValue = value
                If Owner IsNot Nothing Then Owner.OnPropertiesChanged()
            End Set
        End Property

        Public Property EditMask As String
            Get
                Return editMaskValue
            End Get
            Set(value As String)
                editMaskValue = If(value, "")
                If Owner IsNot Nothing Then Owner.OnPropertiesChanged()
            End Set
        End Property
    End Class

    ''' <summary>Mask settings given by name, as the designer writes them; they go into the editor's Mask.</summary>
    Public Class MaskSettings
        Private ReadOnly mask As MaskProperties
        Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(mask As MaskProperties)
            Me.mask = mask
        End Sub

        ''' <summary>False when the settings say allowNull=False: an empty numeric editor then holds 0.</summary>
        Friend ReadOnly Property AllowNull As Boolean
            Get
                Dim signature As Object = Nothing
                If Not values.TryGetValue("MaskManagerSignature", signature) Then Return True
                Return CStr(signature).Replace(" ", "").IndexOf("allowNull=False", StringComparison.OrdinalIgnoreCase) < 0
            End Get
        End Property

        ''' <summary>
        ''' Only the mask text and the numeric manager type reach Mask here. Any other manager type
        ''' leaves MaskType unchanged, and other names are only stored, unlike DevExpress, which
        ''' applies the settings it recognises.
        ''' </summary>
        Public Sub [Set](name As String, value As Object)
            values(name) = value
            If String.Equals(name, "mask", StringComparison.OrdinalIgnoreCase) Then
                mask.EditMask = CStr(value)
            ElseIf String.Equals(name, "MaskManagerType", StringComparison.OrdinalIgnoreCase) AndAlso
                   Object.Equals(value, GetType(DevExpress.Data.Mask.NumericMaskManager)) Then
                mask.MaskType = MaskType.Numeric
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data.Mask

    ''' <summary>Names the numeric mask in MaskSettings.</summary>
    Public Class NumericMaskManager
    End Class

End Namespace

Namespace DevExpress.Data

    ''' <summary>
    ''' DevExpress also has Ascending and Descending; the stub has only None.
    ''' </summary>
    Public Enum ColumnSortOrder
        None
    End Enum

End Namespace
