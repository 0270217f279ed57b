' Stand-in for DevExpress: DevExpress.XtraGrid.Views.BandedGrid. A banded view shows its bands' columns like a
' GridView's, band by band in VisibleIndex order; each header is prefixed with its band's caption.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridColumn
        Inherits GridColumn

        Public Property OwnerBand As GridBand
    End Class

    Public Class GridBandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)

        Private ReadOnly owner As GridBand

        Public Sub New(owner As GridBand)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            item.OwnerBand = owner
            MyBase.InsertItem(index, item)
            owner.Changed()
        End Sub
    End Class

    Public Class GridBand
        Inherits ViewPart

        Private visibleIndexValue As Integer = -1

        Public Property Width As Integer
        Public ReadOnly Property Columns As GridBandColumnCollection

        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub

        Public Property VisibleIndex As Integer
            Get
                Return visibleIndexValue
            End Get
            Set(value As Integer)
                visibleIndexValue = value
                Changed()
            End Set
        End Property
    End Class

    Public Class GridBandCollection
        Inherits ViewPartCollection(Of GridBand)

        Public Sub New(owner As BandedGridView)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class BandedGridView
        Inherits GridView

        Public ReadOnly Property Bands As GridBandCollection
        Public Property BandPanelRowHeight As Integer = -1
        Public Property CustomizationFormBounds As Rectangle

        Public Sub New()
            Bands = New GridBandCollection(Me)
        End Sub

        ''' <summary>The visible bands in VisibleIndex order, each with its visible columns in band order.</summary>
        Friend Overrides Function DisplayColumns() As List(Of GridColumn)
            If Bands.Count = 0 Then Return MyBase.DisplayColumns()
            Return Bands.Where(Function(b) b.VisibleIndex >= 0).OrderBy(Function(b) b.VisibleIndex).
                SelectMany(Function(b) b.Columns.Where(Function(c) c.Visible)).Cast(Of GridColumn).ToList()
        End Function

        ''' <summary>
        ''' Unlike DevExpress, which draws band captions in their own panel above the column
        ''' headers, this stub has no band panel, so a band's Width and BandPanelRowHeight change
        ''' nothing on screen.
        ''' </summary>
        Friend Overrides Function HeaderText(column As GridColumn) As String
            Dim band = TryCast(column, BandedGridColumn)?.OwnerBand
            If band Is Nothing OrElse String.IsNullOrEmpty(band.Caption) Then Return column.GetCaption
            Return band.Caption & ": " & column.GetCaption
        End Function
    End Class

End Namespace
