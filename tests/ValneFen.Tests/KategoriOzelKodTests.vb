Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Enums
Imports ValneFen

''' <summary>Plan categories (frm_odeme_kategori) and the special-code titles and lists of the plan screens.</summary>
Public Class KategoriOzelKodTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Baslat runs before every test.
    ''' </summary>
    Public Sub New()
        Baslat()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    ''' <summary>
    ''' Returns Nothing when no category has the name, as the delete test asserts.
    ''' </summary>
    Private Shared Function KategoriId(ad As String) As Object
        Return Calistir("SELECT PLANKATID FROM FINPLANKAT WHERE PLANKATADI = @p0", ad)
    End Function

    Private Shared Function KategoriEkle(ad As String) As Integer
        ' Deleting first keeps a single row per name across runs, and every category added here
        ' gets the heading Gider.
        Calistir("DELETE FROM FINPLANKAT WHERE PLANKATADI = @p0; INSERT INTO FINPLANKAT (PLANKATADI, PLANKATBASLIK) VALUES (@p0, 'Gider')", ad)
        Return CInt(KategoriId(ad))
    End Function

    ''' <summary>Double-clicks the category's row in the list.</summary>
    Private Shared Sub SatiraCiftTikla(ekran As frm_odeme_kategori, ad As String)
        ' Finds the row by its name; First throws when the grid lacks it, so the test fails at
        ' this point.
        Dim Satir = Enumerable.Range(0, ekran.GridView1.DataRowCount).First(Function(i) CStr(ekran.GridView1.GetRowCellValue(i, "PLANKATADI")) = ad)
        ekran.GridView1.FocusedRowHandle = Satir
        ' OnDoubleClick is protected on Control, so it is raised through reflection.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tablo(ekran.GridControl1), {EventArgs.Empty})
        Bekle()
    End Sub

    ''' <summary>Fills the editors and saves, answering the question and the message.</summary>
    Private Shared Sub Kaydet(ekran As frm_odeme_kategori, baslik As String, ad As String)
        ekran.txtbaslik.Text = baslik
        ekran.txtaciklama.Text = ad
        ' Two answers are queued before the click: one for the save question and one for its
        ' confirmation.
        DialogYanitla(DialogResult.OK)
        DialogYanitla(DialogResult.OK)
        ekran.btnKaydet.PerformClick()
        Bekle()
    End Sub

    <Fact>
    Public Sub KategoriKaydedilirCiftTiklamaylaYuklenipGuncellenir()
        Calistir("DELETE FROM FINPLANKAT WHERE PLANKATADI LIKE 'Deneme Kira%'")
        Dim Ekran = AnaMenudenAc(Of frm_odeme_kategori)("Ödeme Kategorileri", 200)
        Kaydet(Ekran, "Gider", "Deneme Kira")
        Dim Id = KategoriId("Deneme Kira")
        Assert.NotNull(Id)

        SatiraCiftTikla(Ekran, "Deneme Kira")
        Assert.Equal("Deneme Kira", Ekran.txtaciklama.Text)
        Assert.Equal("Gider", Ekran.txtbaslik.Text)
        ' Saving a loaded category updates it in place. The renamed row keeps its id, no second
        ' Deneme Kira row appears, the heading changes and the grid shows the new name.
        Kaydet(Ekran, "Sabit Gider", "Deneme Kira Bedeli")
        Assert.Equal(Id, KategoriId("Deneme Kira Bedeli"))
        Assert.Equal(1, CInt(Calistir("SELECT COUNT(*) FROM FINPLANKAT WHERE PLANKATADI LIKE 'Deneme Kira%'")))
        Assert.Equal("Sabit Gider", Calistir("SELECT PLANKATBASLIK FROM FINPLANKAT WHERE PLANKATID = @p0", Id))
        Assert.Contains(Enumerable.Range(0, Ekran.GridView1.DataRowCount), Function(i) CStr(Ekran.GridView1.GetRowCellValue(i, "PLANKATADI")) = "Deneme Kira Bedeli")
    End Sub

    <Fact>
    Public Sub KullanilmayanKategoriSorudanSonraSilinir()
        KategoriEkle("Deneme Silinecek")
        Dim Ekran = AnaMenudenAc(Of frm_odeme_kategori)("Ödeme Kategorileri", 200)
        SatiraCiftTikla(Ekran, "Deneme Silinecek")
        ' The first answer confirms the delete question; the second closes the message that
        ' follows.
        Dim Soru = DialogYanitla(DialogResult.OK)
        DialogYanitla(DialogResult.OK)
        Ekran.btnSil.PerformClick()
        Bekle()
        Assert.Contains(Soru, Function(s) s.Contains("Ekrandaki Kategoriyi Silmek"))
        Assert.Null(KategoriId("Deneme Silinecek"))
        Assert.DoesNotContain(Enumerable.Range(0, Ekran.GridView1.DataRowCount), Function(i) CStr(Ekran.GridView1.GetRowCellValue(i, "PLANKATADI")) = "Deneme Silinecek")
    End Sub

    <Fact>
    Public Sub PlanlardaKullanilanKategoriSilinmez()
        Dim Id = KategoriEkle("Deneme Kullanilan")
        ' A plan using the category blocks its deletion. Finally removes the plan even when an
        ' assertion fails, so later runs start without it.
        Calistir("INSERT INTO FINPLN (FINPLNFIRMA, FINPLNKATEGORI, FINPLNACIKLAMA) VALUES (1, @p0, 'Deneme plan')", Id)
        Try
            Dim Ekran = AnaMenudenAc(Of frm_odeme_kategori)("Ödeme Kategorileri", 200)
            SatiraCiftTikla(Ekran, "Deneme Kullanilan")
            Dim Mesaj = DialogYanitla(DialogResult.OK)
            Ekran.btnSil.PerformClick()
            Bekle()
            Assert.Contains(Mesaj, Function(s) s.Contains("Kategori Daha Önce Kullanılmış"))
            Assert.Equal(Id, CInt(KategoriId("Deneme Kullanilan")))
        Finally
            Calistir("DELETE FROM FINPLN WHERE FINPLNACIKLAMA = 'Deneme plan'")
        End Try
    End Sub

    <Fact>
    Public Sub YuklenmisKategoriYokkenSilUyarir()
        ' With no category loaded, delete warns that no record was found, and the category stays.
        KategoriEkle("Deneme Duran")
        Dim Ekran = AnaMenudenAc(Of frm_odeme_kategori)("Ödeme Kategorileri", 200)
        Dim Mesaj = DialogYanitla(DialogResult.OK)
        Ekran.btnSil.PerformClick()
        Bekle()
        Assert.Contains(Mesaj, Function(s) s.Contains("Silinecek Kayıt Bulunamadı"))
        Assert.NotNull(KategoriId("Deneme Duran"))
    End Sub

    <Fact>
    Public Sub PlanGirisindenAcilanKategorilerKapanincaYeniListeyiVerir()
        Calistir("DELETE FROM FINPLANKAT WHERE PLANKATADI = 'Deneme Yeni'")
        Dim Giris = AnaMenudenAc(Of frm_odeme_giris)("Finans Planı", 200)
        ' BarButtonItem7 opens the category screen from plan entry. After it closes, both category
        ' sources on the entry screen hold the category saved there.
        Giris.BarButtonItem7.PerformClick()
        Bekle()
        Dim Ekran = AcikForm(Of frm_odeme_kategori)()
        Kaydet(Ekran, "Gider", "Deneme Yeni")
        Ekran.btnKapat.PerformClick()
        Bekle()
        For Each Kaynak In {Giris.txtkategori.Properties.DataSource, Giris.seckategori.DataSource}
            Assert.Contains(DirectCast(Kaynak, DataTable).Rows.Cast(Of DataRow), Function(r) CStr(r("PLANKATADI")) = "Deneme Yeni")
        Next
    End Sub

    ''' <summary>
    ''' Takes rows of five values in column order; a length that is not a multiple of five throws on
    ''' the last row.
    ''' </summary>
    Private Shared Sub BasliklariYaz(ParamArray satirlar As Object())
        Calistir("DELETE FROM OZKODBASLIK")
        For i = 0 To satirlar.Length - 1 Step 5
            Calistir("INSERT INTO OZKODBASLIK (OZBASMODUL, OZBASTIP, OZBASSAHA1, OZBASSAHA2, OZBASSAHA3) VALUES (@p0, @p1, @p2, @p3, @p4)",
                     satirlar(i), satirlar(i + 1), satirlar(i + 2), satirlar(i + 3), satirlar(i + 4))
        Next
    End Sub

    ''' <summary>The three special-code captions of each screen: editors first, then the grid columns.</summary>
    Private Shared Function Basliklar() As String()
        ' Twelve captions in all: the entry screen's three editors and two columns, bulk entry's
        ' three editors and one column, then the list's three columns.
        Dim Giris = AnaMenudenAc(Of frm_odeme_giris)("Finans Planı", 200)
        Dim Toplu = AnaMenudenAc(Of FrmOdemeTopluGiris)("Toplu Finans Planı", 200)
        Dim Liste = AnaMenudenAc(Of frm_odeme_liste)("Finans Planı Listesi", 200)
        Return {Giris.itemOzkod1.Text, Giris.itemOzkod2.Text, Giris.itemOzkod3.Text,
                Giris.GridView4.Columns("FINPLNOZKOD1").Caption, Giris.GridView4.Columns("FINPLNOZKOD3").Caption,
                Toplu.itemOzkod1.Text, Toplu.itemOzkod2.Text, Toplu.itemOzkod3.Text, Toplu.colOzkod2.Caption,
                Liste.colOzkod1.Caption, Liste.colOzkod2.Caption, Liste.colOzkod3.Caption}
    End Function

    <Fact>
    Public Sub OzelKodBasliklariSirketinBasliklarindanGelir()
        ' Each screen reads its own module and title type.
        BasliklariYaz(Moduller.FinansBanka, Titles.Type.Titles, "Proje", "Bölge", " ",
                      Moduller.Planlanan_Odeme_Tahsilat, Titles.Type.GetData, "Proje T", "Bölge T", Nothing,
                      Moduller.Tumu, Titles.Type.H_Fin, "Proje L", "", "Şube L")
        Assert.Equal({"Proje", "Bölge", "Özel Kod 3", "Proje", "Özel Kod 3",
                      "Proje T", "Bölge T", "Özel Kod 3", "Bölge T",
                      "Proje L", "Özel Kod 2", "Şube L"}, Basliklar())
    End Sub

    <Fact>
    Public Sub OzelKodListeleriModul127Konu1den3eKodlariGosterir()
        Calistir("DELETE FROM OZELKOD")
        ' Worked case: topic 1 holds P2, a padded P1 and P1, which list as P1,P2, so codes are
        ' trimmed, merged and put in code order. The empty topic 3 code is dropped, and topic 4
        ' and module 126 are left out.
        For Each Kod In {"127,1,P2", "127,1, P1 ", "127,1,P1", "127,2,B1", "127,3,S1", "127,3,", "127,4,D4", "126,1,M126"}
            Dim Alan = Kod.Split(","c)
            Calistir("INSERT INTO OZELKOD (OZKODMODUL, OZKODKONU, OZKODKODU) VALUES (@p0, @p1, @p2)", CInt(Alan(0)), CInt(Alan(1)), Alan(2))
        Next
        Dim Giris = AnaMenudenAc(Of frm_odeme_giris)("Finans Planı", 200)
        Dim Toplu = AnaMenudenAc(Of FrmOdemeTopluGiris)("Toplu Finans Planı", 200)
        Dim Beklenen = {"P1,P2", "B1", "S1"}
        ' Joins a control's items with commas so that each list compares as one string.
        Dim Liste = Function(items As IEnumerable) String.Join(",", items.Cast(Of Object))
        Assert.Equal(Beklenen, {Liste(Giris.txtOzkod1.Properties.Items), Liste(Giris.txtOzkod2.Properties.Items), Liste(Giris.txtOzkod3.Properties.Items)})
        Assert.Equal(Beklenen, {Liste(Toplu.txtOzkod1.Properties.Items), Liste(Toplu.txtOzkod2.Properties.Items), Liste(Toplu.txtOzkod3.Properties.Items)})
        Assert.Equal(Beklenen, {Liste(Toplu.secOzkod1.Items), Liste(Toplu.secOzkod2.Items), Liste(Toplu.secOzkod3.Items)})
    End Sub

End Class
