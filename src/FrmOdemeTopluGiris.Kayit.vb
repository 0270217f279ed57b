' Saves, deletes and prints a group of payment-plan rows entered in a grid, all stored in the
' company database's FINPLN table and tied together by FINPLNTOPID. The save handler first checks
' every grid row without touching the database. It then runs one transaction that deletes the
' group's old rows, checks each row's card code and inserts each row, filling blank cells from the
' form's header fields. The first insert's identity becomes the group id that later rows share,
' and that id is written back to txtid. The delete handler removes every row with that id, txtid's
' text enables or disables the delete button, and a display handler blanks year-1900 dates and
' zero paid amounts.
#Region " Imports and Options "
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.VisualBasic.CompilerServices
Imports ObredexCommon.Obredex.Convert
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.LocateForms
Imports System.Data.SqlClient
Imports System.Text
Imports ObredexCommon
Imports ObredexCommon.Obredex.Validator
Imports ObredexForms
Imports ObredexResources
#End Region

Partial Public Class FrmOdemeTopluGiris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Save handler. It works in two passes over the same rows: a validation pass that only reads
    ''' the grid and may stop with a message, then a write pass inside one transaction. Any
    ''' exception outside the transactional part, such as a non-numeric amount in CDec, reaches the
    ''' outer Catch, which closes the connection and reports it.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Pending cell edits are pushed into the data source before any row is read, so the
            ' loops see what the user last typed. If the focused row fails to post, nothing is
            ' saved.
            GridViewTopluFinans.CloseEditor() '*** Grid Edit Kapatılıyor
            If GridViewTopluFinans.UpdateCurrentRow = False Then Exit Sub
            ' Clearing the find filter, column filters and sorting makes the loops below, which
            ' run from handle 0 to DataRowCount - 1, reach every data row and not only those
            ' passing a filter.
            GridViewTopluFinans.ClearFindFilter()
            GridViewTopluFinans.ClearColumnsFilter()
            GridViewTopluFinans.ClearSorting()
            GridViewTopluFinans.FocusedColumn = GridViewTopluFinans.VisibleColumns(0)
            GridViewTopluFinans.Focus()
            GridViewTopluFinans.FocusedRowHandle = 1
            ' kayitsayi counts rows that will be written. The strings below are reused by the
            ' write pass, and each row overwrites them.
            Dim kayitsayi As Integer = 0
            Dim Aciklama As String = ""
            Dim IslemCinsi As String = ""
            Dim Tar As String = ""
            Dim kategori As String = ""
            Dim ParaBirimi As String = ""
            Dim dovizturu As String = ""
            Dim KartTipi As String = ""
            Dim KartKodu As String = ""
            Dim KartUnvan As String = ""
            Dim CariKod As String = ""
            Dim CariUnvan As String = ""
            For r As Integer = 0 To GridViewTopluFinans.DataRowCount - 1
                ' An empty amount cell counts as 0, so such a row is later treated as having no
                ' amount.
                Dim Tutar As Decimal = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNTUTAR").ToString.Trim = "", 0, CDec(GridViewTopluFinans.GetRowCellValue(r, "FINPLNTUTAR").ToString.Trim))
                Dim Odenen As Decimal = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNODENENTUTAR").ToString.Trim = "", 0, CDec(GridViewTopluFinans.GetRowCellValue(r, "FINPLNODENENTUTAR").ToString.Trim))
                Dim VadeTarihi = GridViewTopluFinans.GetRowCellValue(r, "FINPLNVADETAR")

                ' An invoice due date is only accepted together with a due date. A missing due
                ' date or one in year 1900 counts as absent, the same rule the display handler
                ' uses to blank 1900 dates.
                If GridHucreText(r, "FINPLNFATVADETAR") <> "" AndAlso (VadeTarihi Is Nothing OrElse VadeTarihi Is DBNull.Value OrElse CDate(VadeTarihi).Year = 1900) Then
                    Msg.Mesaj("Lütfen fatura vadesi girilen kalemin Vade Tarihini de belirtiniz ...", True)
                    GridViewTopluFinans.FocusedRowHandle = r
                    GridViewTopluFinans.FocusedColumn = GridViewTopluFinans.Columns("FINPLNVADETAR")
                    Exit Sub
                End If

                ' A row with a due date needs a positive amount. If it also has a payment date
                ' outside year 1900, it needs a positive paid amount. For example, amount 500 with
                ' a real payment date and paid 0 stops the save with a message naming the selected
                ' operation type.
                If GridViewTopluFinans.GetRowCellValue(r, "FINPLNVADETAR").ToString.Trim <> "" Then
                    If Tutar <= 0 Then
                        Msg.Mesaj("Lütfen Tutar Girişi Yapınız ...", True)
                        GridViewTopluFinans.FocusedRowHandle = r
                        Exit Sub
                    ElseIf GridViewTopluFinans.GetRowCellValue(r, "FINPLNODEMETAR").ToString.Trim <> "" Then
                        If CDate(GridViewTopluFinans.GetRowCellValue(r, "FINPLNODEMETAR").ToString.Trim).Year <> 1900 And Odenen <= 0 Then
                            Msg.Mesaj("Lütfen " & txtislemcinsi.SelectedItem.ToString.Trim & " Tutarı Giriniz ...", True)
                            GridViewTopluFinans.FocusedRowHandle = r
                            Exit Sub
                        End If
                    End If
                    ' Only rows with a due date and a positive amount are counted. A blank
                    ' description is filled from the header and written back into the grid, so the
                    ' user sees the value that will be stored.
                    If Tutar > 0 Then
                        kayitsayi += 1
                        If GridViewTopluFinans.GetRowCellValue(r, "FINPLNACIKLAMA").ToString.Trim = "" Then
                            GridViewTopluFinans.SetRowCellValue(r, "FINPLNACIKLAMA", txtaciklama.Text.Trim)
                        End If
                    End If
                Else
                    ' A row with an amount but no due date stops the save. Rows with neither an
                    ' amount nor a due date are skipped without a message.
                    If Tutar > 0 Then
                        Msg.Mesaj("Lütfen Vade Tarihi Giriniz ...", True)
                        Exit Sub
                    End If
                End If
            Next
            ' Nothing qualified, so no connection is opened and no data is deleted.
            If kayitsayi = 0 Then
                Msg.Mesaj("Kayıt Edilecek Bilgi Bulunamadı ...", True)
                Exit Sub
            End If

            ' The connection is reopened before the save prompt. If the user cancels, it is closed
            ' again and nothing is written.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim comm As SqlCommand
            comm = New SqlCommand
            comm.Connection = Baglan
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If

            ' The delete, every card lookup and every insert run in this transaction, so a failure
            ' at any row leaves the group as it was before the save.
            Dim Transaction As SqlTransaction = Baglan.BeginTransaction()
            comm.Transaction = Transaction

            ' All parameters are added once and only reassigned per row. The single command object
            ' is reused for the delete, the lookups and the inserts, so the parameter set stays
            ' fixed while CommandText changes.
            comm.Parameters.Add("@FaturaVadeTarihi", SqlDbType.Date).Value = DBNull.Value

            comm.Parameters.Add("@FinOzkod1", SqlDbType.VarChar, 40).Value = String.Empty
            comm.Parameters.Add("@FinOzkod2", SqlDbType.VarChar, 40).Value = String.Empty
            comm.Parameters.Add("@FinOzkod3", SqlDbType.VarChar, 40).Value = String.Empty

            comm.Parameters.Add("@AranaKod", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@Kategori", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@IslemCinsi", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@KartTipi", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@KartKodu", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@KartUnvan", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@CariKod", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@CariUnvan", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@Aciklama", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@ParaBirimi", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@DovizTuru", SqlDbType.VarChar).Value = String.Empty
            comm.Parameters.Add("@KulKod", SqlDbType.VarChar).Value = String.Empty

            ' An empty id or "0" means a new group. Any other value means an existing group is
            ' being saved again.
            Dim TopID As Integer = If(txtid.Text.Trim = "" Or txtid.Text.Trim = "0", 0, CInt(txtid.Text.Trim))
            Try
                If TopID = 0 Then
                Else
                    ' Saving an existing group replaces it. All its old rows are deleted and every
                    ' qualifying grid row is inserted again. Because the first insert below takes
                    ' a fresh identity, the group id changes: for example, group 40 is deleted,
                    ' the first new row gets identity 57, and txtid then shows 57.
                    comm.CommandText = "delete from " & Islemler.SirketName & "..FINPLN WHERE FINPLNTOPID='" & TopID & "'"
                    comm.ExecuteNonQuery()
                End If
                Dim dVeri As New Obredex.Convert
                Dim i As Integer = 0
                ' Write pass. Rows whose due date is empty or in year 1900 are not inserted. i
                ' counts the rows inserted so far and decides which row becomes the group's head.
                For r As Integer = 0 To GridViewTopluFinans.DataRowCount - 1
                    If GridViewTopluFinans.GetRowCellValue(r, "FINPLNVADETAR").ToString.Trim <> "" Then
                        If CDate(GridViewTopluFinans.GetRowCellValue(r, "FINPLNVADETAR").ToString.Trim).Year <> 1900 Then
                            ' The card code is checked against the table of its card type. Types
                            ' other than Cari, Banka and Kasa are not looked up. An empty code or
                            ' type cell takes the header's, as the insert below does.
                            comm.Parameters("@AranaKod").Value = If(GridHucreText(r, "FINPLNKARTKODU") = "", txtkartkod.Text.Trim, GridHucreText(r, "FINPLNKARTKODU"))
                            Dim AranaTip As String = If(GridHucreText(r, "FINPLNKARTTIPI") = "", CStr(txtkarttip.SelectedItem), GridHucreText(r, "FINPLNKARTTIPI"))
                            If AranaTip = "Cari" Then
                                comm.CommandText = "SELECT TOP 1 CARKOD,CARUNVAN FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD=@AranaKod"
                                ' The reader is closed on both branches before the same command
                                ' and connection run the next statement.
                                Dim dr As SqlDataReader = comm.ExecuteReader
                                If dr.Read = True Then
                                    dr.Close()
                                Else
                                    dr.Close()
                                    ' Closing the connection with the transaction still pending
                                    ' discards it, including the delete above, so the stored group
                                    ' stays unchanged when a card code is not found.
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    Msg.Mesaj("Belirtmiş Olduğunuz Cari Kart Listede Kayıtlı Değil ...", True)
                                    GridViewTopluFinans.FocusedRowHandle = r
                                    GridViewTopluFinans.FocusedColumn = GridViewTopluFinans.Columns("FINPLNKARTKODU")
                                    Exit Sub
                                End If
                            ElseIf AranaTip = "Banka" Then
                                comm.CommandText = "SELECT TOP 1 BANHESKOD FROM " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD=@AranaKod"
                                Dim dr As SqlDataReader = comm.ExecuteReader
                                If dr.Read = True Then
                                    dr.Close()
                                Else
                                    dr.Close()
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    Msg.Mesaj("Belirtmiş Olduğunuz Banka Kartı Listede Kayıtlı Değil ...", True)
                                    GridViewTopluFinans.FocusedRowHandle = r
                                    GridViewTopluFinans.FocusedColumn = GridViewTopluFinans.Columns("FINPLNKARTKODU")
                                    Exit Sub
                                End If
                            ElseIf AranaTip = "Kasa" Then
                                comm.CommandText = "SELECT TOP 1 KASKOD FROM " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD=@AranaKod"
                                Dim dr As SqlDataReader = comm.ExecuteReader
                                If dr.Read = True Then
                                    dr.Close()
                                Else
                                    dr.Close()
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    Msg.Mesaj("Belirtmiş Olduğunuz Kasa Kartı Listede Kayıtlı Değil ...", True)
                                    GridViewTopluFinans.FocusedRowHandle = r
                                    GridViewTopluFinans.FocusedColumn = GridViewTopluFinans.Columns("FINPLNKARTKODU")
                                    Exit Sub
                                End If
                            End If

                            ' Dates are turned into yyyyMMdd text for the SQL literals. An empty
                            ' payment date stays an empty string.
                            Dim Vade As String = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNVADETAR").ToString.Trim = "", "", CDate(GridViewTopluFinans.GetRowCellValue(r, "FINPLNVADETAR").ToString.Trim).ToString("yyyyMMdd"))
                            Dim Odenme As String = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNODEMETAR").ToString.Trim = "", "", CDate(GridViewTopluFinans.GetRowCellValue(r, "FINPLNODEMETAR").ToString.Trim).ToString("yyyyMMdd"))

                            Dim Tutar As Decimal = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNTUTAR").ToString.Trim = "", 0, CDec(GridViewTopluFinans.GetRowCellValue(r, "FINPLNTUTAR").ToString.Trim))
                            Dim Odenen As Decimal = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNODENENTUTAR").ToString.Trim = "", 0, CDec(GridViewTopluFinans.GetRowCellValue(r, "FINPLNODENENTUTAR").ToString.Trim))

                            ' Each value comes from the row's cell when it is not blank and
                            ' otherwise from the matching header control. Different rows can
                            ' therefore mix their own and the header's values.
                            Aciklama = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNACIKLAMA").ToString.Trim = "", txtaciklama.Text.Trim, GridViewTopluFinans.GetRowCellValue(r, "FINPLNACIKLAMA").ToString.Trim)
                            IslemCinsi = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNISLEM").ToString.Trim = "", txtislemcinsi.Text.Trim, GridViewTopluFinans.GetRowCellValue(r, "FINPLNISLEM").ToString.Trim)
                            Tar = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNTAR").ToString.Trim = "", CDate(txttar.EditValue).ToString("yyyyMMdd"), CDate(GridViewTopluFinans.GetRowCellValue(r, "FINPLNTAR").ToString.Trim).ToString("yyyyMMdd"))
                            kategori = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNKATEGORI").ToString.Trim = "", txtkategori.EditValue, GridViewTopluFinans.GetRowCellValue(r, "FINPLNKATEGORI").ToString.Trim)
                            ParaBirimi = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNDDOVIZKODU").ToString.Trim = "", txtparabirimi.SelectedItem, GridViewTopluFinans.GetRowCellValue(r, "FINPLNDDOVIZKODU").ToString.Trim)
                            dovizturu = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNDOVIZTURU").ToString.Trim = "", txtdovtur.SelectedItem, GridViewTopluFinans.GetRowCellValue(r, "FINPLNDOVIZTURU").ToString.Trim)

                            KartTipi = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNKARTTIPI").ToString.Trim = "", txtkarttip.SelectedItem, GridViewTopluFinans.GetRowCellValue(r, "FINPLNKARTTIPI").ToString.Trim)
                            KartKodu = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNKARTKODU").ToString.Trim = "", txtkartkod.Text, GridViewTopluFinans.GetRowCellValue(r, "FINPLNKARTKODU").ToString.Trim)
                            KartUnvan = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNKARTUNVAN").ToString.Trim = "", txtkartunvan.Text, GridViewTopluFinans.GetRowCellValue(r, "FINPLNKARTUNVAN").ToString.Trim)
                            CariKod = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNCARKOD").ToString.Trim = "", txtcarkod.Text, GridViewTopluFinans.GetRowCellValue(r, "FINPLNCARKOD").ToString.Trim)
                            CariUnvan = If(GridViewTopluFinans.GetRowCellValue(r, "FINPLNCARUNVAN").ToString.Trim = "", txtcarunvan.Text, GridViewTopluFinans.GetRowCellValue(r, "FINPLNCARUNVAN").ToString.Trim)

                            Dim FaturaVadeTarihi = GridViewTopluFinans.GetRowCellValue(r, "FINPLNFATVADETAR")
                            ' An empty invoice due date cell is stored as NULL. Otherwise only the
                            ' date part is kept.
                            comm.Parameters("@FaturaVadeTarihi").Value = If(FaturaVadeTarihi Is Nothing OrElse FaturaVadeTarihi Is DBNull.Value, DBNull.Value, CDate(FaturaVadeTarihi).Date)

                            ' The three special codes follow the same fallback as the other
                            ' fields: the row's cell first, then the header text box.
                            comm.Parameters("@FinOzkod1").Value = If(GridHucreText(r, "FINPLNOZKOD1") = "", txtOzkod1.Text.Trim, GridHucreText(r, "FINPLNOZKOD1"))
                            comm.Parameters("@FinOzkod2").Value = If(GridHucreText(r, "FINPLNOZKOD2") = "", txtOzkod2.Text.Trim, GridHucreText(r, "FINPLNOZKOD2"))
                            comm.Parameters("@FinOzkod3").Value = If(GridHucreText(r, "FINPLNOZKOD3") = "", txtOzkod3.Text.Trim, GridHucreText(r, "FINPLNOZKOD3"))

                            ' If(x, "") turns a Nothing taken from a header selection or field
                            ' into an empty string before it is sent.
                            comm.Parameters("@Kategori").Value = If(kategori, "")
                            comm.Parameters("@IslemCinsi").Value = If(IslemCinsi, "")
                            comm.Parameters("@KartTipi").Value = If(KartTipi, "")
                            comm.Parameters("@KartKodu").Value = If(KartKodu, "")
                            comm.Parameters("@KartUnvan").Value = If(KartUnvan, "")
                            comm.Parameters("@CariKod").Value = If(CariKod, "")
                            comm.Parameters("@CariUnvan").Value = CariUnvan.Trim
                            comm.Parameters("@Aciklama").Value = Aciklama.Trim
                            comm.Parameters("@ParaBirimi").Value = If(ParaBirimi, "")
                            comm.Parameters("@DovizTuru").Value = If(dovizturu, "")
                            comm.Parameters("@KulKod").Value = If(Islemler.KulKod, "")


                            ' The first row is inserted with group id 0 and returns its new
                            ' FINPLNID through SCOPE_IDENTITY. Later rows get that id directly.
                            ' The paid flag is 1 only when the paid amount equals the amount: 1000
                            ' and 1000 gives 1, while 1000 and 400 gives 0. The repeat fields are
                            ' fixed at 'False', '0' and 'False', and the creation time comes from
                            ' the local clock.
                            comm.CommandText = "INSERT INTO " & Islemler.SirketName & "..FINPLN(FINPLNTAR,FINPLNTOPID,FINPLNKATEGORI, FINPLNISLEM, FINPLNKARTTIPI, FINPLNKARTKODU, FINPLNKARTUNVAN, FINPLNCARKOD, FINPLNCARUNVAN,
FINPLNODEMESEKLI, FINPLNVADETAR, FINPLNFATVADETAR, FINPLNACIKLAMA, FINPLNTUTAR, FINPLNDDOVIZKODU, FINPLNDOVIZTURU, FINPLNODEMETAR, FINPLNODENENTUTAR, FINPLNODENDIFLAG
,FINPLNTEKRARTIPI, FINPLNTEKRARSAYISI, FINPLNTEKRARHSONU, FINPLNILKKULKOD, FINPLNILKTAR,FINPLNFIRMA,FINPLNOZKOD1,FINPLNOZKOD2,FINPLNOZKOD3)
VALUES('" & Tar & "'," & If(i > 0, TopID, 0) & ",
@Kategori,
@IslemCinsi,@KartTipi,@KartKodu,
@KartUnvan,@CariKod,@CariUnvan,'',
'" & Vade & "',@FaturaVadeTarihi,
@Aciklama,
'" & dVeri.DecimalToSting(Tutar) & "',
@ParaBirimi,
@DovizTuru,
'" & Odenme & "',
'" & dVeri.DecimalToSting(Odenen) & "',
'" & If(Tutar = Odenen, 1, 0) & "','False',
'0',
'False',@KulKod,'" & Now.ToString("yyyyMMdd HH:mm:ss") & "',0,@FinOzkod1,@FinOzkod2,@FinOzkod3) " & If(i = 0, "select SCOPE_IDENTITY()", "")
                            ' The head row's own FINPLNID becomes the group id, and the UPDATE
                            ' points its FINPLNTOPID at itself. With identity 57, row 57 gets
                            ' FINPLNTOPID 57, and every later row is inserted with 57.
                            If i = 0 Then
                                TopID = comm.ExecuteScalar
                                comm.CommandText = "UPDATE " & Islemler.SirketName & "..FINPLN
SET FINPLNTOPID='" & TopID & "' WHERE FINPLNID='" & TopID & "'"
                                comm.ExecuteNonQuery()
                            Else
                                comm.ExecuteNonQuery()
                            End If
                            i += 1
                        End If
                    End If
                Next
                ' Commit happens only after every qualifying row has been written.
                Transaction.Commit()

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Writing the id back raises txtid_TextChanged, which enables the delete button
                ' for the saved group.
                txtid.Text = TopID.ToString.Trim
                Msg.Mesaj(Msg.Saved, False)
                eskitopluplan()
            Catch ex As Exception
                ' Rollback has its own Try because the transaction may already be unusable. The
                ' error reported is the original one.
                Try
                    Transaction.Rollback()
                Catch ex2 As Exception
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Changes only what the grid shows, not the stored values. Errors are swallowed so a bad cell
    ''' cannot break painting.
    ''' </summary>
    Private Sub GridViewTopluFinans_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridViewTopluFinans.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "FINPLNODEMETAR" Then
                ' A null payment date or one in year 1900 is shown blank. Any other value is shown
                ' as it is.
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "FINPLNODENENTUTAR" Then
                If e.Value IsNot Nothing Then
                    ' A null, empty or zero paid amount is shown blank. The Nothing check comes
                    ' first because the combined Or test evaluates every operand.
                    e.DisplayText = If(IsDBNull(e.Value) Or e.Value.ToString = "" Or e.Value Is Nothing, "", If(CDec(e.Value) = 0, "", e.Value))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Delete handler. After confirmation it removes every FINPLN row whose group id equals txtid's
    ''' text, then calls yenitopluplan, and also calls frm.yeni_plan when frm is set.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            If Msg.Sor("Ekrandaki Bilgiyi Silmek İstediğinizden Emin misiniz" & vbCrLf &
                       "Evet'i Tıklarsanız Tüm Tekrarlamalar Silinecektir ...", True) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim comm As SqlCommand = New SqlCommand
            comm.Connection = Baglan
            ' The id is passed as text exactly as it appears in txtid. The delete button is only
            ' enabled when that text is neither empty nor "0".
            comm.Parameters.Add("@TopID", SqlDbType.VarChar).Value = txtid.Text.Trim
            comm.CommandText = "delete from " & Islemler.SirketName & "..FINPLN WHERE FINPLNTOPID=@TopID"
            comm.ExecuteNonQuery()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            yenitopluplan()
            If Not frm Is Nothing Then
                frm.yeni_plan()
            End If
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the delete button in step with the id, using the same empty-or-"0" test that the save
    ''' handler uses to recognise a new group.
    ''' </summary>
    Private Sub txtid_TextChanged(sender As Object, e As EventArgs) Handles txtid.TextChanged
        Try
            If txtid.Text.Trim = "" Or txtid.Text.Trim = "0" Then
                BarButtonItem3.Enabled = False
            Else
                BarButtonItem3.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form. Any exception during closing is ignored.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RibbonControl1_Click(sender As Object, e As EventArgs) Handles RibbonControl1.Click

    End Sub

    ''' <summary>
    ''' Opens FrmListDizaynTip for the FinansBorcAlacakListesi module with the current group id. The
    ''' local frm here is separate from the frm used by the delete handler. Errors are ignored.
    ''' </summary>
    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            Dim frm As New FrmListDizaynTip(Design.Moduller.FinansBorcAlacakListesi, txtid.Text.Trim, "", "")
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub
End Class
