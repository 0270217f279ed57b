Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports ObredexCommon

Namespace Global.ObredexForms

    ''' <summary>The print designs of a module; the chosen one is shown in a print preview, from which it can be printed.
    ''' The finance group list prints the group's lines with their total.</summary>
    Public Class FrmListDizaynTip
        Inherits Form

        Private ReadOnly Modul As Design.Moduller
        Private ReadOnly Id As String
        Friend WithEvents lstDizayn As New ListBox With {.Dock = DockStyle.Fill}
        Friend WithEvents btnOnizle As New Button With {.Text = "Önizle", .Dock = DockStyle.Bottom, .Height = 30}
        ''' <summary>The lines the chosen design prints.</summary>
        Friend Satirlar As DataTable
        ''' <summary>
        ''' The preview window. It is shown modeless, so this list stays usable while it is open.
        ''' </summary>
        Friend Onizleme As Form
        Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
        ''' <summary>
        ''' The index of the next row of Satirlar to draw. It carries over from one page to the next
        ''' and is reset before each printing, so a second print or the bitmap preview starts again
        ''' at the first row.
        ''' </summary>
        Private Yazilan As Integer

        Public Sub New(modul As Design.Moduller, id As String, s1 As String, s2 As String)
            Me.Modul = modul
            Me.Id = id
            Text = "Dizayn Seçimi"
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(320, 200)
            ' Only the finance list module adds a design. For any other module the list stays
            ' empty, and btnOnizle does nothing.
            If modul = Design.Moduller.FinansBorcAlacakListesi Then lstDizayn.Items.Add("Finans Borç Alacak Listesi")
            If lstDizayn.Items.Count > 0 Then lstDizayn.SelectedIndex = 0
            Controls.Add(lstDizayn)
            Controls.Add(btnOnizle)
        End Sub

        Private Sub btnOnizle_Click(sender As Object, e As EventArgs) Handles btnOnizle.Click, lstDizayn.DoubleClick
            Try
                If lstDizayn.SelectedIndex < 0 Then Exit Sub
                ' The rows are reloaded on each preview, so the printout shows the table as it is
                ' now.
                Satirlar = New DataTable
                Using Baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString),
                      Komut As New SqlCommand("SELECT FINPLNVADETAR, FINPLNKARTKODU, FINPLNKARTUNVAN, FINPLNACIKLAMA, FINPLNTUTAR, FINPLNDDOVIZKODU FROM " & Islemler.SirketName & "..FINPLN WITH(NOLOCK) WHERE FINPLNTOPID=@Id ORDER BY FINPLNVADETAR, FINPLNID", Baglanti)
                    ' Val turns the id text into a number; text that doesn't begin with digits
                    ' gives 0.
                    Komut.Parameters.AddWithValue("@Id", Val(Id))
                    Dim Adaptor As New SqlDataAdapter(Komut)
                    Adaptor.Fill(Satirlar)
                End Using
                Dim Belge As New PrintDocument With {.DocumentName = CStr(lstDizayn.SelectedItem)}
                ' BeginPrint resets the row counter, so both the preview's layout pass and a later
                ' print start from the first row.
                AddHandler Belge.BeginPrint, Sub() Yazilan = 0
                AddHandler Belge.PrintPage, AddressOf SayfaYaz
                If PrinterSettings.InstalledPrinters.Count > 0 Then
                    Onizleme = New PrintPreviewDialog With {.Document = Belge, .Width = 900, .Height = 700}
                Else
                    Onizleme = SayfaOnizleme(Belge)
                End If
                Onizleme.Show(Me)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>The pages drawn on A4 sheets and shown one under another, for a machine without a printer (whose
        ''' print preview cannot lay out pages).</summary>
        Private Function SayfaOnizleme(belge As PrintDocument) As Form
            Dim Pencere As New Form With {.Text = "Baskı Önizleme - " & belge.DocumentName, .Width = 900, .Height = 700, .StartPosition = FormStartPosition.CenterScreen}
            Dim Sayfalar As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            ' An A4 sheet at one pixel per hundredth of an inch. The margin box leaves one inch on
            ' each side: 827-200=627 wide and 1169-200=969 high.
            Dim Kagit As New Rectangle(0, 0, 827, 1169)
            Dim Sayfa As PrintPageEventArgs
            ' BeginPrint is not raised on this path, so the counter is reset here.
            Yazilan = 0
            ' One bitmap is drawn per page. SayfaYaz sets HasMorePages while rows remain, and the
            ' loop ends once it is cleared. An empty table still gives one page, with the headings
            ' and a zero total.
            Do
                Dim Resim As New Bitmap(Kagit.Width, Kagit.Height)
                Using g = Graphics.FromImage(Resim)
                    g.Clear(Color.White)
                    Sayfa = New PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), Kagit, Nothing)
                    SayfaYaz(belge, Sayfa)
                End Using
                Sayfalar.Controls.Add(New PictureBox With {.Image = Resim, .Size = Resim.Size, .Margin = New Padding(10)})
            Loop While Sayfa.HasMorePages
            Pencere.Controls.Add(Sayfalar)
            Return Pencere
        End Function

        ''' <summary>
        ''' Draws one page: the title, the headings, then rows from Yazilan until the table ends or
        ''' Y reaches 40 units above the bottom margin.
        ''' </summary>
        Private Sub SayfaYaz(sender As Object, e As PrintPageEventArgs)
            Dim Yazi As New Font("Arial", 9)
            Dim Kalin As New Font("Arial", 9, FontStyle.Bold)
            Dim Sol = e.MarginBounds.Left
            Dim Y As Single = e.MarginBounds.Top
            ' The left offsets of the six columns from the margin. Each value cell is clipped to
            ' the gap up to the next offset, and the last one (currency) gets 60.
            Dim Sutunlar = {0, 80, 180, 380, 560, 650}
            e.Graphics.DrawString(CStr(lstDizayn.SelectedItem) & " - " & Id, New Font("Arial", 12, FontStyle.Bold), Brushes.Black, Sol, Y)
            Y += 30
            Dim Basliklar = {"Vade", "Kart Kodu", "Ünvan", "Açıklama", "Tutar", "Döviz"}
            For i = 0 To Basliklar.Length - 1
                e.Graphics.DrawString(Basliklar(i), Kalin, Brushes.Black, Sol + Sutunlar(i), Y)
            Next
            Y += 20
            While Yazilan < Satirlar.Rows.Count AndAlso Y < e.MarginBounds.Bottom - 40
                Dim Satir = Satirlar.Rows(Yazilan)
                ' Null dates and amounts print blank. Amounts use two decimals with the culture's
                ' grouping.
                Dim Degerler = {If(IsDBNull(Satir(0)), "", CDate(Satir(0)).ToString("dd.MM.yyyy")), Satir(1).ToString, Satir(2).ToString, Satir(3).ToString,
                                If(IsDBNull(Satir(4)), "", CDec(Satir(4)).ToString("n2")), Satir(5).ToString}
                For i = 0 To Degerler.Length - 1
                    e.Graphics.DrawString(Degerler(i), Yazi, Brushes.Black, New RectangleF(Sol + Sutunlar(i), Y, If(i < 5, Sutunlar(i + 1) - Sutunlar(i), 60), 18))
                Next
                Y += 18
                Yazilan += 1
            End While
            e.HasMorePages = Yazilan < Satirlar.Rows.Count
            If Not e.HasMorePages Then
                ' The total is summed over every row, not just this page's, with nulls counted as
                ' 0. It is drawn just below the last row, starting 60 units left of the amount
                ' column (x=500 from the margin).
                Dim Toplam = Satirlar.Rows.Cast(Of DataRow).Sum(Function(r) If(IsDBNull(r(4)), 0D, CDec(r(4))))
                e.Graphics.DrawString("Toplam: " & Toplam.ToString("n2"), Kalin, Brushes.Black, Sol + Sutunlar(4) - 60, Y + 6)
            End If
        End Sub

    End Class

End Namespace
