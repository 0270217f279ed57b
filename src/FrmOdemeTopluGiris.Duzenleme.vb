' Handles editing on a form that builds a batch of finance plan rows, both in its header editors
' and in the focused row of GridViewTopluFinans. Picker buttons open list dialogs, and the Enter
' key runs lookups; either path writes a code and its title back to the header or to the grid row.
' kart_getir is the shared lookup: it counts matching records for the chosen card type, fills the
' target directly on exactly one match, and otherwise opens the matching list dialog. It opens and
' closes the shared Baglan connection itself. Toolbar items run numbered row operations, and other
' handlers relabel captions or show or hide a layout item.
Partial Public Class FrmOdemeTopluGiris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Opens the account list with the typed code as its search text. On OK only the first entry of
    ''' Result is used, and any exception, such as an empty Result, is discarded.
    ''' </summary>
    Private Sub txtcarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtcarkod.ButtonClick
        Try

            Dim Car As New ObredexCariForms.FrmListCarKart(True)
            Car.txtAra.Text = txtcarkod.Text.Trim()
            If Car.ShowDialog = DialogResult.OK Then
                txtcarkod.Text = Car.Result(0).CarKod
                txtcarunvan.Text = Car.Result(0).Unvan1
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtcarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcarkod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' A blank or all-space code only clears the title, with no lookup; any other text
                ' goes to cari_getir.
                If txtcarkod.Text.Trim = "" Then
                    txtcarunvan.Text = ""
                Else
                    cari_getir(txtcarkod.Text.Trim, False)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing the code blanks the title, but changing it to another non-empty value leaves the
    ''' old title in place until a lookup runs.
    ''' </summary>
    Private Sub txtcarkod_TextChanged(sender As Object, e As EventArgs) Handles txtcarkod.TextChanged

        Try
            If txtcarkod.Text.Trim = "" Then
                txtcarunvan.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub secCariKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secCariKod.ButtonClick
        Try
            Dim Car As New ObredexCariForms.FrmListCarKart(True)
            ' Grid counterpart of the header picker: the search text comes from the focused row's
            ' FINPLNCARKOD, so a DBNull cell gives an empty search.
            Car.txtAra.Text = GridViewTopluFinans.GetFocusedRowCellValue("FINPLNCARKOD").ToString().Trim()
            If Car.ShowDialog = DialogResult.OK Then
                GridViewTopluFinans.SetFocusedRowCellValue("FINPLNCARKOD", Car.Result(0).CarKod)
                GridViewTopluFinans.SetFocusedRowCellValue("FINPLNCARUNVAN", Car.Result(0).Unvan1)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtkartkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtkartkod.ButtonClick
        Try
            ' The selected text of txtkarttip picks the list: "Cari" or empty opens the account
            ' list, "Banka" the bank account list, and "Kasa" the cash list. Any other value does
            ' nothing, and a Nothing selection throws and the click is ignored.
            If txtkarttip.SelectedItem.ToString().Trim() = "Cari" Or txtkarttip.SelectedItem.ToString().Trim() = "" Then
                Dim Car As New ObredexCariForms.FrmListCarKart(True)
                Car.txtAra.Text = txtkartkod.Text.Trim()
                If Car.ShowDialog = DialogResult.OK Then
                    txtkartkod.Text = Car.Result(0).CarKod
                    ' The chosen record fills the title as it is; a code that is part of other
                    ' codes or titles is not looked up again.
                    txtkartunvan.Text = Car.Result(0).Unvan1
                End If
            ElseIf txtkarttip.SelectedItem.ToString().Trim() = "Banka" Then
                Dim Banka As New ObredexBankaForms.FrmListBankHesap(True)
                Banka.txtAra.Text = txtkartkod.Text.Trim()
                If Banka.ShowDialog = DialogResult.OK Then
                    txtkartkod.Text = Banka.Result(0).BanKod
                    txtkartunvan.Text = Banka.Result(0).BankHesAd
                End If

            ElseIf txtkarttip.SelectedItem.ToString().Trim() = "Kasa" Then
                ' Unlike the other two branches, the cash list opens without the typed code as
                ' search text.
                Dim Kasa As New ObredexKasaForms.FrmListKasaKart(True)
                If Kasa.ShowDialog = DialogResult.OK Then
                    txtkartkod.Text = Kasa.Result(0).KasKod
                    txtkartunvan.Text = Kasa.Result(0).KasAdi
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub secKartKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secKartKod.ButtonClick
        Try
            ' Only the "Cari" branch writes FINPLNKARTTIPI back, so a row with an empty type
            ' becomes "Cari" after a pick; "Banka" and "Kasa" rows keep their type.
            If GridViewTopluFinans.GetFocusedRowCellValue("FINPLNKARTTIPI").ToString().Trim() = "Cari" Or GridViewTopluFinans.GetFocusedRowCellValue("FINPLNKARTTIPI").ToString().Trim() = "" Then
                Dim Car As New ObredexCariForms.FrmListCarKart(True)
                Car.txtAra.Text = GridViewTopluFinans.GetFocusedRowCellValue("FINPLNKARTKODU").ToString().Trim()
                If Car.ShowDialog = DialogResult.OK Then
                    GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTTIPI", "Cari")
                    GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", Car.Result(0).CarKod)
                    GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", Car.Result(0).Unvan1)
                End If
            ElseIf GridViewTopluFinans.GetFocusedRowCellValue("FINPLNKARTTIPI").ToString().Trim() = "Banka" Then
                Dim Banka As New ObredexBankaForms.FrmListBankHesap(True)
                Banka.txtAra.Text = GridViewTopluFinans.GetFocusedRowCellValue("FINPLNKARTKODU").ToString().Trim()
                If Banka.ShowDialog = DialogResult.OK Then
                    GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", Banka.Result(0).BanKod)
                    GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", Banka.Result(0).BankHesAd)
                End If

            ElseIf GridViewTopluFinans.GetFocusedRowCellValue("FINPLNKARTTIPI").ToString().Trim() = "Kasa" Then
                Dim Kasa As New ObredexKasaForms.FrmListKasaKart(True)
                If Kasa.ShowDialog = DialogResult.OK Then
                    GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", Kasa.Result(0).KasKod)
                    GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", Kasa.Result(0).KasAdi)

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtkartkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtkartkod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtkartkod.Text.Trim = "" Then
                    txtkartunvan.Text = ""
                Else
                    ' Enter runs kart_getir in header mode (Grid False) with the currently
                    ' selected card type.
                    kart_getir(txtkarttip.SelectedItem.ToString().Trim(), txtkartkod.Text.Trim, False)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With Grid True results go to the focused grid row, otherwise to the header editors. The
    ''' search is a substring match on code and title joined by a space: "AB*12" becomes "AB%12",
    ''' wrapped as '%AB%12%', and so matches "AB0012 Some title".
    ''' </summary>
    Public Sub kart_getir(kart_tipi As String, kartkodu As String, Grid As Boolean)
        Try
            kartkodu = Replace(kartkodu, "*", "%")

            ' SqlConnection.Open throws if the connection is already open, so any earlier open
            ' state is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim SqlCmd As New SqlClient.SqlCommand
            SqlCmd.Connection = Baglan
            ' One parameter serves both the COUNT query and the later TOP 1 query, because the
            ' same command is reused with only its text changed.
            SqlCmd.Parameters.AddWithValue("@kartkodu", kartkodu)
            Dim RecordCount As Integer = 0
            Dim reader As SqlClient.SqlDataReader
            ' An empty card type is handled exactly like "Cari".
            If kart_tipi = "Cari" Or kart_tipi = "" Then
                SqlCmd.CommandText = "select COUNT(*) from " & ObredexCommon.Islemler.SirketName() & "..CARKART WITH(NOLOCK) WHERE CARKOD +' ' + CARUNVAN LIKE '%' +  @kartkodu +'%'"
                RecordCount = SqlCmd.ExecuteScalar
                ' The count decides the path. Exactly one match fills the target directly; zero or
                ' several matches, for example three titles containing "ABC", open the list dialog
                ' instead.
                If RecordCount = 0 Or RecordCount > 1 Then
                    ' The connection is closed before the modal dialog, so it is not held open
                    ' while the user chooses.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Dim Car As New ObredexCariForms.FrmListCarKart(True)
                    ' The dialog receives the text after "*" was replaced by "%".
                    Car.txtAra.Text = kartkodu
                    If Car.ShowDialog = DialogResult.OK Then
                        ' On this dialog path grid mode writes only code and title; FINPLNKARTTIPI
                        ' is set only on the single-match path below.
                        If Grid Then
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", Car.Result(0).CarKod)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", Car.Result(0).Unvan1)
                        Else
                            txtkartkod.Text = Car.Result(0).CarKod
                            txtkartunvan.Text = Car.Result(0).Unvan1
                        End If
                    End If
                    Car.Dispose()
                Else
                    ' Exactly one record matched, so TOP 1 with the same pattern returns that
                    ' record.
                    SqlCmd.CommandText = "select TOP 1 CARKOD,CARUNVAN from " & ObredexCommon.Islemler.SirketName() & "..CARKART WITH(NOLOCK) WHERE CARKOD +' ' + CARUNVAN LIKE '%'  + @kartkodu +'%'"
                    reader = SqlCmd.ExecuteReader()
                    If reader.Read Then

                        If Grid Then
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTTIPI", "Cari")
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", reader("CARKOD").ToString.Trim)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", reader("CARUNVAN").ToString.Trim)
                        Else
                            ' Setting the header type matters when it was empty, because an empty
                            ' type was searched as "Cari".
                            txtkarttip.SelectedItem = "Cari"
                            txtkartkod.Text = reader("CARKOD").ToString.Trim
                            txtkartunvan.Text = reader("CARUNVAN").ToString.Trim
                        End If
                    End If
                    ' The reader is closed before the connection, since an open reader keeps the
                    ' connection busy.
                    reader.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                End If
            ElseIf kart_tipi = "Banka" Then

                ' The bank search also covers BANHESBANKOD in the joined text, so the typed text
                ' can match on that column too.
                SqlCmd.CommandText = "select COUNT(*) from " & ObredexCommon.Islemler.SirketName() & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + ' ' + BANHESADI + ' ' + BANHESBANKOD  LIKE '%' + @kartkodu +'%'"
                RecordCount = SqlCmd.ExecuteScalar
                If RecordCount = 0 Or RecordCount > 1 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Dim Banka As New ObredexBankaForms.FrmListBankHesap(True)
                    Banka.txtAra.Text = kartkodu
                    If Banka.ShowDialog = DialogResult.OK Then
                        If Grid Then
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", Banka.Result(0).BanKod)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", Banka.Result(0).BankHesAd)
                        Else
                            txtkartkod.Text = Banka.Result(0).BanKod
                            txtkartunvan.Text = Banka.Result(0).BankHesAd
                        End If
                    End If
                    Banka.Dispose()
                Else
                    SqlCmd.CommandText = "select TOP 1 BANHESKOD,BANHESADI from " & ObredexCommon.Islemler.SirketName() & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + ' ' + BANHESADI + ' ' + BANHESBANKOD  LIKE '%' + @kartkodu +'%'"
                    reader = SqlCmd.ExecuteReader()
                    If reader.Read Then
                        If Grid Then
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTTIPI", "Banka")
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", reader("BANHESKOD").ToString.Trim)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", reader("BANHESADI").ToString.Trim)
                        Else
                            txtkartkod.Text = reader("BANHESKOD").ToString.Trim
                            txtkartunvan.Text = reader("BANHESADI").ToString.Trim
                        End If
                    End If
                    reader.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                End If
            ElseIf kart_tipi = "Kasa" Then
                SqlCmd.CommandText = "select COUNT(*) from " & ObredexCommon.Islemler.SirketName() & "..KASAKART WITH(NOLOCK) WHERE KASKOD +' ' + KASADI LIKE '%' + @kartkodu +'%'"
                RecordCount = SqlCmd.ExecuteScalar
                If RecordCount = 0 Or RecordCount > 1 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    ' The cash list gets no search text here, so on zero or several matches the
                    ' typed code is not carried into the dialog.
                    Dim Kasa As New ObredexKasaForms.FrmListKasaKart(True)

                    If Kasa.ShowDialog = DialogResult.OK Then
                        If Grid Then
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", Kasa.Result(0).KasKod)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", Kasa.Result(0).KasAdi)
                        Else
                            txtkartkod.Text = Kasa.Result(0).KasKod
                            txtkartunvan.Text = Kasa.Result(0).KasAdi
                        End If
                    End If
                    Kasa.Dispose()
                Else
                    SqlCmd.CommandText = "select TOP 1 KASKOD,KASADI from " & ObredexCommon.Islemler.SirketName() & "..KASAKART WITH(NOLOCK) WHERE KASKOD +' ' + KASADI LIKE '%' + @kartkodu +'%'"
                    reader = SqlCmd.ExecuteReader()
                    If reader.Read Then
                        If Grid Then
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTTIPI", "Kasa")
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTKODU", reader("KASKOD").ToString.Trim)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNKARTUNVAN", reader("KASADI").ToString.Trim)
                        Else
                            txtkartkod.Text = reader("KASKOD").ToString.Trim
                            txtkartunvan.Text = reader("KASADI").ToString.Trim
                        End If
                    End If
                    reader.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                End If
            End If


        Catch ex As Exception
            ' Query and dialog errors are reported through Msg.Hata rather than discarded, unlike
            ' most handlers here.
            Msg.Hata(ex)
        Finally
            ' Runs on every exit, including after an error, so the shared connection is never
            ' left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Runs a grid operation chosen by number, 1 to 5, as passed from the toolbar items' Tag; any
    ''' other number does nothing.
    ''' </summary>
    Private Sub DetayIsleminiCalistir(ByVal islemNo As Integer)
        'Detay Grid Butonları Burada
        Try
            Select Case islemNo
                Case 1 'Satir Ekle
                    ' With a focused row and a DataTable source, the new row goes directly below
                    ' the focused row. GetDataSourceRowIndex maps the view handle to its table
                    ' position, which differs when the view is sorted or filtered: a focused
                    ' handle 0 that maps to table index 4 inserts at index 5.
                    If GridViewTopluFinans.FocusedRowHandle >= 0 Then
                        Dim table As DataTable = TryCast(GridViewTopluFinans.GridControl.DataSource, DataTable)
                        If table IsNot Nothing Then
                            Dim row As DataRow = table.NewRow()
                            Dim index As Integer = GridViewTopluFinans.GetDataSourceRowIndex(GridViewTopluFinans.FocusedRowHandle)
                            table.Rows.InsertAt(row, index + 1)
                        Else
                            GridViewTopluFinans.AddNewRow()
                        End If

                    Else
                        GridViewTopluFinans.AddNewRow()
                    End If

                Case 2 'Satir Sil
                    GridViewTopluFinans.DeleteRow(GridViewTopluFinans.FocusedRowHandle)

                Case 3 'Excel Aktarim
                    Dim f As ObredexForms.FrmExport = New ObredexForms.FrmExport(GridViewTopluFinans, "Finans Toplu Plan Listesi")
                    f.ShowDialog()
                Case 4 'Satir Yapistir
                    ' The typed columns make Rows.Add convert each field. A first field that is
                    ' not a date, or an amount that is not a decimal, throws into the inner Catch
                    ' before any grid row is inserted.
                    Dim YapistirTable As New DataTable
                    With YapistirTable.Columns
                        .Add("VadeTarihi", GetType(DateTime))
                        .Add("Tutar", GetType(Decimal))
                        .Add("Aciklama", GetType(String))

                    End With
                    Try
                        Dim strPaste As String
                        ' Deleting LF lets CRLF text split on CR alone. Each run of three tabs is
                        ' removed outright, so "a<TAB><TAB><TAB>b" becomes the single field "ab".
                        strPaste = Clipboard.GetText().Replace(vbLf, "").Replace(vbTab & vbTab & vbTab, "")
                        Dim lines As String() = strPaste.Split(ControlChars.Cr)
                        For Each line As String In lines

                            Dim satir As String = line.Replace(vbLf, "")
                            If satir = "" Then Continue For
                            Dim v As String() = satir.Split(ControlChars.Tab)
                            Select Case v.Length
                                Case 0

                                Case 1

                                    ' A single field gives a date with amount 0 and a null
                                    ' description, which is later written as an empty string.
                                    YapistirTable.Rows.Add(v(0), 0)


                                Case 2
                                    YapistirTable.Rows.Add(v(0), v(1))
                                Case 3
                                    YapistirTable.Rows.Add(v(0), v(1), v(2))
                                Case Else
                                    ' Fields beyond the third are ignored.
                                    YapistirTable.Rows.Add(v(0), v(1), v(2))
                            End Select
                        Next

                        Dim RowIndex As Integer

                        ' The values are written starting at the row that was focused before the
                        ' paste, going down. With handle 2 focused and three lines pasted, three
                        ' rows are inserted at handle 2 and handles 2, 3 and 4 receive the values;
                        ' the rows that stood there move down below them.
                        RowIndex = GridViewTopluFinans.FocusedRowHandle - 1
                        ' If the grid is not bound to a DataTable, table is Nothing, the first
                        ' insert throws, and the inner Catch reports it.
                        Dim table As DataTable = TryCast(GridViewTopluFinans.GridControl.DataSource, DataTable)
                        For i As Integer = 0 To YapistirTable.Rows.Count - 1
                            ' Every blank row is inserted at the same table index, so each one
                            ' pushes the earlier ones down and all of them end up consecutive.
                            table.Rows.InsertAt(table.NewRow(), GridViewTopluFinans.GetDataSourceRowIndex(RowIndex + 1))
                        Next

                        For rc As Integer = 0 To YapistirTable.Rows.Count - 1
                            ' Values are written by moving focus row by row, so focus ends on the
                            ' last pasted row. Each cell receives the trimmed string form of its
                            ' value.
                            GridViewTopluFinans.FocusedRowHandle = RowIndex + 1 + rc
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNVADETAR", YapistirTable.Rows(rc)(0).ToString.Trim)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNTUTAR", YapistirTable.Rows(rc)(1).ToString.Trim)
                            GridViewTopluFinans.SetFocusedRowCellValue("FINPLNACIKLAMA", YapistirTable.Rows(rc)(2).ToString.Trim)
                        Next

                    Catch ex As Exception
                        YapistirTable.Dispose()
                        Msg.Hata(ex)
                    End Try

                Case 5 'Satir Disaridan Al
                    Dim f As ObredexForms.FrmImports = New ObredexForms.FrmImports(GridViewTopluFinans, ObredexCommon.Obredex.Enums.Moduller.Finans)
                    ' Show is non-modal, so this returns at once while the import form stays open.
                    f.Show()
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DetayBarButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDetayYapistir.ItemClick, btnDetaySatirEkle.ItemClick, btnDetaySatirSil.ItemClick, btnDetayDisaVer.ItemClick, btnDetayDisardanAl.ItemClick
        Try
            ' Each toolbar item's Tag carries its operation number. Assigning the Object to
            ' Integer converts it, so a missing or non-numeric Tag throws here and the click is
            ' ignored.
            Dim Islem As Integer = e.Item.Tag
            DetayIsleminiCalistir(Islem)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            yenitopluplan()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub txtislemcinsi_TextChanged() Handles txtislemcinsi.TextChanged
        Try
            ' Captions are built from the selected operation type plus a fixed suffix. With
            ' nothing selected, & treats Nothing as an empty string, leaving only the suffix, such
            ' as " Tarihi".
            GridViewTopluFinans.Columns("FINPLNODEMETAR").Caption = txtislemcinsi.SelectedItem & " Tarihi"
            GridViewTopluFinans.Columns("FINPLNODENENTUTAR").Caption = txtislemcinsi.SelectedItem & " Tutarı"
            LayoutControlGroup2.Text = txtislemcinsi.SelectedItem & " Detayları"
            LayoutControlItem4.Text = txtislemcinsi.SelectedItem & " Şekli"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtparabirimi_SelectedIndexChanged() Handles txtparabirimi.SelectedIndexChanged
        Try
            If txtparabirimi.EditValue IsNot Nothing Then
                ' LayoutControlItem10 is hidden only for "TL" and shown for any other currency. A
                ' Nothing EditValue leaves its visibility unchanged.
                If txtparabirimi.EditValue.ToString.Trim = "TL" Then

                    LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
