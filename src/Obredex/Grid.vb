Namespace Global.ObredexCommon.Obredex.Views

    ''' <summary>The program's usual settings for a list grid: the row indicator's width and row numbers in it.</summary>
    Public Class Grid

        Private ReadOnly View As DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New(view As DevExpress.XtraGrid.Views.Grid.GridView, Optional barManager As Object = Nothing)
            Me.View = view
        End Sub

        Public Sub ListeAyar(indicatorWidth As Integer, rowNumbers As Boolean)
            View.IndicatorWidth = indicatorWidth
            If rowNumbers Then AddHandler View.CustomDrawRowIndicator, AddressOf SiraNumarasi
        End Sub

        ''' <summary>The setting of a data-entry grid: its lines numbered in the indicator.</summary>
        Public Sub VeriListeAyar(indicatorWidth As Integer)
            ListeAyar(indicatorWidth, True)
        End Sub

        Private Sub SiraNumarasi(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs)
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
        End Sub

    End Class

End Namespace
