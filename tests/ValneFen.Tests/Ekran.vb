''' <summary>What the tests share: the session as the start fills it, the database, and the answers to modal dialogs.</summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ekran

    ''' <summary>Fills the session from the settings as the start does.</summary>
    Public Sub Baslat()
        ValneFen.Program.AyarlariYukle()
        ' scripts/services.sh may run the SQL Server stand-in on another port (VALNEFEN_SQLPORT).
        Dim Port = Environment.GetEnvironmentVariable("VALNEFEN_SQLPORT")
        If Not String.IsNullOrEmpty(Port) Then
            Dim Baglanti = ObredexCommon.Islemler.Command.Connection
            Baglanti.ConnectionString = Baglanti.ConnectionString.Replace("127.0.0.1,1433", "127.0.0.1," & Port)
        End If
    End Sub

    ''' <summary>Points a screen's own connection at a port where no server listens, as when the database is unreachable.</summary>
    Public Sub BaglantiyiKes(ekran As Form)
        Dim Alan = ekran.GetType().GetField("Baglan", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim Baglanti = CType(Alan.GetValue(ekran), SqlConnection)
        Baglanti.ConnectionString = Text.RegularExpressions.Regex.Replace(Baglanti.ConnectionString, "127\.0\.0\.1,\d+", "127.0.0.1,1") & ";Connect Timeout=1"
    End Sub

    ''' <summary>Lets the form's pending events run.</summary>
    Public Sub Bekle(Optional ms As Integer = 50)
        Dim Son = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < Son
    End Sub

    Public Function AcikForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).LastOrDefault()
    End Function

    Friend ReadOnly BekleyenYanitlar As New List(Of Timer)

    Public Sub HepsiniKapat()
        ' A dialog answer left waiting by a test must not answer the next test's dialogs.
        For Each Zamanlayici In BekleyenYanitlar
            Zamanlayici.Dispose()
        Next
        BekleyenYanitlar.Clear()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>Answers the next modal dialog with the given result; the returned list gets the dialog's
    ''' title and visible texts, so a test can see what it said.</summary>
    Public Function DialogYanitla(sonuc As DialogResult) As List(Of String)
        Dim Gorulen As New List(Of String)
        DialogBekle(sonuc,
            Sub(Dialog)
                Gorulen.Add(Dialog.Text)
                Gorulen.AddRange(MetinleriTopla(Dialog))
            End Sub)
        Return Gorulen
    End Function

    ''' <summary>Answers the modal dialogs that come one after another, each with the next result; the returned list
    ''' gets each one's message: a message box's text, another dialog's title.</summary>
    Public Function MesajlariYanitla(ParamArray sonuclar As DialogResult()) As List(Of String)
        Dim Mesajlar As New List(Of String)
        For Each Sonuc In sonuclar
            DialogBekle(Sonuc, Sub(Dialog) Mesajlar.Add(If(MesajMetni(Dialog), Dialog.Text)))
        Next
        Return Mesajlar
    End Function

    ''' <summary>Shows the next modal dialog to the action, then answers it with the result.</summary>
    Private Sub DialogBekle(sonuc As DialogResult, gorunce As Action(Of Form))
        Dim Zamanlayici As New Timer With {.Interval = 100}
        BekleyenYanitlar.Add(Zamanlayici)
        AddHandler Zamanlayici.Tick,
            Sub()
                Dim Dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                ' A dialog already answered by an earlier call is left to close, so calls made one after another
                ' answer dialogs that come one after another.
                If Dialog Is Nothing OrElse Dialog.DialogResult <> DialogResult.None Then Return
                Zamanlayici.Stop()
                gorunce(Dialog)
                Dialog.DialogResult = sonuc
            End Sub
        Zamanlayici.Start()
    End Sub

    ''' <summary>Runs the action on the next modal form of type T (a picker or a screen shown with ShowDialog).</summary>
    Public Sub Modalda(Of T As Form)(eylem As Action(Of T))
        Dim Zamanlayici As New Timer With {.Interval = 100}
        BekleyenYanitlar.Add(Zamanlayici)
        AddHandler Zamanlayici.Tick,
            Sub()
                Dim Dialog = Application.OpenForms.OfType(Of T).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If Dialog Is Nothing Then Return
                Zamanlayici.Stop()
                eylem(Dialog)
            End Sub
        Zamanlayici.Start()
    End Sub

    ''' <summary>A message box's text; Nothing for other controls.</summary>
    Private Function MesajMetni(c As Control) As String
        Dim Alan = c.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(Alan Is Nothing, Nothing, CStr(Alan.GetValue(c)))
    End Function

    Private Function MetinleriTopla(c As Control) As IEnumerable(Of String)
        Dim Metinler As New List(Of String)
        Dim Mesaj = MesajMetni(c)
        If Mesaj IsNot Nothing Then Metinler.Add(Mesaj)
        For Each Alt As Control In c.Controls
            If Not String.IsNullOrEmpty(Alt.Text) Then Metinler.Add(Alt.Text)
            Metinler.AddRange(MetinleriTopla(Alt))
        Next
        Return Metinler
    End Function

    ''' <summary>Runs SQL on the company database with the values as parameters @p0, @p1, ...</summary>
    Public Function Calistir(sql As String, ParamArray degerler As Object()) As Object
        Using Baglanti As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            Baglanti.Open()
            Using Komut As New SqlCommand(sql, Baglanti)
                For i = 0 To degerler.Length - 1
                    Komut.Parameters.AddWithValue("@p" & i, If(degerler(i), DBNull.Value))
                Next
                Return Komut.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Opens a screen from the main window's entry, as a user does.</summary>
    Public Function AnaMenudenAc(Of T As Form)(giris As String, Optional ms As Integer = 50) As T
        Dim Ana As New ValneFen.FrmAnaMenu
        Ana.Show()
        Ana.Controls(0).Controls.OfType(Of Button).First(Function(b) b.Text = giris).PerformClick()
        Bekle(ms)
        Return AcikForm(Of T)()
    End Function

    ''' <summary>Puts a movement on a bank account: gc 1 in, 2 out; the foreign currency amount beside the TL one.</summary>
    Public Sub BankaHareketi(hesap As String, tarih As Date, gc As Integer, tutar As Decimal, dovizTutar As Decimal)
        Calistir("INSERT INTO BANKAHAR (BANHARHESKOD, BANHARTAR, BANHARGCFLAG, BANHARTUTAR, BANHARDOVTUTAR) VALUES (@p0, @p1, @p2, @p3, @p4)",
                 hesap, tarih, gc, tutar, dovizTutar)
    End Sub

    ''' <summary>Presses a key on the form as the keyboard does.</summary>
    Public Sub Tus(form As Form, tus As Keys)
        Dim Metot = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Metot.Invoke(form, {New KeyEventArgs(tus)})
        Bekle()
    End Sub

    ''' <summary>Drops down a date box's calendar with its button and picks the day in it, as a click on the day does.</summary>
    Public Sub TakvimdenSec(kutu As DevExpress.XtraEditors.DateEdit, gun As Date)
        kutu.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of Button)()).First().PerformClick()
        Dim Gizli = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Acilir = GetType(DevExpress.XtraEditors.DateEdit).GetField("drop", Gizli).GetValue(kutu)
        Dim Takvim = CType(Acilir.GetType().GetField("Calendar", Gizli).GetValue(Acilir), MonthCalendar)
        Takvim.SetDate(gun)
        GetType(MonthCalendar).GetMethod("OnDateSelected", Gizli).Invoke(Takvim, {New DateRangeEventArgs(gun, gun)})
    End Sub

    ''' <summary>Gives the next export dialog shown with ShowDialog the file and presses its Dışa Ver button,
    ''' answering the message after it.</summary>
    Public Sub DisaVerYanitla(dosya As String)
        Modalda(Of ObredexForms.FrmExport)(
            Sub(Dialog)
                Dialog.txtDosya.Text = dosya
                DialogYanitla(DialogResult.OK)
                Dialog.btnAktar.PerformClick()
            End Sub)
    End Sub

    ''' <summary>The cell texts of each row of an .xlsx file's first sheet; the file is deleted after reading.</summary>
    Public Function XlsxSatirlari(dosya As String) As List(Of String())
        Using Belge = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(dosya, False)
            XlsxSatirlari = Belge.WorkbookPart.WorksheetParts.First().Worksheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Row)().
                Select(Function(r) r.Elements(Of DocumentFormat.OpenXml.Spreadsheet.Cell)().Select(Function(c) c.InnerText).ToArray()).ToList()
        End Using
        IO.File.Delete(dosya)
    End Function

    ''' <summary>A new file name for an export in the temporary folder.</summary>
    Public Function GeciciXlsx() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "valnefen-" & Guid.NewGuid.ToString("N") & ".xlsx")
    End Function

    ''' <summary>The DataGridView that a grid control shows its view in.</summary>
    Public Function Tablo(grid As DevExpress.XtraGrid.GridControl) As DataGridView
        Return grid.Controls.OfType(Of DataGridView).Single()
    End Function

End Module
