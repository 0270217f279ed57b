Imports ObredexCommon

''' <summary>
''' xUnit runs each test on a new instance and calls Dispose afterwards. The column-width test
''' switches the shared Islemler.KulKod to NA1 and NA2, so it is set back to ADMIN here; otherwise
''' tests run after it would act as that user.
''' </summary>
Public Class NakitAkisTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
        Islemler.KulKod = "ADMIN"
    End Sub

    Private Shared Sub Plan(vade As Date, islem As String, doviz As String, tutar As Decimal, Optional odendi As Boolean = False)
        Calistir("INSERT INTO FINPLN (FINPLNFIRMA, FINPLNISLEM, FINPLNVADETAR, FINPLNTUTAR, FINPLNDDOVIZKODU, FINPLNODENDIFLAG) VALUES (0, @p0, @p1, @p2, @p3, @p4)",
                 islem, vade, tutar, doviz, odendi)
    End Sub

    ''' <summary>The screen as the main window opens it, with a date range and rates entered.</summary>
    Private Shared Function Ac(ilk As Date, son As Date, usd As Decimal, euro As Decimal) As ValneFen.FrmNakitAkis
        Dim Ekran = AnaMenudenAc(Of ValneFen.FrmNakitAkis)("Nakit Akış")
        ' These four boxes are what Listele reads. A zero rate makes it refuse, as the rates-file
        ' test shows.
        Ekran.txtilktar.EditValue = ilk
        Ekran.txtsontar.EditValue = son
        Ekran.txtusd.EditValue = usd
        Ekran.txteuro.EditValue = euro
        Return Ekran
    End Function

    ''' <summary>Writes the program folder's rates file for the length of a test; the returned action puts it back.</summary>
    Private Shared Function KurDosyasi(icerik As String) As Action
        Dim Dosya = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Kurlar", "today.xml")
        ' The current text is read before anything is overwritten, so the file must already exist;
        ' if it does not, ReadAllText throws and nothing is written.
        Dim Eski = IO.File.ReadAllText(Dosya)
        IO.File.WriteAllText(Dosya, icerik)
        ' The closure captures the old text. Callers run it in Finally, so the file is restored
        ' even when an assertion fails.
        Return Sub() IO.File.WriteAllText(Dosya, Eski)
    End Function

    <Fact>
    Public Sub ListeleDevirGunlukToplamlarBakiyeVeFarkiHesaplarDisaVerir()
        Baslat()
        Dim Ilk As New Date(2031, 3, 1), Son As New Date(2031, 3, 31)
        ' Removes plans due from the range start on, every bank movement and the NA- accounts, so
        ' only the rows below feed the carry-over and the daily rows.
        Calistir("DELETE FROM FINPLN WHERE FINPLNVADETAR >= @p0; DELETE FROM BANKAHAR; DELETE FROM BANKHESAP WHERE BANHESKOD LIKE 'NA-%'", Ilk)
        ' 'MVD' with no currency code is the TL account; 'DVZ' with EU or US are the foreign ones.
        ' The expected TL, EUR and USD columns follow that split.
        Calistir("INSERT INTO BANKHESAP (BANHESKOD, BANHESOZKOD2, BANHESOZKOD3) VALUES ('NA-TL', 'MVD', ''), ('NA-EU', 'DVZ', 'EU'), ('NA-US', 'DVZ', 'US')")
        ' Carry-over before 01.03.2031: 10.000 - 2.500 = 7.500 TL, 100 - 20 = 80 EUR, 50 USD; the movement of 05.03 is not in it.
        BankaHareketi("NA-TL", New Date(2031, 2, 10), 1, 10000D, 0D)
        ' Type 1 adds and type 2 subtracts in the carry-over (10.000 - 2.500). TL amounts go in
        ' the fourth argument and foreign ones in the fifth.
        BankaHareketi("NA-TL", New Date(2031, 2, 20), 2, 2500D, 0D)
        ' Dated inside the range, so it stays out of the carry-over; bank movements never make
        ' daily rows of their own.
        BankaHareketi("NA-TL", New Date(2031, 3, 5), 1, 999D, 0D)
        BankaHareketi("NA-EU", New Date(2031, 2, 11), 1, 0D, 100D)
        BankaHareketi("NA-EU", New Date(2031, 2, 12), 2, 0D, 20D)
        BankaHareketi("NA-US", New Date(2031, 2, 13), 1, 0D, 50D)
        ' 03.03: payments 1.000 TL + 10 EUR, collection 20 USD; 10.03: collection 2.000 TL, payment 100 USD.
        Plan(New Date(2031, 3, 3), "Ödeme", "TL", 1000D)
        Plan(New Date(2031, 3, 3), "Ödeme", "EURO", 10D)
        Plan(New Date(2031, 3, 3), "Tahsilat", "USD", 20D)
        Plan(New Date(2031, 3, 10), "Tahsilat", "TL", 2000D)
        Plan(New Date(2031, 3, 10), "Ödeme", "USD", 100D)
        ' Already paid, so it is left out; if it counted, 10.03 would pay 3.000 + 5.000 = 8.000.
        Plan(New Date(2031, 3, 10), "Ödeme", "TL", 5000D, odendi:=True)
        ' Due after the range end, so it is not listed.
        Plan(New Date(2031, 4, 1), "Ödeme", "TL", 777D)

        ' At USD 30 and EUR 40: carry-over 7.500 + 80 x 40 + 50 x 30 = 12.200; 03.03 pays 1.000 + 10 x 40 = 1.400 and
        ' collects 20 x 30 = 600; 10.03 pays 100 x 30 = 3.000 and collects 2.000.
        Dim Ekran = Ac(Ilk, Son, 30D, 40D)
        Ekran.SimpleButton1.PerformClick()
        Dim V = Ekran.GridView1
        ' One carry-over row, plus one row per due date that has unpaid plans in the range: 03.03
        ' and 10.03.
        Assert.Equal(3, V.DataRowCount)
        Assert.Equal("Banka Devri", V.GetRowCellValue(0, "FINPLNVADETAR"))
        ' The carry-over row puts each bank balance in its own currency in the collection columns,
        ' and the converted total in BAKIYE.
        Assert.Equal({7500D, 80D, 50D, 12200D}, {"TAHSILATTL", "TAHSILATEUR", "TAHSILATUSD", "BAKIYE"}.Select(Function(f) CDec(V.GetRowCellValue(0, f))).ToArray())
        Assert.Equal("03.03.2031", V.GetRowCellValue(1, "FINPLNVADETAR"))
        ' BAKIYE runs on from the row above: 12.200 - 1.400 + 600 = 11.400.
        Assert.Equal({1000D, 10D, 1400D, 20D, 600D, 11400D}, {"ODEMETL", "ODEMEEUR", "TOPLAMODEME", "TAHSILATUSD", "TOPLAMTAHSILAT", "BAKIYE"}.Select(Function(f) CDec(V.GetRowCellValue(1, f))).ToArray())
        Assert.Equal("10.03.2031", V.GetRowCellValue(2, "FINPLNVADETAR"))
        ' 11.400 - 3.000 + 2.000 = 10.400.
        Assert.Equal({100D, 3000D, 2000D, 2000D, 10400D}, {"ODEMEUSD", "TOPLAMODEME", "TAHSILATTL", "TOPLAMTAHSILAT", "BAKIYE"}.Select(Function(f) CDec(V.GetRowCellValue(2, f))).ToArray())
        ' The difference is carry-over plus collections minus payments: 12.200 + 2.600 - 4.400 =
        ' 10.400, the same as the last row's BAKIYE.
        Assert.Equal({12200D, 4400D, 2600D, 10400D}, {Ekran.txttopdevir, Ekran.txttopodeme, Ekran.txttoptahsilat, Ekran.txtfark}.Select(Function(t) CDec(t.EditValue)).ToArray())
        Assert.Equal(Color.Green, Ekran.txtfark.BackColor)

        ' A payment of 11.000 more on 31.03 leaves the cash flow 600 short.
        Plan(Son, "Ödeme", "TL", 11000D)
        Ekran.SimpleButton1.PerformClick()
        Assert.Equal(-600D, CDec(Ekran.txtfark.EditValue))
        ' Due on the range end, so it is included as a fourth row: 10.400 - 11.000 = -600.
        Assert.Equal(-600D, CDec(V.GetRowCellValue(3, "BAKIYE")))
        Assert.Equal(Color.Maroon, Ekran.txtfark.BackColor)

        ' Dışa Ver writes the rows of the cash flow to the file given in the export dialog.
        Dim Dosya = GeciciXlsx()
        DisaVerYanitla(Dosya)
        Ekran.SimpleButton2.PerformClick()
        ' Skip(1) drops the header row; the first column holds the date texts as the grid shows
        ' them.
        Assert.Equal({"Banka Devri", "03.03.2031", "10.03.2031", "31.03.2031"}, XlsxSatirlari(Dosya).Skip(1).Select(Function(r) r(0)))

        ' With the database out of reach, Listele says so.
        BaglantiyiKes(Ekran)
        Dim Hata = MesajlariYanitla(DialogResult.OK)
        Ekran.SimpleButton1.PerformClick()
        ' Exactly one message is shown for the failed listing.
        Assert.Single(Hata)
    End Sub

    <Fact>
    Public Sub KurDosyasiOkunamazsaKurlarBosGelirVeListeleReddeder()
        Baslat()
        Dim GeriAl = KurDosyasi("okunamaz")
        Try
            ' Created and shown directly, so the rates are whatever the screen loads by itself
            ' from the unreadable file.
            Dim Ekran As New ValneFen.FrmNakitAkis
            Ekran.Show()
            Assert.Equal(0D, CDec(Ekran.txtusd.EditValue))
            Assert.Equal(0D, CDec(Ekran.txteuro.EditValue))
            Dim Mesaj = DialogYanitla(DialogResult.OK)
            ' USD is checked before EUR, so with both rates at zero the USD prompt comes first.
            Ekran.SimpleButton1.PerformClick()
            Assert.Contains("Lütfen Usd Kurunu Giriniz ...", Mesaj)
            Ekran.txtusd.EditValue = 30D
            Mesaj = DialogYanitla(DialogResult.OK)
            Ekran.SimpleButton1.PerformClick()
            Assert.Contains("Lütfen Euro Kurunu Giriniz ...", Mesaj)
            ' Neither refusal binds any data to the grid.
            Assert.Null(Ekran.GridControl1.DataSource)
        Finally
            GeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub SutunGenisligiAyniKullaniciyaGeriGelirBaskaKullaniciTasarimlaBaslar()
        Baslat()
        Dim Klasor = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Islemler.LayoutPath)
        For Each Kul In {"NA1", "NA2"}
            ' Removes any saved layout of these two users, so both start from the designer widths.
            If IO.Directory.Exists(IO.Path.Combine(Klasor, Kul)) Then IO.Directory.Delete(IO.Path.Combine(Klasor, Kul), True)
        Next
        Islemler.KulKod = "NA1"
        Dim Ekran = Ac(Now, Now, 30D, 40D)
        Ekran.SimpleButton1.PerformClick()
        ' The width is set on the table Tablo returns for the grid control.
        Tablo(Ekran.GridControl1).Columns("BandedGridColumn3").Width = 210
        ' Listing again keeps the width the user gave.
        Ekran.SimpleButton1.PerformClick()
        Assert.Equal(210, Tablo(Ekran.GridControl1).Columns("BandedGridColumn3").Width)
        ' Closing writes the layout to a per-user file named after the form and the view.
        Ekran.Close()
        Assert.True(IO.File.Exists(IO.Path.Combine(Klasor, "NA1", "FrmNakitAkis.GridView1.xml")))

        Ekran = Ac(Now, Now, 30D, 40D)
        Ekran.SimpleButton1.PerformClick()
        Assert.Equal(210, Tablo(Ekran.GridControl1).Columns("BandedGridColumn3").Width)
        Ekran.Close()

        Islemler.KulKod = "NA2"
        Ekran = Ac(Now, Now, 30D, 40D)
        Ekran.SimpleButton1.PerformClick()
        ' 86 is the width NA2 gets with no saved layout of its own; NA1's 210 does not carry over
        ' to another user.
        Assert.Equal(86, Tablo(Ekran.GridControl1).Columns("BandedGridColumn3").Width)
    End Sub

End Class
