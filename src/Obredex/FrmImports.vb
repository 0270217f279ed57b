Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet

Namespace Global.ObredexForms

    ''' <summary>Adds the rows of a file (an Excel sheet, or tab-separated text) to a grid view's lines. The file's
    ''' first row names the columns, by the view's captions or field names.</summary>
    Public Class FrmImports
        Inherits DosyaPenceresi

        ''' <summary>
        ''' The view that the rows are added to. The file's header row is matched against its
        ''' columns.
        ''' </summary>
        Private ReadOnly View As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView, modul As ObredexCommon.Obredex.Enums.Moduller)
            MyBase.New("Dışarıdan Al", "Aktar")
            Me.View = view
        End Sub

        Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
            Using Dialog As New OpenFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx|Metin (*.txt)|*.txt"}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = Dialog.FileName
            End Using
        End Sub

        Private Sub btnAktar_Click(sender As Object, e As EventArgs) Handles btnAktar.Click
            Try
                ' The extension picks the reader: .xlsx in any case is read as a workbook, and
                ' anything else as tab-separated text. Both readers return rows as lists of cells,
                ' the first row being the header.
                Dim Satirlar = If(txtDosya.Text.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase), ExcelOku(txtDosya.Text), MetinOku(txtDosya.Text))
                ' An empty file adds nothing and shows no message.
                If Satirlar.Count = 0 Then Exit Sub
                ' Each header cell is trimmed and matched, ignoring case, to the first column
                ' whose caption or field name equals it. A header with no match gives Nothing, so
                ' that file column is skipped. For example, headers "Kod" and "Xyz" give {the
                ' column captioned Kod, Nothing}.
                Dim Sutunlar = Satirlar(0).Select(Function(Baslik) View.Columns.FirstOrDefault(
                    Function(c) String.Equals(c.Caption, CStr(Baslik).Trim, StringComparison.OrdinalIgnoreCase) OrElse
                                String.Equals(c.FieldName, CStr(Baslik).Trim, StringComparison.OrdinalIgnoreCase))).ToList()
                ' Each data row becomes a new row of the view, and its cells are written to the
                ' focused row, which AddNewRow has just made. Cells beyond the shorter of the row
                ' and the header are ignored, and empty or missing cells leave the column's
                ' default.
                For Each Satir In Satirlar.Skip(1)
                    View.AddNewRow()
                    For i = 0 To Math.Min(Satir.Count, Sutunlar.Count) - 1
                        If Sutunlar(i) IsNot Nothing AndAlso Satir(i) IsNot Nothing AndAlso CStr(Satir(i)) <> "" Then
                            View.SetRowCellValue(View.FocusedRowHandle, Sutunlar(i).FieldName, Satir(i))
                        End If
                    Next
                Next
                ' The count covers all of the file's data rows, including those whose cells
                ' matched no column.
                Msg.Mesaj((Satirlar.Count - 1) & " Satır Aktarıldı ...")
                Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Blank and whitespace-only lines are dropped, so the first non-blank line is the header.
        ''' Each line is split on tabs into string cells.
        ''' </summary>
        Private Shared Function MetinOku(dosya As String) As List(Of List(Of Object))
            Return IO.File.ReadAllLines(dosya).Where(Function(l) l.Trim <> "").
                Select(Function(l) l.Split(ControlChars.Tab).Cast(Of Object).ToList()).ToList()
        End Function

        ''' <summary>The first sheet's rows; text cells as text, number cells as numbers.</summary>
        Private Shared Function ExcelOku(dosya As String) As List(Of List(Of Object))
            Dim Sonuc As New List(Of List(Of Object))
            Using Belge = SpreadsheetDocument.Open(dosya, False)
                Dim Kitap = Belge.WorkbookPart
                ' The shared strings are read once into a list indexed by position. A workbook
                ' with no shared string table leaves Nothing here.
                Dim Metinler = Kitap.SharedStringTablePart?.SharedStringTable.Elements(Of SharedStringItem)().Select(Function(s) s.InnerText).ToList()
                ' Only the first worksheet part in the package is read.
                Dim Sayfa = Kitap.WorksheetParts.First().Worksheet
                For Each Satir In Sayfa.Descendants(Of Row)()
                    Dim Degerler As New List(Of Object)
                    For Each Hucre In Satir.Elements(Of Cell)()
                        ' Empty cells are left out of the file, so the cell's column index is used
                        ' to pad the row with Nothing up to that column. A row holding only A1 and
                        ' C1 gives {A1, Nothing, C1}. A cell with no reference gets -1 and is
                        ' simply appended.
                        Dim Sira = SutunSirasi(Hucre.CellReference?.Value)
                        While Sira >= 0 AndAlso Degerler.Count < Sira
                            Degerler.Add(Nothing)
                        End While
                        ' A cell with no data type is read as a number.
                        Dim Tip = If(Hucre.DataType Is Nothing, CellValues.Number, Hucre.DataType.Value)
                        If Tip = CellValues.SharedString Then
                            Degerler.Add(Metinler(Integer.Parse(Hucre.CellValue.Text)))
                        ElseIf Tip = CellValues.InlineString Then
                            Degerler.Add(Hucre.InlineString.InnerText)
                        ElseIf Tip = CellValues.Number AndAlso Hucre.CellValue IsNot Nothing Then
                            ' The number text is parsed in the invariant culture with float style,
                            ' so "1.5E3" gives 1500 whatever the user's locale.
                            Degerler.Add(Decimal.Parse(Hucre.CellValue.Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture))
                        Else
                            ' Other types, such as booleans and formula strings, keep their raw
                            ' text, and a cell with no value gives Nothing.
                            Degerler.Add(Hucre.CellValue?.Text)
                        End If
                    Next
                    Sonuc.Add(Degerler)
                Next
            End Using
            Return Sonuc
        End Function

        ''' <summary>
        ''' Turns the letters of a cell reference into a zero-based column index, in base 26 with
        ''' A=1. "C5" gives 3-1=2, and "AB12" gives 1*26+2-1=27. An empty or missing reference gives
        ''' -1.
        ''' </summary>
        Private Shared Function SutunSirasi(hucre As String) As Integer
            If String.IsNullOrEmpty(hucre) Then Return -1
            Dim Sira = 0
            For Each Harf In hucre.TakeWhile(Function(c) Char.IsLetter(c))
                Sira = Sira * 26 + (AscW(Char.ToUpperInvariant(Harf)) - AscW("A"c) + 1)
            Next
            Return Sira - 1
        End Function

    End Class

End Namespace
