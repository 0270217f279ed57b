' Stand-in for DevExpress: what a grid view's columns and bands share (DevExpress.XtraGrid.Columns): a caption,
' the view they belong to and the collections that hand them their view.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A column or a band of a view: a change to it lays the view out again.</summary>
    Public MustInherit Class ViewPart
        Inherits Component

        Private captionValue As String = ""

        Public Property View As ColumnView
        Public Property Name As String

        Public Property Caption As String
            Get
                Return captionValue
            End Get
            Set(value As String)
                captionValue = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub
    End Class

    ''' <summary>A view's columns or bands: each one added is given the view, which lays itself out again.</summary>
    Public Class ViewPartCollection(Of T As ViewPart)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private ReadOnly owner As ColumnView

        Public Sub New(owner As ColumnView)
            Me.owner = owner
        End Sub

        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.View = owner
            MyBase.InsertItem(index, item)
            owner.LayoutChanged()
        End Sub
    End Class

End Namespace
