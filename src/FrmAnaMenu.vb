Imports ObredexCommon

''' <summary>The main window: one button for each screen of the program.</summary>
Public Class FrmAnaMenu
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly Ekranlar As New List(Of KeyValuePair(Of String, Func(Of Form))) From {
        New KeyValuePair(Of String, Func(Of Form))("Ödeme Planı Girişi", Function() New FrmOdemePlanGiris),
        New KeyValuePair(Of String, Func(Of Form))("Fatura Finans Kayıtları", Function() New FrmListFinFatura)
    }

    Public Sub New()
        Text = Islemler.ApplicationName
        Size = New Size(320, 480)
        StartPosition = FormStartPosition.CenterScreen
        Dim Panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(12)}
        For Each Ekran In Ekranlar
            Dim Dugme As New Button With {.Text = Ekran.Key, .Width = 270, .Height = 34}
            Dim Olustur = Ekran.Value
            AddHandler Dugme.Click, Sub() Olustur().Show()
            Panel.Controls.Add(Dugme)
        Next
        Controls.Add(Panel)
    End Sub

End Class
