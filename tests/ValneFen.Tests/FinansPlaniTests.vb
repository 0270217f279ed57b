Imports System.Reflection
Imports ValneFen

''' <summary>Plan entry (frm_odeme_giris) as it is opened from the main window.</summary>
Public Class FinansPlaniTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    ''' <summary>Fresh cards and a category of this class; opens the screen from the main window.</summary>
    Private Shared Function Ac(ByRef kategori As Integer) As frm_odeme_giris
        ' Removes FP-prefixed plans, cards, movements and activities, then seeds four cards; FP-A2
        ' is also a prefix of FP-A20. SCOPE_IDENTITY hands the new category id back through
        ' kategori, and the screen is opened last so it loads the fresh rows.
        Baslat()
        Calistir("DELETE FROM FINPLN WHERE FINPLNKARTKODU LIKE 'FP%'; DELETE FROM CARKART WHERE CARKOD LIKE 'FP%'; DELETE FROM CARHAR WHERE CARHARCARKOD LIKE 'FP%'; DELETE FROM AKTIVITE WHERE AKTKARTKODU LIKE 'FP%'")
        Calistir("INSERT INTO CARKART (CARKOD, CARUNVAN) VALUES ('FP-A1', 'Ege Gıda'), ('FP-A2', 'Ege Tekstil'), ('FP-A20', 'Ege Yapı'), ('FP-B1', 'Marmara Lojistik')")
        kategori = CInt(Calistir("INSERT INTO FINPLANKAT (PLANKATADI) VALUES ('Kira'); SELECT SCOPE_IDENTITY()"))
        Return AnaMenudenAc(Of frm_odeme_giris)("Finans Planı")
    End Function

    ''' <summary>
    ''' Inserts an unpaid Cari plan of 100 TL with category 1 and returns its new id. Without topid,
    ''' FINPLNTOPID becomes 0, so the plan belongs to no group.
    ''' </summary>
    Private Shared Function PlanEkle(islem As String, kart As String, vade As Date, Optional topid As Object = Nothing) As Integer
        Return CInt(Calistir("INSERT INTO FINPLN (FINPLNFIRMA, FINPLNTAR, FINPLNTOPID, FINPLNKATEGORI, FINPLNISLEM, FINPLNKARTTIPI, FINPLNKARTKODU, FINPLNVADETAR, FINPLNTUTAR, FINPLNDDOVIZKODU, FINPLNDOVIZTURU, FINPLNODENENTUTAR, FINPLNODENDIFLAG, FINPLNTEKRARSAYISI, FINPLNTEKRARHSONU) " &
                             "VALUES (0, @p0, @p1, 1, @p2, 'Cari', @p3, @p4, 100, 'TL', '', 0, 0, 0, 0); SELECT SCOPE_IDENTITY()", Date.Today, If(topid, 0), islem, kart, vade))
    End Function

    ''' <summary>
    ''' OnKeyDown and OnDoubleClick are protected on Control, so the event is raised through
    ''' reflection, followed by Bekle before the caller asserts.
    ''' </summary>
    Private Shared Sub Olay(c As Control, metot As String, e As EventArgs)
        GetType(Control).GetMethod(metot, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        Bekle()
    End Sub

    ''' <summary>
    ''' Fills the fields a save needs; tests then clear or change one field to reach a validation
    ''' message.
    ''' </summary>
    Private Shared Sub Doldur(f As frm_odeme_giris, kategori As Integer, kart As String)
        f.txtkategori.EditValue = kategori
        f.txtkartkod.Text = kart
        f.txtvadetar.EditValue = New Date(2031, 3, 14)
        f.txttutar.EditValue = 2500.5D
        f.txtaciklama.Text = "Mart kirası"
    End Sub

    <Fact>
    Public Sub KaydetYeniPlaniYazarKartinGridiniDoldururKaydetYeniTemizler()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        Doldur(f, Kat, "FP-B1")
        ' The due date picked from its calendar; the keys typed next go to the screen again, not to the calendar.
        TakvimdenSec(f.txtvadetar, New Date(2031, 3, 20))
        ' Application.KeyboardCapture is non-public and static, so it is read through reflection.
        Assert.Null(GetType(Application).GetProperty("KeyboardCapture", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
        ' Two answers are queued before the click, one for each dialog the save brings up.
        MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle(300)
        Dim Id = CInt(f.txtid.Text)
        Assert.Equal(2500.5D, CDec(Calistir("SELECT FINPLNTUTAR FROM FINPLN WHERE FINPLNID=@p0", Id)))
        ' FINPLNTAR takes today's date and the due date takes the calendar pick. An unpaid plan
        ' stores the 1900 base date as its payment date, with the paid flag off.
        Assert.Equal(Date.Today, Calistir("SELECT FINPLNTAR FROM FINPLN WHERE FINPLNID=@p0", Id))
        Assert.Equal(New Date(2031, 3, 20), Calistir("SELECT FINPLNVADETAR FROM FINPLN WHERE FINPLNID=@p0", Id))
        Assert.Equal("Ödeme", Calistir("SELECT FINPLNISLEM FROM FINPLN WHERE FINPLNID=@p0", Id))
        Assert.Equal(New Date(1900, 1, 1), Calistir("SELECT FINPLNODEMETAR FROM FINPLN WHERE FINPLNID=@p0", Id))
        Assert.Equal(False, Calistir("SELECT FINPLNODENDIFLAG FROM FINPLN WHERE FINPLNID=@p0", Id))
        Assert.True(f.txtid.Visible)
        ' The card's grid now lists the one FP-B1 plan just saved.
        Assert.Equal(1, f.GridView2.DataRowCount)

        ' Save as new writes a copy; save and new updates the loaded plan and clears the screen.
        MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        ' BarButtonItem3 is save as new and BarButtonItem2 is save and new. The FP-B1 count rises
        ' to two only after the first.
        f.BarButtonItem3.PerformClick()
        Bekle(300)
        Assert.NotEqual(Id, CInt(f.txtid.Text))
        Assert.Equal(2, CInt(Calistir("SELECT COUNT(*) FROM FINPLN WHERE FINPLNKARTKODU='FP-B1'")))
        MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        f.BarButtonItem2.PerformClick()
        Bekle(300)
        Assert.Equal(2, CInt(Calistir("SELECT COUNT(*) FROM FINPLN WHERE FINPLNKARTKODU='FP-B1'")))
        Assert.Equal("", f.txtid.Text)
        Assert.Equal("", f.txtkartkod.Text)
    End Sub

    <Fact>
    Public Sub KaydetEksikBilgideUyarirVeYazmaz()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        Doldur(f, Kat, "FP-B1")
        ' Each block breaks one rule after the previous one was put right: missing category, USD
        ' with no currency type, then repeat checked with no count. All three are refused, and no
        ' FP plan is written.
        f.txtkategori.EditValue = Nothing
        Dim Mesaj = DialogYanitla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle(200)
        Assert.Contains(Mesaj, Function(m) m.Contains("Kategori Seçimi"))

        f.txtkategori.EditValue = Kat
        f.txtparabirimi.SelectedItem = "USD"
        f.txtdovtur.SelectedItem = ""
        Mesaj = DialogYanitla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle(200)
        Assert.Contains(Mesaj, Function(m) m.Contains("Döviz Kodunu"))

        f.txtparabirimi.SelectedItem = "TL"
        f.chktekrarla.Checked = True
        Mesaj = DialogYanitla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle(200)
        Assert.Contains(Mesaj, Function(m) m.Contains("Tekrar Sayisi"))
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM FINPLN WHERE FINPLNKARTKODU LIKE 'FP%'")))
    End Sub

    <Fact>
    Public Sub KartinGridindenAcilanPlanGuncellenirVeSilinir()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        Dim Id = PlanEkle("Ödeme", "FP-B1", New Date(2031, 5, 2))
        f.txtkartkod.Text = "FP-B1"
        Olay(f.txtkartkod, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        f.GridView2.FocusedRowHandle = 0
        ' The typed card code counts as unsaved input, so opening the row asks first.
        Dim Soru = DialogYanitla(DialogResult.OK)
        ' Double-clicking the focused row loads that plan into the editors, including its id and
        ' due date.
        Olay(f.GridControl2, "OnDoubleClick", EventArgs.Empty)
        Assert.Contains(Soru, Function(m) m.Contains("Kaydı Açmak"))
        Assert.Equal(Id.ToString, f.txtid.Text)
        Assert.Equal(New Date(2031, 5, 2), CDate(f.txtvadetar.EditValue))
        Assert.Equal("FP-B1", f.txtkartkod.Text)

        f.txttutar.EditValue = 750D
        MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Bekle(300)
        Assert.Equal(750D, CDec(Calistir("SELECT FINPLNTUTAR FROM FINPLN WHERE FINPLNID=@p0", Id)))

        MesajlariYanitla(DialogResult.OK, DialogResult.OK)
        ' Delete removes the plan by its id and empties the id field.
        f.btndelete.PerformClick()
        Bekle(300)
        Assert.Equal(0, CInt(Calistir("SELECT COUNT(*) FROM FINPLN WHERE FINPLNID=@p0", Id)))
        Assert.Equal("", f.txtid.Text)
    End Sub

    <Fact>
    Public Sub GrubunPlaniAlanlariKilitlerVeGrubuListeler()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        Dim Bas = PlanEkle("Ödeme", "FP-B1", New Date(2031, 1, 31))
        ' A group's head plan points FINPLNTOPID at itself, and its members point at the head.
        Calistir("UPDATE FINPLN SET FINPLNTOPID=@p0 WHERE FINPLNID=@p0", Bas)
        Dim Uye = PlanEkle("Ödeme", "FP-B1", New Date(2031, 2, 28), Bas)
        ' Loading a member shows the head id, enables the repeat tab and delete, disables
        ' LayoutControlItem1, and lists both plans of the group. Loading the head disables delete.
        f.eskiplan(Uye)
        Bekle()
        Assert.Equal(Bas.ToString, f.txttopluid.Text)
        Assert.True(f.tbltekrar.PageEnabled)
        Assert.False(f.LayoutControlItem1.Enabled)
        Assert.True(f.btndelete.Enabled)
        Assert.Equal(2, f.GridView5.DataRowCount)

        f.eskiplan(Bas)
        Bekle()
        Assert.False(f.btndelete.Enabled)
    End Sub

    <Fact>
    Public Sub KartKoduTekEslesmedeDolarCokEslesmedeSeciciAcilir()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        ' One payment and two collections for FP-A2, matched later by one row in GridView2, two in
        ' GridView1 and a badge of 2.
        PlanEkle("Ödeme", "FP-A2", New Date(2031, 4, 1))
        PlanEkle("Tahsilat", "FP-A2", New Date(2031, 4, 2))
        PlanEkle("Tahsilat", "FP-A2", New Date(2031, 4, 3))

        ' Lowercase marmara matches only Marmara Lojistik by its title, so the card is filled
        ' without a picker.
        f.txtkartkod.Text = "marmara"
        Olay(f.txtkartkod, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("FP-B1", f.txtkartkod.Text)
        Assert.Equal("Marmara Lojistik", f.txtkartunvan.Text)

        ' FP-A2, picked from the list, is also part of FP-A20: the pick is taken as it is.
        f.txtkartkod.Text = "FP-A"
        Dim Arama As String = Nothing
        Dim YenidenAcildi = False
        ' FP-A matches FP-A1, FP-A2 and FP-A20, so the picker opens with FP-A as its search text.
        ' Its second row is picked, and the nested handler records whether a picker opens again.
        Modalda(Of ObredexCariForms.FrmListCarKart)(
            Sub(l)
                Arama = l.txtAra.Text
                l.Liste.CurrentCell = l.Liste.Rows(1).Cells(0)
                l.btnSec.PerformClick()
                Modalda(Of ObredexCariForms.FrmListCarKart)(
                    Sub(Ikinci)
                        YenidenAcildi = True
                        Ikinci.Close()
                    End Sub)
            End Sub)
        Olay(f.txtkartkod, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Bekle(200)
        Assert.Equal("FP-A", Arama)
        Assert.False(YenidenAcildi)
        Assert.Equal("FP-A2", f.txtkartkod.Text)
        Assert.Equal("Ege Tekstil", f.txtkartunvan.Text)
        Assert.Equal(1, f.GridView2.DataRowCount)
        Assert.Equal(2, f.GridView1.DataRowCount)
        Assert.Equal("2", f.Badge1.Properties.Text)

        ' The second card field searches the same way: gıda matches only Ege Gıda.
        f.txtcarkod.Text = "gıda"
        Olay(f.txtcarkod, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("FP-A1", f.txtcarkod.Text)
        Assert.Equal("Ege Gıda", f.txtcarunvan.Text)
    End Sub

    <Fact>
    Public Sub BugununPlanlariAcilistaYuklenir()
        ' BUGUN-1 plans are created before Ac opens the screen, and they survive its cleanup,
        ' which deletes only FP codes.
        Baslat()
        Calistir("DELETE FROM FINPLN WHERE FINPLNKARTKODU='BUGUN-1'")
        Dim Odeme = PlanEkle("Ödeme", "BUGUN-1", Date.Today)
        Dim Tahsilat = PlanEkle("Tahsilat", "BUGUN-1", Date.Today)
        PlanEkle("Ödeme", "BUGUN-1", Date.Today.AddDays(1))
        Dim Kat As Integer
        Dim f = Ac(Kat)
        ' Collects FINPLNID from every data row of a grid view.
        Dim Idler = Function(v As DevExpress.XtraGrid.Views.Grid.GridView) Enumerable.Range(0, v.DataRowCount).Select(Function(i) CInt(v.GetRowCellValue(i, "FINPLNID"))).ToList
        ' Today's payment lands in GridView4 and today's collection in GridView3. Tahsilat + 1 is
        ' the id expected for the plan due tomorrow, which stays out.
        Assert.Contains(Odeme, Idler(f.GridView4))
        Assert.DoesNotContain(Tahsilat, Idler(f.GridView4))
        Assert.Contains(Tahsilat, Idler(f.GridView3))
        Assert.DoesNotContain(Tahsilat + 1, Idler(f.GridView4))
    End Sub

    <Fact>
    Public Sub KartDugmeleriEkstreVeAktiviteAcar()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        ' 1000 with type 1 and 400 with type 0 give the statement a balance of 600 (1000 - 400),
        ' shown with a comma decimal.
        Calistir("INSERT INTO CARHAR (CARHARCARKOD, CARHARTAR, CARHARBATIPI, CARHARTUTAR) VALUES ('FP-B1', @p0, 1, 1000), ('FP-B1', @p0, 0, 400)", New Date(2031, 1, 5))
        f.txtkartkod.Text = "FP-B1"
        ' The panel's buttons are taken by position: the first opens the statement, the second the
        ' activity screen.
        Dim Dugmeler = f.WindowsUIButtonPanel1.Controls.OfType(Of Button).ToList

        Dim Toplam As String = Nothing
        Modalda(Of frm_detay_carekstre)(
            Sub(e)
                Toplam = e.lblToplam.Text
                e.Close()
            End Sub)
        Dugmeler(0).PerformClick()
        Bekle(200)
        Assert.Contains("Bakiye: 600,00", Toplam)

        Dim Satir = -1
        ' The activity saved from that screen is the only row its list shows, and it is stored for
        ' FP-B1 with AKTTIPI 2.
        Modalda(Of ObredexCrmForms.FrmAktivite)(
            Sub(a)
                a.txtKonu.Text = "Ödeme görüşmesi"
                a.btnKaydet.PerformClick()
                Satir = a.Liste.Rows.Count
                a.Close()
            End Sub)
        Dugmeler(1).PerformClick()
        Bekle(200)
        Assert.Equal(1, Satir)
        Assert.Equal("Ödeme görüşmesi", Calistir("SELECT AKTKONU FROM AKTIVITE WHERE AKTKARTKODU='FP-B1' AND AKTTIPI=2"))
    End Sub

    <Fact>
    Public Sub VadeGunuRenkliGosterilirVeBasliklarTureGoreDegisir()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        ' A Saturday due date shows its day name in maroon, a Monday in black.
        f.txtvadetar.EditValue = New Date(2031, 3, 15)
        Assert.True(f.txtgun.Visible)
        Assert.Equal("Cumartesi", f.txtgun.Text)
        Assert.Equal(Color.Maroon, f.txtgun.ForeColor)
        f.txtvadetar.EditValue = New Date(2031, 3, 17)
        Assert.Equal("Pazartesi", f.txtgun.Text)
        Assert.Equal(Color.Black, f.txtgun.ForeColor)

        ' Tahsilat relabels the date field, a currency other than TL shows the currency type, and
        ' a Banka card hides the card buttons.
        f.txtislemcinsi.SelectedItem = "Tahsilat"
        Assert.Equal("Tahsilat Tarihi", f.LayoutControlItem15.Text)
        f.txtparabirimi.SelectedItem = "USD"
        Assert.True(f.txtdovtur.Visible)
        f.txtparabirimi.SelectedItem = "TL"
        Assert.False(f.txtdovtur.Visible)
        f.txtkarttip.SelectedItem = "Banka"
        Assert.False(f.WindowsUIButtonPanel1.Visible)
    End Sub

    <Fact>
    Public Sub KaydedilmemisBilgiyleKapatmadanOnceSorar()
        Dim Kat As Integer
        Dim f = Ac(Kat)
        ' An entered amount counts as unsaved input; cancelling the question keeps the form open
        ' and undisposed.
        f.txttutar.EditValue = 10D
        Dim Mesaj = DialogYanitla(DialogResult.Cancel)
        f.Close()
        Bekle(200)
        Assert.Contains(Mesaj, Function(m) m.Contains("Kayıt Edilmemiş"))
        Assert.False(f.IsDisposed)
        Assert.True(f.Visible)
    End Sub

End Class
