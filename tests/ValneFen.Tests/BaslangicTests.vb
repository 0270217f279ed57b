Imports ObredexCommon

Public Class BaslangicTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    <Fact>
    Public Sub AnaPencereAyarlariYukleyipHerEkraniAcar()
        Baslat()
        Assert.Equal("VALNEFEN", Islemler.SirketName)
        Assert.Contains("Initial Catalog=VALNEFEN", Islemler.Command.Connection.ConnectionString)
        Dim Ana As New ValneFen.FrmAnaMenu
        Ana.Show()
        Dim Beklenen As New Dictionary(Of String, Type) From {
            {"Ödeme Planı Girişi", GetType(ValneFen.FrmOdemePlanGiris)},
            {"Fatura Finans Kayıtları", GetType(ValneFen.FrmListFinFatura)},
            {"Faturalar", GetType(ValneFen.FrmFaturaList)},
            {"Nakit Akış", GetType(ValneFen.FrmNakitAkis)},
            {"Bütçe Planı", GetType(ValneFen.frm_PlanButce)},
            {"Finans Planı", GetType(ValneFen.frm_odeme_giris)},
            {"Finans Planı Listesi", GetType(ValneFen.frm_odeme_liste)},
            {"Ödeme Kategorileri", GetType(ValneFen.frm_odeme_kategori)},
            {"Toplu Finans Planı", GetType(ValneFen.FrmOdemeTopluGiris)},
            {"Bütçe", GetType(ValneFen.FrmButce)}}
        Dim Dugmeler = Ana.Controls(0).Controls.OfType(Of Button).ToList()
        Assert.Equal(Beklenen.Keys.ToList(), Dugmeler.Select(Function(d) d.Text).ToList())
        For Each Dugme In Dugmeler
            Dugme.PerformClick()
            Bekle()
            Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) f.GetType() Is Beklenen(Dugme.Text) AndAlso f.Visible)
        Next
    End Sub

    <Fact>
    Public Sub OdemePlanGirisiTasarimdakiOnSutunuGosterir()
        Dim Ekran As New ValneFen.FrmOdemePlanGiris
        Ekran.Show()
        Dim Sutunlar = Tablo(Ekran.GridControl1).Columns.Cast(Of DataGridViewColumn).ToList()
        Assert.Equal(10, Sutunlar.Count)
        Assert.Equal({"Fatura Tarihi", "Vade Tarihi"}, Sutunlar.Take(2).Select(Function(c) c.HeaderText).ToArray())
        Assert.Equal("FATFISTAR", Ekran.GridView1.Columns(0).FieldName)
    End Sub

End Class
