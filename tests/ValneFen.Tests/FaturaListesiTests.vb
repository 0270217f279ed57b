Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet

Public Class FaturaListesiTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    ''' <summary>Three invoices (the third cancelled), two lines for 801 and one for 802; no user special code.</summary>
    Private Shared Sub Hazirla()
        Baslat()
        Calistir("DELETE FROM TFINFAT; DELETE FROM FATHAR; DELETE FROM FATFIS; DELETE FROM OZELKOD WHERE OZKODMODUL=3 AND OZKODKONU=3")
        For Each f In {({801, "K1", 0}), ({802, "K2", 0}), ({803, "K1", 1})}
            Calistir("INSERT INTO FATFIS (FATFISREFNO, FATFISTAR, FATFISCARUNVAN, FATFISEVRAKNO1, FATFISOZKOD3, FATFISIPTALFLAG, FATFISGENTOPLAM, FATFISVADETAR, FATFISSEVNO) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 5)",
                     f(0), New Date(2025, 3, 1).AddDays(CInt(f(0)) - 800), "Cari " & f(0), "F-" & f(0), f(1), f(2), 1234.5D, New Date(1900, 1, 1))
        Next
        For Each h In {({801, 1, "A"}), ({801, 2, "B"}), ({802, 1, "C"})}
            Calistir("INSERT INTO FATHAR (FATHARREFNO, FATHARSIRANO, FATHARSTKKOD) VALUES (@p0, @p1, @p2)", h(0), h(1), h(2))
        Next
    End Sub

    Private Shared Function ListeAc() As ValneFen.FrmFaturaList
        Dim Ana As New ValneFen.FrmAnaMenu
        Ana.Show()
        Ana.Controls(0).Controls.OfType(Of Button).First(Function(b) b.Text = "Faturalar").PerformClick()
        Bekle()
        Return AcikForm(Of ValneFen.FrmFaturaList)()
    End Function

    Private Shared Function Kolon(view As DevExpress.XtraGrid.Views.Grid.GridView, alan As String) As List(Of String)
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(i) view.GetRowCellValue(i, alan).ToString.Trim).ToList()
    End Function

    ''' <summary>Runs the action on the next open form of type T (a modal dialog) from a timer.</summary>
    Private Shared Sub Dialogda(Of T As Form)(islem As Action(Of T))
        Dim Zamanlayici As New Timer With {.Interval = 100}
        BekleyenYanitlar.Add(Zamanlayici)
        AddHandler Zamanlayici.Tick,
            Sub()
                Dim f = AcikForm(Of T)()
                If f Is Nothing OrElse Not f.Visible Then Return
                Zamanlayici.Stop()
                islem(f)
            End Sub
        Zamanlayici.Start()
    End Sub

    <Fact>
    Public Sub FaturalarOzelKodaGoreSuzulurVeSatirlarOdaktakiFaturayiIzler()
        Hazirla()
        Dim Liste = ListeAc()
        Assert.Equal({"801", "802"}, Kolon(Liste.GridView1, "FATFISREFNO"))
        Assert.Equal({"A", "B"}, Kolon(Liste.GridView2, "FATHARSTKKOD"))
        Liste.GridView1.FocusedRowHandle = 1
        Bekle()
        Assert.Equal({"C"}, Kolon(Liste.GridView2, "FATHARSTKKOD"))

        Calistir("INSERT INTO OZELKOD (OZKODMODUL, OZKODKONU, OZKODKODU, OZKODACIKLAMA) VALUES (3, 3, 'K2', @p0)", ObredexCommon.Islemler.KulKod)
        Tus(Liste, Keys.F5)
        Assert.Equal({"802"}, Kolon(Liste.GridView1, "FATFISREFNO"))
        Assert.Equal({"C"}, Kolon(Liste.GridView2, "FATHARSTKKOD"))

        Tus(Liste, Keys.Escape)
        Assert.True(Liste.IsDisposed)
    End Sub

    <Fact>
    Public Sub OdendiGirisiTfinfatYazarSevnoSifirlarVeListeYenilenir()
        Hazirla()
        Dim Liste = ListeAc()
        Dim Gun As Object = Nothing, Unvan As String = Nothing
        Dialogda(Of ValneFen.FrmFaturaDetayGiris)(
            Sub(d)
                Unvan = d.txtCarUnvan.Text
                d.RadioGroup1.SelectedIndex = 0
                d.txtOdemeTar.EditValue = New Date(2025, 4, 1)
                Gun = d.txtOdemeGun.EditValue
                d.txtOdemeSekli.SelectedItem = "Nakit"
                d.SimpleButton1.PerformClick()
            End Sub)
        Calistir("UPDATE FATFIS SET FATFISCARUNVAN='Yeni' WHERE FATFISREFNO=801")
        Tus(Liste, Keys.F2)
        Assert.Equal("Yeni", Unvan)
        Assert.Equal(30, CInt(Gun))
        Assert.Equal("0", Calistir("SELECT FATFISSEVNO FROM FATFIS WHERE FATFISREFNO=801").ToString)
        Assert.Equal("F-801|0|2025-04-01|30|Nakit|ADMIN", Calistir(
            "SELECT FINFATEVRAKNO + '|' + CONVERT(nvarchar, FINFATISLEMTIPI) + '|' + CONVERT(nvarchar(10), FINFATVADETAR, 120) + '|' + CONVERT(nvarchar, FINFATVADEGUN) + '|' + FINFATODEMESEKLI + '|' + FINFATILKKULKOD FROM TFINFAT WHERE FINFATREFNO=801"))
        Assert.Equal("Yeni", Liste.GridView1.GetRowCellValue(0, "FATFISCARUNVAN").ToString.Trim)
    End Sub

    <Fact>
    Public Sub AciklamasizNotReddedilirVeHicbirSeyYazilmaz()
        Hazirla()
        Dim Detay As New ValneFen.FrmFaturaDetayGiris(802)
        Detay.Show()
        Detay.RadioGroup1.SelectedIndex = 2
        Dim Gorulen = DialogYanitla(DialogResult.OK)
        Detay.SimpleButton1.PerformClick()
        Assert.Contains("Lütfen Açıklama Giriniz ...", Gorulen)
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM TFINFAT")))
    End Sub

    <Fact>
    Public Sub TarihsizNotYazilirFaturaSevnoDegismez()
        Hazirla()
        Dim Detay As New ValneFen.FrmFaturaDetayGiris(802)
        Detay.Show()
        Detay.RadioGroup1.SelectedIndex = 2
        Detay.txtAciklama.Text = "Görüşülecek"
        Detay.SimpleButton1.PerformClick()
        Assert.Equal(DialogResult.OK, Detay.DialogResult)
        Assert.Equal("2|0|Görüşülecek", Calistir("SELECT CONVERT(nvarchar, FINFATISLEMTIPI) + '|' + CONVERT(nvarchar, FINFATVADEGUN) + '|' + FINFATACIKLAMA FROM TFINFAT WHERE FINFATREFNO=802"))
        Assert.Equal("5", Calistir("SELECT FATFISSEVNO FROM FATFIS WHERE FATFISREFNO=802").ToString)
    End Sub

    <Fact>
    Public Sub OdenecekIleriTarihiReddeder()
        Hazirla()
        Dim Detay As New ValneFen.FrmFaturaDetayGiris(802)
        Detay.Show()
        Detay.RadioGroup1.SelectedIndex = 1
        Detay.txtOdemeTar.EditValue = Date.Today.AddDays(3)
        Dim Gorulen = DialogYanitla(DialogResult.OK)
        Detay.SimpleButton1.PerformClick()
        Assert.Contains("Lütfen Geçerli Ödeme Tarihi Giriniz ...", Gorulen)
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM TFINFAT")))
    End Sub

    <Fact>
    Public Sub DisaVerListeyiGriddekiGibiXlsxYazar()
        Hazirla()
        Dim Liste = ListeAc()
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath(), "faturalar-" & Guid.NewGuid.ToString("N") & ".xlsx")
        Dim Mesaj As List(Of String) = Nothing
        Dialogda(Of ObredexForms.FrmExport)(
            Sub(d)
                d.txtDosya.Text = Dosya
                Mesaj = DialogYanitla(DialogResult.OK)
                d.btnAktar.PerformClick()
            End Sub)
        Liste.BarButtonItem5.PerformClick()
        Assert.Contains("Dışa Aktarıldı: " & Dosya, Mesaj)

        Dim Izgara = Tablo(Liste.GridControl1)
        Dim Sutunlar = Izgara.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim Beklenen = {Sutunlar.Select(Function(c) c.HeaderText).ToArray()}.Concat(Izgara.Rows.Cast(Of DataGridViewRow).
            Select(Function(r) Sutunlar.Select(Function(c) System.Convert.ToString(r.Cells(c.Index).FormattedValue)).ToArray())).ToList()
        Using Belge = SpreadsheetDocument.Open(Dosya, False)
            Dim Satirlar = Belge.WorkbookPart.WorksheetParts.First().Worksheet.Descendants(Of Row)().
                Select(Function(r) r.Elements(Of Cell)().Select(Function(c) c.InnerText).ToArray()).ToList()
            Assert.Equal(3, Satirlar.Count)
            Assert.Equal("Tarih", Satirlar(0)(0))
            Assert.Equal("801", Satirlar(1)(1))
            Assert.Equal(Beklenen, Satirlar)
        End Using
        IO.File.Delete(Dosya)
    End Sub

End Class
