' Maintains the payment plan categories stored in the FINPLANKAT table, which has a name and a
' title per category. The grid lists them, and double-clicking a row loads it into the text boxes
' and stores its key in id. Save inserts or updates depending on id, and delete first checks
' FINPLN for references. Every handler shares one connection, closing it if it is open before
' reopening it. On closing, the grid's table is handed to the parent entry form's category
' lookups.
Imports ObredexCommon.Obredex
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon
Imports ObredexCommon.Islemler.Command

Public Class frm_odeme_kategori
    ''' <summary>
    ''' Set only by the parameterized constructor. With the parameterless one it stays Nothing, and
    ''' closing the form passes nothing back.
    ''' </summary>
    Dim frmodeme As frm_odeme_giris

    ''' <summary>
    ''' 0 means no category is loaded, so save inserts. Otherwise it holds the PLANKATID of the
    ''' double-clicked row, which save updates and delete removes.
    ''' </summary>
    Dim id As Integer = 0
    ''' <summary>
    ''' One connection shared by all handlers. Each operation closes it when it is open before
    ''' calling Open, so a connection left open elsewhere does not make Open throw.
    ''' </summary>
    Dim Baglan As New SqlConnection(Connection.ConnectionString)
    Dim Msg As New Editors.Messages(ApplicationName)

    Public Sub New(ByVal fodeme As frm_odeme_giris)
        MyBase.New()
        InitializeComponent()
        Me.frmodeme = fodeme
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


    Private Sub frm_odeme_kategori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim ObjView As New Views.Grid(GridView1)
            ObjView.ListeAyar(50, True)
            ' Any failure while setting up the grid or loading the list is caught here and
            ' silently ignored.
            liste()
        Catch ex As Exception

        End Try

    End Sub

    Sub liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' SirketName is placed before the two dots of SQL Server's database..table form, so it
            ' selects the database being read.
            cmd.CommandText = "select * from " & SirketName & "..FINPLANKAT ORDER BY PLANKATID ASC"
            Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            da.Fill(dt)
            ' Binds a new DataTable on every reload. The closing handler shares this same table
            ' with the parent form.
            GridControl1.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub frm_odeme_kategori_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If frmodeme IsNot Nothing Then
                ' Both lookups on the parent receive the same DataTable, so categories saved or
                ' deleted here appear there without another query.
                frmodeme.txtkategori.Properties.DataSource = GridControl1.DataSource
                frmodeme.seckategori.DataSource = GridControl1.DataSource
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            ' Unfocuses the row and clears the find and column filters before saving, so the
            ' reloaded list is shown unfiltered.
            GridView1.FocusedRowHandle = -1
            GridView1.ClearFindFilter()
            GridView1.ClearColumnsFilter()
            GridView1.FocusedColumn = GridView1.VisibleColumns(0)
            GridView1.Focus()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.Parameters.AddWithValue("@PLANKATADI", txtaciklama.Text.Trim)
            cmd.Parameters.AddWithValue("@PLANKATBASLIK", txtbaslik.Text.Trim)
            ' For example, after double-clicking the row with PLANKATID 7, id is 7 and the UPDATE
            ' runs WHERE PLANKATID=7. With id 0 a new row is inserted and @PLANKATID is never
            ' added.
            If id = 0 Then
                cmd.CommandText = "INSERT INTO  " & SirketName & "..FINPLANKAT(PLANKATADI,PLANKATBASLIK) VALUES(@PLANKATADI,@PLANKATBASLIK)"
                cmd.ExecuteNonQuery()
            Else
                cmd.Parameters.AddWithValue("@PLANKATID", id)
                cmd.CommandText = "update  " & SirketName & "..FINPLANKAT SET PLANKATADI=@PLANKATADI,PLANKATBASLIK=@PLANKATBASLIK WHERE PLANKATID=@PLANKATID"
                cmd.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Resetting id makes the next save an insert unless another row is double-clicked
            ' first.
            id = 0
            txtaciklama.Text = ""
            txtbaslik.Text = ""
            Msg.Mesaj(Msg.Saved, False)
            Baglan.Close()
            liste()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row has focus, so nothing is loaded.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            txtaciklama.Text = GridView1.GetFocusedRowCellValue("PLANKATADI").ToString.Trim
            txtbaslik.Text = GridView1.GetFocusedRowCellValue("PLANKATBASLIK").ToString.Trim
            ' The key is parsed from the cell text. If parsing throws, the exception is swallowed
            ' after both text boxes have already been filled, and id keeps its previous value.
            id = CInt(GridView1.GetFocusedRowCellValue("PLANKATID").ToString.Trim)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            Try
                ' With id 0 no category has been loaded, so there is nothing to delete.
                If (id = 0) Then
                    Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                cmd.Parameters.AddWithValue("@PLANKATID", id)
                ' The same command and its @PLANKATID parameter serve both this count and the
                ' later DELETE.
                cmd.CommandText = "SELECT COUNT(*)  FROM " & SirketName & "..FINPLN WITH(NOLOCK) WHERE FINPLNKATEGORI=@PLANKATID"
                Dim Donen As Integer = CInt(cmd.ExecuteScalar)
                ' Any FINPLN row still using this category blocks the delete.
                If Donen > 0 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Kategori Daha Önce Kullanılmış." & vbNewLine & "Kayıt Silinemedi ...", True)
                    Exit Sub
                End If
                If Msg.Sor("Ekrandaki Kategoriyi Silmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then

                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Exit Sub
                End If

                cmd.CommandText = "DELETE FROM  " & SirketName & "..FINPLANKAT  WHERE PLANKATID=@PLANKATID"
                cmd.ExecuteNonQuery()
                ' Clears id and the text boxes so the deleted key cannot be saved or deleted
                ' again.
                id = 0
                txtaciklama.Text = ""
                txtbaslik.Text = ""
                Msg.Mesaj(Msg.Deleted, False)
                liste()
            Catch ex As Exception
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try

        Catch ex As Exception

        End Try

    End Sub
End Class
