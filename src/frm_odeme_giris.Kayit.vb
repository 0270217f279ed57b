Imports System.Data.SqlClient
Imports ObredexCommon
Partial Public Class frm_odeme_giris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


#Region "Form Kodları ******************************"
    ''' <summary>
    ''' Handles all three save buttons: it validates the inputs, asks for confirmation, then inserts
    ''' or updates one FINPLN row inside a transaction. Every exit path closes Baglanti, whether it
    ''' is a validation failure, a cancelled confirmation or an exception. Only after a successful
    ''' commit does it refresh the form.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick, BarButtonItem2.ItemClick, BarButtonItem3.ItemClick
        Try
            txttar.Focus()
            Dim gln_firma As String = "0"
            ' Each check shows a message and leaves before any connection is opened, so these
            ' early exits have nothing to close.
            If txtkategori.EditValue Is Nothing Then Msg.Mesaj("Lütfen Kategori Seçimi Yapınız ...", True) : txtkategori.Focus() : Exit Sub
            If txtkartkod.Text.Trim = "" Then Msg.Mesaj("Lütfen Kart Kodu Belirtiniz ...", True) : txtkartkod.Focus() : Exit Sub
            If txtvadetar.EditValue = Nothing Then Msg.Mesaj("Lütfen Vade Tarihi Belirtiniz ...", True) : Exit Sub
            ' An empty amount is treated as 0 so that it fails the positive-amount check below.
            ' Non-numeric text makes CDec throw, and the outer Catch reports the error.
            Dim tutar As Decimal = If(txttutar.Text.Trim = "", 0, CDec(txttutar.Text.Trim))
            If tutar <= 0 Then Msg.Mesaj("Geçersiz Tutar Girişi ...", True) : txttutar.Focus() : Exit Sub
            ' With TL the currency-type selection is blanked. This is why @DovizTuru is saved
            ' empty for TL. Any other currency requires a currency type.
            If txtparabirimi.SelectedItem = "TL" Then
                txtdovtur.SelectedItem = ""
            ElseIf txtdovtur.SelectedItem = "" Then
                Msg.Mesaj("Lütfen Döviz Kodunu Beliritniz ...", True) : txtdovtur.Focus() : Exit Sub
            End If
            'Girilen Değerler Kontrol Ediliyor....
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            ' @KartKod is added once and reused. The card-existence queries use it, and so does
            ' the later INSERT or UPDATE on the same command.
            cmd.Parameters.Add("@KartKod", SqlDbType.NVarChar).Value = txtkartkod.Text.Trim
            Dim rd As SqlDataReader

            If gln_firma = "METAL" Then
                If txtkarttip.SelectedItem.ToString = "Cari" Then
                    cmd.CommandText = "SELECT TOP 1 CARKOD FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD=@KartKod"
                    rd = cmd.ExecuteReader
                    If rd.Read = True Then
                        rd.Close()
                    Else
                        rd.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        Msg.Mesaj("Belirtmiş Olduğunuz Cari Kart Tabloda Kayıtlı Değil ...", True)
                        txtkartkod.Focus()
                        Exit Sub
                    End If
                ElseIf txtkarttip.SelectedItem.ToString = "Banka" Then
                    cmd.CommandText = "SELECT TOP 1 BANHESKOD FROM " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD=@KartKod"
                    rd = cmd.ExecuteReader
                    If rd.Read = True Then
                        rd.Close()
                    Else
                        rd.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        Msg.Mesaj("Belirtmiş Olduğunuz Banka Kartı Tabloda Kayıtlı Değil ...", True)
                        txtkartkod.Focus()
                        Exit Sub
                    End If
                ElseIf txtkarttip.SelectedItem.ToString = "Kasa" Then
                    cmd.CommandText = "SELECT TOP 1 KASKOD FROM " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD=@KartKod"
                    rd = cmd.ExecuteReader
                    If rd.Read = True Then
                        rd.Close()
                    Else
                        rd.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        Msg.Mesaj("Belirtmiş Olduğunuz Kasa Kartı Tabloda Kayıtlı Değil ...", True)
                        txtkartkod.Focus()
                        Exit Sub
                    End If
                End If
            End If
            ' A repeating plan needs a positive integer count. Text that is not numeric makes CInt
            ' throw, and the outer Catch closes the connection and shows the error.
            If chktekrarla.Checked Then
                'kayıt tipi tekrarlı ise bu kontroller olmalı
                If txttekrarsayisi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Tekrar Sayisi Giriniz ...", True)
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Exit Sub
                End If
                If CInt(txttekrarsayisi.Text.Trim) <= 0 Then
                    Msg.Mesaj("Geçersiz Tekrar Sayısı ...", True)
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Exit Sub
                End If
            End If
            ' Only DialogResult.OK continues. Any other answer closes the connection and abandons
            ' the save.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then

            Else
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Exit Sub
            End If

            txttar.Focus()

            ' The transaction starts only after confirmation. cmd.Transaction must be set, because
            ' a command on a connection with a pending transaction has to be enlisted in it.
            Dim tx As SqlTransaction = Baglanti.BeginTransaction
            cmd.Transaction = tx
            Dim vid As Integer = 0
            ' BarButtonItem3 always saves as a new row. The other buttons update when txtid holds
            ' a nonzero id. For example, with txtid "42", BarButtonItem1 updates row 42, while
            ' BarButtonItem3 inserts a copy.
            If e.Item.Name = "BarButtonItem3" Then vid = 0 Else vid = If(txtid.Text.Trim = "" Or txtid.Text.Trim = "0", 0, CInt(txtid.Text.Trim))
            Try
                'aciklama ve diğer metin alanları parametre olarak gönderilmeli!
                Dim cc As New Obredex.Convert
                ' The paid amount defaults to 0 when empty. It is compared with tutar to set
                ' FINPLNODENDIFLAG: for example, tutar 500 and paid 500 give 1, while paid 200
                ' gives 0.
                Dim odenentutar As Decimal = If(txtodenentutar.Text.Trim = "", 0, CDec(txtodenentutar.Text.Trim))

                ' An empty or DBNull due date is stored as NULL. Otherwise only the date part is
                ' kept, so any time portion is dropped.
                cmd.Parameters.Add("@FaturaVadeTarihi", SqlDbType.Date).Value = If(txtFaturaVadeTarihi.EditValue Is Nothing OrElse txtFaturaVadeTarihi.EditValue Is DBNull.Value, DBNull.Value, CDate(txtFaturaVadeTarihi.EditValue).Date)

                cmd.Parameters.Add("@FinOzkod1", SqlDbType.VarChar, 40).Value = txtOzkod1.Text.Trim()
                cmd.Parameters.Add("@FinOzkod2", SqlDbType.VarChar, 40).Value = txtOzkod2.Text.Trim()
                cmd.Parameters.Add("@FinOzkod3", SqlDbType.VarChar, 40).Value = txtOzkod3.Text.Trim()
                cmd.Parameters.Add("@KartUnvan", SqlDbType.NVarChar).Value = txtkartunvan.Text.Trim
                cmd.Parameters.Add("@CarKod", SqlDbType.NVarChar).Value = txtcarkod.Text.Trim
                cmd.Parameters.Add("@Kategori", SqlDbType.NVarChar).Value = txtkategori.EditValue.ToString
                cmd.Parameters.Add("@IslemCinsi", SqlDbType.NVarChar).Value = txtislemcinsi.SelectedItem.ToString.Trim
                cmd.Parameters.Add("@KartTipi", SqlDbType.NVarChar).Value = txtkarttip.SelectedItem.ToString.Trim
                cmd.Parameters.Add("@CarUnvan", SqlDbType.NVarChar).Value = txtcarunvan.Text.Trim
                cmd.Parameters.Add("@Aciklama", SqlDbType.NVarChar).Value = txtaciklama.Text.Trim
                cmd.Parameters.Add("@ParaBirimi", SqlDbType.NVarChar).Value = txtparabirimi.SelectedItem.ToString.Trim
                cmd.Parameters.Add("@DovizTuru", SqlDbType.NVarChar).Value = txtdovtur.SelectedItem.ToString.Trim
                ' When repeating is off, the repeat type is saved as an empty string and the count
                ' as "0", regardless of what the repeat fields still contain.
                cmd.Parameters.Add("@TekrarTipi", SqlDbType.NVarChar).Value = If(chktekrarla.Checked, txttekrartipi.SelectedItem.ToString.Trim, "")
                cmd.Parameters.Add("@TekrarSayisi", SqlDbType.NVarChar).Value = If(chktekrarla.Checked AndAlso txttekrarsayisi.Text.Trim <> "", txttekrarsayisi.Text.Trim, "0")

                If vid = 0 Then
                    ' Dates are written as yyyyMMdd strings and amounts go through DecimalToSting,
                    ' while text fields go through parameters. The trailing SELECT
                    ' SCOPE_IDENTITY() returns the new row's identity. The row records the current
                    ' KulKod and the time as its first user and first date.
                    cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..FINPLN(FINPLNFIRMA,FINPLNTAR, FINPLNKATEGORI, FINPLNISLEM, FINPLNKARTTIPI, FINPLNKARTKODU, FINPLNKARTUNVAN, FINPLNCARKOD, FINPLNCARUNVAN,
FINPLNODEMESEKLI, FINPLNVADETAR, FINPLNFATVADETAR, FINPLNACIKLAMA, FINPLNTUTAR, FINPLNDDOVIZKODU, FINPLNDOVIZTURU, FINPLNODEMETAR, FINPLNODENENTUTAR, FINPLNODENDIFLAG
,FINPLNTEKRARTIPI, FINPLNTEKRARSAYISI, FINPLNTEKRARHSONU, FINPLNILKKULKOD, FINPLNILKTAR, FINPLNOZKOD1, FINPLNOZKOD2, FINPLNOZKOD3)
VALUES('" & gln_firma & "','" & CDate(txttar.Text.Trim).ToString("yyyyMMdd") & "',
@Kategori,
@IslemCinsi,@KartTipi,@KartKod,
@KartUnvan,@CarKod,@CarUnvan,'',
'" & CDate(txtvadetar.EditValue).ToString("yyyyMMdd") & "',@FaturaVadeTarihi,
@Aciklama,
'" & cc.DecimalToSting(txttutar.EditValue.ToString) & "',
@ParaBirimi,
@DovizTuru,
'" & If(txtodemetarihi.Text.Trim = "", "", CDate(txtodemetarihi.Text.Trim).ToString("yyyyMMdd")) & "',
'" & cc.DecimalToSting(txtodenentutar.Text.Trim) & "',
'" & If(tutar = odenentutar, 1, 0) & "',@TekrarTipi,
@TekrarSayisi,
'" & If(chktekrarla.Checked, chkhsonu.Checked, 0) & "','" & Islemler.KulKod & "','" & Now.ToString("yyyyMMdd HH:mm:ss") & "',@FinOzkod1,@FinOzkod2,@FinOzkod3)
select SCOPE_IDENTITY()"

                    ' ExecuteScalar returns the identity value from the batch, and it is converted
                    ' to Integer so it can become the form's current id.
                    vid = cmd.ExecuteScalar
                Else
                    ' The id is taken from txtid again; this is the row the WHERE clause targets.
                    vid = txtid.Text.Trim
                    ' The update writes the last-user and last-date columns and leaves the
                    ' first-user and first-date columns set by the insert untouched.
                    cmd.CommandText = "UPDATE " & Islemler.SirketName & "..FINPLN
SET FINPLNOZKOD1=@FinOzkod1, FINPLNOZKOD2=@FinOzkod2, FINPLNOZKOD3=@FinOzkod3,
FINPLNTAR='" & CDate(txttar.EditValue).ToString("yyyyMMdd") & "',FINPLNFIRMA='" & gln_firma & "',
FINPLNKATEGORI=@Kategori, FINPLNISLEM=@IslemCinsi,
FINPLNKARTTIPI=@KartTipi, FINPLNKARTKODU=@KartKod,
FINPLNKARTUNVAN=@KartUnvan, FINPLNCARKOD=@CarKod, FINPLNCARUNVAN=@CarUnvan,
FINPLNODEMESEKLI='', FINPLNVADETAR='" & CDate(txtvadetar.EditValue).ToString("yyyyMMdd") & "', FINPLNFATVADETAR=@FaturaVadeTarihi, FINPLNACIKLAMA=@Aciklama,
FINPLNTUTAR='" & cc.DecimalToSting(CStr(txttutar.EditValue)) & "', FINPLNDDOVIZKODU=@ParaBirimi,
FINPLNDOVIZTURU=@DovizTuru, FINPLNODEMETAR='" & If(txtodemetarihi.EditValue = Nothing, "", CDate(txtodemetarihi.EditValue).ToString("yyyyMMdd")) & "',
FINPLNODENENTUTAR='" & cc.DecimalToSting(txtodenentutar.Text.Trim) & "', FINPLNODENDIFLAG='" & If(tutar = odenentutar, 1, 0) & "'
,FINPLNTEKRARTIPI=@TekrarTipi,

FINPLNTEKRARSAYISI=@TekrarSayisi,
FINPLNTEKRARHSONU='" & If(chktekrarla.Checked, chkhsonu.Checked, 0) & "', FINPLNSONKULKOD='" & Islemler.KulKod & "',  FINPLNSONTAR='" & Now.ToString("yyyyMMdd HH:mm:ss") & "'
WHERE FINPLNID='" & vid & "'"
                    cmd.ExecuteNonQuery()
                End If
                ' The connection is closed right after the commit, before the success message and
                ' refresh calls run.
                tx.Commit()
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
                ' Clearing bekle marks the screen as saved; bilgi_degisti sets it again on the
                ' next edit.
                bekle = False
                ' Writing the id back means a later BarButtonItem1 or BarButtonItem2 press updates
                ' this row instead of inserting another.
                txtid.Text = vid.ToString.Trim
                If chktekrarla.Checked = True Then
                    txttopluid.Text = vid.ToString.Trim
                Else
                    txttopluid.Text = "0"
                End If
                ' BarButtonItem2 additionally calls yeni_plan after saving. The refresh calls run
                ' for every button, but only after a commit.
                If e.Item.Name = "BarButtonItem2" Then yeni_plan()
                hareketler()
                BugununPlanlariniYukle()
            Catch ex As Exception
                ' The rollback is wrapped on its own so that a failure there cannot replace the
                ' original exception, which is what Msg.Hata reports.
                Try
                    tx.Rollback()
                Catch ex2 As Exception

                End Try
                Msg.Hata(ex)
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            End Try
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    'Grid Edit kapatıyor
    Sub GridEditKapat(sender As Object, e As System.ComponentModel.CancelEventArgs)
        ' If sender is not a GridView, view is Nothing. The property access then throws and is
        ' swallowed, so no cancellation happens.
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Editing is cancelled only when the focused row handle is 0; all other rows stay
            ' editable.
            If view.FocusedRowHandle = 0 Then
                e.Cancel = True
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtislemcinsi_TextChanged() Handles txtislemcinsi.TextChanged
        Try
            ' The three captions follow the selected operation type: the selected item text gets "
            ' Tarihi", " Tutarı" or " Şekli" appended. A failure, such as no selection, is ignored
            ' and the captions are left as they were.
            LayoutControlItem15.Text = txtislemcinsi.SelectedItem & " Tarihi"
            LayoutControlItem18.Text = txtislemcinsi.SelectedItem & " Tutarı"
            LayoutControlItem3.Text = txtislemcinsi.SelectedItem & " Şekli"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtparabirimi_SelectedIndexChanged() Handles txtparabirimi.SelectedIndexChanged
        Try
            If txtparabirimi.EditValue Is Nothing Then
            Else
                ' The currency-type field is hidden for TL and shown for every other currency.
                ' This matches the save rule that TL needs no currency type.
                If txtparabirimi.EditValue.ToString.Trim = "TL" Then : LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else : LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtgun_TextChanged(sender As Object, e As EventArgs) Handles txtgun.TextChanged
        Try
            ' Sunday and Saturday are shown in maroon and every other value in black.
            If txtgun.Text.Trim = "Pazar" Or txtgun.Text.Trim = "Cumartesi" Then
                txtgun.ForeColor = Color.Maroon
            Else
                txtgun.ForeColor = Color.Black
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtkarttip_SelectedIndexChanged() Handles txtkarttip.SelectedIndexChanged
        Try
            ' Only "Cari" shows WindowsUIButtonPanel1. "Banka" and "Kasa" hide it, and each of the
            ' three sets its own icon. Any other value changes nothing.
            If txtkarttip.SelectedItem.ToString.Trim = "Cari" Then
                WindowsUIButtonPanel1.Visible = True
                PictureEdit1.Image = My.Resources.Resources.musteri16
            ElseIf txtkarttip.SelectedItem.ToString.Trim = "Banka" Then
                WindowsUIButtonPanel1.Visible = False
                PictureEdit1.Image = My.Resources.Resources.finans16
            ElseIf txtkarttip.SelectedItem.ToString.Trim = "Kasa" Then
                WindowsUIButtonPanel1.Visible = False
                PictureEdit1.Image = My.Resources.Resources.kasa16
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Input changed on the screen counts as unsaved until it is saved.
    Private Sub bilgi_degisti(sender As Object, e As EventArgs) Handles txttar.EditValueChanged, txtkategori.EditValueChanged, txtislemcinsi.EditValueChanged,
        txtkarttip.EditValueChanged, txtkartkod.EditValueChanged, txtcarkod.EditValueChanged, txtvadetar.EditValueChanged, txtFaturaVadeTarihi.EditValueChanged,
        txttutar.EditValueChanged, txtparabirimi.EditValueChanged, txtdovtur.EditValueChanged, txtaciklama.EditValueChanged,
        txtOzkod1.EditValueChanged, txtOzkod2.EditValueChanged, txtOzkod3.EditValueChanged, chktekrarla.EditValueChanged, txttekrarsayisi.EditValueChanged
        ' Any edit to these inputs marks the screen as having unsaved changes until the save
        ' handler clears the flag.
        bekle = True
    End Sub

    Private Sub txtkartkod_TextChanged(sender As Object, e As EventArgs) Handles txtkartkod.TextChanged
        Try
            ' Clearing the card code also clears the card title and empties the three grids, so
            ' they do not keep rows that belong to the previous card.
            If txtkartkod.Text.Trim = "" Then
                txtkartunvan.Text = ""
                GridControl1.DataSource = ""
                GridControl2.DataSource = ""
                GridControl5.DataSource = "" ' girisler sekmeleri temizlenecek
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region
End Class
