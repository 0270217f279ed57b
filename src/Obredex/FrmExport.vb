Namespace Global.ObredexForms

    ''' <summary>Exports a grid view or a pivot grid, as it shows its rows, to an Excel file the user picks.</summary>
    Public Class FrmExport
        Inherits DosyaPenceresi

        ''' <summary>
        ''' The grid view or pivot grid to export. btnAktar_Click tells the two apart by type, so
        ''' any other object fails there with a cast error that is shown as a message.
        ''' </summary>
        Private ReadOnly Hedef As Object

        Public Sub New(target As Object, title As String)
            MyBase.New("Dışa Ver - " & title, "Dışa Ver")
            Hedef = target
            ' The default file is named after the title and placed in the user's Documents folder.
            ' btnSec replaces it only when its dialog is confirmed.
            txtDosya.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), title & ".xlsx")
        End Sub

        Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
            Using Dialog As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = IO.Path.GetFileName(txtDosya.Text)}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = Dialog.FileName
            End Using
        End Sub

        Private Sub btnAktar_Click(sender As Object, e As EventArgs) Handles btnAktar.Click
            Try
                ' A pivot grid is checked first, and anything else is treated as a column view.
                If TypeOf Hedef Is DevExpress.XtraPivotGrid.PivotGridControl Then
                    CType(Hedef, DevExpress.XtraPivotGrid.PivotGridControl).ExportToXlsx(txtDosya.Text)
                Else
                    CType(Hedef, DevExpress.XtraGrid.Views.Base.ColumnView).ExportToXlsx(txtDosya.Text)
                End If
                Msg.Mesaj("Dışa Aktarıldı: " & txtDosya.Text)
                ' The window closes with OK only after the export succeeds. On an error it stays
                ' open, so the path can be changed and the export tried again.
                DialogResult = DialogResult.OK
                Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

    End Class

End Namespace
