' Stand-in for DevExpress: DevExpress.XtraGrid. A GridControl shows its MainView over a DataGridView: the view's
' columns (FieldName, Caption, VisibleIndex, Visible) become the DataGridView's columns, bound by field name.
' Row handles are the visible row indexes of the DataGridView; a negative handle means no row.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>
        ''' Rows, headers, selection and in-cell editing are those of a WinForms DataGridView,
        ''' unlike DevExpress, whose GridControl draws and edits its own cells, so grouping, auto
        ''' filter rows and the find panel do not exist here.
        ''' </summary>
        Friend ReadOnly Grid As New DataGridView With {
            .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 24}
        Friend ReadOnly Footer As GridFooter
        Private mainViewValue As BaseView
        Private dataSourceValue As Object

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public Property MenuManager As Object

        Public Sub New()
            Footer = New GridFooter(Me) With {.Dock = DockStyle.Bottom, .Visible = False}
            Controls.Add(Grid)
            Controls.Add(Footer)
            ' Raised once the DataGridView has finished its own double-click work, so a handler may close the form.
            AddHandler Grid.DoubleClick, Sub(sender, e) BeginInvoke(New Action(Sub() OnDoubleClick(e)))
            AddHandler Grid.KeyDown, Sub(sender, e) OnKeyDown(e)
        End Sub

        Public Property MainView As BaseView
            Get
                Return mainViewValue
            End Get
            Set(value As BaseView)
                mainViewValue = value
                If value IsNot Nothing Then
                    value.GridControl = Me
                    value.Bind()
                End If
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return dataSourceValue
            End Get
            Set(value As Object)
                dataSourceValue = value
                If mainViewValue IsNot Nothing Then mainViewValue.Bind()
            End Set
        End Property

        ''' <summary>The data source when it is a list the grid can show; anything else (such as "") shows no rows.</summary>
        Friend ReadOnly Property ListSource As Object
            Get
                Return If(TypeOf dataSourceValue Is IList OrElse TypeOf dataSourceValue Is IListSource, dataSourceValue, Nothing)
            End Get
        End Property

        ''' <summary>Writes the main view's visible columns and displayed values to an .xlsx file.</summary>
        Public Sub ExportToXlsx(filePath As String)
            Dim view = TryCast(mainViewValue, ColumnView)
            If view IsNot Nothing Then view.ExportToXlsx(filePath)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mainViewValue IsNot Nothing Then mainViewValue.Bind()
        End Sub
    End Class

    ''' <summary>The footer under the grid: each column's summaries drawn under that column.</summary>
    Friend Class GridFooter
        Inherits Panel

        Private ReadOnly owner As GridControl

        Public Sub New(owner As GridControl)
            Me.owner = owner
            Height = 22
            DoubleBuffered = True
            BackColor = SystemColors.Control
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim view = TryCast(owner.MainView, ColumnView)
            If view Is Nothing Then Return
            For Each col As DataGridViewColumn In owner.Grid.Columns
                Dim c = TryCast(col.Tag, GridColumn)
                If c Is Nothing OrElse c.Summary.Count = 0 Then Continue For
                Dim r = owner.Grid.GetColumnDisplayRectangle(col.Index, False)
                If r.Width = 0 Then Continue For
                Dim text = String.Join("  ", c.Summary.Select(Function(s) view.SummaryText(c, s)))
                TextRenderer.DrawText(e.Graphics, text, Font, New Rectangle(r.Left, 0, r.Width - 2, Height), ForeColor,
                                      TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class

    ''' <summary>Writes a table of texts as the only sheet of an .xlsx file.</summary>
    Friend NotInheritable Class XlsxFile

        Private Sub New()
        End Sub

        Public Shared Sub Write(filePath As String, rows As IEnumerable(Of String()))
            ' Every cell is written as an inline string of its displayed text, so numbers and
            ' dates arrive in the sheet as text with no cell formatting, unlike the DevExpress
            ' export, which keeps typed values and appearance.
            Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Create(filePath, DocumentFormat.OpenXml.SpreadsheetDocumentType.Workbook)
                Dim book = doc.AddWorkbookPart()
                book.Workbook = New DocumentFormat.OpenXml.Spreadsheet.Workbook()
                Dim sheetPart = book.AddNewPart(Of DocumentFormat.OpenXml.Packaging.WorksheetPart)()
                Dim data As New DocumentFormat.OpenXml.Spreadsheet.SheetData()
                For Each texts In rows
                    Dim row As New DocumentFormat.OpenXml.Spreadsheet.Row()
                    For Each value In texts
                        row.Append(New DocumentFormat.OpenXml.Spreadsheet.Cell With {
                            .DataType = DocumentFormat.OpenXml.Spreadsheet.CellValues.InlineString,
                            .InlineString = New DocumentFormat.OpenXml.Spreadsheet.InlineString(New DocumentFormat.OpenXml.Spreadsheet.Text(If(value, "")))})
                    Next
                    data.Append(row)
                Next
                sheetPart.Worksheet = New DocumentFormat.OpenXml.Spreadsheet.Worksheet(data)
                book.Workbook.AppendChild(New DocumentFormat.OpenXml.Spreadsheet.Sheets(New DocumentFormat.OpenXml.Spreadsheet.Sheet With {
                    .Id = book.GetIdOfPart(sheetPart), .SheetId = 1UI, .Name = "Sheet1"}))
            End Using
        End Sub

        ''' <summary>The header texts and the displayed cell texts of a DataGridView's visible columns, in display order;
        ''' a button cell has no value to write.</summary>
        Public Shared Function GridRows(grid As DataGridView) As List(Of String())
            Dim cols = grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso Not TypeOf c Is DevExpress.XtraGrid.Views.Grid.RowCheckColumn).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim rows As New List(Of String()) From {cols.Select(Function(c) c.HeaderText).ToArray()}
            For Each r As DataGridViewRow In grid.Rows
                rows.Add(cols.Select(Function(c) If(TypeOf c Is DataGridViewButtonColumn, "", Convert.ToString(r.Cells(c.Index).FormattedValue))).ToArray())
            Next
            Return rows
        End Function
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Inherits ViewPart

        Private visibleValue As Boolean
        Private visibleIndexValue As Integer = -1
        Friend widthValue As Integer = 75

        Public Property FieldName As String = ""
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        ''' <summary>The header text: the caption, or the field name when there is none.</summary>
        Public ReadOnly Property GetCaption As String
            Get
                Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return visibleValue
            End Get
            Set(value As Boolean)
                visibleValue = value
                If value AndAlso visibleIndexValue < 0 AndAlso View IsNot Nothing Then visibleIndexValue = View.Columns.Count
                If Not value Then visibleIndexValue = -1
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return visibleIndexValue
            End Get
            Set(value As Integer)
                visibleIndexValue = value
                visibleValue = value >= 0
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return widthValue
            End Get
            Set(value As Integer)
                widthValue = value
                Changed()
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits ViewPartCollection(Of GridColumn)

        Public Sub New(owner As ColumnView)
            MyBase.New(owner)
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Protected initializing As Boolean

        Public Property GridControl As GridControl
        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Bind()
        End Sub

        Friend MustOverride Sub Bind()
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub FocusedRowObjectChangedEventHandler(sender As Object, e As FocusedRowObjectChangedEventArgs)

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs

        Public Sub New(column As GridColumn, value As Object, displayText As String)
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Delegate Sub CustomColumnDisplayTextEventHandler(sender As Object, e As CustomColumnDisplayTextEventArgs)

    Public Class ColumnView
        Inherits BaseView

        Private bound As Boolean
        Private attachedGrid As DataGridView
        Private boundList As IBindingList
        Private lastFocusedHandle As Integer = -1
        Private lastFocusedRow As Object
        Private lastRowCount As Integer
        Private dataUpdates As Integer
        Private cellEditor As DevExpress.XtraEditors.BaseEdit
        Private cellEditorRow As Integer
        Private cellEditorField As String

        Public ReadOnly Property Columns As GridColumnCollection

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event FocusedRowObjectChanged As FocusedRowObjectChangedEventHandler
        Public Event RowCountChanged As EventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Friend ReadOnly Property Grid As DataGridView
            Get
                Return If(GridControl Is Nothing, Nothing, GridControl.Grid)
            End Get
        End Property

        ''' <summary>The source's column name that matches a field name, ignoring case in the invariant culture.</summary>
        Friend Function SourceField(fieldName As String) As String
            If String.IsNullOrEmpty(fieldName) OrElse GridControl Is Nothing OrElse GridControl.ListSource Is Nothing Then Return Nothing
            For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(GridControl.ListSource)
                If String.Equals(p.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return p.Name
            Next
            Return Nothing
        End Function

        ''' <summary>Builds the DataGridView's columns from the view's columns and binds the data source.</summary>
        Friend Overrides Sub Bind()
            Dim g = Grid
            If g Is Nothing OrElse initializing OrElse GridControl.MainView IsNot Me Then Return
            Attach(g)
            Dim source = GridControl.ListSource
            If Columns.Count = 0 AndAlso source IsNot Nothing Then
                For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(source)
                    Columns.Add(New GridColumn With {.FieldName = p.Name, .Caption = p.Name, .VisibleIndex = Columns.Count})
                Next
            End If
            bound = True
            ' The columns and rows are rebuilt in steps (the grid rebinds on each column added): the
            ' focus events wait until the new source is in place.
            dataUpdates += 1
            Try
                LayoutChanged()
                If Not Object.ReferenceEquals(g.DataSource, source) Then
                    ' A new source focuses its first row afresh, so FocusedRowChanged is raised for it.
                    lastFocusedHandle = Integer.MinValue
                    g.DataSource = source
                    If boundList IsNot Nothing Then RemoveHandler boundList.ListChanged, AddressOf SourceListChanged
                    boundList = TryCast(ListBindingHelper.GetList(source), IBindingList)
                    If boundList IsNot Nothing Then AddHandler boundList.ListChanged, AddressOf SourceListChanged
                End If
            Finally
                dataUpdates -= 1
            End Try
            DataChanged()
        End Sub

        ''' <summary>The visible columns in the order they are shown.</summary>
        Friend Overridable Function DisplayColumns() As List(Of GridColumn)
            Return Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex).ToList()
        End Function

        Friend Overridable Function HeaderText(column As GridColumn) As String
            Return column.GetCaption
        End Function

        ''' <summary>Shows the visible columns in VisibleIndex order with their captions, widths and formats.</summary>
        Friend Sub LayoutChanged()
            Dim g = Grid
            If Not bound OrElse g Is Nothing OrElse initializing Then Return
            ' An open cell editor is closed first, so it does not stay behind over the new columns.
            HideCellEditor(False)
            If g.IsCurrentCellInEditMode Then g.EndEdit()
            ' Mono's DataGridView keeps its first shown column when the columns are cleared, and its next paint
            ' fails: a grid scrolled sideways goes back to its first column first.
            Dim leftmost = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) x.Visible)
            If g.HorizontalScrollingOffset > 0 AndAlso g.CurrentCell IsNot Nothing AndAlso leftmost IsNot Nothing Then g.CurrentCell = g.Rows(g.CurrentCell.RowIndex).Cells(leftmost.Index)
            g.Columns.Clear()
            AddLeadColumns(g)
            Dim props = ListBindingHelper.GetListItemProperties(GridControl.ListSource)
            For Each c In DisplayColumns()
                Dim field = SourceField(c.FieldName)
                Dim p = If(field Is Nothing, Nothing, props.Find(field, False))
                Dim col As DataGridViewColumn
                Dim buttonEdit = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
                If p IsNot Nothing AndAlso p.PropertyType Is GetType(Boolean) Then
                    col = New DataGridViewCheckBoxColumn
                ElseIf buttonEdit IsNot Nothing AndAlso buttonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor Then
                    ' A cell that shows only the editor's button.
                    Dim first = buttonEdit.Buttons.FirstOrDefault(Function(b) b.Visible)
                    col = New DataGridViewButtonColumn With {.UseColumnTextForButtonValue = True, .Text = If(first Is Nothing, "", first.DisplayText)}
                Else
                    col = New DataGridViewTextBoxColumn
                End If
                col.Name = If(c.Name, c.FieldName)
                col.HeaderText = HeaderText(c)
                col.Width = c.Width
                col.DataPropertyName = field
                col.Tag = c
                If c.DisplayFormat.FormatType <> FormatType.None Then col.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                If c.AppearanceCell.Options.UseForeColor Then col.DefaultCellStyle.ForeColor = c.AppearanceCell.ForeColor
                g.Columns.Add(col)
            Next
            GridControl.Footer.Invalidate()
        End Sub

        Private Sub Attach(g As DataGridView)
            If attachedGrid Is g Then Return
            attachedGrid = g
            AddHandler g.CurrentCellChanged, Sub(sender, e) CheckFocusedRow()
            AddHandler g.CurrentCellChanged, Sub(sender, e) HideCellEditor(True)
            AddHandler g.Scroll, Sub(sender, e) HideCellEditor(True)
            AddHandler g.KeyPress, AddressOf GridKeyPress
            AddHandler g.DataBindingComplete, Sub(sender, e) DataChanged()
            AddHandler g.RowsAdded, Sub(sender, e) DataChanged()
            AddHandler g.RowsRemoved, Sub(sender, e) DataChanged()
            AddHandler g.CellValueChanged, Sub(sender, e) GridControl.Footer.Invalidate()
            AddHandler g.Scroll, Sub(sender, e) GridControl.Footer.Invalidate()
            AddHandler g.ColumnWidthChanged, AddressOf GridColumnWidthChanged
            AddHandler g.CellFormatting, AddressOf GridCellFormatting
            AddHandler g.CellBeginEdit, AddressOf GridCellBeginEdit
            AddHandler g.CellContentClick, AddressOf GridCellContentClick
            OnAttach(g)
        End Sub

        Friend Overridable Sub OnAttach(g As DataGridView)
        End Sub

        ''' <summary>A width the user drags stays the column's width when the columns are shown again.</summary>
        Private Sub GridColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            Dim c = TryCast(e.Column.Tag, GridColumn)
            If c IsNot Nothing Then c.widthValue = e.Column.Width
            GridControl.Footer.Invalidate()
        End Sub

        ''' <summary>Columns shown before the view's own columns (the check column of check-box selection).</summary>
        Friend Overridable Sub AddLeadColumns(g As DataGridView)
        End Sub

        ''' <summary>The handles of the rows ticked in a check column; Nothing when the view selects without one.</summary>
        Friend Overridable Function CheckedRows() As Integer()
            Return Nothing
        End Function

        Friend Overridable Function CanEdit() As Boolean
            Return True
        End Function

        Private Sub GridCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim c = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If Not CanEdit() OrElse (c IsNot Nothing AndAlso Not c.OptionsColumn.AllowEdit) Then e.Cancel = True
            If Not e.Cancel AndAlso c IsNot Nothing AndAlso UsesCellEditor(c.ColumnEdit) Then
                e.Cancel = True
                ShowCellEditor(e.RowIndex, e.ColumnIndex, c)
            End If
        End Sub

        ''' <summary>Whether a column edits its cells in its own editor (buttons, a list, a calendar) rather than as plain text.</summary>
        Private Shared Function UsesCellEditor(item As DevExpress.XtraEditors.Repository.RepositoryItem) As Boolean
            Return TypeOf item Is DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        End Function

        ''' <summary>Opens the column's editor over the cell with the cell's value; Enter or leaving it posts the value,
        ''' Escape drops it.</summary>
        Private Sub ShowCellEditor(rowIndex As Integer, colIndex As Integer, c As GridColumn)
            HideCellEditor(True)
            Dim editor = c.ColumnEdit.CreateEditor()
            editor.EditValue = GetRowCellValue(rowIndex, c.FieldName)
            editor.Bounds = Grid.GetCellDisplayRectangle(colIndex, rowIndex, False)
            cellEditor = editor
            cellEditorRow = rowIndex
            cellEditorField = c.FieldName
            Grid.Controls.Add(editor)
            AddHandler editor.Leave, Sub() Grid.BeginInvoke(Sub() If cellEditor Is editor Then HideCellEditor(True))
            AddHandler editor.KeyDown,
                Sub(sender, e)
                    If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Escape Then Return
                    e.Handled = True
                    Grid.BeginInvoke(Sub() If cellEditor Is editor Then HideCellEditor(e.KeyCode = Keys.Enter) : Grid.Focus())
                End Sub
            editor.Focus()
        End Sub

        ''' <summary>A key typed on a cell that opened its editor starts the editor's text, as typing on a text cell does.</summary>
        Private Sub GridKeyPress(sender As Object, e As KeyPressEventArgs)
            Dim editor = TryCast(cellEditor, DevExpress.XtraEditors.TextEdit)
            If editor Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            e.Handled = True
            editor.Text = e.KeyChar
            editor.Box.SelectionStart = editor.Box.TextLength
        End Sub

        ''' <summary>Closes the cell's editor, posting its value to the cell when asked and when it changed.</summary>
        Private Sub HideCellEditor(post As Boolean)
            Dim editor = cellEditor
            If editor Is Nothing Then Return
            cellEditor = Nothing
            If post AndAlso cellEditorRow < DataRowCount AndAlso
               Not DevExpress.XtraEditors.Repository.RepositoryItem.SameValue(editor.EditValue, GetRowCellValue(cellEditorRow, cellEditorField)) Then
                SetRowCellValue(cellEditorRow, cellEditorField, editor.EditValue)
            End If
            Dim focused = editor.ContainsFocus
            Grid.Controls.Remove(editor)
            editor.Dispose()
            If focused Then Grid.Focus()
        End Sub

        ''' <summary>A click on a button cell focuses its row and clicks the button of an editor made from the column's
        ''' item, so the item raises ButtonClick as for an in-place editor.</summary>
        Private Sub GridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then Return
            Dim c = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim item = If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit))
            If item Is Nothing Then Return
            FocusedRowHandle = e.RowIndex
            Using editor = DirectCast(item.CreateEditor(), DevExpress.XtraEditors.ButtonEdit)
                editor.PerformClick(item.Buttons.FirstOrDefault(Function(b) b.Visible))
            End Using
        End Sub

        Private Sub SourceListChanged(sender As Object, e As ListChangedEventArgs)
            DataChanged()
        End Sub

        ''' <summary>Raises RowCountChanged and the focus events when the rows have changed.</summary>
        Private Sub DataChanged()
            If Grid Is Nothing OrElse dataUpdates > 0 Then Return
            GridControl.Footer.Invalidate()
            If DataRowCount <> lastRowCount Then
                lastRowCount = DataRowCount
                RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            End If
            CheckFocusedRow()
        End Sub

        Private Sub CheckFocusedRow()
            If dataUpdates > 0 Then Return
            Dim handle = If(DataRowCount = 0, -1, FocusedRowHandle)
            Dim row = RowItem(handle)
            Dim prev = lastFocusedHandle
            Dim prevRow = lastFocusedRow
            lastFocusedHandle = handle
            lastFocusedRow = row
            If prev <> handle Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs)
            If prev <> handle OrElse Not Object.Equals(prevRow, row) Then
                RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs)
            End If
        End Sub

        Private Sub GridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = Grid.Columns(e.ColumnIndex)
            Dim c = TryCast(col.Tag, GridColumn)
            OnRowCellStyle(e.RowIndex, e.CellStyle)
            If c Is Nothing OrElse TypeOf col Is DataGridViewCheckBoxColumn OrElse TypeOf col Is DataGridViewButtonColumn Then Return
            e.Value = DisplayText(c, e.Value)
            e.FormattingApplied = True
        End Sub

        Friend Overridable Sub OnRowCellStyle(rowHandle As Integer, style As DataGridViewCellStyle)
        End Sub

        ''' <summary>A cell's text: the value in the column's display format, as CustomColumnDisplayText leaves it.</summary>
        Friend Function DisplayText(column As GridColumn, value As Object) As String
            Dim text As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                text = ""
            ElseIf TypeOf column.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase OrElse
                   (column.ColumnEdit IsNot Nothing AndAlso column.DisplayFormat.FormatType = FormatType.None) Then
                ' A lookup column shows the list's text for the key, another editor its own text.
                text = column.ColumnEdit.GetDisplayText(value)
            ElseIf column.DisplayFormat.FormatType <> FormatType.None AndAlso column.DisplayFormat.FormatString <> "" Then
                text = FormatValue(value, column.DisplayFormat.FormatString)
            ElseIf TypeOf value Is Date Then
                text = CDate(value).ToShortDateString()
            Else
                text = Convert.ToString(value)
            End If
            Dim args As New CustomColumnDisplayTextEventArgs(column, value, text)
            RaiseEvent CustomColumnDisplayText(Me, args)
            Return args.DisplayText
        End Function

        ''' <summary>Formats a value with a format that is either a composite ("{0:n2} TL") or a plain one ("n2").</summary>
        Friend Shared Function FormatValue(value As Object, format As String) As String
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value)
            If format.Contains("{0") Then Return String.Format(format, value)
            Dim f = TryCast(value, IFormattable)
            Return If(f Is Nothing, Convert.ToString(value), f.ToString(format, Nothing))
        End Function

        ''' <summary>The footer text of a column summary over the grid's rows.</summary>
        Friend Function SummaryText(column As GridColumn, item As GridSummaryItem) As String
            Dim field = If(String.IsNullOrEmpty(item.FieldName), column.FieldName, item.FieldName)
            Dim values As New List(Of Object)
            For i = 0 To DataRowCount - 1
                Dim v = GetRowCellValue(i, field)
                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then values.Add(v)
            Next
            Dim result As Object = Nothing
            ' Only Count and Sum produce a result; Min, Max, Average and Custom fall through with
            ' Nothing and show an empty footer, whereas DevExpress computes those summaries too.
            Select Case item.SummaryType
                Case DevExpress.Data.SummaryItemType.Count
                    result = DataRowCount
                Case DevExpress.Data.SummaryItemType.Sum
                    result = values.Sum(Function(v) Convert.ToDecimal(v))
            End Select
            If result Is Nothing Then Return ""
            ' With no DisplayFormat the bare value is shown, e.g. a Sum of 12 and 30 gives "42",
            ' while DevExpress by default labels it with the summary type, as in "SUM=42".
            Return FormatValue(result, If(String.IsNullOrEmpty(item.DisplayFormat), "{0}", item.DisplayFormat))
        End Function

        Friend Function RowItem(rowHandle As Integer) As Object
            Dim g = Grid
            If g Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= g.Rows.Count Then Return Nothing
            Return g.Rows(rowHandle).DataBoundItem
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim item = RowItem(rowHandle)
            Dim field = SourceField(fieldName)
            If item Is Nothing OrElse field Is Nothing Then Return Nothing
            Return TypeDescriptor.GetProperties(item).Find(field, False).GetValue(item)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim item = RowItem(rowHandle)
            Dim field = SourceField(fieldName)
            If item Is Nothing OrElse field Is Nothing Then Return
            TypeDescriptor.GetProperties(item).Find(field, False).SetValue(item, If(value, DBNull.Value))
            If cellEditor IsNot Nothing AndAlso rowHandle = cellEditorRow AndAlso String.Equals(field, SourceField(cellEditorField)) Then cellEditor.EditValue = value
            Grid.InvalidateRow(rowHandle)
            GridControl.Footer.Invalidate()
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        ''' <summary>The row's position in the data source (a table's row index for a DataTable).</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim item = RowItem(rowHandle)
            If item Is Nothing Then Return -1
            Dim v = TryCast(item, DataRowView)
            If v IsNot Nothing Then Return v.Row.Table.Rows.IndexOf(v.Row)
            Dim list = ListBindingHelper.GetList(GridControl.ListSource)
            Return If(TypeOf list Is IList, DirectCast(list, IList).IndexOf(item), -1)
        End Function

        ''' <summary>Adds a row to the data source and focuses it.</summary>
        Public Sub AddNewRow()
            Dim list = ListBindingHelper.GetList(GridControl?.ListSource)
            Dim item As Object = Nothing
            If TypeOf list Is DataView Then
                Dim table = DirectCast(list, DataView).Table
                Dim row = table.NewRow()
                table.Rows.Add(row)
                item = row
            ElseIf TypeOf list Is IBindingList AndAlso DirectCast(list, IBindingList).AllowNew Then
                item = DirectCast(list, IBindingList).AddNew()
            End If
            If item Is Nothing Then Return
            For Each r As DataGridViewRow In Grid.Rows
                Dim boundItem = r.DataBoundItem
                If boundItem Is item OrElse (TypeOf boundItem Is DataRowView AndAlso DirectCast(boundItem, DataRowView).Row Is item) Then
                    FocusedRowHandle = r.Index
                    Exit For
                End If
            Next
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim item = RowItem(rowHandle)
            If item Is Nothing Then Return
            If TypeOf item Is DataRowView Then
                DirectCast(item, DataRowView).Delete()
            Else
                Dim list = TryCast(ListBindingHelper.GetList(GridControl.ListSource), IList)
                If list IsNot Nothing Then list.Remove(item)
            End If
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                Dim g = Grid
                ' With no rows this gives -1, not the Integer.MinValue of DevExpress's
                ' GridControl.InvalidRowHandle, so a comparison against that constant is never
                ' true here; with rows but no current cell it reports row 0.
                If g Is Nothing OrElse g.CurrentCell Is Nothing Then Return If(g IsNot Nothing AndAlso g.Rows.Count > 0, 0, -1)
                Return g.CurrentCell.RowIndex
            End Get
            Set(value As Integer)
                Dim g = Grid
                If g Is Nothing OrElse value < 0 OrElse value >= g.Rows.Count Then Return
                Dim col = If(g.CurrentCell IsNot Nothing, g.Columns(g.CurrentCell.ColumnIndex), Nothing)
                If col Is Nothing OrElse Not col.Visible Then col = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                If col IsNot Nothing Then g.CurrentCell = g.Rows(value).Cells(col.Index)
                CheckFocusedRow()
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                Dim g = Grid
                If g Is Nothing OrElse g.CurrentCell Is Nothing Then Return Nothing
                Return TryCast(g.Columns(g.CurrentCell.ColumnIndex).Tag, GridColumn)
            End Get
            Set(value As GridColumn)
                Dim g = Grid
                If g Is Nothing Then Return
                Dim col = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Tag Is value)
                Dim row = If(g.CurrentCell IsNot Nothing, g.CurrentCell.RowIndex, 0)
                If col IsNot Nothing AndAlso row < g.Rows.Count Then g.CurrentCell = g.Rows(row).Cells(col.Index)
            End Set
        End Property

        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return DisplayColumns()
            End Get
        End Property

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column.FieldName)
        End Function

        ''' <summary>The selected rows' handles in order; the focused row when none is selected. With check-box
        ''' selection, the ticked rows only.</summary>
        Public Function GetSelectedRows() As Integer()
            Dim g = Grid
            If g Is Nothing Then Return New Integer() {}
            Dim ticked = CheckedRows()
            If ticked IsNot Nothing Then Return ticked
            Dim rows = g.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).
                Concat(g.SelectedCells.Cast(Of DataGridViewCell).Select(Function(c) c.RowIndex)).Distinct().OrderBy(Function(i) i).ToArray()
            If rows.Length = 0 AndAlso FocusedRowHandle >= 0 Then rows = {FocusedRowHandle}
            Return rows
        End Function

        Public Sub Focus()
            If Grid IsNot Nothing Then Grid.Focus()
        End Sub

        ''' <summary>Ends the cell edit, keeping the edited value.</summary>
        Public Sub CloseEditor()
            HideCellEditor(True)
            If Grid IsNot Nothing AndAlso Grid.IsCurrentCellInEditMode Then Grid.EndEdit()
        End Sub

        ''' <summary>Commits the focused row to the data source; False when the row does not accept its values.</summary>
        Public Function UpdateCurrentRow() As Boolean
            Dim g = Grid
            If g Is Nothing OrElse g.DataSource Is Nothing Then Return True
            Try
                g.EndEdit()
                g.BindingContext(g.DataSource, g.DataMember).EndCurrentEdit()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub BeginDataUpdate()
            dataUpdates += 1
        End Sub

        Public Sub EndDataUpdate()
            dataUpdates = Math.Max(0, dataUpdates - 1)
            If dataUpdates = 0 AndAlso Grid IsNot Nothing Then
                Grid.Invalidate()
                DataChanged()
            End If
        End Sub

        ''' <summary>Removes a sort the user set by clicking a column header.</summary>
        Public Sub ClearSorting()
            Dim list = TryCast(ListBindingHelper.GetList(GridControl?.ListSource), IBindingList)
            ' The sort a header click sets is applied to the bound IBindingList itself, so
            ' removing it reorders the source's own view, unlike DevExpress, where sorting lives
            ' in the grid view and leaves the source untouched.
            If list IsNot Nothing AndAlso list.SupportsSorting AndAlso list.IsSorted Then list.RemoveSort()
        End Sub

        ''' <summary>The grid has no column filters, so there is none to clear.</summary>
        Public Sub ClearColumnsFilter()
        End Sub

        ''' <summary>The grid has no find panel, so there is no find text to clear.</summary>
        Public Sub ClearFindFilter()
        End Sub

        Public Sub BestFitColumns()
            If Grid Is Nothing Then Return
            Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            ' The column's footer summaries fit too.
            For Each col As DataGridViewColumn In Grid.Columns
                Dim c = TryCast(col.Tag, GridColumn)
                If c Is Nothing OrElse c.Summary.Count = 0 Then Continue For
                Dim text = String.Join("  ", c.Summary.Select(Function(s) SummaryText(c, s)))
                col.Width = Math.Max(col.Width, TextRenderer.MeasureText(text, GridControl.Footer.Font).Width + 8)
            Next
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            If Grid IsNot Nothing Then XlsxFile.Write(filePath, XlsxFile.GridRows(Grid))
        End Sub

        ''' <summary>Writes each column's place and width as the user left them.</summary>
        Public Sub SaveLayoutToXml(filePath As String)
            Dim shown = If(Grid Is Nothing, New List(Of DataGridViewColumn), Grid.Columns.Cast(Of DataGridViewColumn).ToList())
            ' The XML written here holds only each column's name, place and width in this stub's
            ' own layout, not the DevExpress layout format, so RestoreLayoutFromXml reads only
            ' files saved by this method.
            Dim root As New Xml.Linq.XElement("Layout")
            For Each c In Columns
                Dim col = shown.FirstOrDefault(Function(x) x.Tag Is c)
                root.Add(New Xml.Linq.XElement("Column",
                    New Xml.Linq.XAttribute("Name", If(c.Name, c.FieldName)),
                    New Xml.Linq.XAttribute("VisibleIndex", If(col Is Nothing, c.VisibleIndex, col.DisplayIndex)),
                    New Xml.Linq.XAttribute("Width", If(col Is Nothing, c.Width, col.Width))))
            Next
            root.Save(filePath)
        End Sub

        Public Sub RestoreLayoutFromXml(filePath As String)
            For Each e In Xml.Linq.XElement.Load(filePath).Elements("Column")
                Dim c = Columns.FirstOrDefault(Function(x) If(x.Name, x.FieldName) = e.Attribute("Name").Value)
                If c Is Nothing Then Continue For
                c.Width = CInt(e.Attribute("Width").Value)
                c.VisibleIndex = CInt(e.Attribute("VisibleIndex").Value)
            Next
        End Sub

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(Grid Is Nothing, 0, Grid.Rows.Count)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridMultiSelectMode
        RowSelect
        CheckBoxRowSelect
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Class GridOptionsView
        ''' <summary>
        ''' Stored only: columns keep their own widths here, while DevExpress, with this left True,
        ''' stretches the columns to fill the view's width.
        ''' </summary>
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceEvenRow As Boolean
        ''' <summary>
        ''' Stored only: no auto filter row is ever shown, whatever this is set to.
        ''' </summary>
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' Stored only: no group panel is shown even though this defaults to True, whereas
        ''' DevExpress shows one with this default.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowMergedGrouping As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSort As Boolean = True
    End Class

    Public Class ColumnViewOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property FindDelay As Integer = 1000
    End Class

    Public Class GridOptionsNavigation
        ''' <summary>
        ''' Stored only: Enter keeps the DataGridView's own behaviour rather than moving to the next
        ''' column as DevExpress does when this is True.
        ''' </summary>
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property BandPanel As New AppearanceObject
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    ''' <summary>What the row indicator shows; DisplayText is drawn in the row header.</summary>
    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String = ""
    End Class

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As New IndicatorObjectInfoArgs
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)

    ''' <summary>The check column of check-box row selection; a tick selects the row.</summary>
    Friend Class RowCheckColumn
        Inherits DataGridViewCheckBoxColumn
    End Class

    Public Class GridView
        Inherits ColumnView

        ''' <summary>The ticked rows' data items, so the ticks outlive re-sorting and rebuilt columns.</summary>
        Private ReadOnly ticks As New HashSet(Of Object)

        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFind As New ColumnViewOptionsFind
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property RowHeight As Integer = -1
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1

        Public Event RowStyle As RowStyleEventHandler
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler

        Friend Overrides Sub Bind()
            MyBase.Bind()
            If Grid Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            Grid.ReadOnly = Not OptionsBehavior.Editable
            Grid.RowHeadersVisible = OptionsView.ShowIndicator
            If IndicatorWidth > 0 Then Grid.RowHeadersWidth = IndicatorWidth
            Grid.MultiSelect = OptionsSelection.MultiSelect
            If RowHeight > 0 Then Grid.RowTemplate.Height = RowHeight
            If OptionsView.EnableAppearanceEvenRow AndAlso Appearance.EvenRow.Options.UseBackColor Then
                Grid.AlternatingRowsDefaultCellStyle.BackColor = Appearance.EvenRow.BackColor
            End If
            GridControl.Footer.Visible = OptionsView.ShowFooter
            If Not OptionsCustomization.AllowSort Then
                For Each col As DataGridViewColumn In Grid.Columns
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                Next
            End If
        End Sub

        Friend Overrides Function CanEdit() As Boolean
            Return OptionsBehavior.Editable
        End Function

        Friend Overrides Sub OnAttach(g As DataGridView)
            AddHandler g.RowPostPaint, AddressOf GridRowPostPaint
            AddHandler g.DataBindingComplete, Sub(sender, e) ShowTicks()
            AddHandler g.CellMouseClick, AddressOf GridCellMouseClick
            AddHandler g.ColumnHeaderMouseClick, AddressOf GridColumnHeaderMouseClick
        End Sub

        Private ReadOnly Property CheckBoxSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            End Get
        End Property

        Friend Overrides Sub AddLeadColumns(g As DataGridView)
            If Not CheckBoxSelect Then Return
            g.Columns.Add(New RowCheckColumn With {.Name = "", .HeaderText = "", .Width = 30, .ReadOnly = True, .SortMode = DataGridViewColumnSortMode.NotSortable, .Frozen = True})
            ShowTicks()
        End Sub

        Private Function TickKey(rowHandle As Integer) As Object
            Dim item = RowItem(rowHandle)
            Return If(TypeOf item Is DataRowView, DirectCast(item, DataRowView).Row, item)
        End Function

        Private Function TickColumn() As DataGridViewColumn
            Return If(Grid Is Nothing, Nothing, Grid.Columns.OfType(Of RowCheckColumn).FirstOrDefault())
        End Function

        Private Sub ShowTicks()
            Dim col = TickColumn()
            If col Is Nothing Then Return
            For Each r As DataGridViewRow In Grid.Rows
                r.Cells(col.Index).Value = ticks.Contains(TickKey(r.Index))
            Next
        End Sub

        ''' <summary>A click on a row's check box ticks or clears that row.</summary>
        Private Sub GridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim col = TickColumn()
            If col Is Nothing OrElse e.ColumnIndex <> col.Index OrElse e.RowIndex < 0 Then Return
            Dim key = TickKey(e.RowIndex)
            If key Is Nothing Then Return
            If Not ticks.Remove(key) Then ticks.Add(key)
            Grid.Rows(e.RowIndex).Cells(col.Index).Value = ticks.Contains(key)
        End Sub

        ''' <summary>A click on the check column's header ticks every row, or clears them all when all are ticked.</summary>
        Private Sub GridColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim col = TickColumn()
            If col Is Nothing OrElse e.ColumnIndex <> col.Index Then Return
            Dim all = Enumerable.Range(0, DataRowCount).Select(Function(i) TickKey(i)).ToList()
            If all.All(Function(k) ticks.Contains(k)) Then ticks.Clear() Else ticks.UnionWith(all)
            ShowTicks()
        End Sub

        Friend Overrides Function CheckedRows() As Integer()
            If Not CheckBoxSelect Then Return Nothing
            Return Enumerable.Range(0, DataRowCount).Where(Function(i) ticks.Contains(TickKey(i))).ToArray()
        End Function

        Friend Overrides Sub OnRowCellStyle(rowHandle As Integer, style As DataGridViewCellStyle)
            ' This runs from CellFormatting, so RowStyle handlers are called once for each cell of
            ' a row rather than once for the row as in DevExpress, and only BackColor and
            ' ForeColor of the returned appearance are applied.
            Dim args As New RowStyleEventArgs(rowHandle, New AppearanceObject)
            RaiseEvent RowStyle(Me, args)
            If args.Appearance.BackColor <> Color.Empty Then style.BackColor = args.Appearance.BackColor
            If args.Appearance.ForeColor <> Color.Empty Then style.ForeColor = args.Appearance.ForeColor
        End Sub

        Private Sub GridRowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If Not Grid.RowHeadersVisible Then Return
            ' The args carry no Graphics and no Handled flag, so a handler that paints the
            ' indicator itself, as DevExpress allows, has nothing to draw on; only
            ' Info.DisplayText, the appearance font and a Near alignment are used.
            Dim args As New RowIndicatorCustomDrawEventArgs(e.RowIndex)
            RaiseEvent CustomDrawRowIndicator(Me, args)
            If String.IsNullOrEmpty(args.Info.DisplayText) Then Return
            Dim flags = TextFormatFlags.VerticalCenter Or
                If(args.Appearance.TextOptions.HAlignment = HorzAlignment.Near, TextFormatFlags.Left, TextFormatFlags.HorizontalCenter)
            Dim bounds As New Rectangle(e.RowBounds.Left + 2, e.RowBounds.Top, Grid.RowHeadersWidth - 4, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, args.Info.DisplayText, If(args.Appearance.Font, Grid.Font), bounds, Grid.RowHeadersDefaultCellStyle.ForeColor, flags)
        End Sub
    End Class

End Namespace
