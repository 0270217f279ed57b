' Lists invoice records by joining the TFINFAT and FATFIS tables of the current company's database
' and binding the result to GridControl1. Liste fills the grid when the form loads and again on
' each BarButtonItem1 click, using the form's single shared connection.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Panels
Imports DevExpress.XtraEditors
Imports ObredexCommon.Islemler.Sirket
Imports ObredexCommon.Islemler.SessionInf

Public Class FrmListFinFatura

    ''' <summary>
    ''' Shared by every Liste run; each run opens it and closes it again, so it is not held open
    ''' between refreshes.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private Msg As New Messages(Islemler.ApplicationName)

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub
    Sub Liste() Handles BarButtonItem1.ItemClick
        Try

            ' A connection left open by an earlier run is closed first, so Open does not throw.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()

            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglan
            ' The database is chosen by prefixing Islemler.SirketName, and the WHERE join keeps
            ' only FATFIS rows whose FATFISREFNO matches a TFINFAT FINFATREFNO.
            Komut.CommandText = "select * from " & Islemler.SirketName & "..TFINFAT," & Islemler.SirketName & "..FATFIS WHERE FATFISREFNO=FINFATREFNO"
            Dim Adaptor As New SqlClient.SqlDataAdapter(Komut)
            Dim Table As New DataTable
            Adaptor.Fill(Table)
            ' Each run replaces the grid's source with a new table instead of merging rows.
            GridControl1.DataSource = Table
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmListFinFatura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Liste()
        Catch ex As Exception

        End Try
    End Sub

End Class
