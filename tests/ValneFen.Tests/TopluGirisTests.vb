Imports ValneFen

Public Class TopluGirisTests
    Implements IDisposable

    Public Sub New()
        Baslat()
        ' Empties the four card and plan tables and then adds one current-account card T-C1 and
        ' one bank account T-B1. Every test therefore starts with FINPLN at zero rows, which the
        ' count assertions depend on.
        Calistir("DELETE FROM FINPLN; DELETE FROM CARKART; DELETE FROM BANKHESAP; DELETE FROM KASAKART")
        Calistir("INSERT INTO CARKART (CARKOD, CARUNVAN) VALUES ('T-C1', 'Toplu Cari Ltd')")
        Calistir("INSERT INTO BANKHESAP (BANHESKOD, BANHESADI, BANHESBANKOD) VALUES ('T-B1', 'Toplu Banka TL', 'TB')")
    End Sub

    ''' <summary>
    ''' xUnit disposes the test class instance after each Fact, so this runs once per test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    ''' <summary>Picks the row with this code in the next card list that opens.</summary>
    Private Shared Sub ListedenSec(kod As String)
        ' This only registers the answer. It has to be called before the action that opens the
        ' list, as the cell-fill test does just before clicking the editor button.
        Modalda(Of ObredexCommon.Obredex.Views.KartListesi)(
            Sub(Liste)
                Liste.txtAra.Text = kod
                Liste.btnSec.PerformClick()
            End Sub)
    End Sub

    Private Shared Function Ac() As FrmOdemeTopluGiris
        Return AnaMenudenAc(Of FrmOdemeTopluGiris)("Toplu Finans Planı")
    End Function

    ''' <summary>
    ''' Writes the due date and amount into grid row r. The description cell is set only for a
    ''' non-empty text, so the default leaves whatever the row already holds.
    ''' </summary>
    Private Shared Sub Satir(f As FrmOdemeTopluGiris, r As Integer, vade As Date, tutar As Decimal, Optional aciklama As String = "")
        f.GridViewTopluFinans.SetRowCellValue(r, "FINPLNVADETAR", vade)
        f.GridViewTopluFinans.SetRowCellValue(r, "FINPLNTUTAR", tutar)
        If aciklama <> "" Then f.GridViewTopluFinans.SetRowCellValue(r, "FINPLNACIKLAMA", aciklama)
    End Sub

    Private Shared Sub GrupEkle(topId As Integer, ParamArray tutarlar As Decimal())
        For i = 0 To tutarlar.Length - 1
            Calistir("INSERT INTO FINPLN (FINPLNTAR, FINPLNTOPID, FINPLNISLEM, FINPLNKARTTIPI, FINPLNKARTKODU, FINPLNVADETAR, FINPLNTUTAR, FINPLNACIKLAMA, FINPLNDDOVIZKODU) VALUES (@p0, @p1, 'Tahsilat', 'Cari', 'T-C1', @p2, @p3, @p4, 'TL')",
                     New Date(2026, 5, 1), topId, New Date(2026, 5, 10 + i), tutarlar(i), "Satır " & i)
        Next
    End Sub

    <Fact>
    Public Sub KaydetSatirlariTekGrupOlarakYazar()
        Dim f = Ac()
        f.txtislemcinsi.SelectedItem = "Ödeme"
        f.txtkartkod.Text = "T-C1"
        f.txtaciklama.Text = "Kira"
        Satir(f, 0, New Date(2026, 4, 10), 1500D)
        ' A line with its card type and no card code takes the header's code.
        f.GridViewTopluFinans.SetRowCellValue(0, "FINPLNKARTTIPI", "Cari")
        Satir(f, 1, New Date(2026, 5, 10), 1250.5D, "Mayıs")
        f.GridViewTopluFinans.SetRowCellValue(1, "FINPLNKARTTIPI", "Banka")
        f.GridViewTopluFinans.SetRowCellValue(1, "FINPLNKARTKODU", "T-B1")
        ' Queues OK answers for the confirmation and the result message. The returned list
        ' collects the texts actually shown, so the assertion also proves that no third message
        ' appeared.
        Dim Gorulen = MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        Tus(f, Keys.F2)
        Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Gorulen)
        ' The table was empty before the save, so the smallest FINPLNID belongs to this save, and
        ' the form shows it as the group id.
        Dim TopId = CInt(Calistir("SELECT MIN(FINPLNID) FROM FINPLN"))
        Assert.Equal(TopId.ToString, f.txtid.Text)
        Assert.Equal(2, CInt(Calistir("SELECT COUNT(*) FROM FINPLN WHERE FINPLNTOPID = @p0", TopId)))
        ' The 1500 line had no description of its own and received the header's "Kira".
        Assert.Equal("Kira", Calistir("SELECT FINPLNACIKLAMA FROM FINPLN WHERE FINPLNTUTAR = 1500"))
        Assert.Equal("T-B1", Calistir("SELECT FINPLNKARTKODU FROM FINPLN WHERE FINPLNACIKLAMA = 'Mayıs'"))
        ' After a save the grid shows the saved lines plus 26 more rows. A group of 2 lines gives
        ' 28.
        Assert.Equal(2 + 26, f.GridViewTopluFinans.DataRowCount)

        ' Saving the loaded group again replaces its lines.
        Satir(f, 2, New Date(2026, 6, 10), 300D)
        ' BarButtonItem1 saves with the same two messages as F2.
        MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle()
        ' Three rows in the whole table means the two earlier lines were replaced, not kept:
        ' keeping them would give 2 + 3 = 5.
        Assert.Equal(3, CInt(Calistir("SELECT COUNT(*) FROM FINPLN")))
        Assert.Equal(3, CInt(Calistir("SELECT COUNT(*) FROM FINPLN WHERE FINPLNTOPID = @p0", CInt(f.txtid.Text))))
    End Sub

    <Fact>
    Public Sub BilinmeyenKartKoduHicbirSatiriKaydetmez()
        Dim f = Ac()
        Satir(f, 0, New Date(2026, 4, 10), 100D)
        Satir(f, 1, New Date(2026, 5, 10), 200D)
        f.GridViewTopluFinans.SetRowCellValue(1, "FINPLNKARTTIPI", "Cari")
        f.GridViewTopluFinans.SetRowCellValue(1, "FINPLNKARTKODU", "YOK-1")
        Dim Gorulen = MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle(300)
        ' Index 1 is the second message, the one after the confirmation.
        Assert.Equal("Belirtmiş Olduğunuz Cari Kart Listede Kayıtlı Değil ...", Gorulen(1))
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM FINPLN")))
        ' A rejected save leaves no rows and does not change the group id from "0".
        Assert.Equal("0", f.txtid.Text)

        ' A line without its card type takes the header's, and its code is checked in that card list.
        f.txtkartkod.Text = "T-C1"
        f.GridViewTopluFinans.SetRowCellValue(1, "FINPLNKARTTIPI", DBNull.Value)
        Gorulen = MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle(300)
        Assert.Equal("Belirtmiş Olduğunuz Cari Kart Listede Kayıtlı Değil ...", Gorulen(1))
        ' Focus is moved to the line whose code failed the check.
        Assert.Equal(1, f.GridViewTopluFinans.FocusedRowHandle)
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM FINPLN")))
    End Sub

    <Fact>
    Public Sub KaydetSatirKurallariniDener()
        Dim f = Ac()
        ' Each stage fixes the error of the stage before, so the next rule in the save check is
        ' the one reached. This first stage saves an untouched grid.
        Dim Gorulen = MesajlariYanitla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle()
        ' An amount of 0 on an otherwise filled line gives the amount warning.
        Satir(f, 0, New Date(2026, 4, 10), 0D)
        Dim Tutarsiz = MesajlariYanitla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle()
        f.GridViewTopluFinans.SetRowCellValue(0, "FINPLNTUTAR", 10D)
        ' A payment date with no paid amount is rejected.
        f.GridViewTopluFinans.SetRowCellValue(0, "FINPLNODEMETAR", New Date(2026, 4, 11))
        Dim Odenmemis = MesajlariYanitla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle()
        ' Row 1 now has an invoice due date but no due date, while row 0 gets its paid amount, so
        ' only the invoice-date rule is left to fail.
        f.GridViewTopluFinans.SetRowCellValue(1, "FINPLNFATVADETAR", New Date(2026, 4, 30))
        f.GridViewTopluFinans.SetRowCellValue(0, "FINPLNODENENTUTAR", 10D)
        Dim VadesizFatura = MesajlariYanitla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle()
        Assert.Equal({"Kayıt Edilecek Bilgi Bulunamadı ..."}, Gorulen)
        Assert.Equal({"Lütfen Tutar Girişi Yapınız ..."}, Tutarsiz)
        Assert.Equal({"Lütfen Ödeme Tutarı Giriniz ..."}, Odenmemis)
        Assert.Equal({"Lütfen fatura vadesi girilen kalemin Vade Tarihini de belirtiniz ..."}, VadesizFatura)
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM FINPLN")))
    End Sub

    <Fact>
    Public Sub GrupAcilirSilinirVeYenisiBaslar()
        GrupEkle(9001, 100D, 200D, 300D)
        ' Passing a group id to the constructor loads that group's lines and header.
        Dim f As New FrmOdemeTopluGiris(9001)
        f.Show()
        Bekle()
        Assert.Equal(3 + 26, f.GridViewTopluFinans.DataRowCount)
        Assert.Equal("T-C1", f.txtkartkod.Text)
        Assert.Equal("Tahsilat", f.txtislemcinsi.SelectedItem)
        ' Delete is enabled here for a loaded group; after deleting, it is disabled again.
        Assert.True(f.BarButtonItem3.Enabled)
        Dim Gorulen = MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        f.BarButtonItem3.PerformClick()
        Bekle()
        Assert.Equal("Kayıt Silindi ...", Gorulen(1))
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM FINPLN")))
        ' After the delete the grid is back to 51 rows, the count a fresh form shows (2 pasted
        ' lines later give 53).
        Assert.Equal(51, f.GridViewTopluFinans.DataRowCount)
        Assert.False(f.BarButtonItem3.Enabled)

        Satir(f, 0, New Date(2026, 4, 10), 100D)
        ' The lines scrolled to their last column, as a user scrolls sideways, before new.
        Dim Izgara = Tablo(f.GridControl1)
        ' Puts the current cell on the last visible column, so "new" has to work from a
        ' sideways-scrolled grid.
        Izgara.CurrentCell = Izgara.Rows(0).Cells(Izgara.Columns.Cast(Of DataGridViewColumn).Last(Function(c) c.Visible).Index)
        Bekle()
        Tus(f, Keys.F4)
        ' New keeps 51 rows but clears their values.
        Assert.Equal(51, f.GridViewTopluFinans.DataRowCount)
        Assert.Equal("", f.GridViewTopluFinans.GetRowCellValue(0, "FINPLNTUTAR").ToString)

        ' New with the database out of reach says so and leaves none of the shown lines.
        Satir(f, 0, New Date(2026, 4, 10), 100D)
        BaglantiyiKes(f)
        Dim Hata = MesajlariYanitla(DialogResult.OK)
        Tus(f, Keys.F4)
        ' One message only, and the grid ends with no rows at all.
        Assert.Single(Hata)
        Assert.Equal(0, f.GridViewTopluFinans.DataRowCount)
    End Sub

    <Fact>
    Public Sub SatirAraclariVeTarihUygulama()
        Dim f = Ac()
        ' Tab-separated columns with dd.MM.yyyy dates and a comma decimal separator. "150,50"
        ' becomes 150.5 in the grid.
        Clipboard.SetText("01.03.2026" & vbTab & "150,50" & vbTab & "Kira" & vbCrLf & "02.04.2026" & vbTab & "200" & vbTab & "Elektrik" & vbCrLf)
        f.GridViewTopluFinans.SetRowCellValue(2, "FINPLNKARTTIPI", "Banka")
        f.GridViewTopluFinans.FocusedRowHandle = 2
        f.btnDetayYapistir.PerformClick()
        ' 51 + 2 pasted lines = 53.
        Assert.Equal(53, f.GridViewTopluFinans.DataRowCount)
        Assert.Equal(New Date(2026, 3, 1), f.GridViewTopluFinans.GetRowCellValue(2, "FINPLNVADETAR"))
        Assert.Equal(150.5D, CDec(f.GridViewTopluFinans.GetRowCellValue(2, "FINPLNTUTAR")))
        Assert.Equal("Elektrik", f.GridViewTopluFinans.GetRowCellValue(3, "FINPLNACIKLAMA"))
        ' The pasted lines go in at the focused row; the row that stood there moves down under them.
        Assert.Equal("Banka", f.GridViewTopluFinans.GetRowCellValue(4, "FINPLNKARTTIPI"))

        f.GridViewTopluFinans.FocusedRowHandle = 2
        ' Adds a blank row at the focused row 2. Kira moves to 3 and Elektrik from 3 to 4.
        f.btnDetaySatirEkle.PerformClick()
        Assert.Equal(54, f.GridViewTopluFinans.DataRowCount)
        Assert.Equal("Elektrik", f.GridViewTopluFinans.GetRowCellValue(4, "FINPLNACIKLAMA"))
        f.GridViewTopluFinans.FocusedRowHandle = 3
        ' Removes row 3, which is Kira after the insert, leaving Elektrik at 3 and the Banka row
        ' at 4.
        f.btnDetaySatirSil.PerformClick()
        Assert.Equal(53, f.GridViewTopluFinans.DataRowCount)

        f.txtFaturaVadeTarihi.EditValue = New Date(2026, 6, 30)
        Dim Gorulen = MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        ' The second button applies the invoice due date to the lines. The message counts 2
        ' updated lines, and the empty row 0 keeps DBNull.
        f.txtFaturaVadeTarihi.PerformClick(f.txtFaturaVadeTarihi.Properties.Buttons(1))
        Bekle()
        Assert.Equal("2 adet kalemin fatura vade tarihi 30.06.2026 olarak güncellendi ...", Gorulen(1))
        Assert.Equal(New Date(2026, 6, 30), f.GridViewTopluFinans.GetRowCellValue(3, "FINPLNFATVADETAR"))
        Assert.Equal(DBNull.Value, f.GridViewTopluFinans.GetRowCellValue(0, "FINPLNFATVADETAR"))

        f.txttar.EditValue = Nothing
        Dim Bos = MesajlariYanitla(DialogResult.OK)
        ' Applying with an empty date only warns.
        f.txttar.PerformClick(f.txttar.Properties.Buttons(1))
        Bekle()
        Assert.Equal({"Lütfen kalemlere uygulanacak tarihini giriniz ..."}, Bos)
    End Sub

    <Fact>
    Public Sub DosyadanSatirAlirVeDisaVerir()
        Dim f = Ac()
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath(), "toplu-al.txt")
        ' A header line followed by one data line in the same tab and comma-decimal format as the
        ' paste.
        IO.File.WriteAllLines(Dosya, {"Vade Tarihi" & vbTab & "Tutar" & vbTab & "Açıklama", "15.07.2026" & vbTab & "75,25" & vbTab & "Dosyadan"})
        f.btnDetayDisardanAl.PerformClick()
        ' Clicking import opened this form, so it can be found among the open forms.
        Dim Al = AcikForm(Of ObredexForms.FrmImports)()
        Al.txtDosya.Text = Dosya
        MesajlariYanitla(DialogResult.OK)
        Al.btnAktar.PerformClick()
        Bekle()
        ' Unlike paste, the imported line is added after the 51 existing rows, at index 51.
        Assert.Equal(52, f.GridViewTopluFinans.DataRowCount)
        Assert.Equal(75.25D, CDec(f.GridViewTopluFinans.GetRowCellValue(51, "FINPLNTUTAR")))
        Assert.Equal("Dosyadan", f.GridViewTopluFinans.GetRowCellValue(51, "FINPLNACIKLAMA"))

        ' The lines, the imported one with them, go out to the file given in the export dialog.
        Dim Cikti = GeciciXlsx()
        ' Queues the answer to the export dialog before the click that opens it.
        DisaVerYanitla(Cikti)
        f.btnDetayDisaVer.PerformClick()
        Assert.Contains(XlsxSatirlari(Cikti), Function(r) r.Contains("15.07.2026") AndAlso r.Contains("Dosyadan"))
    End Sub

    <Fact>
    Public Sub YazdirGrubunSatirlariniOnizler()
        GrupEkle(9002, 100D, 250.75D)
        ' A second group 9003 exists only to show that printing takes group 9002 alone: 2 rows
        ' summing to 100 + 250.75 = 350.75, with the 999 line left out.
        GrupEkle(9003, 999D)
        Dim f As New FrmOdemeTopluGiris(9002)
        f.Show()
        f.btnYazdir.PerformClick()
        Bekle()
        Dim Dizayn = AcikForm(Of ObredexForms.FrmListDizaynTip)()
        Dizayn.btnOnizle.PerformClick()
        Bekle()
        Assert.Equal(2, Dizayn.Satirlar.Rows.Count)
        Assert.Equal(350.75D, Dizayn.Satirlar.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("FINPLNTUTAR"))))
        Assert.True(Dizayn.Onizleme.Visible)
    End Sub

    <Fact>
    Public Sub HucredekiKartTekEslesmedenDolar()
        Dim f = Ac()
        ' With the type set to Banka, the code cell's button opens the bank list.
        f.GridViewTopluFinans.SetRowCellValue(0, "FINPLNKARTTIPI", "Banka")
        f.GridViewTopluFinans.FocusedRowHandle = 0
        f.GridViewTopluFinans.FocusedColumn = f.GridViewTopluFinans.Columns("FINPLNKARTKODU")
        Dim Tablo1 = Tablo(f.GridControl1)
        Tablo1.BeginEdit(True)
        Bekle()
        ' The in-place editor opened by BeginEdit is the single ButtonEdit hosted one level down
        ' inside the grid control.
        Dim Editor = f.GridControl1.Controls.OfType(Of Control).SelectMany(Function(c) c.Controls.OfType(Of DevExpress.XtraEditors.ButtonEdit)).Single()
        ListedenSec("T-B1")
        Editor.PerformClick(Editor.Properties.Buttons(0))
        Bekle()
        Assert.Equal("T-B1", f.GridViewTopluFinans.GetRowCellValue(0, "FINPLNKARTKODU"))
        ' The cell's title comes from the bank account's name, BANHESADI.
        Assert.Equal("Toplu Banka TL", f.GridViewTopluFinans.GetRowCellValue(0, "FINPLNKARTUNVAN"))

        f.txtcarkod.Text = "Toplu Cari"
        ' OnKeyDown is protected, so it is invoked through reflection to send Enter. The partial
        ' title "Toplu Cari" matches one card only and fills both its code and its title.
        Dim Metot = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Metot.Invoke(f.txtcarkod, {New KeyEventArgs(Keys.Enter)})
        Assert.Equal("T-C1", f.txtcarkod.Text)
        Assert.Equal("Toplu Cari Ltd", f.txtcarunvan.Text)

        f.txtislemcinsi.SelectedItem = "Ödeme"
        ' Choosing "Ödeme" renames the payment date and amount column captions.
        Assert.Equal("Ödeme Tarihi", f.GridViewTopluFinans.Columns("FINPLNODEMETAR").Caption)
        Assert.Equal("Ödeme Tutarı", f.GridViewTopluFinans.Columns("FINPLNODENENTUTAR").Caption)
    End Sub

End Class
