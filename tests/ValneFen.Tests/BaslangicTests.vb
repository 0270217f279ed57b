Imports ObredexCommon

Public Class BaslangicTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes each test's instance after it runs, so pending dialog answers and open forms
    ''' never carry into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    <Fact>
    Public Sub AnaPencereAyarlariYukleyipHerEkraniAcar()
        Baslat()
        ' Baslat must run first: the company name and connection string come from the settings it
        ' loads, and a port override leaves the catalog unchanged.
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
        ' The buttons are read from the main window's first child control; comparing whole lists
        ' checks the entry texts and their order.
        Assert.Equal(Beklenen.Keys.ToList(), Dugmeler.Select(Function(d) d.Text).ToList())
        For Each Dugme In Dugmeler
            Dugme.PerformClick()
            ' The click may open its screen through queued events, so these are pumped before the
            ' check.
            Bekle()
            Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) f.GetType() Is Beklenen(Dugme.Text) AndAlso f.Visible)
        Next
    End Sub

End Class
