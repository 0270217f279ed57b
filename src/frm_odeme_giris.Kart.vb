' Looks up a customer, bank or cash card by code or title and fills the code and title boxes, then
' loads that card's open planned payments and collections into grids. Pressing Enter runs a count
' query with the typed text: exactly one match fills the boxes directly, while zero or several
' matches open a picker form seeded with the text. Each database method closes and reopens the
' shared Baglanti connection first and closes it when done, so none relies on state left by
' another. hareketler is where kart_getir and every picker selection end up, and it reads
' txtkarttip, txtkartkod and txttopluid. yeni_plan resets the entry fields and clears bekle, which
' BarButtonItem8 checks before discarding input.
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls

Partial Public Class frm_odeme_giris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' Resolves a customer code or title fragment into txtcarkod and txtcarunvan. Each '*' becomes
    ''' the SQL '%' wildcard, so typing "12*ltd" gives the pattern '%12%ltd%' once the query wraps
    ''' it.
    ''' </summary>
    Private Sub cari_getir(ByVal carkodu As String)
        Try
            carkodu = Replace(carkodu, "*", "%")
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglanti
            Komut.Parameters.AddWithValue("@kod", carkodu)

            ' The filter joins code, a space and title, so a fragment can match inside the code,
            ' inside the title, or across the space between them.
            Komut.CommandText = "select COUNT(*) from " & ObredexCommon.Islemler.SirketName & "..CARKART WITH(NOLOCK)" & _
                                " WHERE CARKOD +' ' + CARUNVAN LIKE '%' +  @kod +'%'"
            Dim sayi As Integer = Komut.ExecuteScalar
            ' Both no match and several matches go to the picker, and only a count of exactly one
            ' fills the boxes without a dialog. The connection is closed before the modal dialog
            ' so it is not held open while the user browses.
            If sayi = 0 Or sayi > 1 Then
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Dim listform = New ObredexCariForms.FrmListCarKart(True)
                ' The picker's search box gets the textbox text as typed, not the '*'-replaced
                ' value used in the query.
                listform.txtAra.Text = txtcarkod.Text.Trim
                If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' Only the first row of the picker's Result is used.
                    txtcarkod.Text = listform.Result(0).CarKod
                    txtcarunvan.Text = listform.Result(0).Unvan1
                End If
                listform.Dispose()
            Else
                ' Same filter as the count, so TOP 1 returns the one row that was counted; no
                ' ORDER BY is needed because this branch runs only when the count was 1.
                Komut.CommandText = "select TOP 1 CARKOD,CARUNVAN from " & ObredexCommon.Islemler.SirketName & "..CARKART WITH(NOLOCK) " & _
                                    "WHERE CARKOD +' ' + CARUNVAN LIKE '%'  + @kod +'%'"
                Dim rdr As SqlClient.SqlDataReader = Komut.ExecuteReader
                If rdr.Read Then
                    txtcarkod.Text = rdr("CARKOD").ToString.Trim
                    txtcarunvan.Text = rdr("CARUNVAN").ToString.Trim
                End If
                rdr.Close()
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            End If

        Catch ex As Exception
            ' On any error the connection is closed and the exception is shown through Msg.Hata.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the customer picker straight away, without the count query, seeded with the current
    ''' text.
    ''' </summary>
    Private Sub txtcarkod_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtcarkod.ButtonClick, txtcarkod.ButtonPressed
        Try
            Dim listform = New ObredexCariForms.FrmListCarKart(True)
            listform.txtAra.Text = txtcarkod.Text.Trim
            If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                txtcarkod.Text = listform.Result(0).CarKod
                txtcarunvan.Text = listform.Result(0).Unvan1
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on a blank code only clears the title; otherwise the trimmed text is resolved through
    ''' cari_getir.
    ''' </summary>
    Private Sub txtcarkod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcarkod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtcarkod.Text.Trim = "" Then
                    txtcarunvan.Text = ""
                Else
                    cari_getir(txtcarkod.Text.Trim)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as cari_getir, but over three card types chosen by kart_tipi: "Cari" or empty
    ''' searches CARKART, "Banka" searches BANKHESAP, "Kasa" searches KASAKART. Each path that fills
    ''' the boxes then calls hareketler to load the card's plans.
    ''' </summary>
    Sub kart_getir(ByVal kart_tipi As String, ByVal kartkodu As String)
        Try
            kartkodu = Replace(kartkodu, "*", "%")
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglanti
            Komut.Parameters.AddWithValue("@kod", kartkodu)
            Dim sayi As Integer = 0
            Dim rdr As SqlClient.SqlDataReader
            ' An empty type is handled as a customer card.
            If kart_tipi = "Cari" Or kart_tipi = "" Then
                Komut.CommandText = "select COUNT(*) from " & ObredexCommon.Islemler.SirketName & "..CARKART WITH(NOLOCK)" & _
                                    " WHERE CARKOD +' ' + CARUNVAN LIKE '%' +  @kod +'%'"
                sayi = Komut.ExecuteScalar
                If sayi = 0 Or sayi > 1 Then
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Dim listform = New ObredexCariForms.FrmListCarKart(True)
                    listform.txtAra.Text = txtkartkod.Text.Trim
                    If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        txtkartkod.Text = listform.Result(0).CarKod
                        ' The chosen record fills the title as it is and its plans are loaded; a
                        ' code that is part of other codes or titles is not looked up again.
                        txtkartunvan.Text = listform.Result(0).Unvan1
                        hareketler()
                    End If
                    listform.Dispose()
                Else

                    Komut.CommandText = "select TOP 1 CARKOD,CARUNVAN from " & ObredexCommon.Islemler.SirketName & "..CARKART WITH(NOLOCK) " & _
                                        "WHERE CARKOD +' ' + CARUNVAN LIKE '%'  + @kod +'%'"
                    rdr = Komut.ExecuteReader
                    If rdr.Read Then
                        ' Only this direct-match path sets txtkarttip to "Cari", so an empty type
                        ' is filled in before hareketler reads it as @karttip.
                        txtkarttip.SelectedItem = "Cari"
                        txtkartkod.Text = rdr("CARKOD").ToString.Trim
                        txtkartunvan.Text = rdr("CARUNVAN").ToString.Trim
                        ' The reader and connection are closed before hareketler, which reopens
                        ' the shared Baglanti itself.
                        rdr.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        hareketler()
                    Else
                        rdr.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    End If
                End If
            ElseIf kart_tipi = "Banka" Then
                ' Bank accounts match on BANHESKOD joined to BANHESADI with a space, the same
                ' pattern as customers.
                Komut.CommandText = "select COUNT(*) from " & ObredexCommon.Islemler.SirketName & "..BANKHESAP WITH(NOLOCK)" & _
                                    " WHERE BANHESKOD +' ' + BANHESADI LIKE '%' + @kod +'%'"
                sayi = Komut.ExecuteScalar
                If sayi = 0 Or sayi > 1 Then
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Dim listform = New ObredexBankaForms.FrmListBankHesap(True)
                    listform.txtAra.Text = txtkartkod.Text.Trim
                    If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        txtkartkod.Text = listform.Result(0).BanKod
                        txtkartunvan.Text = listform.Result(0).BankHesAd
                        hareketler()
                    End If
                    listform.Dispose()
                Else
                    Komut.CommandText = "select TOP 1 BANHESKOD,BANHESADI from " & ObredexCommon.Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) " & _
                                        "WHERE BANHESKOD +' ' + BANHESADI LIKE '%' + @kod +'%'"
                    rdr = Komut.ExecuteReader
                    If rdr.Read Then
                        txtkartkod.Text = rdr("BANHESKOD").ToString.Trim
                        txtkartunvan.Text = rdr("BANHESADI").ToString.Trim
                        rdr.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        hareketler()
                    Else
                        rdr.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    End If
                End If
            ElseIf kart_tipi = "Kasa" Then
                ' Cash cards match on KASKOD joined to KASADI.
                Komut.CommandText = "select COUNT(*) from " & ObredexCommon.Islemler.SirketName & "..KASAKART WITH(NOLOCK)" & _
                                    " WHERE KASKOD +' ' + KASADI LIKE '%' + @kod +'%'"
                sayi = Komut.ExecuteScalar
                If sayi = 0 Or sayi > 1 Then
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    ' The cash picker is not seeded with the typed text.
                    Dim listform = New ObredexKasaForms.FrmListKasaKart(True)
                    If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        txtkartkod.Text = listform.Result(0).KasKod
                        txtkartunvan.Text = listform.Result(0).KasAdi
                        hareketler()
                    End If
                    listform.Dispose()
                Else
                    Komut.CommandText = "select TOP 1 KASKOD,KASADI from " & ObredexCommon.Islemler.SirketName & "..KASAKART WITH(NOLOCK) " & _
                                        "WHERE KASKOD +' ' + KASADI LIKE '%' + @kod +'%'"
                    rdr = Komut.ExecuteReader
                    If rdr.Read Then
                        txtkartkod.Text = rdr("KASKOD").ToString.Trim
                        txtkartunvan.Text = rdr("KASADI").ToString.Trim
                        rdr.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        hareketler()
                    Else
                        rdr.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads three grids for the card in txtkarttip and txtkartkod. GridControl2 gets 'Ödeme' rows
    ''' and GridControl1 'Tahsilat' rows, both limited to FINPLNODENDIFLAG=0 and FINPLNFIRMA=0 and
    ''' ordered by due date. GridControl5 gets every row sharing txttopluid's FINPLNTOPID. A blank
    ''' code clears all three grids instead.
    ''' </summary>
    Sub hareketler()
        Try
            If txtkartkod.Text.Trim <> "" Then
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Baglanti.Open()
                Dim Komut As New SqlClient.SqlCommand
                Komut.Connection = Baglanti
                ' The card type comes from the combo's selected item; with no selection ToString
                ' throws, and the catch reports it through Msg.Hata.
                Komut.Parameters.AddWithValue("@karttip", txtkarttip.SelectedItem.ToString.Trim)
                Komut.Parameters.AddWithValue("@kartkod", txtkartkod.Text.Trim)
                Komut.CommandText = "select * from " & ObredexCommon.Islemler.SirketName & "..FINPLN" & vbNewLine & _
                                    "WHERE FINPLNKARTTIPI=@karttip " & vbNewLine & _
                                    "AND FINPLNKARTKODU=@kartkod " & vbNewLine & _
                                    "AND FINPLNODENDIFLAG=0 AND FINPLNISLEM='Ödeme'" & vbNewLine & _
                                    "AND FINPLNFIRMA=0" & vbNewLine & _
                                    "ORDER BY FINPLNVADETAR"
                ' One command and adapter are reused: changing CommandText and reassigning
                ' SelectCommand reruns them with the same parameters for the next grid.
                Dim adap As New SqlClient.SqlDataAdapter(Komut)
                Dim dt As New DataTable
                adap.Fill(dt)
                GridControl2.DataSource = dt

                Komut.CommandText = "select * from  " & ObredexCommon.Islemler.SirketName & "..FINPLN" & vbNewLine & _
                                    "WHERE FINPLNKARTTIPI=@karttip " & vbNewLine & _
                                    "AND FINPLNKARTKODU=@kartkod " & vbNewLine & _
                                    "AND FINPLNODENDIFLAG=0 AND FINPLNISLEM='Tahsilat'" & vbNewLine & _
                                    "AND FINPLNFIRMA=0" & vbNewLine & _
                                    "ORDER BY FINPLNVADETAR"
                adap.SelectCommand = Komut
                Dim dt1 As New DataTable
                adap.Fill(dt1)
                GridControl1.DataSource = dt1

                ' A blank or "0" group id skips the group query.
                If txttopluid.Text.Trim = "" Or txttopluid.Text.Trim = "0" Then
                Else
                    ' @topluid is added only here, after the first two queries, and sits alongside
                    ' the parameters already on the command.
                    Komut.Parameters.AddWithValue("@topluid", txttopluid.Text.Trim)
                    Komut.CommandText = "select * from  " & ObredexCommon.Islemler.SirketName & "..FINPLN WITH(NOLOCK)" & vbNewLine & _
                                        "WHERE FINPLNTOPID=@topluid" & vbNewLine & _
                                        "AND FINPLNFIRMA=0" & vbNewLine & _
                                        "ORDER BY FINPLNID"
                    adap.SelectCommand = Komut
                    Dim dt2 As New DataTable
                    adap.Fill(dt2)
                    GridControl5.DataSource = dt2

                End If

                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Else
                ' Assigning an empty string as DataSource is how the grids are blanked.
                GridControl1.DataSource = ""
                GridControl2.DataSource = ""
                GridControl5.DataSource = ""
            End If

        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Loads today's open plans for all cards, payments into GridControl4 and collections into
    ''' GridControl3. The category shows its FINPLANKAT name, or the category number as text when
    ''' there is no match. CONVERT(date, ...) drops the time, so a plan due at 15:30 today is
    ''' included. ISNULL lets a NULL paid flag count as unpaid, whereas hareketler's plain =0 test
    ''' leaves those rows out.
    ''' </summary>
    Private Sub BugununPlanlariniYukle()
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()


            ' İlgili SQL sorgusu için parametreli komutlar kullanarak daha güvenli bir kodlamaya ulaşılır.
            Dim StrSql As String = "SELECT P.FINPLNID, " &
                                      "ISNULL(K.PLANKATADI, CONVERT(varchar(50), P.FINPLNKATEGORI)) AS FINPLNKATEGORI, " &
                                      "P.FINPLNVADETAR, " &
                                      "P.FINPLNFATVADETAR, " &
                                      "P.FINPLNACIKLAMA, " &
                                      "P.FINPLNTUTAR, " &
                                      "P.FINPLNDDOVIZKODU, " &
                                      "P.FINPLNDOVIZTURU, " &
                                      "P.FINPLNOZKOD1, " &
                                      "P.FINPLNOZKOD2, " &
                                      "P.FINPLNOZKOD3 " &
                                  "FROM " & ObredexCommon.Islemler.SirketName & "..FINPLN P WITH(NOLOCK) " &
                                  "LEFT JOIN " & ObredexCommon.Islemler.SirketName & "..FINPLANKAT K WITH(NOLOCK) ON K.PLANKATID = P.FINPLNKATEGORI " &
                                  "WHERE P.FINPLNFIRMA = 0 " &
                                      "AND ISNULL(P.FINPLNODENDIFLAG, 0) = 0 " &
                                      "AND CONVERT(date, P.FINPLNVADETAR) = @Bugun " &
                                      "AND P.FINPLNISLEM = @IslemCinsi " &
                                  "ORDER BY P.FINPLNVADETAR, P.FINPLNID"

            ' Using disposes the command; the Finally block closes the connection whether the
            ' fills succeed or fail.
            Using Cmd As New SqlClient.SqlCommand(StrSql, Baglanti)
                ' Parametreleri tanımlama ve değerlerini atama

                ' Yeni bir parametre tanımla
                Cmd.Parameters.Add("@Bugun", SqlDbType.Date).Value = Date.Today           ' Bugünün tarihini ata
                Cmd.Parameters.Add("@IslemCinsi", SqlDbType.NVarChar, 20)                ' İşlem türü için parametre tanımla


                ' The adapter holds the same Cmd, so setting a new @IslemCinsi value before each
                ' Fill reruns the query for the other operation type.
                Dim Adp As New SqlClient.SqlDataAdapter(Cmd)

                ' Ödemeleri yükle
                Cmd.Parameters("@IslemCinsi").Value = "Ödeme"
                Dim dt As New DataTable
                Adp.Fill(dt)
                GridControl4.DataSource = dt

                ' Tahsilatları yükle
                Cmd.Parameters("@IslemCinsi").Value = "Tahsilat"
                Dim dt1 As New DataTable
                Adp.Fill(dt1)
                GridControl3.DataSource = dt1


            End Using

        Catch ex As Exception
            ' On error both grids are emptied so no partial day is shown.
            GridControl3.DataSource = Nothing
            GridControl4.DataSource = Nothing
            Msg.Hata(ex)
        Finally
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picker for the selected card type and loads the chosen card's plans through
    ''' hareketler. An empty type opens the customer picker but, unlike kart_getir's direct match,
    ''' leaves txtkarttip empty.
    ''' </summary>
    Private Sub txtkartkod_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtkartkod.ButtonClick
        Try
            If txtkarttip.SelectedItem.ToString.Trim = "Cari" Or txtkarttip.SelectedItem.ToString.Trim = "" Then
                Dim listform = New ObredexCariForms.FrmListCarKart(True)
                listform.txtAra.Text = txtkartkod.Text.Trim
                If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    txtkartkod.Text = listform.Result(0).CarKod
                    txtkartunvan.Text = listform.Result(0).Unvan1
                    hareketler()
                End If
            ElseIf txtkarttip.SelectedItem.ToString.Trim = "Banka" Then
                Dim listform = New ObredexBankaForms.FrmListBankHesap(True)
                listform.txtAra.Text = txtkartkod.Text.Trim
                If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    txtkartkod.Text = listform.Result(0).BanKod
                    txtkartunvan.Text = listform.Result(0).BankHesAd
                    hareketler()
                End If
            ElseIf txtkarttip.SelectedItem.ToString.Trim = "Kasa" Then
                Dim listform = New ObredexKasaForms.FrmListKasaKart(True)
                If listform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    txtkartkod.Text = listform.Result(0).KasKod
                    txtkartunvan.Text = listform.Result(0).KasAdi
                    hareketler()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on a blank code clears the title; otherwise the code is resolved for the selected card
    ''' type through kart_getir.
    ''' </summary>
    Private Sub txtkartkod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtkartkod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtkartkod.Text.Trim = "" Then
                    txtkartunvan.Text = ""
                Else
                    kart_getir(txtkarttip.SelectedItem.ToString.Trim, txtkartkod.Text.Trim)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the weekday name of the due date using the "dddd" format of the current culture; an
    ''' empty or unconvertible value leaves the day box blank.
    ''' </summary>
    Private Sub txtvadetar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvadetar.TextChanged
        Try
            txtgun.Text = If(txtvadetar.EditValue = Nothing, "", CDate(txtvadetar.EditValue).ToString("dddd"))
        Catch ex As Exception
            txtgun.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Opens the category form without blocking, passing this form to its constructor.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim frm = New frm_odeme_kategori(Me)
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' An empty or "0" id counts as a new, unsaved plan, so the paid date and paid amount are
    ''' hidden and delete and record info are disabled. A real id shows and enables them.
    ''' </summary>
    Private Sub txtid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtid.TextChanged
        Try
            If txtid.Text.Trim = "" Or txtid.Text.Trim = "0" Then
                txtodemetarihi.Visible = False
                txtodenentutar.Visible = False
                btndelete.Enabled = False
                btnkayitbil.Enabled = False
                btnprint.Enabled = False
            Else
                txtodemetarihi.Visible = True
                txtodenentutar.Visible = True
                btndelete.Enabled = True
                btnkayitbil.Enabled = True
                btnprint.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' bekle marks unsaved input. Only confirming the prompt with OK goes on to yeni_plan; any
    ''' other answer leaves the screen as it is.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            If bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine & "Yinede Yeni Kayıt Açmak İstermisiniz ...", True) = System.Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            yeni_plan()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets every entry field, the repeat options and the three card grids so a new plan can be
    ''' typed.
    ''' </summary>
    Sub yeni_plan()
        Try
            ' Clearing the id raises txtid_TextChanged, which hides the paid fields and
            ' disables delete and record info.
            txtid.Text = ""
            ' The record date starts at the current date and time, and the currency at TL.
            txttar.EditValue = Now
            txtparabirimi.SelectedItem = "TL"
            txtdovtur.SelectedItem = ""
            txtodenentutar.EditValue = Nothing
            txtkartkod.Text = ""
            txtkartunvan.Text = ""
            txtcarkod.Text = ""
            txtcarunvan.Text = ""
            txtvadetar.EditValue = Nothing
            txtFaturaVadeTarihi.EditValue = Nothing
            txtgun.Text = ""
            txtaciklama.Text = ""
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            txtodemetarihi.Text = ""
            txtodenentutar.Text = ""
            ' Setting Checked to True and then False makes CheckedChanged run its unchecked branch
            ' even when the box was already off, so the repeat fields are reset and hidden every
            ' time.
            chktekrarla.Checked = True
            chktekrarla.Checked = False
            txttekrartipi.SelectedItem = "Aylık"
            txttekrarsayisi.Text = ""
            txttutar.EditValue = Nothing
            txttopluid.Text = ""
            GridControl1.DataSource = ""
            GridControl2.DataSource = ""
            GridControl5.DataSource = ""
            ' These three handlers are called directly to refresh the parts of the form that
            ' follow card type, currency and operation type.
            txtkarttip_SelectedIndexChanged()
            txtparabirimi_SelectedIndexChanged()
            txtislemcinsi_TextChanged()
            ' bekle is cleared last, after every field has been assigned, so the reset form counts
            ' as unmodified.
            bekle = False

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Checking shows the repeat count, repeat type and chkhsonu. Unchecking resets them to a blank
    ''' count, "Aylık" and unchecked before hiding them, so hidden repeat settings never carry over
    ''' into a save.
    ''' </summary>
    Private Sub chktekrarla_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chktekrarla.CheckedChanged
        Try
            If chktekrarla.Checked = True Then
                txttekrarsayisi.Visible = True
                txttekrartipi.Visible = True
                chkhsonu.Visible = True
            Else
                txttekrarsayisi.Text = ""
                txttekrartipi.SelectedItem = "Aylık"
                chkhsonu.Checked = False
                txttekrarsayisi.Visible = False
                txttekrartipi.Visible = False
                chkhsonu.Visible = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delegates to BarButtonItem7, so both buttons open the category form.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            Call BarButtonItem7_ItemClick(sender, e)
        Catch ex As Exception

        End Try
    End Sub
End Class
