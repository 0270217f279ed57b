Namespace Global.ObredexForms

    ''' <summary>A small dialog with a file name, a "..." button to pick it, the action's button and Kapat.</summary>
    Public Class DosyaPenceresi
        Inherits Form

        Friend ReadOnly txtDosya As New TextBox
        Friend WithEvents btnSec As New Button With {.Text = "..."}
        Friend WithEvents btnAktar As New Button
        Private ReadOnly btnKapat As New Button With {.Text = "Kapat", .DialogResult = DialogResult.Cancel}
        Protected ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

        Protected Sub New(baslik As String, islem As String)
            Text = baslik
            btnAktar.Text = islem
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(520, 90)
            Controls.Add(New Label With {.Text = "Dosya", .Location = New Point(10, 16), .AutoSize = True})
            txtDosya.SetBounds(60, 12, 410, 24)
            btnSec.SetBounds(476, 11, 34, 26)
            btnAktar.SetBounds(340, 50, 80, 28)
            btnKapat.SetBounds(430, 50, 80, 28)
            Controls.AddRange({txtDosya, btnSec, btnAktar, btnKapat})
            AcceptButton = btnAktar
            CancelButton = btnKapat
            ' A dialog shown with Show closes here; one shown with ShowDialog closes with Cancel.
            AddHandler btnKapat.Click, Sub() If Not Modal Then Close()
        End Sub

    End Class

End Namespace
