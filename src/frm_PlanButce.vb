' Keeps a per-account budget in TF_BUTCE and reports on it against ledger movements. The form has
' three tabs: an entry tab for the plan rows, a budget report that compares planned amounts with
' movements in a date range, and an income/expense list of movements. Account codes and names come
' from MUHHESAP and movements from MUHHAR, both reached through the Islemler.SirketName database
' prefix. selectedPlanId holds the focused grid row's ID and decides how a save writes, and every
' write reloads the plan grid. A single toolbar serves all tabs: UpdateToolbarState shows items by
' tab, and each bar item forwards to the matching button handler.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpreadsheet
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Drawing
Imports System.Windows.Forms
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data
Imports DevExpress.Utils.Menu

Public Class frm_PlanButce
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Separate connection built from the shared command's connection string. It is used for the
    ''' writes and the paste lookups, opened on demand and closed after each operation. Grid reads
    ''' go through Islemler.Command instead.
    ''' </summary>
    Private Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    
    ' Bütçe state management
    Private selectedPlanId As Integer = 0

    ''' <summary>
    ''' The handlers are attached after InitializeComponent, so the tab control and the form exist
    ''' when they are wired.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler TabControlMain.SelectedPageChanged, AddressOf TabControlMain_SelectedPageChanged
        AddHandler Me.SizeChanged, AddressOf frm_PlanButce_SizeChanged
    End Sub

    Private Sub frm_PlanButce_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Set initial dates
            Dim ayBasi = New Date(Date.Now.Year, Date.Now.Month, 1)
            ' Both date ranges default to the first day of the current month through today.
            dtBaslangicRapor.EditValue = ayBasi
            dtBitisRapor.EditValue = Date.Now

            dtBaslangicGG.EditValue = ayBasi
            dtBitisGG.EditValue = Date.Now
            
            ' Load data
            LoadSluHesap()
            LoadButcePlan()

            ' Initial report view setup
            rgRaporSeviye.EditValue = 15 ' Default to Detail
            ' Called here so the toolbar matches the selected tab before any page change has fired
            ' SelectedPageChanged.
            UpdateToolbarState()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#Region "   1. Plan Tab (Bütçe Yönetimi)"
    
    ''' <summary>
    ''' Fills the account lookup. Display and value member are both the code, so sluHesap.EditValue
    ''' is the code string that the save writes. StartsWith filtering lets typing a code prefix
    ''' narrow the list.
    ''' </summary>
    Private Sub LoadSluHesap()
        Try
            Dim dt As New DataTable
            Dim strSQL = "SELECT MUHKOD AS HESAPKODU, MUHADI1 AS HESAPADI FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK) ORDER BY MUHKOD"
            Using da As New SqlDataAdapter(strSQL, Baglan)
                da.Fill(dt)
            End Using
            sluHesap.Properties.DataSource = dt
            sluHesap.Properties.DisplayMember = "HESAPKODU"
            sluHesap.Properties.ValueMember = "HESAPKODU"
            sluHesap.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads plan rows for the entry grid. A row takes the current MUHHESAP name when the code is
    ''' still found there and otherwise falls back to the name stored in TF_BUTCE. Errors are shown
    ''' as a message here, not through Msg.Hata.
    ''' </summary>
    Private Sub LoadButcePlan()
        Try
            ' ID'yi de dahil ettik çünkü Grid'de Edit/Delete işlemleri için lazım olacak
            Islemler.Command.CommandText = "SELECT B.ID, B.HESAPKODU, COALESCE(H.MUHADI1, B.HESAPADI) AS HESAPADI, B.BUTCE_TUTARI FROM TF_BUTCE B " & _
                                           "LEFT JOIN " & Islemler.SirketName & "..MUHHESAP H WITH(NOLOCK) ON H.MUHKOD=B.HESAPKODU " & _
                                           "ORDER BY B.HESAPKODU"
            DataFill.View(Islemler.Command, GridButcePlan)
            gvButcePlan.BestFitColumns()
        Catch ex As Exception
            Msg.Mesaj("Bütçe planları yüklenirken hata oluştu: " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row into the editors and keeps its ID. With no usable row (negative
    ''' handle or null ID) the fields are cleared, so the next save takes the insert path.
    ''' </summary>
    Private Sub gvButcePlan_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvButcePlan.FocusedRowChanged
        Try
            If gvButcePlan.FocusedRowHandle < 0 Then
                ClearPlanFields()
                Return
            End If

            Dim id = gvButcePlan.GetFocusedRowCellValue("ID")
            If id IsNot DBNull.Value AndAlso id IsNot Nothing Then
                selectedPlanId = CInt(id)
                sluHesap.EditValue = gvButcePlan.GetFocusedRowCellValue("HESAPKODU")
                ' A DBNull amount turns into an empty string here, and the save reads empty text
                ' as 0.
                txtMiktar.Text = gvButcePlan.GetFocusedRowCellValue("BUTCE_TUTARI").ToString()
            Else
                ClearPlanFields()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause; it is reached through barYeni_ItemClick, as are the other button
    ''' handlers below.
    ''' </summary>
    Private Sub btnPlanYeni_Click(sender As Object, e As EventArgs)
        ClearPlanFields()
        sluHesap.Focus()
    End Sub

    ''' <summary>
    ''' Setting the ID back to 0 switches the next save to the insert-or-update-by-code path.
    ''' </summary>
    Private Sub ClearPlanFields()
        selectedPlanId = 0
        sluHesap.EditValue = Nothing
        txtMiktar.Text = "0"
    End Sub

    Private Sub btnPlanKaydet_Click(sender As Object, e As EventArgs)
        Try
            Dim hesapKodu = sluHesap.EditValue
            ' Empty text becomes 0. Other non-numeric text makes CDec throw under the current
            ' culture, and the catch shows the error without writing anything.
            Dim butceTutari As Decimal = If(String.IsNullOrEmpty(txtMiktar.Text), 0D, CDec(txtMiktar.Text))

            If hesapKodu Is Nothing OrElse hesapKodu Is DBNull.Value Then
                Msg.Mesaj("Hesap seçilmelidir!", True)
                sluHesap.Focus()
                Return
            End If

            ' Hesap adını seçili koda göre listeden al
            Dim hesapAdi As String = ""
            ' The name is looked up among the rows the account lookup already holds. If the code
            ' is not among them, an empty name is written.
            Dim rowView As DataRowView = DirectCast(sluHesap.Properties.GetRowByKeyValue(hesapKodu), DataRowView)
            If rowView IsNot Nothing Then hesapAdi = rowView("HESAPADI").ToString()

            ' The shared connection is opened only if closed and is closed again after the write,
            ' also when an exception is thrown.
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()

            ' An ID of 0 means no grid row is loaded, so the save inserts, or updates the row the
            ' account already has, as the paste does. Any other value updates that row by ID, and
            ' the account code may be changed too.
            If selectedPlanId = 0 Then
                ' INSERT
                Using cmdUpdate As New SqlCommand("IF EXISTS (SELECT 1 FROM TF_BUTCE WHERE HESAPKODU=@KOD) " & _
                                                  "UPDATE TF_BUTCE SET BUTCE_TUTARI=@TUTAR, HESAPADI=@ADI WHERE HESAPKODU=@KOD " & _
                                                  "ELSE INSERT INTO TF_BUTCE (HESAPKODU, HESAPADI, BUTCE_TUTARI) VALUES (@KOD, @ADI, @TUTAR)", Baglan)
                    cmdUpdate.Parameters.AddWithValue("@KOD", hesapKodu)
                    cmdUpdate.Parameters.AddWithValue("@ADI", hesapAdi)
                    cmdUpdate.Parameters.AddWithValue("@TUTAR", butceTutari)
                    ' With an existing row for the code, only its amount and name change, so a new
                    ' entry for an already budgeted account updates that row instead of adding a
                    ' second one.
                    cmdUpdate.ExecuteNonQuery()
                End Using
                Msg.Mesaj("Bütçe kaydı başarıyla eklendi.")
            Else
                ' UPDATE
                Using cmdUpdate As New SqlCommand("UPDATE TF_BUTCE SET HESAPKODU=@KOD, HESAPADI=@ADI, BUTCE_TUTARI=@TUTAR WHERE ID=@ID", Baglan)
                    cmdUpdate.Parameters.AddWithValue("@KOD", hesapKodu)
                    cmdUpdate.Parameters.AddWithValue("@ADI", hesapAdi)
                    cmdUpdate.Parameters.AddWithValue("@TUTAR", butceTutari)
                    cmdUpdate.Parameters.AddWithValue("@ID", selectedPlanId)
                    ' Updates the row by ID. If the code is changed to one that another row
                    ' already holds, both rows keep that code.
                    cmdUpdate.ExecuteNonQuery()
                End Using
                Msg.Mesaj("Bütçe kaydı güncellendi.")
            End If
            
            ' Closes before the reload, since the reload reads through Islemler.Command rather
            ' than Baglan.
            Baglan.Close()
            LoadButcePlan()
            
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnPlanSil_Click(sender As Object, e As EventArgs)
        Try
            ' Does nothing without a loaded row, so there is no prompt and no message.
            If selectedPlanId = 0 Then Return

            If Msg.Sor("Seçili bütçe kaydını silmek istediğinize emin misiniz?") = DialogResult.OK Then
                If Baglan.State = ConnectionState.Closed Then Baglan.Open()
                Using cmdDelete As New SqlCommand("DELETE FROM TF_BUTCE WHERE ID=@ID", Baglan)
                    cmdDelete.Parameters.AddWithValue("@ID", selectedPlanId)
                    cmdDelete.ExecuteNonQuery()
                End Using
                Baglan.Close()
                
                Msg.Mesaj("Kayıt başarıyla silindi.")
                ' Clearing resets the ID, so a later save cannot target the deleted row.
                ClearPlanFields()
                LoadButcePlan()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes every TF_BUTCE row regardless of the selection, after one confirmation.
    ''' </summary>
    Private Sub btnTumunuSil_Click(sender As Object, e As EventArgs)
        Try
            If Msg.Sor("TÜM bütçe kayıtlarını silmek istediğinize emin misiniz? Bu işlem geri alınamaz!", True) = DialogResult.OK Then
                If Baglan.State = ConnectionState.Closed Then Baglan.Open()
                Using cmdDelete As New SqlCommand("DELETE FROM TF_BUTCE", Baglan)
                    cmdDelete.ExecuteNonQuery()
                End Using
                Baglan.Close()
                
                Msg.Mesaj("Tüm bütçe kayıtları temizlendi.")
                ClearPlanFields()
                LoadButcePlan()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Imports budget rows from tab-separated clipboard text, one row per line. Each line is
    ''' written on its own with no surrounding transaction.
    ''' </summary>
    Private Sub btnYapistir_Click(sender As Object, e As EventArgs)
        Try
            Dim data As IDataObject = Clipboard.GetDataObject()
            If data.GetDataPresent(DataFormats.Text) Then
                Dim panoMetni As String = CStr(data.GetData(DataFormats.Text))
                ' Splitting on the environment's newline and dropping empty entries skips blank
                ' lines, including the trailing one a spreadsheet copy usually ends with.
                Dim lines() As String = panoMetni.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

                If lines.Length = 0 Then
                    Msg.Mesaj("Yapıştırılacak veri bulunamadı.", True)
                    Return
                End If

                If Baglan.State = ConnectionState.Closed Then Baglan.Open()
                Dim count As Integer = 0

                For Each line As String In lines
                    ' Excel'den 2-3 sütunlu kopya: Kod [Adı opsiyonel] Tutar (sekme ile ayrılmalı)
                    Dim parts() As String = line.Split(New String() {vbTab}, StringSplitOptions.None)
                    ' Lines with fewer than two cells are skipped without counting.
                    If parts.Length >= 2 Then
                        Dim hesapKodu As String = parts(0).Trim()
                        Dim hesapAdi As String = ""
                        Dim butceTutariStr As String = ""

                        ' The second cell of a three-column line is never read, and cells after
                        ' the third are ignored.
                        If parts.Length >= 3 Then
                            ' 3 sütun varsa Tutar üçüncü sütundadır
                            butceTutariStr = parts(2).Trim()
                        Else
                            butceTutariStr = parts(1).Trim()
                        End If
                        
                        ' Rakam parsing'i (Virgül ve nokta Türkçe standardına göre)
                        butceTutariStr = butceTutariStr.Replace(".", "").Replace(",", ".")
                        ' Every dot is dropped as a thousands separator and each comma becomes the
                        ' decimal point: "1.234,56" becomes "1234.56", then 1234.56.
                        Dim butceTutari As Decimal = 0D

                        ' Lines whose amount does not parse are skipped and not counted.
                        If Decimal.TryParse(butceTutariStr, NumberStyles.Any, CultureInfo.InvariantCulture, butceTutari) Then
                            
                            ' Adı her zaman MUHHESAP'tan çek, Excel'deki Adı dikkate alınmıyor
                            Using cmdGetName As New SqlCommand("SELECT TOP 1 MUHADI1 FROM " & Islemler.SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD=@KOD", Baglan)
                                cmdGetName.Parameters.AddWithValue("@KOD", hesapKodu)
                                Dim obj As Object = cmdGetName.ExecuteScalar()
                                ' Codes missing from MUHHESAP are skipped, so only known accounts
                                ' reach TF_BUTCE, always with their MUHHESAP name.
                                If obj Is Nothing OrElse obj Is DBNull.Value Then
                                    Continue For ' MUHHESAP'ta bulunmayan veri atlanır
                                Else
                                    hesapAdi = obj.ToString()
                                End If
                            End Using

                            ' Kod varsa güncelle, yoksa ekle
                            Using cmdUpdate As New SqlCommand("IF EXISTS (SELECT 1 FROM TF_BUTCE WHERE HESAPKODU=@KOD) " & _
                                                              "UPDATE TF_BUTCE SET BUTCE_TUTARI=@TUTAR, HESAPADI=@ADI WHERE HESAPKODU=@KOD " & _
                                                              "ELSE INSERT INTO TF_BUTCE (HESAPKODU, HESAPADI, BUTCE_TUTARI) VALUES (@KOD, @ADI, @TUTAR)", Baglan)
                                cmdUpdate.Parameters.AddWithValue("@KOD", hesapKodu)
                                cmdUpdate.Parameters.AddWithValue("@ADI", hesapAdi)
                                cmdUpdate.Parameters.AddWithValue("@TUTAR", butceTutari)
                                cmdUpdate.ExecuteNonQuery()
                            End Using
                            ' Counts only lines that were actually written.
                            count += 1
                        End If
                    End If
                Next
                
                Baglan.Close()
                Msg.Mesaj(count & " adet kayıt başarıyla yapıştırıldı/güncellendi.")
                LoadButcePlan()
            Else
                Msg.Mesaj("Pano (Clipboard) içerisinde uygun metin verisi bulunamadı.", True)
            End If
        Catch ex As Exception
            ' If a line fails partway through, rows written before it stay written and the success
            ' count is not shown.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub lblYardim_Click(sender As Object, e As EventArgs)
        Dim yardimMesaji As String = "Excel'den Bütçe Planı Yapıştırma Talimatı:" & vbCrLf & vbCrLf & _
                                     "1. Excel'de şu 3 sütunu seçip kopyalayın:" & vbCrLf & _
                                     "   - Hesap Kodu (Örn: 770.01.001)" & vbCrLf & _
                                     "   - Hesap Adı (isteğe bağlı; MUHHESAP'tan güncellenir)" & vbCrLf & _
                                     "   - Bütçe Tutarı" & vbCrLf & vbCrLf & _
                                     "2. Programda 'Yapıştır' butonuna tıklayın." & vbCrLf & vbCrLf & _
                                     "Not: Yalnızca MUHHESAP'ta bulunan kodlar aktarılır; hesap adı ana hesap planından alınır. Binlik ayraçlar ve virgüller otomatik temizlenir."
        ' Only shows instructions; nothing is read or written.
        MsgBox(yardimMesaji, MsgBoxStyle.Information, "Yapıştırma Yardımı")
    End Sub

    ' REPORTING
    Private Sub btnRaporla_Click(sender As Object, e As EventArgs)
        PrepareReport()
    End Sub

    ''' <summary>
    ''' Builds the budget-versus-actual query and shows it in GridRapor. The level picks a code
    ''' prefix length: 3 and 6 group by that many characters, and any other value is treated as 15.
    ''' </summary>
    Private Sub PrepareReport()
        Try
            ' Levels of 15 or more give the detail branch. Any other value below 15 except 3 and
            ' 6, including 0 from an empty selection, groups by LEFT(code, 15).
            Dim seviyeValue = CInt(rgRaporSeviye.EditValue)
            ' Seviye bazlı GROUP BY için karakter sayısı: 3 => 3 hane, 6 => 6 hane, 15 => Tam detay
            Dim hanesayisi As Integer = 15 ' Default detail
            If seviyeValue = 3 Then hanesayisi = 3
            If seviyeValue = 6 Then hanesayisi = 6

            ' The dates go into the SQL as yyyyMMdd text and are compared with MUHHARTAR through
            ' BETWEEN, so both end days are included.
            Dim tarihStart = CDate(dtBaslangicRapor.EditValue).ToString("yyyyMMdd")
            Dim tarihEnd = CDate(dtBitisRapor.EditValue).ToString("yyyyMMdd")

            ' Each budget row collects movements on its own code and on any code that starts with
            ' it followed by a space. Movements covered by a more specific budgeted code are left
            ' out, so each movement counts under the most specific budgeted code only. Example:
            ' with budgets "770" and "770 01", a movement on "770 01 001" counts under "770 01"
            ' alone. Type 1 movements add and others subtract. The result is negated when the
            ' code, with spaces removed, starts with 60, 64 or 67.
            Dim baseQuery As String = _
            "WITH BUTCE_SONUCLARI AS ( " & _
              "SELECT B.ID, RTRIM(B.HESAPKODU) AS HESAPKODU, " & _
              " COALESCE(H.MUHADI1, B.HESAPADI) AS HESAPADI, " & _
              " CONVERT(decimal(28,2), B.BUTCE_TUTARI) AS PLANLANAN, " & _
              " CONVERT(decimal(28,2),   " & _
              "   CASE WHEN LEFT(REPLACE(RTRIM(B.HESAPKODU), ' ', ''), 2) IN ('60','64','67') " & _
              "        THEN -ISNULL(A.BORC_EKSI_ALACAK, 0) " & _
              "        ELSE ISNULL(A.BORC_EKSI_ALACAK, 0) END) AS GERCEKLESEN " & _
              " FROM TF_BUTCE B " & _
              " LEFT JOIN " & Islemler.SirketName & "..MUHHESAP H WITH(NOLOCK) " & _
              "   ON RTRIM(H.MUHKOD) = RTRIM(B.HESAPKODU) " & _
              " OUTER APPLY (  " & _
              "  SELECT SUM(CASE WHEN M.MUHHARBATIPI = 1 " & _
              "                   THEN M.MUHHARTUTAR ELSE -M.MUHHARTUTAR END) AS BORC_EKSI_ALACAK " & _
              "   FROM " & Islemler.SirketName & "..MUHHAR M WITH(NOLOCK) " & _
              "   WHERE M.MUHHARTAR BETWEEN '" & tarihStart & "' AND '" & tarihEnd & "'" & _
              "     AND (RTRIM(M.MUHHARMUHKOD) = RTRIM(B.HESAPKODU) " & _
              "          OR RTRIM(M.MUHHARMUHKOD) LIKE RTRIM(B.HESAPKODU) + ' %') " & _
              "     AND NOT EXISTS ( " & _
              "      SELECT 1 FROM TF_BUTCE B2  " & _
              "       WHERE B2.ID <> B.ID  " & _
              "         AND RTRIM(B2.HESAPKODU) LIKE RTRIM(B.HESAPKODU) + ' %' " & _
              "         AND (RTRIM(M.MUHHARMUHKOD) = RTRIM(B2.HESAPKODU) " & _
              "              OR RTRIM(M.MUHHARMUHKOD) LIKE RTRIM(B2.HESAPKODU) + ' %')" & _
              "    )" & _
              ") A" & _
            ") "

            ' In detail, FARK is plan minus actual and ORAN is the actual as a percent of plan,
            ' with 0 for a zero plan. Example: planned 1000 and actual 250 give FARK 750 and ORAN
            ' 25.
            If seviyeValue >= 15 Then
                ' DETAIL VIEW (HEPSİ)
                Islemler.Command.CommandText = baseQuery & _
                    "SELECT HESAPKODU, HESAPADI, PLANLANAN, GERCEKLESEN, PLANLANAN - GERCEKLESEN AS FARK, " & _
                    "CASE WHEN PLANLANAN = 0 THEN 0 " & _
                    "     ELSE (GERCEKLESEN / NULLIF(PLANLANAN, 0)) * 100 END AS ORAN " & _
                    "FROM BUTCE_SONUCLARI ORDER BY HESAPKODU"
            Else
                ' GROUP BY LEFT(...) - FARKLI SEVİYE (3:STR1, 6:STR2)
                Islemler.Command.CommandText = baseQuery & _
                    "SELECT LEFT(S.HESAPKODU, " & hanesayisi & ") AS HESAPKODU, " & _
                    "COALESCE(MAX(HG.MUHADI1), MIN(S.HESAPADI)) AS HESAPADI, " & _
                    "SUM(S.PLANLANAN) AS PLANLANAN, " & _
                    "SUM(S.GERCEKLESEN) AS GERCEKLESEN, " & _
                    "SUM(S.PLANLANAN) - SUM(S.GERCEKLESEN) AS FARK, " & _
                    "CASE WHEN SUM(S.PLANLANAN) = 0 THEN 0 " & _
                    "     ELSE (SUM(S.GERCEKLESEN) / NULLIF(SUM(S.PLANLANAN), 0)) * 100 END AS ORAN " & _
                    "FROM BUTCE_SONUCLARI S " & _
                    "LEFT JOIN " & Islemler.SirketName & "..MUHHESAP HG WITH(NOLOCK)  " & _
                    "  ON RTRIM(HG.MUHKOD) = LEFT(S.HESAPKODU, " & hanesayisi & ") " & _
                    "GROUP BY LEFT(S.HESAPKODU, " & hanesayisi & ") " & _
                    "ORDER BY HESAPKODU"
            End If

            ' Prefix grouping counts spaces as characters, so at level 6 "770 01 001" falls under
            ' "770 01". The group name comes from the MUHHESAP account that exactly matches the
            ' prefix, otherwise from the smallest stored name in the group.
            DataFill.View(Islemler.Command, GridRapor)
            gvRapor.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the report grid as currently displayed, then opens the saved file with the program
    ''' associated with xlsx files.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs)
        Try
            Dim sfd As New SaveFileDialog
            sfd.Filter = "Excel Files (*.xlsx)|*.xlsx"
            sfd.FileName = "Butce_Raporu_" & Date.Now.ToString("yyyyMMdd_HHmm") & ".xlsx"
            If sfd.ShowDialog() = DialogResult.OK Then
                GridRapor.ExportToXlsx(sfd.FileName)
                Process.Start(sfd.FileName)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

#Region "   2. Gelir Gider Kayıtları"

    ''' <summary>
    ''' Lists per-code totals for movements whose code, with spaces removed, starts with 60 to 68 or
    ''' with 7. Codes starting with 60, 64 or 67 are labelled Gelir and type 1 subtracts; all others
    ''' are labelled Gider and type 1 adds. This is the same sign rule the budget report uses, so
    ''' the amounts line up with GERCEKLESEN.
    ''' </summary>
    Private Sub btnRaporlaGG_Click(sender As Object, e As EventArgs)
        Try
            Dim tarihStart = CDate(dtBaslangicGG.EditValue).ToString("yyyyMMdd")
            Dim tarihEnd = CDate(dtBitisGG.EditValue).ToString("yyyyMMdd")

            ' Muhasebe hesap planının 6 ve 7 gruplarını çeken ve borç/alacak farkını alan sorgu
            Islemler.Command.CommandText = "SELECT RTRIM(M.MUHHARMUHKOD) AS HESAPKODU, MAX(H.MUHADI1) AS HESAPADI, " & _
            "CASE WHEN LEFT(REPLACE(RTRIM(M.MUHHARMUHKOD), ' ', ''), 2) IN ('60','64','67') " & _
            "     THEN 'Gelir' ELSE 'Gider' END AS TIP, " & _
            "SUM(CASE WHEN LEFT(REPLACE(RTRIM(M.MUHHARMUHKOD), ' ', ''), 2) IN ('60','64','67') " & _
            "         THEN CASE WHEN M.MUHHARBATIPI = 1 THEN -M.MUHHARTUTAR ELSE M.MUHHARTUTAR END " & _
            "         ELSE CASE WHEN M.MUHHARBATIPI = 1 THEN M.MUHHARTUTAR ELSE -M.MUHHARTUTAR END END) AS TUTAR " & _
            "FROM " & Islemler.SirketName & "..MUHHAR M WITH(NOLOCK) " & _
            "LEFT JOIN " & Islemler.SirketName & "..MUHHESAP H WITH(NOLOCK)  " & _
            "  ON RTRIM(H.MUHKOD) = RTRIM(M.MUHHARMUHKOD) " & _
            "WHERE (LEFT(REPLACE(RTRIM(M.MUHHARMUHKOD), ' ', ''), 2) IN  " & _
            "       ('60','61','62','63','64','65','66','67','68') " & _
            "       OR LEFT(REPLACE(RTRIM(M.MUHHARMUHKOD), ' ', ''), 1) = '7') " & _
            "AND M.MUHHARTAR BETWEEN '" & tarihStart & "' AND '" & tarihEnd & "' " & _
            "GROUP BY RTRIM(M.MUHHARMUHKOD) ORDER BY HESAPKODU"
            
            ' MAX picks one name per code, and the name is null when the code has no MUHHESAP row.
            DataFill.View(Islemler.Command, GridGG)
            gvGG.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnExcelGG_Click(sender As Object, e As EventArgs)
        Try
            Dim sfd As New SaveFileDialog
            sfd.Filter = "Excel Files (*.xlsx)|*.xlsx"
            sfd.FileName = "Gelir_Gider_Raporu_" & Date.Now.ToString("yyyyMMdd_HHmm") & ".xlsx"
            If sfd.ShowDialog() = DialogResult.OK Then
                GridGG.ExportToXlsx(sfd.FileName)
                Process.Start(sfd.FileName)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Keeps the right panel about 380 px wide while the left panel stays at least 600 px. Example:
    ''' a split width of 1200 puts the splitter at 820, and 900 puts it at 600. Below an 800 px
    ''' client width the splitter is left as it is.
    ''' </summary>
    Private Sub frm_PlanButce_SizeChanged(sender As Object, e As EventArgs)
        If SplitContainerVeriGirisi Is Nothing OrElse Me.ClientSize.Width < 800 Then
            Return
        End If

        SplitContainerVeriGirisi.SplitterPosition = Math.Max(600, SplitContainerVeriGirisi.Width - 380)
    End Sub

    Private Sub TabControlMain_SelectedPageChanged(sender As Object, e As EventArgs)
        UpdateToolbarState()
    End Sub

    ''' <summary>
    ''' Returns early while the bar items do not exist yet. The entry items are shown only on the
    ''' entry tab, and Raporla/Excel on both report tabs; barYenile and barKapat are never changed.
    ''' </summary>
    Private Sub UpdateToolbarState()
        If barYeni Is Nothing Then
            Return
        End If

        Dim showVeriGirisiTools As Boolean = TabControlMain.SelectedTabPage Is tpButceVeriGirisi
        Dim showRaporTools As Boolean = TabControlMain.SelectedTabPage Is tpButceRapor OrElse TabControlMain.SelectedTabPage Is tpGelirGider

        ' The other entry items copy barYeni's visibility, so they always show or hide together.
        barYeni.Visibility = If(showVeriGirisiTools, BarItemVisibility.Always, BarItemVisibility.Never)
        barKaydet.Visibility = barYeni.Visibility
        barSil.Visibility = barYeni.Visibility
        barYapistir.Visibility = barYeni.Visibility
        barTumunuSil.Visibility = barYeni.Visibility
        barYardim.Visibility = barYeni.Visibility

        barRaporla.Visibility = If(showRaporTools, BarItemVisibility.Always, BarItemVisibility.Never)
        barExcel.Visibility = barRaporla.Visibility
    End Sub

    Private Sub barYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barYeni.ItemClick
        btnPlanYeni_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub barKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barKaydet.ItemClick
        btnPlanKaydet_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub barSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barSil.ItemClick
        btnPlanSil_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub barYapistir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barYapistir.ItemClick
        btnYapistir_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub barTumunuSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barTumunuSil.ItemClick
        btnTumunuSil_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub barYardim_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barYardim.ItemClick
        lblYardim_Click(sender, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Any tab other than the budget report runs the income/expense query; the item is visible only
    ''' on the two report tabs.
    ''' </summary>
    Private Sub barRaporla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barRaporla.ItemClick
        If TabControlMain.SelectedTabPage Is tpButceRapor Then
            PrepareReport()
        Else
            btnRaporlaGG_Click(sender, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same tab rule as barRaporla to choose which grid is exported.
    ''' </summary>
    Private Sub barExcel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barExcel.ItemClick
        If TabControlMain.SelectedTabPage Is tpButceRapor Then
            btnExcel_Click(sender, EventArgs.Empty)
        Else
            btnExcelGG_Click(sender, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Always reloads the account list first, then refreshes the data of the active tab. Any tab
    ''' other than entry and budget report runs the income/expense query.
    ''' </summary>
    Private Sub barYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barYenile.ItemClick
        LoadSluHesap()
        If TabControlMain.SelectedTabPage Is tpButceVeriGirisi Then
            LoadButcePlan()
        ElseIf TabControlMain.SelectedTabPage Is tpButceRapor Then
            PrepareReport()
        Else
            btnRaporlaGG_Click(sender, EventArgs.Empty)
        End If
    End Sub

    Private Sub barKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barKapat.ItemClick
        Me.Close()
    End Sub
End Class
