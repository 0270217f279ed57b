' Stand-in for DevExpress: DevExpress.XtraEditors.Repository, the editors' settings (an editor's Properties).
' An editor and the in-place editors a grid makes with CreateEditor share one item: its buttons, items, data
' source, formats and events. A change to the settings shows in every editor that uses them.
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private loading As Integer
        Private readOnlyValue As Boolean
        Private borderStyleValue As BorderStyles = BorderStyles.Default
        Friend ReadOnly Owners As New List(Of BaseEdit)

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject

        Public Property [ReadOnly] As Boolean
            Get
                Return readOnlyValue
            End Get
            Set(value As Boolean)
                readOnlyValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return borderStyleValue
            End Get
            Set(value As BorderStyles)
                borderStyleValue = value
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>True between BeginInit and EndInit: the editors raise no events then.</summary>
        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return loading > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            loading += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If loading > 0 Then loading -= 1
            OnPropertiesChanged()
        End Sub

        ''' <summary>Has the editors that use these settings take them again.</summary>
        Friend Sub OnPropertiesChanged()
            For Each editor In Owners.ToList()
                editor.PropertiesChanged()
            Next
        End Sub

        ''' <summary>Makes an editor of this kind that uses these settings, as a grid does for a cell.</summary>
        Public Function CreateEditor() As BaseEdit
            Dim editor = NewEditor()
            editor.SetProperties(Me)
            Return editor
        End Function

        Friend Overridable Function NewEditor() As BaseEdit
            Return New TextEdit
        End Function

        ''' <summary>The text an editor with these settings shows for a value.</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return ""
            Return editValue.ToString()
        End Function

        ''' <summary>Whether two editor values are the same; "5" and 5 are, as keys of a list often come as text.</summary>
        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(Convert.ToString(a, CultureInfo.InvariantCulture).Trim(),
                                 Convert.ToString(b, CultureInfo.InvariantCulture).Trim(), StringComparison.Ordinal)
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private maxLengthValue As Integer
        Private characterCasingValue As CharacterCasing = CharacterCasing.Normal

        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property MaskSettings As MaskSettings
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property NullText As String = ""
        Public Property BeepOnError As Boolean

        Public Sub New()
            Mask.Owner = Me
            MaskSettings = New MaskSettings(Mask)
        End Sub

        Public Property MaxLength As Integer
            Get
                Return maxLengthValue
            End Get
            Set(value As Integer)
                maxLengthValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return characterCasingValue
            End Get
            Set(value As CharacterCasing)
                characterCasingValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Friend Overrides Function NewEditor() As BaseEdit
            Return New TextEdit
        End Function

        Friend Overridable ReadOnly Property IsNumeric As Boolean
            Get
                Return Mask.MaskType = MaskType.Numeric
            End Get
        End Property

        Friend Overridable ReadOnly Property IsDate As Boolean
            Get
                Return Mask.MaskType = MaskType.DateTime
            End Get
        End Property

        ''' <summary>The format a value is shown with: the mask when it is the display format, else DisplayFormat.</summary>
        Friend Overridable Function ValueFormat() As String
            If Mask.MaskType <> MaskType.None AndAlso Mask.EditMask <> "" AndAlso (Mask.UseMaskAsDisplayFormat OrElse DisplayFormat.FormatString = "") Then
                Return Mask.EditMask
            End If
            If DisplayFormat.FormatType <> FormatType.None Then Return DisplayFormat.FormatString
            Return ""
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            Return FormatValue(editValue)
        End Function

        Friend Function FormatValue(value As Object) As String
            ' Nothing and DBNull always show as an empty string in this stub, and NullText is
            ' never read. In DevExpress, an editor shows its NullText for a null value.
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If IsNumeric AndAlso TypeOf value Is String Then
                Dim number = ParseNumber(CStr(value))
                If number Is Nothing Then Return CStr(value)
                value = number
            ElseIf IsDate AndAlso TypeOf value Is String Then
                Dim d = ParseDate(CStr(value))
                If d Is Nothing Then Return CStr(value)
                value = d
            End If
            Dim format = ValueFormat()
            Dim formattable = TryCast(value, IFormattable)
            If format = "" OrElse formattable Is Nothing Then Return Convert.ToString(value, CultureInfo.CurrentCulture)
            If format.Contains("{0") Then Return String.Format(CultureInfo.CurrentCulture, format, value)
            Return formattable.ToString(format, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The value that typed text stands for: a Decimal under a numeric mask, a Date under a date mask,
        ''' else the text itself.</summary>
        Friend Overridable Function ParseText(text As String) As Object
            If IsNumeric Then
                If text.Trim() = "" Then Return If(MaskSettings.AllowNull, Nothing, CObj(0D))
                Return ParseNumber(text)
            End If
            If IsDate Then Return ParseDate(text)
            Return text
        End Function

        Friend Shared Function ParseNumber(text As String) As Object
            Dim culture = CultureInfo.CurrentCulture
            Dim number As Decimal
            If Decimal.TryParse(text, NumberStyles.Number, culture, number) Then Return number
            Dim decimalSeparator = culture.NumberFormat.NumberDecimalSeparator
            Dim kept As New Text.StringBuilder
            For Each c In text
                If Char.IsDigit(c) OrElse c = "-"c OrElse decimalSeparator.Contains(c) Then kept.Append(c)
            Next
            If Decimal.TryParse(kept.ToString(), NumberStyles.Number, culture, number) Then Return number
            Return Nothing
        End Function

        Friend Function ParseDate(text As String) As Object
            text = text.Trim()
            If text = "" Then Return Nothing
            Dim d As Date
            Dim formats As New List(Of String) From {"dd.MM.yyyy", "d.M.yyyy", "dd.MM.yyyy HH:mm:ss", "dd.MM.yyyy HH:mm"}
            Dim format = ValueFormat()
            If format.Length > 1 AndAlso Not format.Contains("{") Then formats.Insert(0, format)
            If Date.TryParseExact(text, formats.ToArray(), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Friend Overrides Function NewEditor() As BaseEdit
            Return New MemoEdit
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private textEditStyleValue As TextEditStyles = TextEditStyles.Standard

        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Buttons.Owner = Me
        End Sub

        Public Property TextEditStyle As TextEditStyles
            Get
                Return textEditStyleValue
            End Get
            Set(value As TextEditStyles)
                textEditStyleValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Friend Overrides Function NewEditor() As BaseEdit
            Return New ButtonEdit
        End Function

        ''' <summary>Raises ButtonClick for a button of an editor that uses these settings.</summary>
        Public Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' In this stub the class adds nothing to the button-edit settings, so CreateEditor inherits
    ''' NewEditor from RepositoryItemButtonEdit and returns a ButtonEdit. In DevExpress, these
    ''' settings create a TimeEdit.
    ''' </summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property Items As New ComboBoxItemCollection

        Public Sub New()
            Items.Owner = Me
        End Sub

        Friend Overrides Function NewEditor() As BaseEdit
            Return New ComboBoxEdit
        End Function
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default

        Friend Overrides Function NewEditor() As BaseEdit
            Return New DateEdit
        End Function

        Friend Overrides ReadOnly Property IsDate As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides ReadOnly Property IsNumeric As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Dates show as dd.MM.yyyy unless the mask or DisplayFormat names another date format.</summary>
        Friend Overrides Function ValueFormat() As String
            Dim format = MyBase.ValueFormat()
            ' The fixed fallback dd.MM.yyyy applies here whatever the current culture is. In
            ' DevExpress, a date editor with no format set shows dates with the current culture's
            ' short date pattern.
            Return If(format = "", "dd.MM.yyyy", format)
        End Function

        Friend Overrides Function ParseText(text As String) As Object
            Return ParseDate(text)
        End Function
    End Class

    ''' <summary>Settings of the editors that list the rows of a data source: DisplayMember is shown, ValueMember is
    ''' the value.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit

        Private dataSourceValue As Object
        Private valueMemberValue As String = ""
        Private displayMemberValue As String = ""

        Public Property PopupSizeable As Boolean = True

        Public Property DataSource As Object
            Get
                Return dataSourceValue
            End Get
            Set(value As Object)
                dataSourceValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return valueMemberValue
            End Get
            Set(value As String)
                valueMemberValue = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return displayMemberValue
            End Get
            Set(value As String)
                displayMemberValue = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>The data source's rows (DataRowView for a table).</summary>
        Friend Function Rows() As List(Of Object)
            Dim result As New List(Of Object)
            If dataSourceValue Is Nothing OrElse TypeOf dataSourceValue Is String Then Return result
            Dim enumerable = TryCast(ListBindingHelper.GetList(dataSourceValue), IEnumerable)
            If enumerable Is Nothing Then Return result
            For Each row In enumerable
                result.Add(row)
            Next
            Return result
        End Function

        Private Shared Function FieldValue(row As Object, field As String) As Object
            If row Is Nothing Then Return Nothing
            If field = "" Then Return row
            For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(row)
                If String.Equals(p.Name, field, StringComparison.OrdinalIgnoreCase) Then Return p.GetValue(row)
            Next
            Return Nothing
        End Function

        Friend Function KeyOf(row As Object) As Object
            Return FieldValue(row, valueMemberValue)
        End Function

        Friend Function TextOf(row As Object) As String
            Dim v = FieldValue(row, displayMemberValue)
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
        End Function

        Friend Function FindRow(keyValue As Object) As Object
            If keyValue Is Nothing OrElse IsDBNull(keyValue) Then Return Nothing
            Return Rows().FirstOrDefault(Function(r) SameValue(KeyOf(r), keyValue))
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim row = FindRow(editValue)
            ' A key with no matching row, including a null key, gives an empty string in this
            ' stub. A DevExpress lookup editor shows its NullText for a null value.
            Return If(row Is Nothing, "", TextOf(row))
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection

        Public Sub New()
            Columns.Owner = Me
        End Sub

        Friend Overrides Function NewEditor() As BaseEdit
            Return New LookUpEdit
        End Function
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property PopupView As DevExpress.XtraGrid.Views.Base.ColumnView
        Public Property PopupFilterMode As PopupFilterMode = PopupFilterMode.Default

        Friend Overrides Function NewEditor() As BaseEdit
            Return New SearchLookUpEdit
        End Function

        ''' <summary>The data source row whose ValueMember is the key, or Nothing.</summary>
        Public Function GetRowByKeyValue(keyValue As Object) As Object
            Return FindRow(keyValue)
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private captionValue As String = ""

        Public Property Caption As String
            Get
                Return captionValue
            End Get
            Set(value As String)
                captionValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Friend Overrides Function NewEditor() As BaseEdit
            Return New CheckEdit
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private sizeModeValue As PictureSizeMode = PictureSizeMode.Clip

        Public Property ShowMenu As Boolean = True
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility = CameraMenuItemVisibility.Never
        Public Property ZoomPercent As Double = 100
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter

        Public Property SizeMode As PictureSizeMode
            Get
                Return sizeModeValue
            End Get
            Set(value As PictureSizeMode)
                sizeModeValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Friend Overrides Function NewEditor() As BaseEdit
            Return New PictureEdit
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public ReadOnly Property Items As New RadioGroupItemCollection

        Public Sub New()
            Items.Owner = Me
        End Sub

        Friend Overrides Function NewEditor() As BaseEdit
            Return New RadioGroup
        End Function
    End Class

End Namespace
