' Stand-in for DevExpress: DevExpress.XtraPivotGrid. A PivotGridControl aggregates its DataSource by its row,
' column and data fields and shows the result in a DataGridView: the row fields' values down, the column fields'
' values across, each data field summed in the cells, with grand totals at the right and at the bottom.
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Class PivotGridFieldAppearances
        Public ReadOnly Property Cell As New AppearanceObject
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property Value As New AppearanceObject
    End Class

    Public Class PivotGridField
        Inherits Component

        Public Property Name As String
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Area As PivotArea = PivotArea.FilterArea
        Public Property AreaIndex As Integer = -1
        Public ReadOnly Property CellFormat As New FormatInfo
        Public ReadOnly Property Appearance As New PivotGridFieldAppearances

        Friend ReadOnly Property HeaderText As String
            Get
                Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
            End Get
        End Property
    End Class

    Public Class PivotGridFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)

        Public Sub AddRange(fields As PivotGridField())
            For Each f In fields
                Add(f)
            Next
        End Sub
    End Class

    Public Class PivotGridOptionsView
        ''' <summary>
        ''' This stub reads none of these options, so all of them act as True. In the public
        ''' control, setting one to False hides the matching header area or totals.
        ''' </summary>
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowRowHeaders As Boolean = True
        Public Property ShowRowTotals As Boolean = True
    End Class

    Public Class PivotGridAppearances
        Public ReadOnly Property ColumnHeaderArea As New AppearanceObject
        Public ReadOnly Property CustomTotalCell As New AppearanceObject
        Public ReadOnly Property GrandTotalCell As New AppearanceObject
        Public ReadOnly Property HeaderArea As New AppearanceObject
        Public ReadOnly Property RowHeaderArea As New AppearanceObject
    End Class

    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private Const GrandTotal As String = "Grand Total"

        Friend ReadOnly Grid As New DataGridView With {
            .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .ReadOnly = True,
            .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window}
        Private dataSourceValue As Object
        Private initializing As Boolean

        Public ReadOnly Property Fields As New PivotGridFieldCollection
        Public ReadOnly Property OptionsView As New PivotGridOptionsView
        Public ReadOnly Property Appearance As New PivotGridAppearances

        Public Sub New()
            Controls.Add(Grid)
            AddHandler Grid.DoubleClick, Sub(sender, e) OnDoubleClick(e)
        End Sub

        Public Property DataSource As Object
            Get
                Return dataSourceValue
            End Get
            Set(value As Object)
                dataSourceValue = value
                RefreshData()
            End Set
        End Property

        ''' <summary>Every row and column value is shown; there are no collapsed groups.</summary>
        Public Sub ExpandAll()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            RefreshData()
        End Sub

        ''' <summary>Writes the shown table (headers and cell texts) to an .xlsx file.</summary>
        Public Sub ExportToXlsx(filePath As String)
            DevExpress.XtraGrid.XlsxFile.Write(filePath, DevExpress.XtraGrid.XlsxFile.GridRows(Grid))
        End Sub

        Private Function AreaFields(area As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Area = area).OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        ''' <summary>Builds the table: one row per combination of row field values, one column per combination of
        ''' column field values and data field, each cell the sum of the data field over the matching source rows.</summary>
        Public Sub RefreshData()
            If initializing Then Return
            Grid.Columns.Clear()
            Grid.Rows.Clear()
            Dim source = If(TypeOf dataSourceValue Is IList OrElse TypeOf dataSourceValue Is IListSource, dataSourceValue, Nothing)
            If source Is Nothing Then Return
            Dim props = ListBindingHelper.GetListItemProperties(source)
            Dim find = Function(name As String) props.Cast(Of PropertyDescriptor).FirstOrDefault(
                Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            Dim rowFields = AreaFields(PivotArea.RowArea)
            Dim colFields = AreaFields(PivotArea.ColumnArea)
            ' Fields in the FilterArea are left out of the table here. The public control shows
            ' them as headers in a filter area above the grid.
            Dim dataFields = AreaFields(PivotArea.DataArea)
            Dim valueOf = Function(item As Object, f As PivotGridField) As Object
                              Dim p = find(f.FieldName)
                              Dim v = If(p Is Nothing, Nothing, p.GetValue(item))
                              Return If(TypeOf v Is DBNull, Nothing, v)
                          End Function
            Dim keyOf = Function(item As Object, keyFields As List(Of PivotGridField)) As String
                            Return String.Join(vbTab, keyFields.Select(Function(f) Convert.ToString(valueOf(item, f))))
                        End Function

            Dim rowKeys As New List(Of String), colKeys As New List(Of String)
            Dim rowSample As New Dictionary(Of String, Object), colSample As New Dictionary(Of String, Object)
            Dim sums As New Dictionary(Of String, Decimal)
            For Each item In ListBindingHelper.GetList(source)
                Dim rk = keyOf(item, rowFields), ck = keyOf(item, colFields)
                If Not rowSample.ContainsKey(rk) Then rowKeys.Add(rk) : rowSample(rk) = item
                If Not colSample.ContainsKey(ck) Then colKeys.Add(ck) : colSample(ck) = item
                ' Every data field is summed here, whatever its kind. The public PivotGridField
                ' also has a SummaryType that can count or average values instead, or take their
                ' minimum or maximum.
                For d = 0 To dataFields.Count - 1
                    Dim v = valueOf(item, dataFields(d))
                    If v Is Nothing Then Continue For
                    For Each key In {rk & vbLf & ck, rk & vbLf & GrandTotal, GrandTotal & vbLf & ck, GrandTotal & vbLf & GrandTotal}
                        Dim k = key & vbLf & d
                        sums(k) = If(sums.ContainsKey(k), sums(k), 0D) + Convert.ToDecimal(v)
                    Next
                Next
            Next
            Dim order = Function(keys As List(Of String), samples As Dictionary(Of String, Object), keyFields As List(Of PivotGridField))
                            Dim sorted = keys.AsEnumerable().OrderBy(Function(k) 0)
                            For Each f In keyFields
                                sorted = sorted.ThenBy(Function(k) valueOf(samples(k), f), New ValueComparer)
                            Next
                            Return sorted.ToList()
                        End Function
            rowKeys = order(rowKeys, rowSample, rowFields)
            colKeys = order(colKeys, colSample, colFields)

            For Each f In rowFields
                Grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = f.HeaderText, .Tag = f})
            Next
            Dim cells As New List(Of Tuple(Of String, Integer))
            For Each ck In colKeys.Concat({GrandTotal})
                For d = 0 To dataFields.Count - 1
                    Dim parts As New List(Of String)
                    If ck = GrandTotal Then
                        parts.Add(GrandTotal)
                    ElseIf colFields.Count > 0 Then
                        parts.AddRange(colFields.Select(Function(f) Convert.ToString(valueOf(colSample(ck), f))))
                    End If
                    If dataFields.Count > 1 OrElse parts.Count = 0 Then parts.Add(dataFields(d).HeaderText)
                    Grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = String.Join(" | ", parts), .Tag = dataFields(d)})
                    cells.Add(Tuple.Create(ck, d))
                Next
            Next
            If Grid.Columns.Count = 0 Then Return
            For Each rk In rowKeys.Concat({GrandTotal})
                Dim values As New List(Of Object)
                For Each f In rowFields
                    values.Add(If(rk = GrandTotal, If(f Is rowFields(0), GrandTotal, ""), Convert.ToString(valueOf(rowSample(rk), f))))
                Next
                For Each c In cells
                    Dim k = rk & vbLf & c.Item1 & vbLf & c.Item2
                    Dim format = dataFields(c.Item2).CellFormat
                    values.Add(If(Not sums.ContainsKey(k), "", If(format.FormatType <> FormatType.None,
                        DevExpress.XtraGrid.Views.Base.ColumnView.FormatValue(sums(k), format.FormatString), sums(k).ToString())))
                Next
                Grid.Rows.Add(values.ToArray())
            Next
        End Sub

        ''' <summary>Orders field values: numbers and dates by value, anything else by text; empty values first.</summary>
        Private Class ValueComparer
            Implements IComparer(Of Object)

            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                If x Is Nothing OrElse y Is Nothing Then Return If(x Is Nothing, If(y Is Nothing, 0, -1), 1)
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(Convert.ToString(x), Convert.ToString(y), StringComparison.CurrentCulture)
            End Function
        End Class
    End Class

End Namespace
