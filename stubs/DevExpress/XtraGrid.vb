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

        Friend ReadOnly Grid As New DataGridView With {
            .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 24}
        Private mainViewValue As BaseView
        Private dataSourceValue As Object

        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        Public Sub New()
            Controls.Add(Grid)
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

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mainViewValue IsNot Nothing Then mainViewValue.Bind()
        End Sub
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Inherits Component

        Private captionValue As String = ""
        Private visibleValue As Boolean
        Private visibleIndexValue As Integer = -1
        Private widthValue As Integer = 75

        Public Property View As ColumnView
        Public Property Name As String
        Public Property FieldName As String = ""
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Public Property Caption As String
            Get
                Return captionValue
            End Get
            Set(value As String)
                captionValue = value
                Changed()
            End Set
        End Property

        ''' <summary>The header text: the caption, or the field name when there is none.</summary>
        Public ReadOnly Property GetCaption As String
            Get
                Return If(String.IsNullOrEmpty(captionValue), FieldName, captionValue)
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

        Private Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly owner As ColumnView

        Public Sub New(owner As ColumnView)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = owner
            MyBase.InsertItem(index, item)
            owner.LayoutChanged()
        End Sub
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

    Public Class ColumnView
        Inherits BaseView

        Private bound As Boolean

        Public ReadOnly Property Columns As GridColumnCollection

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
            If String.IsNullOrEmpty(fieldName) OrElse GridControl Is Nothing Then Return Nothing
            For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(GridControl.DataSource)
                If String.Equals(p.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return p.Name
            Next
            Return Nothing
        End Function

        ''' <summary>Builds the DataGridView's columns from the view's columns and binds the data source.</summary>
        Friend Overrides Sub Bind()
            Dim g = Grid
            If g Is Nothing OrElse initializing OrElse GridControl.MainView IsNot Me Then Return
            Dim source = GridControl.DataSource
            If Columns.Count = 0 AndAlso source IsNot Nothing Then
                For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(source)
                    Columns.Add(New GridColumn With {.FieldName = p.Name, .Caption = p.Name, .VisibleIndex = Columns.Count})
                Next
            End If
            bound = True
            LayoutChanged()
            If Not Object.ReferenceEquals(g.DataSource, source) Then g.DataSource = source
        End Sub

        ''' <summary>Shows the visible columns in VisibleIndex order with their captions, widths and formats.</summary>
        Friend Sub LayoutChanged()
            Dim g = Grid
            If Not bound OrElse g Is Nothing OrElse initializing Then Return
            g.Columns.Clear()
            Dim props = ListBindingHelper.GetListItemProperties(GridControl.DataSource)
            For Each c In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex).ToList()
                Dim field = SourceField(c.FieldName)
                Dim p = If(field Is Nothing, Nothing, props.Find(field, False))
                Dim col As DataGridViewColumn
                If p IsNot Nothing AndAlso p.PropertyType Is GetType(Boolean) Then
                    col = New DataGridViewCheckBoxColumn
                Else
                    col = New DataGridViewTextBoxColumn
                End If
                col.Name = If(c.Name, c.FieldName)
                col.HeaderText = c.GetCaption
                col.Width = c.Width
                col.DataPropertyName = field
                col.Tag = c
                If c.DisplayFormat.FormatType <> FormatType.None Then col.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                g.Columns.Add(col)
            Next
        End Sub

        Private Function RowItem(rowHandle As Integer) As Object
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

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim v = TryCast(RowItem(rowHandle), DataRowView)
            Return If(v Is Nothing, Nothing, v.Row)
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Dim g = Grid
                If g Is Nothing OrElse g.CurrentCell Is Nothing Then Return If(g IsNot Nothing AndAlso g.Rows.Count > 0, 0, -1)
                Return g.CurrentCell.RowIndex
            End Get
            Set(value As Integer)
                Dim g = Grid
                If g Is Nothing OrElse value < 0 OrElse value >= g.Rows.Count Then Return
                Dim col = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                If col IsNot Nothing Then g.CurrentCell = g.Rows(value).Cells(col.Index)
            End Set
        End Property

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column.FieldName)
        End Function

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(Grid Is Nothing, 0, Grid.Rows.Count)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
    End Class

    Public Class GridView
        Inherits ColumnView

        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property Appearance As New GridViewAppearances

        Friend Overrides Sub Bind()
            MyBase.Bind()
            If Grid Is Nothing Then Return
            Grid.ReadOnly = Not OptionsBehavior.Editable
            Grid.RowHeadersVisible = OptionsView.ShowIndicator
            Grid.MultiSelect = OptionsSelection.MultiSelect
        End Sub
    End Class

End Namespace
