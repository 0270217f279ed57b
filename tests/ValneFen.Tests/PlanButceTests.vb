''' <summary>
''' Checks the budget plan screen: saving, updating and deleting TF_BUTCE rows, pasting budgets from
''' the clipboard, and the plan-versus-actual and income/expense reports with their Excel export.
''' HesapPlani builds eight accounts whose codes nest by prefix and clears the budget and these
''' accounts' postings. Butce and Fisler then add budgets and March 2031 postings for the report
''' tests. Report rows are compared as pipe-joined strings from Satirlar, with OranYuvarla rounding
''' the ratio so it compares as a short number.
''' </summary>
Public Class PlanButceTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    ''' <summary>
    ''' Codes nest by prefix: '770 01 001' lies under '770 01' and '770'. 153 has a posting but
    ''' appears in no report.
    ''' </summary>
    Private Shared ReadOnly Kodlar As String() = {"153", "600", "600 01", "770", "770 01", "770 01 001", "770 01 002", "770 02"}

    ''' <summary>A small chart of accounts, an empty budget and no postings on these accounts.</summary>
    Private Shared Sub HesapPlani()
        Calistir("DELETE FROM TF_BUTCE")
        For Each Kod In Kodlar
            ' Postings on these codes are removed too, so only Fisler's rows reach the reports.
            Calistir("DELETE FROM MUHHESAP WHERE MUHKOD=@p0; DELETE FROM MUHHAR WHERE MUHHARMUHKOD=@p0", Kod)
            Calistir("INSERT INTO MUHHESAP (MUHKOD, MUHADI1) VALUES (@p0, @p1)", Kod, "Hesap " & Kod)
        Next
    End Sub

    Private Shared Sub Butce(kod As String, tutar As Decimal)
        Calistir("INSERT INTO TF_BUTCE (HESAPKODU, HESAPADI, BUTCE_TUTARI) VALUES (@p0, '', @p1)", kod, tutar)
    End Sub

    Private Shared Sub Fis(kod As String, tipi As Integer, tutar As Decimal, Optional tarih As Date = Nothing)
        ' An omitted date (Nothing, 01.01.0001) becomes 10.03.2031, inside the reported March
        ' range.
        Calistir("INSERT INTO MUHHAR (MUHHARMUHKOD, MUHHARTAR, MUHHARBATIPI, MUHHARTUTAR) VALUES (@p0, @p1, @p2, @p3)",
                 kod, If(tarih = Nothing, New Date(2031, 3, 10), tarih), tipi, tutar)
    End Sub

    ''' <summary>Postings of March 2031: a sale with a return, staff costs below a budgeted code, rent and stock.</summary>
    Private Shared Sub Fisler()
        ' The sale is a 1500 credit (type 2); with the 200 return (type 1) below, income comes to
        ' 1300.
        Fis("600 01", 2, 1500D)
        Fis("600 01", 1, 200D)
        Fis("770 01 001", 1, 300D)
        Fis("770 01 002", 1, 120D)
        ' 120 debit minus 20 credit makes this account's expense 100.
        Fis("770 01 002", 2, 20D)
        Fis("770 02", 1, 80D)
        Fis("153", 1, 999D)
        ' Dated in April, outside every reported range.
        Fis("770 02", 1, 5000D, New Date(2031, 4, 1))
    End Sub

    Private Shared Function Ac() As ValneFen.frm_PlanButce
        Return AnaMenudenAc(Of ValneFen.frm_PlanButce)("Bütçe Planı")
    End Function

    Private Shared Function Tutar(kod As String) As Object
        Return Calistir("SELECT BUTCE_TUTARI FROM TF_BUTCE WHERE HESAPKODU=@p0", kod)
    End Function

    Private Shared Function Satirlar(gorunum As DevExpress.XtraGrid.Views.Grid.GridView, ParamArray alanlar As String()) As List(Of String)
        Return Enumerable.Range(0, gorunum.DataRowCount).Select(
            Function(i) String.Join("|", alanlar.Select(Function(a) Convert.ToString(gorunum.GetRowCellValue(i, a), Globalization.CultureInfo.InvariantCulture)))).ToList()
    End Function

    ''' <summary>Answers the next save dialog with the file (its name box holds the proposed .xlsx name), and the
    ''' message that opening the written file brings where no spreadsheet program is installed.</summary>
    Private Shared Sub KaydetYanitla(dosya As String)
        Modalda(Of Form)(
            Sub(d)
                ' The combo box whose text ends in .xlsx is the file name box; its text is
                ' replaced with the target path.
                d.Controls.OfType(Of ComboBox).Single(Function(c) c.Text.EndsWith(".xlsx")).Text = dosya
                ' Queued before accepting, so the message raised after saving gets an answer.
                MesajlariYanitla(DialogResult.OK)
                d.AcceptButton.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub PlanKaydedilirGuncellenirSilinirVeTumuSilinir()
        Baslat()
        HesapPlani()
        Dim Ekran = Ac()
        ' The account picker has one row per chart code, eight here.
        Assert.Equal(Kodlar.Length, DirectCast(Ekran.sluHesap.Properties.DataSource, DataTable).Rows.Count)

        Ekran.barYeni.PerformClick()
        Ekran.sluHesap.EditValue = "770 01"
        ' The comma is the decimal separator: '1500,5' saves 1500.5.
        Ekran.txtMiktar.Text = "1500,5"
        MesajlariYanitla(DialogResult.OK)
        Ekran.barKaydet.PerformClick()
        Bekle()
        Assert.Equal(1500.5D, CDec(Tutar("770 01")))
        ' HESAPADI is filled from the account's MUHADI1.
        Assert.Equal("Hesap 770 01", Calistir("SELECT HESAPADI FROM TF_BUTCE"))
        Assert.Equal(1, Ekran.gvButcePlan.DataRowCount)

        ' With a row focused, saving edits that row instead of adding one; the count stays 1 and
        ' the code becomes 770 02.
        Ekran.gvButcePlan.FocusedRowHandle = 0
        Ekran.sluHesap.EditValue = "770 02"
        Ekran.txtMiktar.Text = "2000"
        MesajlariYanitla(DialogResult.OK)
        Ekran.barKaydet.PerformClick()
        Bekle()
        Assert.Equal(1, Calistir("SELECT COUNT(*) FROM TF_BUTCE"))
        Assert.Equal(2000D, CDec(Tutar("770 02")))

        Ekran.barYeni.PerformClick()
        Ekran.sluHesap.EditValue = "600"
        Ekran.txtMiktar.Text = "10"
        MesajlariYanitla(DialogResult.OK)
        Ekran.barKaydet.PerformClick()
        Bekle()
        Assert.Equal(2, Ekran.gvButcePlan.DataRowCount)

        ' A new budget for an account that has one updates it.
        Ekran.barYeni.PerformClick()
        Ekran.sluHesap.EditValue = "600"
        Ekran.txtMiktar.Text = "25"
        MesajlariYanitla(DialogResult.OK)
        ' Saving a new row for 600 again replaces its amount with 25 rather than adding a second
        ' row.
        Ekran.barKaydet.PerformClick()
        Bekle()
        Assert.Equal(2, Ekran.gvButcePlan.DataRowCount)
        Assert.Equal(25D, CDec(Tutar("600")))

        Ekran.gvButcePlan.FocusedRowHandle = 0
        Dim Sorulan = MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        ' Two answers are queued: the confirmation and the message after deleting. Row 0 is the
        ' 600 budget here.
        Ekran.barSil.PerformClick()
        Bekle()
        Assert.StartsWith("Seçili bütçe kaydını", Sorulan(0))
        Assert.Null(Tutar("600"))
        Assert.Equal(1, Ekran.gvButcePlan.DataRowCount)

        MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        ' Removes every budget row after confirmation.
        Ekran.barTumunuSil.PerformClick()
        Bekle()
        Assert.Equal(0, Calistir("SELECT COUNT(*) FROM TF_BUTCE"))
        Assert.Equal(0, Ekran.gvButcePlan.DataRowCount)
    End Sub

    <Fact>
    Public Sub YapistirTurkceTutarlariOkurBilinmeyenKoduAtlarVeIkinciYapistirmadaGunceller()
        Baslat()
        HesapPlani()
        Dim Ekran = Ac()
        ' Four lines: a code with a name and an amount, an unknown code, a non-numeric amount, and
        ' an amount with a thousands point.
        Clipboard.SetText(String.Join(Environment.NewLine, "770 01" & vbTab & "Personel" & vbTab & "1.234,56", "999 99" & vbTab & "10",
                                      "770 02" & vbTab & "abc", "600" & vbTab & "7.500"))
        Dim Mesajlar = MesajlariYanitla(DialogResult.OK)
        Ekran.barYapistir.PerformClick()
        Bekle()
        ' Only 770 01 and 600 are saved: 999 99 is not in the chart, and 'abc' is not an amount.
        Assert.StartsWith("2 adet", Mesajlar.Single())
        Assert.Equal(1234.56D, CDec(Tutar("770 01")))
        ' '7.500' reads as 7500 because the point is a thousands separator, just as '1.234,56'
        ' reads as 1234.56.
        Assert.Equal(7500D, CDec(Tutar("600")))
        ' The pasted name 'Personel' is not stored; the chart's name is.
        Assert.Equal("Hesap 770 01", Calistir("SELECT HESAPADI FROM TF_BUTCE WHERE HESAPKODU='770 01'"))
        Assert.Equal(2, Ekran.gvButcePlan.DataRowCount)

        Clipboard.SetText("770 01" & vbTab & "99,9")
        MesajlariYanitla(DialogResult.OK)
        Ekran.barYapistir.PerformClick()
        Bekle()
        ' A second paste for an existing code updates it: there are still two rows, and 770 01 is
        ' now 99.9.
        Assert.Equal(2, Calistir("SELECT COUNT(*) FROM TF_BUTCE"))
        Assert.Equal(99.9D, CDec(Tutar("770 01")))
    End Sub

    <Fact>
    Public Sub PlanGerceklesenDetaySeviye3VeSeviye6()
        Baslat()
        HesapPlani()
        ' Budgets at three depths: 600 01, 770, and both leaves under 770 01.
        Butce("600 01", 2000D)
        Butce("770", 1000D)
        Butce("770 01 001", 400D)
        Butce("770 01 002", 100D)
        Fisler()
        Dim Ekran = Ac()
        Ekran.TabControlMain.SelectedTabPage = Ekran.tpButceRapor
        Ekran.dtBaslangicRapor.EditValue = New Date(2031, 3, 1)
        Ekran.dtBitisRapor.EditValue = New Date(2031, 3, 31)
        Dim Alanlar = {"HESAPKODU", "HESAPADI", "PLANLANAN", "GERCEKLESEN", "FARK", "ORAN"}

        ' Each budgeted code gets its own row. 770 collects only 770 02's 80, because the 770 01
        ' leaves have budgets of their own: 80 / 1000 = 8%. For 600 01, 1300 / 2000 = 65%.
        Ekran.barRaporla.PerformClick()
        Assert.Equal({"600 01|Hesap 600 01|2000.00|1300.00|700.00|65",
                      "770|Hesap 770|1000.00|80.00|920.00|8",
                      "770 01 001|Hesap 770 01 001|400.00|300.00|100.00|75",
                      "770 01 002|Hesap 770 01 002|100.00|100.00|0.00|100"},
                     Satirlar(Ekran.gvRapor, Alanlar).Select(AddressOf OranYuvarla))

        ' Level 3 groups by the first three characters: 770 plans 1000 + 400 + 100 = 1500 and
        ' realises 300 + 100 + 80 = 480, which is 32%.
        Ekran.rgRaporSeviye.EditValue = 3
        Ekran.barRaporla.PerformClick()
        Assert.Equal({"600|Hesap 600|2000.00|1300.00|700.00|65", "770|Hesap 770|1500.00|480.00|1020.00|32"},
                     Satirlar(Ekran.gvRapor, Alanlar).Select(AddressOf OranYuvarla))

        ' At level 6 the two leaves merge into 770 01, with 500 planned and 400 actual (80%); 770
        ' and 600 01 stay as they were.
        Ekran.rgRaporSeviye.EditValue = 6
        Ekran.barRaporla.PerformClick()
        Assert.Equal({"600 01|Hesap 600 01|2000.00|1300.00|700.00|65", "770|Hesap 770|1000.00|80.00|920.00|8",
                      "770 01|Hesap 770 01|500.00|400.00|100.00|80"},
                     Satirlar(Ekran.gvRapor, Alanlar).Select(AddressOf OranYuvarla))

        Dim Dosya = GeciciXlsx()
        KaydetYanitla(Dosya)
        ' The export writes the rows of the level-6 report shown last.
        Ekran.barExcel.PerformClick()
        Assert.Equal({"600 01", "770", "770 01"}, XlsxSatirlari(Dosya).Skip(1).Select(Function(r) r(0)))
    End Sub

    Private Shared Function OranYuvarla(satir As String) As String
        Dim Parcalar = satir.Split("|"c)
        ' ORAN must be the sixth field. Rounding to two places with '0.##' turns 65.00 into '65'.
        Parcalar(5) = Math.Round(Decimal.Parse(Parcalar(5), Globalization.CultureInfo.InvariantCulture), 2).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
        Return String.Join("|", Parcalar)
    End Function

    <Fact>
    Public Sub GelirGiderIsaretleriVeAltiYediDisiHesaplarHaric()
        Baslat()
        HesapPlani()
        Fisler()
        Dim Ekran = Ac()
        Ekran.TabControlMain.SelectedTabPage = Ekran.tpGelirGider
        Ekran.dtBaslangicGG.EditValue = New Date(2031, 3, 1)
        Ekran.dtBitisGG.EditValue = New Date(2031, 3, 31)
        ' With the income/expense tab selected, the same button runs that report.
        Ekran.barRaporla.PerformClick()
        ' Each posting account in the range is listed with its March net: 600 01 as income of
        ' 1300, and 770 02 without the April 5000. 153 is left out.
        Assert.Equal({"600 01|Gelir|1300.00", "770 01 001|Gider|300.00", "770 01 002|Gider|100.00", "770 02|Gider|80.00"},
                     Satirlar(Ekran.gvGG, "HESAPKODU", "TIP", "TUTAR"))
        Assert.Equal("Hesap 600 01", Ekran.gvGG.GetRowCellValue(0, "HESAPADI"))

        Dim Dosya = GeciciXlsx()
        KaydetYanitla(Dosya)
        Ekran.barExcel.PerformClick()
        Assert.Equal({"600 01", "770 01 001", "770 01 002", "770 02"}, XlsxSatirlari(Dosya).Skip(1).Select(Function(r) r(0)))
    End Sub

End Class
