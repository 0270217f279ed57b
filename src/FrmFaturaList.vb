' Lists the non-cancelled invoice headers from the FATFIS table of the current company database in
' the upper grid. It shows the focused header's lines from FATHAR in the lower grid. The
' constructor's text is matched against an OZELKOD description to find a code that filters the
' headers by FATFISOZKOD3. When no description matches, every non-cancelled header is shown. Liste
' runs when the form loads, when the refresh button is clicked, and after the detail dialog
' returns OK, while moving the focus reloads the line grid.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Public Class FrmFaturaList
    ''' <summary>
    ''' One connection is shared by Liste and the row-change handler, and each closes it if it is
    ''' open before reopening it, so a connection left open by an earlier failure does not block the
    ''' next query.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages(Islemler.ApplicationName)
    Dim FisKulKodu As String
    Public Sub New(_FisKulKodu As String)
        ' This call is required by the designer.
        Call InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        FisKulKodu = _FisKulKodu
    End Sub
    ''' <summary>
    ''' Liste reports its own errors through Msg, so this catch silently swallows anything else
    ''' raised during load.
    ''' </summary>
    Private Sub FrmFaturaList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Liste()
        Catch ex As Exception

        End Try
    End Sub

    Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CmdOzkod As New SqlCommand
            CmdOzkod.Connection = Baglan
            ' Finds the special code, under module 3 and subject 3, whose description equals the
            ' constructor argument, and a null argument is sent as an empty string.
            CmdOzkod.CommandText = "SELECT TOP 1 OZKODKODU,OZKODACIKLAMA FROM " & Islemler.SirketName & "..OZELKOD WITH(NOLOCK) WHERE OZKODMODUL=3 AND OZKODKONU=3  AND OZKODACIKLAMA=@FisKulKodu"
            CmdOzkod.Parameters.AddWithValue("@FisKulKodu", If(FisKulKodu, ""))
            Dim dr As SqlDataReader = CmdOzkod.ExecuteReader
            If dr.Read Then
                Dim OzelKodKul As String = dr("OZKODKODU").ToString.Trim
                ' The reader must be closed before the same connection runs the fill, because an
                ' open reader keeps the connection busy.
                dr.Close()
                ' Clearing drops @FisKulKodu so that only @OzelKodKul is sent with the header
                ' query.
                CmdOzkod.Parameters.Clear()
                CmdOzkod.CommandText = "select * from " & Islemler.SirketName & "..FATFIS WITH(NOLOCK) WHERE FATFISOZKOD3=@OzelKodKul AND FATFISIPTALFLAG=0 order by FATFISTAR"
                CmdOzkod.Parameters.AddWithValue("@OzelKodKul", OzelKodKul)
                Dim Da As New SqlDataAdapter(CmdOzkod)
                Dim Dt As New DataTable
                Da.Fill(Dt)
                GridControl1.DataSource = Dt
            Else
                dr.Close()
                GridControl1.DataSource = ""
                CmdOzkod.CommandText = "select * from " & Islemler.SirketName & "..FATFIS WITH(NOLOCK) WHERE  FATFISIPTALFLAG=0 order by FATFISTAR"
                Dim Da As New SqlDataAdapter(CmdOzkod)
                Dim Dt As New DataTable
                Da.Fill(Dt)
                GridControl1.DataSource = Dt
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridView1.FocusedRowObjectChanged
        Try
            ' A negative handle means no data row is focused, for example in an empty grid, so the
            ' line grid is cleared instead of queried.
            If GridView1.FocusedRowHandle >= 0 Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Cmd As New SqlCommand
                Cmd.Connection = Baglan
                Cmd.CommandText = "select * FROM " & Islemler.SirketName & "..FATHAR WITH(NOLOCK) WHERE FATHARREFNO=@RefNo
order by FATHARSIRANO"
                ' The focused header's FATFISREFNO is matched to FATHARREFNO, and the lines come
                ' back in FATHARSIRANO order.
                Cmd.Parameters.AddWithValue("@RefNo", GridView1.GetFocusedRowCellValue("FATFISREFNO").ToString)
                Dim Da As New SqlDataAdapter(Cmd)
                Dim Dt As New DataTable
                Da.Fill(Dt)
                GridControl2.DataSource = Dt
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Else
                GridControl2.DataSource = ""
            End If
        Catch ex As Exception
            GridControl2.DataSource = ""
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            ' The export dialog receives the header grid view and the form caption.
            Dim Frm As New ObredexForms.FrmExport(GridView1, Me.Text)
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' This button reuses the double-click handler, so both open the detail dialog for the
            ' focused row.
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridView1.FocusedRowHandle >= 0 Then
                ' The reference number is trimmed and converted with CInt, and a non-numeric value
                ' throws, which is then reported through Msg.Hata.
                Dim Frm As New FrmFaturaDetayGiris(CInt(GridView1.GetFocusedRowCellValue("FATFISREFNO").ToString.Trim))
                ' Only an OK result reloads the header list, so any changes made in the dialog
                ' appear in the grid.
                If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Liste()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
