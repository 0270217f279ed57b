' Stand-in for DevExpress: DevExpress.XtraEditors editors, built on System.Windows.Forms. Each editor hosts a plain
' control (TextBox, ComboBox, CheckBox, PictureBox, radio buttons) and keeps EditValue, the typed value: a Date in
' a DateEdit, the chosen item in a ComboBoxEdit, the ValueMember value in a lookup, a Boolean in a CheckEdit, an
' Image in a PictureEdit, the chosen item's Value in a RadioGroup. Key, focus and validation events of the hosted
' control are the editor's own.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum ImageAlignToText
        None
        LeftCenter
        TopCenter
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        Horizontal
        None
    End Enum

    Public Enum PopupFilterMode
        [Default]
        StartsWith
    End Enum

    Public MustInherit Class BaseEdit
        Inherits Control

        Private propertiesValue As RepositoryItem
        Private editValueValue As Object
        Private inner As Control

        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Component
        Public Property MenuManager As Component
        Public Property ToolTipTitle As String = ""
        Public Event EditValueChanged As EventHandler

        Protected Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        Protected MustOverride Function CreateProperties() As RepositoryItem

        Public ReadOnly Property Properties As RepositoryItem
            Get
                If propertiesValue Is Nothing Then SetProperties(CreateProperties())
                Return propertiesValue
            End Get
        End Property

        Friend Sub SetProperties(item As RepositoryItem)
            If propertiesValue IsNot Nothing Then propertiesValue.Owners.Remove(Me)
            propertiesValue = item
            item.Owners.Add(Me)
            PropertiesChanged()
        End Sub

        ''' <summary>True while the settings are between BeginInit and EndInit: no events are raised then.</summary>
        Protected ReadOnly Property IsLoading As Boolean
            Get
                Return propertiesValue IsNot Nothing AndAlso propertiesValue.IsLoading
            End Get
        End Property

        ''' <summary>Puts the hosted control in the editor and makes its key, mouse and focus events the editor's.</summary>
        Protected Sub Host(control As Control)
            inner = control
            control.Dock = DockStyle.Fill
            Controls.Add(control)
            AddHandler control.KeyDown, AddressOf InnerKeyDown
            AddHandler control.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler control.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler control.Click, Sub(s, e) OnClick(e)
            AddHandler control.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler control.MouseDown, Sub(s, e) OnMouseDown(e)
        End Sub

        Private Sub InnerKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled OrElse Not EnterMoveNextControl OrElse e.KeyData <> Keys.Enter Then Return
            Dim box = TryCast(sender, TextBox)
            If box IsNot Nothing AndAlso box.Multiline Then Return
            e.Handled = True
            e.SuppressKeyPress = True
            MoveNext()
        End Sub

        ''' <summary>Focuses the next control in tab order after this editor (EnterMoveNextControl).</summary>
        Private Sub MoveNext()
            Dim root As Control = FindForm()
            If root Is Nothing Then root = Parent
            If root Is Nothing Then Return
            Dim c As Control = Me
            For i = 0 To 1000
                c = root.GetNextControl(c, True)
                If c Is Nothing Then c = root.GetNextControl(Nothing, True)
                If c Is Nothing OrElse c Is Me Then Return
                If Contains(c) Then Continue For
                If c.CanSelect AndAlso c.TabStop Then
                    c.Select()
                    Return
                End If
            Next
        End Sub

        Public Shadows Function Focus() As Boolean
            If inner IsNot Nothing AndAlso inner.CanFocus Then Return inner.Focus()
            Return MyBase.Focus()
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If inner IsNot Nothing AndAlso inner.CanFocus Then inner.Focus()
        End Sub

        ''' <summary>The editor's value. Setting it shows it and raises EditValueChanged when it differs.</summary>
        Public Property EditValue As Object
            Get
                Return editValueValue
            End Get
            Set(value As Object)
                ChangeEditValue(NormalizeValue(value), True)
            End Set
        End Property

        ''' <summary>The value as this editor keeps it (a Date in a DateEdit, a Boolean in a CheckEdit ...).</summary>
        Protected Overridable Function NormalizeValue(value As Object) As Object
            Return value
        End Function

        Protected Sub ChangeEditValue(value As Object, show As Boolean)
            If Object.Equals(editValueValue, value) Then
                If show Then ShowEditValue()
                Return
            End If
            editValueValue = value
            If show Then ShowEditValue()
            If Not IsLoading Then OnEditValueChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Shows EditValue in the hosted control.</summary>
        Protected MustOverride Sub ShowEditValue()

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        ''' <summary>Takes the settings again (buttons, items, data source, formats, read-only ...).</summary>
        Friend Overridable Sub PropertiesChanged()
            ApplyAppearance()
        End Sub

        ''' <summary>Gives the hosted control the colours and font of the settings' Appearance.</summary>
        Friend Sub ApplyAppearance()
            If inner Is Nothing OrElse propertiesValue Is Nothing Then Return
            Dim a = propertiesValue.Appearance
            Dim back = If(propertiesValue.ReadOnly AndAlso Not propertiesValue.AppearanceReadOnly.BackColor.IsEmpty,
                          propertiesValue.AppearanceReadOnly.BackColor, a.BackColor)
            Dim fore = If(propertiesValue.ReadOnly AndAlso Not propertiesValue.AppearanceReadOnly.ForeColor.IsEmpty,
                          propertiesValue.AppearanceReadOnly.ForeColor, a.ForeColor)
            If Not back.IsEmpty Then inner.BackColor = back
            If Not fore.IsEmpty Then inner.ForeColor = fore
            If a.Font IsNot Nothing Then inner.Font = a.Font
            Dim box = TryCast(inner, TextBox)
            If box IsNot Nothing AndAlso a.TextOptions.HAlignment <> HorzAlignment.Default Then
                box.TextAlign = If(a.TextOptions.HAlignment = HorzAlignment.Far, HorizontalAlignment.Right,
                                If(a.TextOptions.HAlignment = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End If
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyAppearance()
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If inner IsNot Nothing Then inner.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            If inner IsNot Nothing Then inner.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso propertiesValue IsNot Nothing Then propertiesValue.Owners.Remove(Me)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A text box. Under a numeric mask EditValue is a Decimal, under a date mask a Date, else the text.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Friend ReadOnly Box As New TextBox
        Private showing As Boolean

        Public Sub New()
            Host(Box)
            AddHandler Box.TextChanged, AddressOf BoxTextChanged
            AddHandler Box.KeyPress, AddressOf BoxKeyPress
            AddHandler Box.Leave, Sub() If Not Box.Focused Then ShowEditValue()
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public Overrides Property Text As String
            Get
                If Box Is Nothing Then Return MyBase.Text
                Return Box.Text
            End Get
            Set(value As String)
                If Box Is Nothing Then
                    MyBase.Text = value
                Else
                    Box.Text = value
                End If
            End Set
        End Property

        Protected Overrides Function NormalizeValue(value As Object) As Object
            ' DBNull becomes Nothing here, whereas DevExpress keeps DBNull.Value as the EditValue.
            If IsDBNull(value) Then Return Nothing
            Return value
        End Function

        Protected Overrides Sub ShowEditValue()
            If Box Is Nothing Then Return
            showing = True
            Try
                Box.Text = Properties.FormatValue(EditValue)
            Finally
                showing = False
            End Try
        End Sub

        ''' <summary>Typed text becomes EditValue; while a typed value is incomplete the last whole one stays.</summary>
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If Not showing Then
                Dim value = Properties.ParseText(Box.Text)
                If value IsNot Nothing OrElse Box.Text.Trim() = "" OrElse Not (Properties.IsNumeric OrElse Properties.IsDate) Then
                    ChangeEditValue(value, False)
                End If
            End If
            If Not IsLoading Then OnTextChanged(e)
        End Sub

        ''' <summary>A numeric mask takes digits, the minus sign and the separators only.</summary>
        Private Sub BoxKeyPress(sender As Object, e As KeyPressEventArgs)
            If Not Properties.IsNumeric OrElse Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Return
            Dim format = Globalization.CultureInfo.CurrentCulture.NumberFormat
            If e.KeyChar = "-"c OrElse format.NumberDecimalSeparator.Contains(e.KeyChar) OrElse format.NumberGroupSeparator.Contains(e.KeyChar) Then Return
            e.Handled = True
        End Sub

        Friend Overrides Sub PropertiesChanged()
            If Box Is Nothing Then Return
            Dim p = Properties
            Box.ReadOnly = p.ReadOnly
            ' In DevExpress a MaxLength of 0 means no limit; the stub gives the TextBox its
            ' default of 32767 characters instead.
            Box.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            Box.CharacterCasing = p.CharacterCasing
            Box.BorderStyle = If(p.BorderStyle = BorderStyles.NoBorder, BorderStyle.None, BorderStyle.Fixed3D)
            ' A numeric editor that takes no null holds 0 while empty, from the start (set quietly).
            If EditValue Is Nothing AndAlso p.IsNumeric AndAlso Not p.MaskSettings.AllowNull Then
                p.BeginInit()
                EditValue = 0D
                p.EndInit()
            End If
            If Not Box.Focused Then ShowEditValue()
            MyBase.PropertiesChanged()
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Box.Multiline = True
            Box.AcceptsReturn = True
            Box.WordWrap = True
            Box.ScrollBars = ScrollBars.Vertical
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
    End Class

    ''' <summary>A text box with the Properties.Buttons as small buttons on its right. A click raises ButtonClick,
    ''' a press ButtonPressed, with the button; a button's shortcut key clicks it.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly Strip As New Panel With {.Dock = DockStyle.Right, .Width = 0}
        Private ReadOnly tips As New ToolTip
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            Controls.Add(Strip)
            Box.BringToFront()
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        ''' <summary>The buttons shown: the settings' visible buttons.</summary>
        Friend Overridable Function ShownButtons() As List(Of EditorButton)
            Return Properties.Buttons.Where(Function(b) b.Visible).ToList()
        End Function

        ''' <summary>Whether a click on the button opens the editor's drop-down instead of raising ButtonClick.</summary>
        Friend Overridable Function OpensPopup(button As EditorButton) As Boolean
            Return False
        End Function

        Friend Overridable Sub ShowPopup()
        End Sub

        Friend Overrides Sub PropertiesChanged()
            If Strip Is Nothing Then Return
            MyBase.PropertiesChanged()
            Dim style = Properties.TextEditStyle
            ' The box's own setting, not Visible, which reads False until the form is shown.
            Dim showBox = style <> TextEditStyles.HideTextEditor
            Box.Visible = showBox
            If style = TextEditStyles.DisableTextEditor Then Box.ReadOnly = True
            Strip.Dock = If(showBox, DockStyle.Right, DockStyle.Fill)
            For Each old As Control In Strip.Controls.Cast(Of Control).ToList()
                old.Dispose()
            Next
            Dim shown = ShownButtons()
            Dim x = 0
            For Each b In shown
                Dim w = If(showBox, If(b.Width > 0, b.Width, If(b.Caption <> "", TextRenderer.MeasureText(b.Caption, Font).Width + 8, 20)), Math.Max(20, Strip.Width \ Math.Max(1, shown.Count)))
                Dim button As New EditorButtonControl With {.TabStop = False, .Tag = b, .Enabled = b.Enabled, .Margin = Padding.Empty, .Padding = Padding.Empty,
                    .Location = New Point(x, 0), .Size = New Size(w, Math.Max(Strip.Height, Height)),
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left}
                If b.ImageOptions.Image IsNot Nothing Then
                    button.Image = b.ImageOptions.Image
                Else
                    button.Label = b.DisplayText
                End If
                If b.ToolTip <> "" Then tips.SetToolTip(button, b.ToolTip)
                AddHandler button.MouseDown, Sub(s, e) If e.Button = MouseButtons.Left AndAlso Not OpensPopup(b) Then OnButtonPressed(New ButtonPressedEventArgs(b))
                AddHandler button.Click, Sub() PerformClick(b)
                Strip.Controls.Add(button)
                x += w
            Next
            If showBox Then Strip.Width = x
        End Sub

        ''' <summary>Clicks a button as the user does: the drop-down button opens the drop-down, another raises ButtonClick.</summary>
        Public Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not button.Enabled Then Return
            If OpensPopup(button) Then
                ShowPopup()
            Else
                OnButtonClick(New ButtonPressedEventArgs(button))
            End If
        End Sub

        Protected Overridable Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overridable Sub OnButtonPressed(e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(Me, e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim button = Properties.Buttons.FirstOrDefault(Function(b) b.Visible AndAlso b.Shortcut IsNot Nothing AndAlso b.Shortcut.Key <> Keys.None AndAlso b.Shortcut.Key = e.KeyData)
            If button IsNot Nothing Then
                e.Handled = True
                e.SuppressKeyPress = True
                PerformClick(button)
                Return
            End If
            If e.KeyData = (Keys.Alt Or Keys.Down) OrElse e.KeyData = Keys.F4 Then
                Dim opener = ShownButtons().FirstOrDefault(Function(b) OpensPopup(b))
                If opener IsNot Nothing Then
                    e.Handled = True
                    ShowPopup()
                    Return
                End If
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>An editor's button; it draws its caption itself, as a plain button of an editor's height leaves it out.</summary>
    Friend Class EditorButtonControl
        Inherits Button

        Public Property Label As String = ""

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Label = "" Then Return
            TextRenderer.DrawText(e.Graphics, Label, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding)
        End Sub
    End Class

    ''' <summary>A date box: shows and reads dd.MM.yyyy; its first button drops down a calendar. EditValue is a Date
    ''' or Nothing.</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Private ReadOnly defaultButton As New EditorButton(ButtonPredefines.Combo)
        Private drop As CalendarDropDown

        Public Sub New()
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Protected Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            If TypeOf value Is Date Then Return value
            If TypeOf value Is String Then Return Properties.ParseDate(CStr(value))
            Try
                Return Convert.ToDateTime(value, Globalization.CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Friend Overrides Function ShownButtons() As List(Of EditorButton)
            If defaultButton Is Nothing Then Return New List(Of EditorButton)
            ' A new DevExpress DateEdit already holds its Combo button in Properties.Buttons. In
            ' this stub that list starts empty, and this private button is shown in its place.
            If Properties.Buttons.Count = 0 Then Return New List(Of EditorButton) From {defaultButton}
            Return MyBase.ShownButtons()
        End Function

        Friend Overrides Function OpensPopup(button As EditorButton) As Boolean
            Return button Is defaultButton OrElse Properties.Buttons.IndexOf(button) = 0
        End Function

        ''' <summary>Drops down a calendar under the box; the chosen day becomes EditValue.</summary>
        Friend Overrides Sub ShowPopup()
            If Properties.ReadOnly Then Return
            If drop Is Nothing Then
                drop = New CalendarDropDown
                AddHandler drop.Calendar.DateSelected,
                    Sub(s, e)
                        drop.Dismiss()
                        EditValue = e.Start.Date
                    End Sub
            End If
            drop.Calendar.SetDate(If(TypeOf EditValue Is Date, CDate(EditValue), Date.Today))
            drop.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso drop IsNot Nothing Then drop.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A date box's calendar drop-down.</summary>
    Friend Class CalendarDropDown
        Inherits ToolStripDropDown

        Friend ReadOnly Calendar As New MonthCalendar With {.MaxSelectionCount = 1}

        Public Sub New()
            Padding = Padding.Empty
            Items.Add(New ToolStripControlHost(Calendar) With {.Margin = Padding.Empty, .Padding = Padding.Empty})
        End Sub

        ''' <summary>Closes as Escape does, which also hands the keyboard back to the form; Close only hides the
        ''' drop-down and leaves the keys typed next with it.</summary>
        Friend Sub Dismiss()
            ProcessDialogKey(Keys.Escape)
        End Sub
    End Class

    ''' <summary>An editor over a ComboBox: lists items, EditValue is the value of the chosen one.</summary>
    Public MustInherit Class ListEditBase
        Inherits BaseEdit

        Friend ReadOnly List As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private filling As Boolean
        Private lastIndex As Integer = -1
        Public Event SelectedIndexChanged As EventHandler

        Protected Sub New()
            Host(List)
            AddHandler List.SelectedIndexChanged, AddressOf ListSelectedIndexChanged
            AddHandler List.TextChanged, AddressOf ListTextChanged
            AddHandler List.DropDown, Sub() Fill()
        End Sub

        ''' <summary>The items the list shows.</summary>
        Friend MustOverride Function ListItems() As List(Of Object)

        ''' <summary>The EditValue that an item stands for.</summary>
        Friend Overridable Function ValueOf(item As Object) As Object
            Return item
        End Function

        Friend Overridable ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Index of the item whose value is EditValue, or -1.</summary>
        Friend Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) Then Return -1
            For i = 0 To List.Items.Count - 1
                If RepositoryItem.SameValue(ValueOf(List.Items(i)), value) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Lists the items again and selects the one of EditValue.</summary>
        Friend Sub Fill()
            If List Is Nothing Then Return
            filling = True
            Try
                Dim style = If(TextEditable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                If List.DropDownStyle <> style Then List.DropDownStyle = style
                List.BeginUpdate()
                List.Items.Clear()
                For Each item In ListItems()
                    List.Items.Add(If(item, ""))
                Next
                List.EndUpdate()
                ShowSelection()
            Finally
                filling = False
            End Try
            lastIndex = List.SelectedIndex
        End Sub

        Private Sub ShowSelection()
            Dim index = IndexOfValue(EditValue)
            List.SelectedIndex = index
            If index < 0 AndAlso List.DropDownStyle = ComboBoxStyle.DropDown Then List.Text = DisplayText()
        End Sub

        ''' <summary>The text shown for EditValue.</summary>
        Friend Overridable Function DisplayText() As String
            Dim value = EditValue
            Return If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
        End Function

        Protected Overrides Sub ShowEditValue()
            If List Is Nothing Then Return
            filling = True
            Try
                ShowSelection()
            Finally
                filling = False
            End Try
        End Sub

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            OnTextChanged(EventArgs.Empty)
            Dim index = List.SelectedIndex
            If index <> lastIndex Then
                lastIndex = index
                OnSelectedIndexChanged(EventArgs.Empty)
            End If
        End Sub

        Protected Overridable Sub OnSelectedIndexChanged(e As EventArgs)
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Private Sub ListSelectedIndexChanged(sender As Object, e As EventArgs)
            If filling OrElse List.SelectedIndex < 0 Then Return
            ChangeEditValue(ValueOf(List.SelectedItem), False)
        End Sub

        Private Sub ListTextChanged(sender As Object, e As EventArgs)
            If filling OrElse List.DropDownStyle <> ComboBoxStyle.DropDown OrElse List.SelectedIndex >= 0 Then Return
            ChangeEditValue(List.Text, False)
        End Sub

        Public Overrides Property Text As String
            Get
                Return DisplayText()
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Friend Overrides Sub PropertiesChanged()
            If List Is Nothing Then Return
            Fill()
            List.Enabled = Not Properties.ReadOnly
            MyBase.PropertiesChanged()
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ListEditBase

        Public Sub New()
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Friend Overrides Function ListItems() As List(Of Object)
            Return Properties.Items.ToList()
        End Function

        Friend Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return Properties.TextEditStyle = TextEditStyles.Standard
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            If List Is Nothing Then Return
            List.MaxLength = Properties.MaxLength
            MyBase.PropertiesChanged()
        End Sub

        Public Property SelectedItem As Object
            Get
                Dim index = SelectedIndex
                Return If(index >= 0, Properties.Items(index), EditValue)
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If RepositoryItem.SameValue(Properties.Items(i), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property

        ''' <summary>Replaces the selected part of the typed text; a list that takes no typing keeps its value.</summary>
        Public Property SelectedText As String
            Get
                Return If(List.DropDownStyle = ComboBoxStyle.DropDown, List.SelectedText, "")
            End Get
            Set(value As String)
                If List.DropDownStyle = ComboBoxStyle.DropDown Then List.SelectedText = value
            End Set
        End Property
    End Class

    ''' <summary>Lists the DisplayMember of the data source's rows; EditValue is the chosen row's ValueMember.</summary>
    Public MustInherit Class LookUpEditBase
        Inherits ListEditBase

        ''' <summary>A row of the data source as the list shows it.</summary>
        Friend Class RowItem
            Public ReadOnly Key As Object
            Public ReadOnly Row As Object
            Private ReadOnly text As String

            Public Sub New(key As Object, row As Object, text As String)
                Me.Key = key
                Me.Row = row
                Me.text = text
            End Sub

            Public Overrides Function ToString() As String
                Return text
            End Function
        End Class

        Private ReadOnly Property LookUpProperties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Friend Overrides Function ListItems() As List(Of Object)
            Dim p = LookUpProperties
            Return p.Rows().Select(Function(r) CObj(New RowItem(p.KeyOf(r), r, p.TextOf(r)))).ToList()
        End Function

        Friend Overrides Function ValueOf(item As Object) As Object
            Dim r = TryCast(item, RowItem)
            Return If(r Is Nothing, Nothing, r.Key)
        End Function

        Friend Overrides Function DisplayText() As String
            Return LookUpProperties.GetDisplayText(EditValue)
        End Function

        Protected Overrides Function NormalizeValue(value As Object) As Object
            If IsDBNull(value) Then Return Nothing
            Return value
        End Function
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Sub New()
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function
    End Class

    ''' <summary>
    ''' Unlike DevExpress, whose drop-down is a grid with a search box, this stub shows the same
    ''' plain list as LookUpEdit.
    ''' </summary>
    Public Class SearchLookUpEdit
        Inherits LookUpEditBase

        Public Sub New()
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSearchLookUpEdit
        End Function
    End Class

    ''' <summary>A check box; EditValue is a Boolean.</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly Box As New CheckBox
        Private showing As Boolean
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            Host(Box)
            AddHandler Box.CheckedChanged, Sub() If Not showing Then EditValue = Box.Checked
            EditValue = False
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public Property Checked As Boolean
            Get
                Return CBool(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing and DBNull become False, and any other value is converted to Boolean. DevExpress
        ''' keeps a null EditValue and matches values against ValueChecked and ValueUnchecked
        ''' instead.
        ''' </summary>
        Protected Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            Return Convert.ToBoolean(value, Globalization.CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Sub ShowEditValue()
            If Box Is Nothing Then Return
            showing = True
            Box.Checked = CBool(EditValue)
            showing = False
        End Sub

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        Friend Overrides Sub PropertiesChanged()
            If Box Is Nothing Then Return
            Box.Text = Properties.Caption
            Box.AutoCheck = Not Properties.ReadOnly
            MyBase.PropertiesChanged()
        End Sub
    End Class

    ''' <summary>Shows an image; EditValue is the Image (bytes given as EditValue are read into one).</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly Picture As New PictureBox

        Public Sub New()
            Host(Picture)
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function

        Public Property Image As Image
            Get
                Return TryCast(EditValue, Image)
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function NormalizeValue(value As Object) As Object
            Dim bytes = TryCast(value, Byte())
            If bytes IsNot Nothing AndAlso bytes.Length > 0 Then
                Try
                    Return Image.FromStream(New IO.MemoryStream(bytes))
                Catch ex As ArgumentException
                    Return Nothing
                End Try
            End If
            Return TryCast(value, Image)
        End Function

        Protected Overrides Sub ShowEditValue()
            If Picture IsNot Nothing Then Picture.Image = Image
        End Sub

        Friend Overrides Sub PropertiesChanged()
            If Picture Is Nothing Then Return
            Select Case Properties.SizeMode
                ' Zoom also enlarges a small image, whereas DevExpress Squeeze shows a smaller
                ' image at its own size and only shrinks a larger one.
                Case PictureSizeMode.Squeeze : Picture.SizeMode = PictureBoxSizeMode.Zoom
                Case Else : Picture.SizeMode = PictureBoxSizeMode.Normal
            End Select
            Picture.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, BorderStyle.None, BorderStyle.FixedSingle)
            MyBase.PropertiesChanged()
        End Sub
    End Class

    ''' <summary>The Properties.Items as radio buttons; EditValue is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly Panel As New Panel
        Private selectedIndexValue As Integer = -1
        Private showing As Boolean
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Host(Panel)
            AddHandler Panel.Resize, Sub() ArrangeButtons()
            PropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function

        Public Property SelectedIndex As Integer
            Get
                Return selectedIndexValue
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                If value = selectedIndexValue Then Return
                selectedIndexValue = value
                ShowSelection()
                ChangeEditValue(If(value >= 0, Properties.Items(value).Value, Nothing), False)
                If Not IsLoading Then OnSelectedIndexChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnSelectedIndexChanged(e As EventArgs)
            RaiseEvent SelectedIndexChanged(Me, e)
            ApplyAppearance()
        End Sub

        Private Function IndexOfValue(value As Object) As Integer
            For i = 0 To Properties.Items.Count - 1
                If RepositoryItem.SameValue(Properties.Items(i).Value, value) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Setting EditValue chooses the first item with that Value.</summary>
        Protected Overrides Sub ShowEditValue()
            If Panel Is Nothing Then Return
            Dim index = IndexOfValue(EditValue)
            If index <> selectedIndexValue Then
                selectedIndexValue = index
                ShowSelection()
                If Not IsLoading Then OnSelectedIndexChanged(EventArgs.Empty)
            End If
        End Sub

        Private Sub ShowSelection()
            showing = True
            For Each b In Panel.Controls.OfType(Of RadioButton)()
                b.Checked = (CInt(b.Tag) = selectedIndexValue)
            Next
            showing = False
        End Sub

        Friend Overrides Sub PropertiesChanged()
            If Panel Is Nothing Then Return
            For Each old In Panel.Controls.OfType(Of RadioButton)().ToList()
                old.Dispose()
            Next
            For i = 0 To Properties.Items.Count - 1
                Dim item = Properties.Items(i)
                Dim button As New RadioButton With {.Text = item.Description, .Tag = i, .Enabled = item.Enabled AndAlso Not Properties.ReadOnly, .AutoCheck = True}
                AddHandler button.CheckedChanged, Sub(s, e) If Not showing AndAlso DirectCast(s, RadioButton).Checked Then SelectedIndex = CInt(DirectCast(s, RadioButton).Tag)
                Panel.Controls.Add(button)
            Next
            If selectedIndexValue >= Properties.Items.Count OrElse selectedIndexValue < 0 Then selectedIndexValue = IndexOfValue(EditValue)
            ShowSelection()
            ArrangeButtons()
            MyBase.PropertiesChanged()
        End Sub

        ''' <summary>Items side by side in equal widths, or one under another when the editor is tall enough.</summary>
        Private Sub ArrangeButtons()
            Dim buttons = Panel.Controls.OfType(Of RadioButton)().OrderBy(Function(b) CInt(b.Tag)).ToList()
            If buttons.Count = 0 Then Return
            Dim size = Panel.ClientSize
            Dim rowHeight = Math.Max(Font.Height + 6, 20)
            Dim vertical = size.Height >= rowHeight * buttons.Count AndAlso size.Height >= rowHeight * 2
            For i = 0 To buttons.Count - 1
                If vertical Then
                    buttons(i).Bounds = New Rectangle(4, i * rowHeight, Math.Max(10, size.Width - 8), rowHeight)
                Else
                    Dim w = Math.Max(10, size.Width \ buttons.Count)
                    buttons(i).Bounds = New Rectangle(4 + i * w, Math.Max(0, (size.Height - rowHeight) \ 2), w - 4, rowHeight)
                End If
            Next
        End Sub
    End Class

    ''' <summary>A label; Appearance colours and font are taken when it is shown.</summary>
    Public Class LabelControl
        Inherits Label

        Private autoSizeModeValue As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Component

        Public Sub New()
            AutoSize = True
        End Sub

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return autoSizeModeValue
            End Get
            Set(value As LabelAutoSizeMode)
                autoSizeModeValue = value
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        ''' <summary>
        ''' Appearance is copied once, when the control is created, so later changes to it do not
        ''' show; DevExpress applies them at once.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Appearance.Font IsNot Nothing Then Font = Appearance.Font
            If Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Private ReadOnly owner As SimpleButton
        Private imageValue As Image
        Private alignValue As ImageAlignToText = ImageAlignToText.None

        Friend Sub New(owner As SimpleButton)
            Me.owner = owner
        End Sub

        Public Property Image As Image
            Get
                Return imageValue
            End Get
            Set(value As Image)
                imageValue = value
                owner.Image = value
            End Set
        End Property

        Public Property ImageToTextAlignment As ImageAlignToText
            Get
                Return alignValue
            End Get
            Set(value As ImageAlignToText)
                alignValue = value
                ' Only TopCenter and LeftCenter change the layout; None leaves the button as it
                ' was. DevExpress also has other alignments, such as RightCenter and BottomCenter.
                Select Case value
                    Case ImageAlignToText.TopCenter
                        owner.TextImageRelation = TextImageRelation.ImageAboveText
                        owner.ImageAlign = ContentAlignment.TopCenter
                    Case ImageAlignToText.LeftCenter
                        owner.TextImageRelation = TextImageRelation.ImageBeforeText
                        owner.ImageAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
        Public Property StyleController As Component

        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
        End Sub
    End Class

    Public Class XtraInputBoxArgs
        Public Property Prompt As String = ""
        Public Property Caption As String = ""
        Public Property DefaultResponse As Object
        Public Property Editor As BaseEdit
    End Class

    ''' <summary>A small modal dialog asking for one value.</summary>
    Public NotInheritable Class XtraInputBox

        Private Sub New()
        End Sub

        ''' <summary>Shows the prompt and the editor (a TextEdit when none is given) filled with DefaultResponse;
        ''' returns the editor's EditValue on OK, Nothing when cancelled.</summary>
        Public Shared Function Show(args As XtraInputBoxArgs) As Object
            Dim editor = If(args.Editor, New TextEdit)
            Using dialog As New Form With {.Text = args.Caption, .FormBorderStyle = FormBorderStyle.FixedDialog,
                    .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False,
                    .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(340, 118)}
                Dim prompt As New Label With {.Text = args.Prompt, .Location = New Point(12, 10), .Size = New Size(316, 34)}
                editor.EditValue = args.DefaultResponse
                editor.Location = New Point(12, 48)
                editor.Size = New Size(316, 22)
                ' The button captions are fixed text here, whereas DevExpress takes them from its
                ' localizer.
                Dim ok As New Button With {.Text = "Tamam", .DialogResult = DialogResult.OK, .Location = New Point(172, 82), .Size = New Size(75, 26)}
                Dim cancel As New Button With {.Text = "İptal", .DialogResult = DialogResult.Cancel, .Location = New Point(253, 82), .Size = New Size(75, 26)}
                dialog.Controls.AddRange(New Control() {prompt, editor, ok, cancel})
                dialog.AcceptButton = ok
                dialog.CancelButton = cancel
                AddHandler dialog.Shown, Sub() editor.Focus()
                Dim result = dialog.ShowDialog()
                Dim value = editor.EditValue
                dialog.Controls.Remove(editor)
                If args.Editor Is Nothing Then editor.Dispose()
                Return If(result = DialogResult.OK, value, Nothing)
            End Using
        End Function
    End Class

End Namespace
