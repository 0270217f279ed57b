Namespace Global.ObredexForms

    ''' <summary>Exports a grid view or a pivot grid, as it shows its rows, to an Excel file the user picks.</summary>
    Public Class FrmExport
        Inherits Form

        Private ReadOnly Hedef As Object
        Friend ReadOnly txtDosya As New TextBox
        Friend WithEvents btnSec As New Button With {.Text = "..."}
        Friend WithEvents btnAktar As New Button With {.Text = "Dışa Ver"}
        Private ReadOnly btnKapat As New Button With {.Text = "Kapat", .DialogResult = DialogResult.Cancel}
        Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

        Public Sub New(target As Object, title As String)
            Hedef = target
            Text = "Dışa Ver - " & title
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(520, 90)
            Controls.Add(New Label With {.Text = "Dosya", .Location = New Point(10, 16), .AutoSize = True})
            txtDosya.SetBounds(60, 12, 410, 24)
            txtDosya.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), title & ".xlsx")
            btnSec.SetBounds(476, 11, 34, 26)
            btnAktar.SetBounds(340, 50, 80, 28)
            btnKapat.SetBounds(430, 50, 80, 28)
            Controls.AddRange({txtDosya, btnSec, btnAktar, btnKapat})
            AcceptButton = btnAktar
            CancelButton = btnKapat
        End Sub

        Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
            Using Dialog As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = IO.Path.GetFileName(txtDosya.Text)}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = Dialog.FileName
            End Using
        End Sub

        Private Sub btnAktar_Click(sender As Object, e As EventArgs) Handles btnAktar.Click
            Try
                If TypeOf Hedef Is DevExpress.XtraPivotGrid.PivotGridControl Then
                    CType(Hedef, DevExpress.XtraPivotGrid.PivotGridControl).ExportToXlsx(txtDosya.Text)
                Else
                    CType(Hedef, DevExpress.XtraGrid.Views.Base.ColumnView).ExportToXlsx(txtDosya.Text)
                End If
                Msg.Mesaj("Dışa Aktarıldı: " & txtDosya.Text)
                DialogResult = DialogResult.OK
                Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

    End Class

End Namespace
