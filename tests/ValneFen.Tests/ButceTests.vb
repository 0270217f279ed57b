''' <summary>
''' Checks the budget screen against a seeded company database. Plan and Veriler write plan rows,
''' categories, bank accounts and bank movements through Calistir. Hesapla opens the screen from the
''' main menu and runs it for a fixed period and fixed rates. The tests then read its grids, pivots,
''' totals and chart. Each test calls Baslat first, because Calistir takes its connection string
''' from the session Baslat fills.
''' </summary>
Public Class ButceTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    Private Shared Sub Plan(islem As String, tutar As Decimal, doviz As String, vade As Date, kategori As Object, unvan As String,
                            Optional odendi As Integer = 0, Optional faturaVade As Object = Nothing)
        ' A Nothing faturaVade repeats the due date, and a Nothing kategori becomes a database
        ' null. The description joins the title and the kind, for example "Ev Sahibi Ödeme".
        Calistir("INSERT INTO FINPLN (FINPLNFIRMA, FINPLNISLEM, FINPLNTUTAR, FINPLNDDOVIZKODU, FINPLNVADETAR, FINPLNFATVADETAR, FINPLNKATEGORI, FINPLNKARTUNVAN, FINPLNODENDIFLAG, FINPLNKARTTIPI, FINPLNACIKLAMA)
                  VALUES (0, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 'Cari', @p8)", islem, tutar, doviz, vade, If(faturaVade, vade), kategori, unvan, odendi, unvan & " " & islem)
    End Sub

    ''' <summary>Plans in TL, USD and EURO on both sides in January and February 2030, and bank movements before the period.</summary>
    Private Shared Sub Veriler()
        ' Emptying these tables makes every total below depend only on the rows written here.
        Calistir("DELETE FROM FINPLN; DELETE FROM FINPLANKAT; DELETE FROM BANKAHAR; DELETE FROM BANKHESAP")
        ' SCOPE_IDENTITY is the scalar result, so the new category's id goes straight into the
        ' plan rows.
        Dim Kira = Calistir("INSERT INTO FINPLANKAT (PLANKATADI) VALUES ('Kira'); SELECT SCOPE_IDENTITY()")
        Dim Satis = Calistir("INSERT INTO FINPLANKAT (PLANKATADI) VALUES ('Satış'); SELECT SCOPE_IDENTITY()")
        Plan("Ödeme", 3000D, "TL", New Date(2030, 1, 10), Kira, "Ev Sahibi")
        Plan("Ödeme", 100D, "USD", New Date(2030, 1, 20), Kira, "Ev Sahibi")
        Plan("Ödeme", 50D, "EURO", New Date(2030, 2, 5), Kira, "Ev Sahibi")
        ' This row is due in March, outside the period, so 777 appears in no list.
        Plan("Ödeme", 777D, "TL", New Date(2030, 3, 5), Kira, "Ev Sahibi")
        Plan("Tahsilat", 500D, "TL", New Date(2030, 1, 15), Satis, "Müşteri")
        Plan("Tahsilat", 100D, "EURO", New Date(2030, 2, 10), Satis, "Müşteri")
        ' This row is flagged as paid, so 9999 is left out: the collections are only 500 and 4000.
        Plan("Tahsilat", 9999D, "TL", New Date(2030, 1, 16), Satis, "Müşteri", odendi:=1)
        Calistir("INSERT INTO BANKHESAP (BANHESKOD, BANHESOZKOD2, BANHESOZKOD3) VALUES ('TL1', 'MVD', ''), ('EU1', 'DVZ', 'EURO'), ('US1', 'DVZ', 'USD')")
        ' Only movements before the period's first day are carried over. TL1 gives 2000 − 500 =
        ' 1500, and the 700 on 1 January 2030 is left out. EU1 carries 10 EURO, and US1 carries 20
        ' − 5 = 15 USD.
        BankaHareketi("TL1", New Date(2029, 12, 1), 1, 2000D, 0D)
        BankaHareketi("TL1", New Date(2029, 12, 15), 2, 500D, 0D)
        BankaHareketi("TL1", New Date(2030, 1, 1), 1, 700D, 0D)
        BankaHareketi("EU1", New Date(2029, 12, 2), 1, 400D, 10D)
        BankaHareketi("US1", New Date(2029, 12, 3), 1, 600D, 20D)
        BankaHareketi("US1", New Date(2029, 12, 4), 2, 150D, 5D)
    End Sub

    ''' <summary>The budget as the main window opens it, for January and February 2030 at USD 30 and EUR 40.</summary>
    Private Shared Function Hesapla() As ValneFen.FrmButce
        Dim Butce = AnaMenudenAc(Of ValneFen.FrmButce)("Bütçe")
        Butce.txtilktar.EditValue = New Date(2030, 1, 1)
        Butce.txtsontar.EditValue = New Date(2030, 2, 28)
        Butce.txtusd.EditValue = 30D
        Butce.txteuro.EditValue = 40D
        Butce.SimpleButton1.PerformClick()
        Bekle()
        Return Butce
    End Function

    ''' <summary>The pivot's cell texts by the row's first value and the column header.</summary>
    Private Shared Function Hucre(pivot As DevExpress.XtraPivotGrid.PivotGridControl, satir As String, baslik As String) As String
        Dim Tablo = pivot.Controls.OfType(Of DataGridView).Single()
        Dim Sutun = Tablo.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.HeaderText = baslik)
        ' Single throws, failing the test, unless exactly one column has the header and exactly
        ' one row starts with the value.
        Return CStr(Tablo.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = satir).Cells(Sutun.Index).Value)
    End Function

    <Fact>
    Public Sub ButceListeleriPivotlariDevirVeFarkiHesaplar()
        Baslat()
        Veriler()
        Dim Acilis As New ValneFen.FrmButce
        Assert.Equal(35.2868D, CDec(Acilis.txtusd.EditValue))
        Assert.Equal(36.5595D, CDec(Acilis.txteuro.EditValue))
        Assert.Equal(Today, CDate(Acilis.txtilktar.EditValue).Date)
        Assert.Equal(Today, CDate(Acilis.txtsontar.EditValue).Date)
        Assert.Empty(Acilis.ChartControl1.Series("Series 1").Points)
        Acilis.Dispose()

        Dim Butce = Hesapla()
        ' Payments are converted at the rates set in Hesapla: 3000 TL stays 3000, 100 USD × 30 =
        ' 3000, and 50 EURO × 40 = 2000.
        Assert.Equal({3000D, 3000D, 2000D}, Enumerable.Range(0, Butce.GridView1.DataRowCount).Select(Function(i) CDec(Butce.GridView1.GetRowCellValue(i, "TUTAR"))))
        Assert.Equal({0D, 100D, 50D}, Enumerable.Range(0, Butce.GridView1.DataRowCount).Select(Function(i) CDec(Butce.GridView1.GetRowCellValue(i, "DOVTUTAR"))))
        ' The collections are 500 TL and 100 EURO × 40 = 4000.
        Assert.Equal({500D, 4000D}, Enumerable.Range(0, Butce.GridView2.DataRowCount).Select(Function(i) CDec(Butce.GridView2.GetRowCellValue(i, "TUTAR"))))

        ' In the monthly payment pivot, January is 3000 + 3000 = 6000 TL, with 100 in foreign
        ' currency, and February is 2000. The texts use a dot for thousands and a comma for
        ' decimals.
        Assert.Equal("6.000,00", Hucre(Butce.PivotGridControl2, "2030-01", "Grand Total | Tutar"))
        Assert.Equal("100,00", Hucre(Butce.PivotGridControl2, "2030-01", "Grand Total | Döviz Tutarı"))
        Assert.Equal("2.000,00", Hucre(Butce.PivotGridControl2, "2030-02", "Grand Total | Tutar"))
        Assert.Equal("4.500,00", Hucre(Butce.PivotGridControl1, "Grand Total", "Grand Total | Tutar"))

        Assert.Equal(1500D, CDec(Butce.txtdevirtl.EditValue))
        Assert.Equal(10D, CDec(Butce.txtdevireuro.EditValue))
        Assert.Equal(15D, CDec(Butce.txtdevirusd.EditValue))
        Assert.Equal(8000D, CDec(Butce.txttopodeme.EditValue))
        Assert.Equal(4500D, CDec(Butce.txttoptahsilat.EditValue))
        ' The carry-over in TL is 1500 + 10 × 40 + 15 × 30 = 2350.
        Assert.Equal(2350D, CDec(Butce.txttopdevir.EditValue))
        ' The difference is collections plus carry-over minus payments: 4500 + 2350 − 8000 =
        ' −1150, shown in maroon.
        Assert.Equal(-1150D, CDec(Butce.txtfark.EditValue))
        Assert.Equal(Color.Maroon, Butce.txtfark.BackColor)
        Assert.Equal({8000.0, 6850.0}, Butce.ChartControl1.Series("Series 1").Points.Cast(Of DevExpress.XtraCharts.SeriesPoint).Select(Function(p) p.Values(0)))
        ' Payments are the expense (gider), collections with the carry-over the income (gelir).
        Assert.Equal({"gider", "gelir"}, Butce.ChartControl1.Series("Series 1").Points.Cast(Of DevExpress.XtraCharts.SeriesPoint).Select(Function(p) p.Argument))
    End Sub

    <Fact>
    Public Sub SifirKurReddedilir()
        Baslat()
        Dim Butce As New ValneFen.FrmButce
        Butce.Show()
        Butce.txteuro.EditValue = 0D
        ' The answer is armed before the click because the message box runs a modal loop inside
        ' PerformClick; the timer answers it there.
        Dim Gorulen = DialogYanitla(DialogResult.OK)
        Butce.SimpleButton1.PerformClick()
        Bekle()
        Assert.Contains("Lütfen Euro Kurunu Giriniz ...", Gorulen)
        Assert.Equal(0, Butce.GridView1.DataRowCount)
    End Sub

    <Fact>
    Public Sub TahsilatSeciminiFaturaVadesineGoreListeler()
        Baslat()
        ' The bank movements are cleared, so the carry-over is zero.
        Calistir("DELETE FROM FINPLN; DELETE FROM BANKAHAR")
        ' This collection is due in 2031, but its invoice is due in January 2030. The next one is
        ' the opposite.
        Plan("Tahsilat", 250D, "TL", New Date(2031, 1, 1), Nothing, "Müşteri", faturaVade:=New Date(2030, 1, 20))
        Plan("Tahsilat", 300D, "TL", New Date(2030, 1, 20), Nothing, "Müşteri", faturaVade:=New Date(2031, 1, 1))
        Plan("Ödeme", 400D, "TL", New Date(2030, 1, 20), Nothing, "Ev Sahibi")
        Dim Butce As New ValneFen.FrmButce
        Butce.Show()
        Butce.txtislemcinsi.SelectedItem = "Tahsilat"
        ' Index 1 lists by invoice due date, so only the 250 row falls in January. With only
        ' collections chosen, the 400 payment is not listed.
        Butce.txtVadeOlcutu.SelectedIndex = 1
        Butce.txtilktar.EditValue = New Date(2030, 1, 1)
        Butce.txtsontar.EditValue = New Date(2030, 1, 31)
        Butce.SimpleButton1.PerformClick()
        Bekle()
        Assert.Equal(0, Butce.GridView1.DataRowCount)
        Assert.Equal(1, Butce.GridView2.DataRowCount)
        Assert.Equal(250D, CDec(Butce.txttoptahsilat.EditValue))
        Assert.Equal(250D, CDec(Butce.txtfark.EditValue))
        ' 250 + 0 − 0 = 250, shown in green.
        Assert.Equal(Color.Green, Butce.txtfark.BackColor)
    End Sub

    <Fact>
    Public Sub SatirDugmesiPlaniAcarPivotDisaVerilir()
        Baslat()
        Veriler()
        Dim Butce = Hesapla()
        Dim Tablo1 = Tablo(Butce.GridControl1)
        Dim Dugme = Tablo1.Columns.OfType(Of DataGridViewButtonColumn).Single()
        ' OnCellContentClick is protected, so it is called through reflection as a click on row
        ' 1's button. Row 1 is the 100 USD payment.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(Tablo1, {New DataGridViewCellEventArgs(Dugme.Index, 1)})
        Bekle()
        Dim Tamam = AcikForm(Of ValneFen.FrmOdemeTamam)()
        Assert.Equal("Ödeme Bilgisi", Tamam.Text)
        Assert.Equal(100D, CDec(Tamam.txttutar.EditValue))
        Assert.Equal("USD", Tamam.txtparabirimi.SelectedItem)

        Butce.GroupControl1.Controls.OfType(Of Button).Single().PerformClick()
        Bekle()
        Assert.Equal("Dışa Ver - Ödeme Listesi", AcikForm(Of ObredexForms.FrmExport)().Text)

        Dim Pivot = Butce.PivotGridControl2.Controls.OfType(Of DataGridView).Single()
        ' The double-click opens a second export window; AcikForm returns the one opened last.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Pivot, {EventArgs.Empty})
        Bekle()
        Dim Disa = AcikForm(Of ObredexForms.FrmExport)()
        Dim Dosya = GeciciXlsx()
        Disa.txtDosya.Text = Dosya
        ' The window is already open, so its fields are set directly; only the message after the
        ' export needs a timed answer.
        DialogYanitla(DialogResult.OK)
        Disa.btnAktar.PerformClick()
        Dim Satirlar = XlsxSatirlari(Dosya)
        Dim Toplam = Array.IndexOf(Satirlar(0), "Grand Total | Tutar")
        Assert.Equal("6.000,00", Satirlar.Single(Function(r) r(0) = "2030-01")(Toplam))
        ' The file's grand total is 6000 + 2000 = 8000.
        Assert.Equal("8.000,00", Satirlar.Single(Function(r) r(0) = "Grand Total")(Toplam))
    End Sub

End Class
