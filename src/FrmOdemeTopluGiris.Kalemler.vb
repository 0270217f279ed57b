' Handles the line grid of the bulk payment entry form, which is bound to rows of the FINPLN table
' in the current company's database. yenitopluplan clears the header fields, binds an empty
' FINPLN-shaped table and adds 51 blank rows. eskitopluplan loads the rows whose FINPLNTOPID
' equals txtid, fills the header from the first row and appends 26 blank rows. Both use the shared
' Baglan connection, closing it before reopening and again after filling. The date-button handler
' copies a header date into every grid row that has any content, using GridHucreText and
' KalemSatiriDoluMu to skip blank rows.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class FrmOdemeTopluGiris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Sub yenitopluplan()
        Try
            txttar.EditValue = Now
            txtFaturaVadeTarihi.EditValue = Nothing
            txtparabirimi.SelectedItem = "TL"
            txtkategori.EditValue = -1
            txtkartunvan.Text = ""
            txtkarttip.SelectedItem = "Cari"
            txtkartkod.Text = ""
            txtcarkod.Text = ""
            txtcarunvan.Text = ""
            txtdovtur.SelectedIndex = -1
            txtaciklama.Text = ""
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            ' An id of "0" is stored here, while eskitopluplan reads txtid as the FINPLNTOPID to
            ' load.
            txtid.Text = "0"
            txtislemcinsi_TextChanged()
            Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                ' WHERE 1=0 returns no rows but still gives the full FINPLN column schema, so the
                ' grid columns can bind to an empty table.
                cmd.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..FINPLN WITH(NOLOCK) WHERE 1=0"
                Dim dt As New DataTable
                Dim dr As New SqlDataAdapter(cmd)
                dr.Fill(dt)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                GridControl1.DataSource = dt
            Catch ex As Exception
                ' The lines of the group shown before are not kept under a new group.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                GridControl1.DataSource = Nothing
                Msg.Hata(ex)
            End Try
            ' The loop runs from 0 to 50, so it adds 51 blank entry rows. Errors here or in the
            ' field resets are swallowed by the outer Catch without any message.
            For i As Integer = 0 To 50
                GridViewTopluFinans.AddNewRow()
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Requires txtid to hold a group id. If no rows match, the grid is already bound to the empty
    ''' table when dt.Rows(0) throws, so only Msg.Hata runs and the header fields keep their old
    ''' values.
    ''' </summary>
    Sub eskitopluplan()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..FINPLN WITH(NOLOCK) WHERE FINPLNTOPID=@id ORDER BY FINPLNVADETAR"
            cmd.Parameters.AddWithValue("@id", txtid.Text.Trim)
            Dim dr As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            dr.Fill(dt)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            GridControl1.DataSource = dt
            ' The header fields are taken from the first row only. CDate parses the trimmed text
            ' with the current culture's date rules.
            txttar.EditValue = CDate(dt.Rows(0).Item("FINPLNTAR").ToString.Trim)
            txtislemcinsi.SelectedItem = dt.Rows(0).Item("FINPLNISLEM").ToString.Trim
            txtkategori.EditValue = dt.Rows(0).Item("FINPLNKATEGORI").ToString.Trim
            txtkartkod.Text = dt.Rows(0).Item("FINPLNKARTKODU").ToString.Trim
            txtkarttip.SelectedItem = dt.Rows(0).Item("FINPLNKARTTIPI").ToString.Trim
            txtkartunvan.Text = dt.Rows(0).Item("FINPLNKARTUNVAN").ToString.Trim
            txtcarkod.Text = dt.Rows(0).Item("FINPLNCARKOD").ToString.Trim
            txtcarunvan.Text = dt.Rows(0).Item("FINPLNCARUNVAN").ToString.Trim
            txtaciklama.Text = dt.Rows(0).Item("FINPLNACIKLAMA").ToString.Trim
            txtOzkod1.Text = dt.Rows(0).Item("FINPLNOZKOD1").ToString.Trim
            txtOzkod2.Text = dt.Rows(0).Item("FINPLNOZKOD2").ToString.Trim
            txtOzkod3.Text = dt.Rows(0).Item("FINPLNOZKOD3").ToString.Trim
            txtparabirimi.SelectedItem = dt.Rows(0).Item("FINPLNDDOVIZKODU").ToString.Trim
            txtdovtur.SelectedItem = dt.Rows(0).Item("FINPLNDOVIZTURU").ToString.Trim
            ' Adds 26 blank rows, from 0 to 25, after the loaded lines so more lines can be typed
            ' in.
            For i As Integer = 0 To 25
                GridViewTopluFinans.AddNewRow()
            Next
            ' Filters and sorting are cleared so that row handle 0 is the first loaded line in
            ' FINPLNVADETAR order before focus moves to it.
            GridViewTopluFinans.ClearFindFilter()
            GridViewTopluFinans.ClearColumnsFilter()
            GridViewTopluFinans.ClearSorting()
            GridViewTopluFinans.FocusedColumn = GridViewTopluFinans.VisibleColumns(0)
            GridViewTopluFinans.Focus()
            GridViewTopluFinans.FocusedRowHandle = 0
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows 1-based line numbers in the row indicator: handle 0 shows "1", handle 4 shows "5".
    ''' Negative handles, such as the new-item or group rows, keep their default text.
    ''' </summary>
    Sub indicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridViewTopluFinans.CustomDrawRowIndicator
        Try
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub txtkartkod_TextChanged(sender As Object, e As EventArgs) Handles txtkartkod.TextChanged
        Try
            If txtkartkod.Text.Trim = "" Then
                txtkartunvan.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Nothing and DBNull both give "", and other values are trimmed, so a cell that holds only
    ''' spaces also counts as empty.
    ''' </summary>
    Private Function GridHucreText(ByVal rowHandle As Integer, ByVal fieldName As String) As String
        Dim value As Object = GridViewTopluFinans.GetRowCellValue(rowHandle, fieldName)
        If value Is Nothing OrElse value Is DBNull.Value Then
            Return ""
        End If
        Return value.ToString.Trim
    End Function

    ''' <summary>
    ''' A row counts as filled if any of these nine columns is non-blank. A row whose values are
    ''' only in other columns is treated as empty.
    ''' </summary>
    Private Function KalemSatiriDoluMu(ByVal rowHandle As Integer) As Boolean
        For Each kolonAdi As String In New String() {"FINPLNTAR", "FINPLNVADETAR", "FINPLNFATVADETAR", "FINPLNTUTAR", "FINPLNACIKLAMA", "FINPLNKARTKODU", "FINPLNCARKOD", "FINPLNODEMETAR", "FINPLNODENENTUTAR"}
            If GridHucreText(rowHandle, kolonAdi) <> "" Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Shared by both header date edits. Only the button at index 1 triggers the bulk update.
    ''' </summary>
    Private Sub KalemTarihi_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txttar.ButtonClick, txtFaturaVadeTarihi.ButtonClick
        Try
            Dim txt As DevExpress.XtraEditors.DateEdit = DirectCast(sender, DevExpress.XtraEditors.DateEdit)

            If txt.Properties.Buttons.IndexOf(e.Button) <> 1 Then Exit Sub

            Dim faturaVadeTarihi As Boolean = txt Is txtFaturaVadeTarihi
            Dim tarihAdi As String = If(faturaVadeTarihi, "fatura vade tarihi", "tarihi")
            Dim tarih As Date
            ' The text must match dd.MM.yyyy exactly, so a single-digit day or month without a
            ' leading zero is rejected with a prompt.
            If Not Date.TryParseExact(txt.Text.Trim, "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, tarih) Then
                Msg.Mesaj("Lütfen kalemlere uygulanacak " & tarihAdi & "ni giriniz ...", False)
                Exit Sub
            End If

            ' Commits any cell still being edited so that cell is checked by KalemSatiriDoluMu. If
            ' the row fails validation, nothing is changed.
            GridViewTopluFinans.CloseEditor()
            If Not GridViewTopluFinans.UpdateCurrentRow Then
                Exit Sub
            End If

            Dim uygulanacakKalemler As New List(Of Integer)
            ' Row handles 0 to DataRowCount-1 cover the data rows only, not the new-item row.
            For i As Integer = 0 To GridViewTopluFinans.DataRowCount - 1
                If KalemSatiriDoluMu(i) Then
                    uygulanacakKalemler.Add(i)
                End If
            Next

            If uygulanacakKalemler.Count = 0 Then
                Msg.Mesaj("Gridde güncellenecek dolu kalem bulunamadı ...", False)
                Exit Sub
            End If

            Dim tarihYazi As String = tarih.ToString("dd.MM.yyyy")
            ' Only the invoice due date asks for confirmation. The ordinary date is applied
            ' without asking.
            If faturaVadeTarihi AndAlso Not (Msg.Sor("Tüm kalemlerin fatura vade tarihleri " & tarihYazi & " olarak güncellenecek. Güncellensin mi?", False) = DialogResult.OK) Then
                Exit Sub
            End If

            ' Drops any time part so the header editor and the cells all get a midnight value.
            tarih = tarih.Date
            txt.EditValue = tarih
            Dim alanAdi As String = If(faturaVadeTarihi, "FINPLNFATVADETAR", "FINPLNTAR")
            ' The update lock is released in Finally so the grid redraws once and is not left
            ' locked if a SetRowCellValue call throws.
            GridViewTopluFinans.BeginDataUpdate()
            Try
                For Each rowHandle As Integer In uygulanacakKalemler
                    GridViewTopluFinans.SetRowCellValue(rowHandle, alanAdi, tarih)
                Next
            Finally
                GridViewTopluFinans.EndDataUpdate()
            End Try

            ' The count reported here is the number of filled rows that were updated, not the
            ' number of rows in the grid.
            Msg.Mesaj(uygulanacakKalemler.Count & " adet kalemin " & tarihAdi & " " & tarihYazi & " olarak güncellendi ...", False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
