Imports ObredexCommon

''' <summary>The main window: one button for each screen of the program.</summary>
Public Class FrmAnaMenu
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each entry pairs a button caption with a factory that builds its screen. List order is
    ''' button order, and the factories run only on click, so Islemler.KulKod is read when the
    ''' invoice screen is opened.
    ''' </summary>
    Private ReadOnly Ekranlar As New List(Of KeyValuePair(Of String, Func(Of Form))) From {
        New KeyValuePair(Of String, Func(Of Form))("Ödeme Planı Girişi", Function() New FrmOdemePlanGiris),
        New KeyValuePair(Of String, Func(Of Form))("Fatura Finans Kayıtları", Function() New FrmListFinFatura),
        New KeyValuePair(Of String, Func(Of Form))("Faturalar", Function() New FrmFaturaList(Islemler.KulKod)),
        New KeyValuePair(Of String, Func(Of Form))("Nakit Akış", Function() New FrmNakitAkis),
        New KeyValuePair(Of String, Func(Of Form))("Bütçe Planı", Function() New frm_PlanButce),
        New KeyValuePair(Of String, Func(Of Form))("Finans Planı", Function()
                                                                      Dim Plan As New frm_odeme_giris
                                                                      ' Only this screen is set up after construction:
                                                                      ' yeni_plan is called on the new form before it is
                                                                      ' returned and shown.
                                                                      Plan.yeni_plan()
                                                                      Return Plan
                                                                  End Function),
        New KeyValuePair(Of String, Func(Of Form))("Finans Planı Listesi", Function() New frm_odeme_liste),
        New KeyValuePair(Of String, Func(Of Form))("Ödeme Kategorileri", Function() New frm_odeme_kategori),
        New KeyValuePair(Of String, Func(Of Form))("Toplu Finans Planı", Function() New FrmOdemeTopluGiris(0)),
        New KeyValuePair(Of String, Func(Of Form))("Bütçe", Function() New FrmButce)
    }

    Public Sub New()
        Text = Islemler.ApplicationName
        Size = New Size(320, 480)
        StartPosition = FormStartPosition.CenterScreen
        ' TopDown flow stacks the buttons in one column in list order, inside 12 pixels of
        ' padding.
        Dim Panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(12)}
        For Each Ekran In Ekranlar
            Dim Dugme As New Button With {.Text = Ekran.Key, .Width = 270, .Height = 34}
            Dim Olustur = Ekran.Value
            ' Every click runs the factory again and shows a new modeless window, so two clicks
            ' open two copies of the screen.
            AddHandler Dugme.Click, Sub() Olustur().Show()
            Panel.Controls.Add(Dugme)
        Next
        Controls.Add(Panel)
    End Sub

End Class
