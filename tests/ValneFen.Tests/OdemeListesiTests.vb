''' <summary>
''' Drives the finance plan list through its buttons, keys and grid the way a user would, then
''' checks the FINPLN rows it changed or left alone. Each test starts from ListeAc, which empties
''' FINPLN and SIPFIS and makes sure a 'Kira' category exists, then adds plans with PlanEkle and
''' lists them with Listele. Check boxes are clicked through Isaretle. Dialogs are answered by
''' queuing DialogYanitla or Yanitla before the click that raises them, and the answers are used in
''' the order the dialogs appear. Deger reads single FINPLN columns back by id.
''' </summary>
Public Class OdemeListesiTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    ''' <summary>
    ''' Inserts a fully filled plan and returns its new FINPLNID from SCOPE_IDENTITY. vade fills
    ''' both FINPLNTAR and the due date. A paid plan gets vade as its payment date and the full
    ''' amount as paid; an unpaid one gets 01.01.1900 and 0.
    ''' </summary>
    Private Shared Function PlanEkle(vade As Date, tutar As Decimal, odendi As Boolean, Optional topId As Integer = 0) As Integer
        ' FINPLNKAYNAKID is the amount as an integer, so a 100 plan points at the order with
        ' reference 100 that the filter test inserts. The default topId of 0 leaves the plan
        ' outside any group.
        Return CInt(Calistir("INSERT INTO FINPLN (FINPLNFIRMA, FINPLNTAR, FINPLNTOPID, FINPLNKATEGORI, FINPLNISLEM, FINPLNKARTTIPI, FINPLNKARTKODU, FINPLNKARTUNVAN, FINPLNVADETAR, FINPLNTUTAR, FINPLNDDOVIZKODU, FINPLNDOVIZTURU, FINPLNODEMETAR, FINPLNODENENTUTAR, FINPLNODENDIFLAG, FINPLNKAYNAK, FINPLNKAYNAKID, FINPLNTEKRARSAYISI, FINPLNTEKRARHSONU) " &
            "VALUES (0, @p0, @p1, (SELECT MIN(PLANKATID) FROM FINPLANKAT WHERE PLANKATADI='Kira'), 'Ödeme', 'Cari', 'C1', 'Cari Bir', @p0, @p2, 'TL', 'TL', @p3, @p4, @p5, 1, @p6, 0, 0); SELECT SCOPE_IDENTITY()",
            vade, topId, tutar, If(odendi, vade, New Date(1900, 1, 1)), If(odendi, tutar, 0D), odendi, CInt(tutar)))
    End Function

    ''' <summary>A fresh FINPLN with the category "Kira", and the list opened from the main window.</summary>
    Private Shared Function ListeAc() As ValneFen.frm_odeme_liste
        Baslat()
        ' The category insert only runs when 'Kira' is missing, so repeated calls keep a category
        ' for PlanEkle's MIN(PLANKATID) subquery.
        Calistir("DELETE FROM FINPLN; DELETE FROM SIPFIS; IF NOT EXISTS (SELECT * FROM FINPLANKAT WHERE PLANKATADI='Kira') INSERT INTO FINPLANKAT (PLANKATADI) VALUES ('Kira')")
        Return AnaMenudenAc(Of ValneFen.frm_odeme_liste)("Finans Planı Listesi")
    End Function

    ''' <summary>Lists the range; the status stays as the screen shows it unless one is given.</summary>
    Private Shared Sub Listele(liste As ValneFen.frm_odeme_liste, ilk As Object, son As Object, Optional durum As Integer? = Nothing)
        ' Nothing as a bound leaves that end of the range open, as the filter test shows.
        liste.txtTarih.EditValue = ilk
        liste.txtTarih2.EditValue = son
        ' Without durum the radio group keeps its earlier choice, including one set by a previous
        ' call.
        If durum.HasValue Then liste.RadioGroup1.SelectedIndex = durum.Value
        liste.SimpleButton1.PerformClick()
        Bekle()
    End Sub

    Private Shared Function Idler(liste As ValneFen.frm_odeme_liste) As Integer()
        ' Ids are sorted ascending, so assertions do not depend on the grid's row order.
        Return Enumerable.Range(0, liste.GridView1.DataRowCount).Select(Function(i) CInt(liste.GridView1.GetRowCellValue(i, "FINPLNID"))).OrderBy(Function(i) i).ToArray()
    End Function

    ''' <summary>Clicks the check box of the row showing the plan.</summary>
    Private Shared Sub Isaretle(liste As ValneFen.frm_odeme_liste, id As Integer)
        ' First throws if the plan is not listed. The GridView1 row index is used as the
        ' DataGridView row index, so both must list rows in the same order.
        Dim Satir = Enumerable.Range(0, liste.GridView1.DataRowCount).First(Function(i) CInt(liste.GridView1.GetRowCellValue(i, "FINPLNID")) = id)
        ' A single left click at 5,5 in column 0, the check box cell.
        Dim Arg As New DataGridViewCellMouseEventArgs(0, Satir, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' OnCellMouseClick is protected, so it is invoked by reflection on the DataGridView that
        ' Tablo gives. A second call on the same row unchecks it, which the bulk paid test uses.
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tablo(liste.GridControl1), {Arg})
    End Sub

    ''' <summary>Answers the next modal dialogs in turn; each list gets the texts that dialog showed.</summary>
    Private Shared Function Yanitla(ParamArray sonuclar As DialogResult()) As List(Of List(Of String))
        ' Every answer is queued before the action runs; list n fills with the texts of the n-th
        ' dialog.
        Return sonuclar.Select(Function(s) DialogYanitla(s)).ToList()
    End Function

    Private Shared Function Deger(sql As String, id As Integer) As Object
        ' sql must be a SELECT column list; the FROM clause and the id as @p0 are appended to it.
        Return Calistir(sql & " FROM FINPLN WHERE FINPLNID=@p0", id)
    End Function

    <Fact>
    Public Sub ListeVadeAraligiVeDurumaGoreSuzer()
        Dim Liste = ListeAc()
        Dim A = PlanEkle(New Date(2031, 3, 10), 100D, False)
        Dim B = PlanEkle(New Date(2031, 3, 20), 200D, True)
        Dim C = PlanEkle(New Date(2031, 5, 1), 300D, False)
        Calistir("INSERT INTO SIPFIS (SIPFISREFNO, SIPFISKAYNAK, SIPFISEVRAKNO1) VALUES (100, 1, 'SIP-100')")
        ' Both range boxes open on today's date.
        Assert.Equal(Date.Today, CDate(Liste.txtTarih.EditValue).Date)
        Assert.Equal(Date.Today, CDate(Liste.txtTarih2.EditValue).Date)

        ' The list opens on "Tümü": its first Listele shows paid and unpaid plans.
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        ' B is paid and A is not; C is due in May, outside the range.
        Assert.Equal({A, B}, Idler(Liste))
        ' Index 1 keeps only paid plans and index 2 only unpaid ones.
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31), 1)
        Assert.Equal({B}, Idler(Liste))
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31), 2)
        Assert.Equal({A}, Idler(Liste))
        ' A (100) links through FINPLNKAYNAK 1 and KAYNAKID 100 to the order with reference 100,
        ' so that order's document number is shown.
        Assert.Equal("SIP-100", Liste.GridView1.GetRowCellValue(0, "SIPFISEVRAKNO1"))
        Dim Satir = Tablo(Liste.GridControl1).Rows(0)
        ' GridColumn5 shows the category name, not the stored PLANKATID; GridColumn13 is empty for
        ' this row.
        Assert.Equal("Kira", Satir.Cells("GridColumn5").FormattedValue)
        Assert.Equal("", Satir.Cells("GridColumn13").FormattedValue)

        ' No start date with an end of 30.04 lists everything due up to then: A and B, but not C.
        Listele(Liste, Nothing, New Date(2031, 4, 30), 0)
        Assert.Equal({A, B}, Idler(Liste))
        ' The status stays 0 from the call above; an open end starting 01.04 gives only C.
        Listele(Liste, New Date(2031, 4, 1), Nothing)
        Assert.Equal({C}, Idler(Liste))
    End Sub

    <Fact>
    Public Sub OdenmisSatirYesilGorunur()
        Dim Liste = ListeAc()
        PlanEkle(New Date(2031, 3, 20), 200D, False)
        ' The paid plan is the one expected in grid row 1.
        PlanEkle(New Date(2031, 3, 10), 100D, True)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        Dim Izgara = Tablo(Liste.GridControl1)
        Dim Resim As New Bitmap(Izgara.Width, Izgara.Height)
        ' The grid is painted to a bitmap, and the colour is sampled 3 pixels inside the top right
        ' corner of a GridColumn3 cell.
        Izgara.DrawToBitmap(Resim, New Rectangle(0, 0, Izgara.Width, Izgara.Height))
        Dim Renk = Function(satir As Integer)
                       Dim Hucre = Izgara.GetCellDisplayRectangle(Izgara.Columns("GridColumn3").Index, satir, False)
                       Return Resim.GetPixel(Hucre.Right - 3, Hucre.Top + 3).ToArgb()
                   End Function
        Assert.Equal(Color.Green.ToArgb(), Renk(1))
        Assert.NotEqual(Color.Green.ToArgb(), Renk(0))
    End Sub

    <Fact>
    Public Sub SatirEnterIleYeniGiristeAcilirYeniBosAcar()
        Dim Liste = ListeAc()
        Dim A = PlanEkle(New Date(2031, 3, 10), 100D, False)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        ' Enter is sent through the protected OnKeyDown by reflection. It opens the entry form on
        ' the focused plan, the only one listed.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Liste.GridControl1, {New KeyEventArgs(Keys.Enter)})
        Bekle()
        Dim Giris = AcikForm(Of ValneFen.frm_odeme_giris)()
        Assert.Equal(A.ToString, Giris.txtid.Text)

        Liste.btnyeni.PerformClick()
        Bekle()
        ' btnyeni opens another entry form instance rather than reusing the loaded one.
        Assert.NotSame(Giris, AcikForm(Of ValneFen.frm_odeme_giris)())
        Assert.Equal("", AcikForm(Of ValneFen.frm_odeme_giris)().txtid.Text)
        Tus(Liste, Keys.Escape)
        Assert.False(Liste.Visible)
    End Sub

    <Fact>
    Public Sub GiristenAcilanListeKaydedilmemisBilgiIcinSorar()
        ' ListeAc is used here only to reset the data. Its list is closed, so the list found below
        ' is the one the entry form opens.
        ListeAc().Close()
        Dim A = PlanEkle(New Date(2031, 3, 10), 100D, False)
        Dim Giris = AnaMenudenAc(Of ValneFen.frm_odeme_giris)("Finans Planı")
        Giris.BarButtonItem4.PerformClick()
        Bekle()
        Dim Liste = AcikForm(Of ValneFen.frm_odeme_liste)()
        ' A list opened from the entry form has btnyeni disabled.
        Assert.False(Liste.btnyeni.Enabled)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        ' Leaves unsaved text in the entry form, which the list asks about before loading a plan
        ' into it.
        Giris.txtaciklama.Text = "Yazılmakta olan not"
        ' Cancel declines, so the list stays open and the entry form does not take A's id.
        Dim Soru = DialogYanitla(DialogResult.Cancel)
        Liste.BarButtonItem5.PerformClick()
        Assert.Contains("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Kaydı Açmak İstediğinizden Emin misiniz ...", Soru)
        Assert.True(Liste.Visible)
        Assert.NotEqual(A.ToString, Giris.txtid.Text)

        DialogYanitla(DialogResult.OK)
        ' The double-click goes through the protected OnDoubleClick. With OK queued, the plan
        ' loads and the list hides.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tablo(Liste.GridControl1), {EventArgs.Empty})
        Bekle(300)
        Assert.Equal(A.ToString, Giris.txtid.Text)
        Assert.False(Liste.Visible)
    End Sub

    <Fact>
    Public Sub OdendiF2OdenenTutarVeTarihiKaydeder()
        Dim Liste = ListeAc()
        Dim A = PlanEkle(New Date(2031, 3, 10), 1500D, False)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31), 2)
        ' F2 opens the payment form for the focused unpaid plan, with its amount of 1500 filled
        ' in.
        Tus(Liste, Keys.F2)
        Dim Odeme = AcikForm(Of ValneFen.FrmOdemeTamam)()
        Assert.Equal("Ödeme Bilgisi", Odeme.Text)
        Assert.Equal("Ödeme Tari&hi", Odeme.lbltarih.Text)
        Assert.Equal(1500D, CDec(Odeme.txttutar.EditValue))
        Odeme.txtodemetar.EditValue = New Date(2031, 3, 12)
        ' Two dialogs follow the save, and the second one carries the success text.
        Dim Yanitlar = Yanitla(DialogResult.OK, DialogResult.OK)
        Odeme.SimpleButton1.PerformClick()
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı ...", Yanitlar(1))
        Assert.Equal(1500D, CDec(Deger("SELECT FINPLNODENENTUTAR", A)))
        Assert.Equal(New Date(2031, 3, 12), CDate(Deger("SELECT FINPLNODEMETAR", A)))
        Assert.True(CBool(Deger("SELECT FINPLNODENDIFLAG", A)))
        ' The save also stamps the current user code and today's date on the plan.
        Assert.Equal(ObredexCommon.Islemler.KulKod, Deger("SELECT FINPLNSONKULKOD", A))
        Assert.Equal(Date.Today, CDate(Deger("SELECT FINPLNSONTAR", A)))

        ' The filter is still 2 (unpaid), so the plan just paid drops out.
        Liste.SimpleButton1.PerformClick()
        Assert.Equal(0, Liste.GridView1.DataRowCount)
        ' A new payment form defaults its date to today.
        Assert.Equal(Date.Today, CDate(New ValneFen.FrmOdemeTamam(0).txtodemetar.EditValue).Date)
    End Sub

    <Fact>
    Public Sub TopluOdendiOdenmisSatirVarsaReddederYoksaHepsiniOder()
        Dim Liste = ListeAc()
        Dim A = PlanEkle(New Date(2031, 3, 10), 100D, False)
        Dim B = PlanEkle(New Date(2031, 3, 11), 200D, False)
        Dim P = PlanEkle(New Date(2031, 3, 12), 300D, True)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        Isaretle(Liste, A)
        Isaretle(Liste, P)
        Dim Ret = DialogYanitla(DialogResult.OK)
        ' The whole selection is refused with a count of 1 paid, and A stays unpaid.
        Liste.BarButtonItem6.PerformClick()
        Assert.Contains("Seçili kayıtlar içinde daha önce ödenmiş 1 kayıt var. Lütfen bu kayıtları seçimden çıkarınız ...", Ret)
        Assert.False(CBool(Deger("SELECT FINPLNODENDIFLAG", A)))

        ' Clicking P again unchecks it; A stays checked and B is added.
        Isaretle(Liste, P)
        Isaretle(Liste, B)
        ' Three dialogs follow: the date choice, left at today; the confirmation with count and
        ' date; and a final one.
        Dim Yanitlar = Yanitla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
        Liste.BarButtonItem6.PerformClick()
        Assert.Contains("Ödeme tarihini seçiniz", Yanitlar(0))
        Assert.Contains("2 adet seçili kaydı " & Date.Today.ToString("dd.MM.yyyy") & " tarihiyle ödendi yapmak istediğinizden emin misiniz ...", Yanitlar(1))
        For Each Id In {A, B}
            Assert.True(CBool(Deger("SELECT FINPLNODENDIFLAG", Id)))
            Assert.Equal(Date.Today, CDate(Deger("SELECT FINPLNODEMETAR", Id)))
            ' Each paid amount is the plan's own amount: 100 for A and 200 for B.
            Assert.Equal(CDec(Deger("SELECT FINPLNTUTAR", Id)), CDec(Deger("SELECT FINPLNODENENTUTAR", Id)))
        Next

        ' A checked plan paid elsewhere after the list was loaded keeps its payment, and the batch stops.
        Dim C = PlanEkle(New Date(2031, 3, 13), 400D, False)
        Dim D = PlanEkle(New Date(2031, 3, 14), 500D, False)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31), 2)
        Isaretle(Liste, C)
        Isaretle(Liste, D)
        ' D is paid only in the database after listing, so the list still shows it as unpaid.
        Calistir("UPDATE FINPLN SET FINPLNODENDIFLAG=1, FINPLNODEMETAR=@p1, FINPLNODENENTUTAR=50 WHERE FINPLNID=@p0", D, New Date(2031, 3, 5))
        Yanitlar = Yanitla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
        Liste.BarButtonItem6.PerformClick()
        Assert.Contains("Seçili finans planlarından biri ödenmiş veya listeden kaldırılmış. Toplu ödendi işlemi yapılamadı ...", Yanitlar(2))
        Assert.Equal(New Date(2031, 3, 5), CDate(Deger("SELECT FINPLNODEMETAR", D)))
        Assert.Equal(50D, CDec(Deger("SELECT FINPLNODENENTUTAR", D)))
        ' C was checked and unpaid, yet it is not paid either; nothing from the batch is applied.
        Assert.False(CBool(Deger("SELECT FINPLNODENDIFLAG", C)))
    End Sub

    <Fact>
    Public Sub TopluVadeTarihiBiriOdenmisseHicbiriniDegistirmez()
        Dim Liste = ListeAc()
        Dim A = PlanEkle(New Date(2031, 3, 10), 100D, False)
        Dim B = PlanEkle(New Date(2031, 3, 11), 200D, False)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        Isaretle(Liste, A)
        Isaretle(Liste, B)
        ' B is marked paid only in the database; the list still shows it unpaid.
        Calistir("UPDATE FINPLN SET FINPLNODENDIFLAG=1 WHERE FINPLNID=@p0", B)
        Dim Yanitlar = Yanitla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
        Liste.btnTopluVadeTarihi.PerformClick()
        Assert.Contains("Seçili finans planlarından biri ödenmiş veya listeden kaldırılmış. Toplu vade tarihi güncellemesi yapılamadı ...", Yanitlar(2))
        ' A keeps its due date although on its own it could be changed.
        Assert.Equal(New Date(2031, 3, 10), CDate(Deger("SELECT FINPLNVADETAR", A)))

        ' Listing only unpaid plans drops B, leaving A to check.
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31), 2)
        Isaretle(Liste, A)
        Yanitlar = Yanitla(DialogResult.OK, DialogResult.OK, DialogResult.OK)
        Liste.btnTopluVadeTarihi.PerformClick()
        ' With the date dialog left at today, A's due date becomes today and the reported count is
        ' 1.
        Assert.Contains("1 adet finans planının vade tarihi " & Date.Today.ToString("dd.MM.yyyy") & " olarak güncellendi ...", Yanitlar(2))
        Assert.Equal(Date.Today, CDate(Deger("SELECT FINPLNVADETAR", A)))
    End Sub

    <Fact>
    Public Sub IsaretsizVeOdenmisTopluIslemlerReddedilir()
        Dim Liste = ListeAc()
        Dim P = PlanEkle(New Date(2031, 3, 12), 300D, True)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        ' Nothing is checked yet, so each bulk action refuses with its own prompt.
        Dim Ret = DialogYanitla(DialogResult.OK)
        Liste.BarButtonItem6.PerformClick()
        Assert.Contains("Lütfen toplu ödendi yapılacak satırları checkbox ile seçiniz ...", Ret)
        Ret = DialogYanitla(DialogResult.OK)
        Liste.btnTopluVadeTarihi.PerformClick()
        Assert.Contains("Lütfen vade tarihi güncellenecek finans planlarını işaretleyiniz ...", Ret)
        Isaretle(Liste, P)
        Ret = DialogYanitla(DialogResult.OK)
        Liste.btnTopluVadeTarihi.PerformClick()
        ' A checked paid plan is refused by the due-date action as well.
        Assert.Contains("Seçili kayıtlar arasında ödenmiş finans planı var. Toplu vade tarihi güncellemesi yapılamaz. Lütfen ödenmiş kayıtları seçimden çıkarınız ...", Ret)
    End Sub

    <Fact>
    Public Sub TopluFinansPlaniGrubuAcarGrupsuzuReddeder()
        Dim Liste = ListeAc()
        PlanEkle(New Date(2031, 3, 10), 100D, False)
        ' Only this plan belongs to group 77.
        PlanEkle(New Date(2031, 3, 20), 200D, False, 77)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        ' The row focused after listing is the grouped plan here, so the group entry opens with id
        ' 77 and the plan's card code.
        Liste.btnTopluFinansPlani.PerformClick()
        Bekle()
        Dim Grup = AcikForm(Of ValneFen.FrmOdemeTopluGiris)()
        Assert.Equal("77", Grup.txtid.Text)
        Assert.Equal("C1", Grup.txtkartkod.Text)
        ' Disposed so that the later AcikForm check does not find this instance.
        Grup.Dispose()

        ' Row 1 is the plan with TOPID 0.
        Liste.GridView1.FocusedRowHandle = 1
        Dim Ret = DialogYanitla(DialogResult.OK)
        Liste.btnTopluFinansPlani.PerformClick()
        Assert.Contains("Seçili kayıt bir toplu finans planına bağlı değil ...", Ret)
        Assert.Null(AcikForm(Of ValneFen.FrmOdemeTopluGiris)())
    End Sub

    <Fact>
    Public Sub DisaVerListeyiDosyayaYazar()
        Dim Liste = ListeAc()
        PlanEkle(New Date(2031, 3, 10), 100D, False)
        Listele(Liste, New Date(2031, 3, 1), New Date(2031, 3, 31))
        ' The export dialog opens without blocking, so it is found with AcikForm and driven
        ' directly.
        Liste.BarButtonItem4.PerformClick()
        Bekle()
        Dim Disa = AcikForm(Of ObredexForms.FrmExport)()
        Dim Dosya = GeciciXlsx()
        Disa.txtDosya.Text = Dosya
        Dim Mesaj = DialogYanitla(DialogResult.OK)
        Disa.btnAktar.PerformClick()
        Assert.Contains("Dışa Aktarıldı: " & Dosya, Mesaj)
        ' The file holds the visible columns' headers and the rows' texts as the grid shows them.
        Dim Izgara = Tablo(Liste.GridControl1)
        ' Hidden columns and columns without a header text are not exported; the order follows
        ' DisplayIndex.
        Dim Sutunlar = Izgara.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso c.HeaderText <> "").OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim Beklenen = {Sutunlar.Select(Function(c) c.HeaderText).ToArray()}.Concat(Izgara.Rows.Cast(Of DataGridViewRow).
            Select(Function(r) Sutunlar.Select(Function(c) System.Convert.ToString(r.Cells(c.Index).FormattedValue)).ToArray())).ToList()
        Dim Satirlar = XlsxSatirlari(Dosya)
        ' In the first data row, the four columns after the first hold the card type, code, title
        ' and category name.
        Assert.Equal({"Cari", "C1", "Cari Bir", "Kira"}, Satirlar(1).Skip(1).Take(4).ToArray())
        Assert.Equal(Beklenen, Satirlar)

        ' Kapat closes the dialog that the list shows with Show.
        Liste.BarButtonItem4.PerformClick()
        Bekle()
        ' The dialog is opened again, and its Kapat button must close it.
        AcikForm(Of ObredexForms.FrmExport)().Controls.OfType(Of Button).First(Function(b) b.Text = "Kapat").PerformClick()
        Bekle()
        Assert.Empty(Application.OpenForms.OfType(Of ObredexForms.FrmExport))
    End Sub

End Class
