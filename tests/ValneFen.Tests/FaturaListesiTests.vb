''' <summary>
''' Drives the invoice list and its finance detail dialog against a seeded database, then checks
''' both the grids and the TFINFAT and FATFIS rows the dialog writes. Hazirla resets the tables and
''' seeds the invoices, and ListeAc opens the list from the main menu. Detayda registers the detail
''' handler before the action that brings the dialog up. xUnit builds a new instance for each test,
''' and Dispose runs HepsiniKapat afterwards.
''' </summary>
Public Class FaturaListesiTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    ''' <summary>Three invoices (the third cancelled), two lines for 801 and one for 802; no user special code.</summary>
    Private Shared Sub Hazirla()
        ' Special-code rows with OZKODMODUL 3 and OZKODKONU 3 are removed, so no user code filters
        ' the list until a test adds one.
        Baslat()
        Calistir("DELETE FROM TFINFAT; DELETE FROM FATHAR; DELETE FROM FATFIS; DELETE FROM OZELKOD WHERE OZKODMODUL=3 AND OZKODKONU=3")
        ' Each tuple is ref number, FATFISOZKOD3 and cancel flag. Dates step one day per ref, so
        ' 801 falls a day after the base date, and every invoice starts with FATFISSEVNO 5.
        For Each f In {({801, "K1", 0}), ({802, "K2", 0}), ({803, "K1", 1})}
            Calistir("INSERT INTO FATFIS (FATFISREFNO, FATFISTAR, FATFISCARUNVAN, FATFISEVRAKNO1, FATFISOZKOD3, FATFISIPTALFLAG, FATFISGENTOPLAM, FATFISVADETAR, FATFISSEVNO) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 5)",
                     f(0), New Date(2025, 3, 1).AddDays(CInt(f(0)) - 800), "Cari " & f(0), "F-" & f(0), f(1), f(2), 1234.5D, New Date(1900, 1, 1))
        Next
        ' 801 gets lines A and B, 802 gets C, and the cancelled 803 gets none.
        For Each h In {({801, 1, "A"}), ({801, 2, "B"}), ({802, 1, "C"})}
            Calistir("INSERT INTO FATHAR (FATHARREFNO, FATHARSIRANO, FATHARSTKKOD) VALUES (@p0, @p1, @p2)", h(0), h(1), h(2))
        Next
    End Sub

    Private Shared Function ListeAc() As ValneFen.FrmFaturaList
        Return AnaMenudenAc(Of ValneFen.FrmFaturaList)("Faturalar")
    End Function

    Private Shared Function Kolon(view As DevExpress.XtraGrid.Views.Grid.GridView, alan As String) As List(Of String)
        ' Values are trimmed so that padded column values compare equal to plain strings; a null
        ' cell would throw on ToString.
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(i) view.GetRowCellValue(i, alan).ToString.Trim).ToList()
    End Function

    ''' <summary>Runs the action on the invoice detail that opening brings up; a dialog the action leaves open is closed.</summary>
    Private Shared Sub Detayda(ac As Action, eylem As Action(Of ValneFen.FrmFaturaDetayGiris))
        Modalda(Of ValneFen.FrmFaturaDetayGiris)(
            Sub(d)
                eylem(d)
                ' A rejected save leaves DialogResult at None, and closing the dialog then lets
                ' the opening action return.
                If d.DialogResult = DialogResult.None Then d.Close()
            End Sub)
        ac()
        Bekle()
    End Sub

    <Fact>
    Public Sub FaturalarOzelKodaGoreSuzulurVeSatirlarOdaktakiFaturayiIzler()
        Hazirla()
        Dim Liste = ListeAc()
        ' 803 is cancelled and left out; the line grid follows the focused first row, which is
        ' 801.
        Assert.Equal({"801", "802"}, Kolon(Liste.GridView1, "FATFISREFNO"))
        Assert.Equal({"A", "B"}, Kolon(Liste.GridView2, "FATHARSTKKOD"))
        Liste.GridView1.FocusedRowHandle = 1
        Bekle()
        Assert.Equal({"C"}, Kolon(Liste.GridView2, "FATHARSTKKOD"))

        ' With K2 stored as the current user's code, F5 keeps only invoices whose FATFISOZKOD3 is
        ' K2, which leaves 802.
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
        Modalda(Of ValneFen.FrmFaturaDetayGiris)(
            Sub(d)
                ' Only a date: the dialog opens on "1-Ödendi" and "Vadeli".
                Unvan = d.txtCarUnvan.Text
                d.txtOdemeTar.EditValue = New Date(2025, 4, 1)
                Gun = d.txtOdemeGun.EditValue
                d.SimpleButton1.PerformClick()
            End Sub)
        ' The title changes after the list loaded but before F2. The dialog's Yeni therefore shows
        ' it reads the invoice afresh, and the grid's Yeni shows the list reloads after the save.
        Calistir("UPDATE FATFIS SET FATFISCARUNVAN='Yeni' WHERE FATFISREFNO=801")
        Tus(Liste, Keys.F2)
        Assert.Equal("Yeni", Unvan)
        ' 30 equals the days from invoice 801's date, a day after the base date, to the entered
        ' payment date.
        Assert.Equal(30, CInt(Gun))
        ' The paid entry resets FATFISSEVNO from 5 to 0 and writes type 0 with the due date, day
        ' count, payment form and user code.
        Assert.Equal("0", Calistir("SELECT FATFISSEVNO FROM FATFIS WHERE FATFISREFNO=801").ToString)
        Assert.Equal("F-801|0|2025-04-01|30|Vadeli|ADMIN", Calistir(
            "SELECT FINFATEVRAKNO + '|' + CONVERT(nvarchar, FINFATISLEMTIPI) + '|' + CONVERT(nvarchar(10), FINFATVADETAR, 120) + '|' + CONVERT(nvarchar, FINFATVADEGUN) + '|' + FINFATODEMESEKLI + '|' + FINFATILKKULKOD FROM TFINFAT WHERE FINFATREFNO=801"))
        Assert.Equal("Yeni", Liste.GridView1.GetRowCellValue(0, "FATFISCARUNVAN").ToString.Trim)
    End Sub

    <Fact>
    Public Sub AciklamasizNotReddedilirVeHicbirSeyYazilmaz()
        Hazirla()
        Dim Liste = ListeAc()
        Liste.GridView1.FocusedRowHandle = 1
        Dim Gorulen As List(Of String) = Nothing
        Dim Sonuc As DialogResult
        Detayda(Sub() Tus(Liste, Keys.F2),
                Sub(d)
                    ' Index 2 is the note option, which the next test sees stored as type 2.
                    d.RadioGroup1.SelectedIndex = 2
                    Gorulen = DialogYanitla(DialogResult.OK)
                    d.SimpleButton1.PerformClick()
                    Sonuc = d.DialogResult
                End Sub)
        Assert.Contains("Lütfen Açıklama Giriniz ...", Gorulen)
        ' The dialog stays open with what was entered, for the missing description.
        Assert.Equal(DialogResult.None, Sonuc)
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM TFINFAT")))
    End Sub

    <Fact>
    Public Sub TarihsizNotYazilirFaturaSevnoDegismez()
        Hazirla()
        Dim Liste = ListeAc()
        Liste.GridView1.FocusedRowHandle = 1
        Dim Sonuc As DialogResult
        ' Control.OnDoubleClick is protected, so reflection raises it to open the detail by
        ' double-click instead of F2.
        Detayda(Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tablo(Liste.GridControl1), {EventArgs.Empty}),
                Sub(d)
                    d.RadioGroup1.SelectedIndex = 2
                    d.txtAciklama.Text = "Görüşülecek"
                    d.SimpleButton1.PerformClick()
                    Sonuc = d.DialogResult
                End Sub)
        Assert.Equal(DialogResult.OK, Sonuc)
        ' A note stores type 2, a zero day count and its text, and it leaves 802's FATFISSEVNO at
        ' 5.
        Assert.Equal("2|0|Görüşülecek", Calistir("SELECT CONVERT(nvarchar, FINFATISLEMTIPI) + '|' + CONVERT(nvarchar, FINFATVADEGUN) + '|' + FINFATACIKLAMA FROM TFINFAT WHERE FINFATREFNO=802"))
        Assert.Equal("5", Calistir("SELECT FATFISSEVNO FROM FATFIS WHERE FATFISREFNO=802").ToString)
    End Sub

    <Fact>
    Public Sub OdendiIleriTarihiReddederOdenecekKabulEder()
        Hazirla()
        Dim Liste = ListeAc()
        Liste.GridView1.FocusedRowHandle = 1
        Dim Gorulen As List(Of String) = Nothing
        ' -1 marks a count that was never read, so the check cannot pass by default.
        Dim Reddedilince As Integer = -1
        Detayda(Sub() Tus(Liste, Keys.F2),
                Sub(d)
                    d.RadioGroup1.SelectedIndex = 0
                    d.txtOdemeTar.EditValue = Date.Today.AddDays(3)
                    Gorulen = DialogYanitla(DialogResult.OK)
                    d.SimpleButton1.PerformClick()
                    ' The count is read between the rejected click and the accepted one, so it
                    ' counts only what the rejection wrote.
                    Reddedilince = CInt(Calistir("SELECT COUNT(*) FROM TFINFAT"))
                    ' A payment still to be made may fall due later.
                    d.RadioGroup1.SelectedIndex = 1
                    d.SimpleButton1.PerformClick()
                End Sub)
        Assert.Contains("Lütfen Geçerli Ödeme Tarihi Giriniz ...", Gorulen)
        Assert.Equal(0, Reddedilince)
        Assert.Equal("1", Calistir("SELECT CONVERT(nvarchar, FINFATISLEMTIPI) FROM TFINFAT WHERE FINFATREFNO=802"))
    End Sub

    <Fact>
    Public Sub IptalEdilmisFaturaDetayAcmaz()
        Hazirla()
        Dim Liste = ListeAc()
        ' The invoice is cancelled after the list loaded, so the grid still shows it. F2 then
        ' brings up neither a message nor the detail, and Bekle(300) gives any dialog time to
        ' appear.
        Calistir("UPDATE FATFIS SET FATFISIPTALFLAG=1 WHERE FATFISREFNO=801")
        Dim Gorulen = MesajlariYanitla(DialogResult.OK)
        Tus(Liste, Keys.F2)
        Bekle(300)
        Assert.Empty(Gorulen)
        Assert.Empty(Application.OpenForms.OfType(Of ValneFen.FrmFaturaDetayGiris))
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM TFINFAT")))
    End Sub

    <Fact>
    Public Sub DisaVerListeninFaturalariniYazar()
        Hazirla()
        Dim Liste = ListeAc()
        Dim Dosya = GeciciXlsx()
        DisaVerYanitla(Dosya)
        Liste.BarButtonItem5.PerformClick()
        ' Skip(1) drops the header row; the second cell of each data row holds the ref number.
        Assert.Equal({"801", "802"}, XlsxSatirlari(Dosya).Skip(1).Select(Function(r) r(1)))
    End Sub

End Class
