' Lists payment-plan rows from FINPLN for FINPLNFIRMA=0, left-joined to SIPFIS, and filters them
' by a due-date range and a paid / unpaid / all choice. Rows can be opened in a payment entry
' form, marked paid in bulk, given a new due date in bulk, or opened in the bulk-plan form. Every
' query shares the single connection Baglanti, which is closed if open, reopened, and closed again
' around each call. Each bulk action ends by calling liste so the grid shows the new database
' state.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports ObredexCommon.Islemler

Public Class frm_odeme_liste
    ''' <summary>
    ''' Entry form that opened this list. It is Nothing when the list was opened on its own; in that
    ''' case a chosen row opens a new entry form instead of loading into this one.
    ''' </summary>
    Dim frmpln As frm_odeme_giris
    ''' <summary>
    ''' Shared by every query in the form, so each method first closes it if it is still open before
    ''' calling Open, rather than assuming it is closed.
    ''' </summary>
    Dim Baglanti As New SqlConnection
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)

    ''' <summary>
    ''' Used when the entry form opens the list. Its connection string is copied, and creating a new
    ''' plan from here is disabled.
    ''' </summary>
    Sub New(ffrmpln As frm_odeme_giris)

        InitializeComponent()
        Me.frmpln = ffrmpln
        btnyeni.Enabled = False
        Baglanti.ConnectionString = Command.Connection.ConnectionString
    End Sub

    ''' <summary>
    ''' Standalone constructor: frmpln stays Nothing and the new-plan button is enabled.
    ''' </summary>
    Sub New()

        InitializeComponent()

        btnyeni.Enabled = True
        Baglanti.ConnectionString = Command.Connection.ConnectionString
    End Sub

    ''' <summary>
    ''' Both dates start at the current day, so the first load shows only plans due today. The three
    ''' Try blocks are independent, so a failing layout or lookup step does not stop the others.
    ''' </summary>
    Private Sub frm_odeme_liste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            txtTarih.EditValue = Now
            txtTarih2.EditValue = Now
            liste()

        Catch ex As Exception

        End Try
        Try
            Dim savelayout As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            savelayout.EventObject(GridView1, MyBase.Name)
            Dim gnwayar As New ObredexCommon.Obredex.Views.Grid(GridView1, BarManager1)
            gnwayar.ListeAyar(50, True)
            GridView1.OptionsView.EnableAppearanceEvenRow = False
        Catch ex As Exception

        End Try
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti


            ' Fills the category lookup so the grid shows PLANKATADI in place of the stored
            ' PLANKATID.
            cmd.CommandText = "select * from " & SirketName & "..FINPLANKAT with(nolock) ORDER BY PLANKATID"
            Dim adp As New SqlDataAdapter(cmd)
            Dim dttable As New DataTable
            adp.Fill(dttable)
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            RepositoryItemLookUpEdit1.DataSource = dttable

            RepositoryItemLookUpEdit1.ValueMember = "PLANKATID"
            RepositoryItemLookUpEdit1.DisplayMember = "PLANKATADI"


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on Shown. The three special-code column captions come from the H_Fin titles, and blank
    ''' titles fall back to the default Turkish labels.
    ''' </summary>
    Private Sub BaslikGetir() Handles MyBase.Shown
        Try
            Dim title As New ObredexCommon.Obredex.Data.Eta.Titles(Command, ObredexCommon.Obredex.Enums.Moduller.Tumu)
            Dim ozkod = title.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.H_Fin)
            colOzkod1.Caption = If(String.IsNullOrWhiteSpace(ozkod.Saha1), "Özel Kod 1", ozkod.Saha1.Trim)
            colOzkod2.Caption = If(String.IsNullOrWhiteSpace(ozkod.Saha2), "Özel Kod 2", ozkod.Saha2.Trim)
            colOzkod3.Caption = If(String.IsNullOrWhiteSpace(ozkod.Saha3), "Özel Kod 3", ozkod.Saha3.Trim)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the grid source from scratch each time. Empty date fields send 0, which SQL Server
    ''' converts to 1900-01-01. The CASE then compares FINPLNVADETAR with itself, so that bound is
    ''' switched off. For example, an empty start date means no lower limit.
    ''' </summary>
    Public Sub liste()
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            ' RadioGroup index 0 compares the flag column with itself, which matches every row
            ' whose flag is not NULL. Index 1 keeps only paid rows, and any other index keeps only
            ' unpaid ones.
            cmd.CommandText = "DECLARE @ILKTAR DATETIME,@SONTAR DATETIME
SET @ILKTAR=@PILKTAR
SET @SONTAR=@PSONTAR

SELECT 
    F.*, 
    S.*  
FROM 
    " & SirketName & "..FINPLN F WITH(NOLOCK)
LEFT JOIN
    " & SirketName & "..SIPFIS S WITH(NOLOCK) 
    ON F.FINPLNKAYNAKID = S.SIPFISREFNO 
   AND F.FINPLNKAYNAK = S.SIPFISKAYNAK   
WHERE  FINPLNFIRMA=0
AND
FINPLNVADETAR BETWEEN CASE WHEN YEAR(@ILKTAR)=1900 THEN FINPLNVADETAR ELSE @ILKTAR END AND CASE WHEN YEAR(@SONTAR)=1900 THEN FINPLNVADETAR ELSE @SONTAR END
AND FINPLNODENDIFLAG=" & If(RadioGroup1.SelectedIndex = 0, "FINPLNODENDIFLAG", If(RadioGroup1.SelectedIndex = 1, 1, 0)) & "
ORDER BY FINPLNTAR DESC"
            ' Dates are passed as yyyyMMdd text, which SQL Server converts to DATETIME through the
            ' SET statements in the query.
            cmd.Parameters.AddWithValue("@PILKTAR", If(txtTarih.EditValue Is Nothing, 0, CDate(txtTarih.EditValue).ToString("yyyyMMdd")))
            cmd.Parameters.AddWithValue("@PSONTAR", If(txtTarih2.EditValue Is Nothing, 0, CDate(txtTarih2.EditValue).ToString("yyyyMMdd")))

            Dim adp As New SqlDataAdapter(cmd)
            Dim dttable As New DataTable
            adp.Fill(dttable)
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            GridControl1.DataSource = dttable
        Catch ex As Exception
            ' The connection is closed here as well, so a failed fill does not leave it open for
            ' the next query.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reads FINPLNID from the focused row. If no row is focused, the value is Nothing, ToString
    ''' throws, and the empty Catch makes the click do nothing.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim id As Integer = GridView1.GetFocusedRowCellValue("FINPLNID").ToString.Trim
            If frmpln IsNot Nothing Then
                ' When the calling form's bekle is True, the user must answer OK before the shown
                ' plan is replaced; any other answer leaves both forms untouched.
                If frmpln.bekle = True Then
                    If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf + "Yinede Kaydı Açmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    Else Exit Sub : End If
                End If
                ' Loads the chosen plan into the calling form and closes this list, so the caller
                ' gets the selection back.
                frmpln.eskiplan(id)
                Me.Close()
            Else
                Dim frmplnn As frm_odeme_giris = New frm_odeme_giris()
                frmplnn.eskiplan(id)
                frmplnn.Show()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            liste()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter follows the same path as a double-click, and Escape closes the list.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmOdemeTamam for the focused row's FINPLNID; failures are silently ignored.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim id As Integer = GridView1.GetFocusedRowCellValue("FINPLNID").ToString.Trim
            Dim frmodemeTamam As New FrmOdemeTamam(id)
            frmodemeTamam.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by both bulk actions. It shows an input box with a date editor preset to today. It
    ''' returns False when the box gives back Nothing or DBNull; otherwise it stores only the date
    ''' part in tarih and returns True.
    ''' </summary>
    Private Function TopluIslemTarihiAl(baslik As String, istem As String, ByRef tarih As Date) As Boolean
        Using dtTarih As New DevExpress.XtraEditors.DateEdit()
            dtTarih.EditValue = Date.Today
            dtTarih.Properties.Mask.EditMask = "dd.MM.yyyy"
            dtTarih.Properties.Mask.UseMaskAsDisplayFormat = True

            Dim args As New DevExpress.XtraEditors.XtraInputBoxArgs()
            args.Caption = baslik
            args.Prompt = istem
            args.Editor = dtTarih
            args.DefaultResponse = Date.Today

            Dim result = DevExpress.XtraEditors.XtraInputBox.Show(args)
            If result Is Nothing OrElse result Is DBNull.Value Then Return False

            tarih = CDate(result).Date
            Return True
        End Using
    End Function


    ''' <summary>
    ''' Bulk mark-as-paid. Any open cell edit is committed first so the selection checks see current
    ''' values. The whole batch is refused if any selected row is already paid; for example, 5
    ''' selected rows with 1 paid gives a message and no update.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()

            Dim rowHandles = GridView1.GetSelectedRows()
            Dim seciliSayi As Integer = 0
            Dim zatenOdenmisSayi As Integer = 0

            For Each rowHandle In rowHandles
                ' Negative handles are DevExpress group or special rows, not data rows, so they
                ' are skipped both here and in the update loop.
                If rowHandle < 0 Then Continue For
                seciliSayi += 1
                If OdendiMi(rowHandle) Then zatenOdenmisSayi += 1
            Next

            If seciliSayi = 0 Then
                Msg.Mesaj("Lütfen toplu ödendi yapılacak satırları checkbox ile seçiniz ...", False)
                Exit Sub
            End If

            If zatenOdenmisSayi > 0 Then
                Msg.Mesaj("Seçili kayıtlar içinde daha önce ödenmiş " & zatenOdenmisSayi & " kayıt var. Lütfen bu kayıtları seçimden çıkarınız ...", False)
                Exit Sub
            End If

            Dim odemeTarihi As Date
            If Not TopluIslemTarihiAl("Toplu Ödendi", "Ödeme tarihini seçiniz", odemeTarihi) Then Exit Sub

            If Msg.Sor(seciliSayi & " adet seçili kaydı " & odemeTarihi.ToString("dd.MM.yyyy") & " tarihiyle ödendi yapmak istediğinizden emin misiniz ...", False) <> DialogResult.OK Then Exit Sub

            ' The same connection carries the transaction, so every row update below commits or
            ' rolls back together.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()

            Dim tran = Baglanti.BeginTransaction
            Try
                Dim cmd As New SqlCommand
                cmd.Connection = Baglanti
                cmd.Transaction = tran
                ' One command is reused and only @FinPlnId changes per row. The paid amount is set
                ' equal to the planned amount, and dates are stored as 8-character yyyyMMdd text.
                ' The WHERE repeats the unpaid check on the server, so a plan paid or removed after
                ' the list was loaded changes no row and stops the whole batch.
                cmd.CommandText = "UPDATE " & SirketName & "..FINPLN" & vbCrLf &
                                  "SET FINPLNODENENTUTAR=FINPLNTUTAR," & vbCrLf &
                                  "FINPLNODEMETAR=@OdemeTarihi," & vbCrLf &
                                  "FINPLNODENDIFLAG=1," & vbCrLf &
                                  "FINPLNSONKULKOD=@KulKod," & vbCrLf &
                                  "FINPLNSONTAR=@SonTarih" & vbCrLf &
                                  "WHERE FINPLNID=@FinPlnId AND FINPLNODENDIFLAG=0"
                cmd.Parameters.Add("@OdemeTarihi", SqlDbType.VarChar, 8)
                cmd.Parameters.Add("@KulKod", SqlDbType.VarChar, 50)
                cmd.Parameters.Add("@SonTarih", SqlDbType.VarChar, 8)
                cmd.Parameters.Add("@FinPlnId", SqlDbType.Int)
                ' All values except the id are set once before the loop. @OdemeTarihi is the
                ' chosen date, and @SonTarih is today's date at the moment of saving.
                cmd.Parameters("@OdemeTarihi").Value = odemeTarihi.ToString("yyyyMMdd")
                cmd.Parameters("@KulKod").Value = KulKod
                cmd.Parameters("@SonTarih").Value = Now.ToString("yyyyMMdd")

                For Each rowHandle In rowHandles
                    If rowHandle < 0 Then Continue For
                    ' The id is read from the grid row again rather than from the earlier count
                    ' pass.
                    cmd.Parameters("@FinPlnId").Value = CInt(GridView1.GetRowCellValue(rowHandle, "FINPLNID").ToString.Trim)
                    ' Exactly one row must change. Zero means the plan was paid or removed on the
                    ' server after loading; the throw reaches the Catch below, which undoes every
                    ' earlier row.
                    If cmd.ExecuteNonQuery() <> 1 Then Throw New Exception("Seçili finans planlarından biri ödenmiş veya listeden kaldırılmış. Toplu ödendi işlemi yapılamadı ...")
                Next
                tran.Commit()
            Catch
                ' Rollback happens before rethrowing. The outer handler then closes the connection
                ' and shows the error, and the grid is not reloaded.
                tran.Rollback()
                Throw
            End Try

            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Mesaj("Toplu ödendi işlemi başarıyla tamamlandı ...", False)
            liste()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bulk due-date change. If UpdateCurrentRow returns False, the pending row edit was not
    ''' accepted, so nothing is done. Unlike the paid action, this stops at the first paid row it
    ''' meets.
    ''' </summary>
    Private Sub btnTopluVadeTarihi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTopluVadeTarihi.ItemClick
        Try
            GridView1.CloseEditor()
            If Not GridView1.UpdateCurrentRow() Then Exit Sub

            ' The set drops duplicate ids, and the updates run in ascending id order.
            Dim finPlnIdler As New SortedSet(Of Integer)()
            For Each rowHandle In GridView1.GetSelectedRows()
                If rowHandle < 0 Then Continue For
                If OdendiMi(rowHandle) Then
                    Msg.Mesaj("Seçili kayıtlar arasında ödenmiş finans planı var. Toplu vade tarihi güncellemesi yapılamaz. Lütfen ödenmiş kayıtları seçimden çıkarınız ...", False)
                    Exit Sub
                End If

                ' Here the id goes through CInt directly; a non-numeric value throws and is
                ' reported by the outer Catch.
                Dim finPlnId As Integer = CInt(GridView1.GetRowCellValue(rowHandle, "FINPLNID"))
                finPlnIdler.Add(finPlnId)
            Next

            If finPlnIdler.Count = 0 Then
                Msg.Mesaj("Lütfen vade tarihi güncellenecek finans planlarını işaretleyiniz ...", False)
                Exit Sub
            End If

            Dim vadeTarihi As Date
            If Not TopluIslemTarihiAl(btnTopluVadeTarihi.Caption, "Yeni vade tarihini seçiniz", vadeTarihi) Then Exit Sub

            ' Used only for the messages. The database receives vadeTarihi itself as a typed Date
            ' parameter.
            Dim vade As String = vadeTarihi.ToString("dd.MM.yyyy")

            If Msg.Sor(finPlnIdler.Count & " adet finans planının vade tarihini " & vade & " olarak güncellemek istediğinizden emin misiniz ...", False) <> DialogResult.OK Then Exit Sub

            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()

            ' If an exception leaves this block before Commit, disposing the transaction rolls it
            ' back. The Finally below always closes the connection.
            Using tran = Baglanti.BeginTransaction
                ' The UPDATE also repeats FINPLNFIRMA=0 and the unpaid check. SELECT @@ROWCOUNT
                ' returns how many rows that UPDATE changed, and ExecuteScalar reads it as a
                ' single value.
                Using cmd As New SqlCommand("UPDATE " & SirketName & "..FINPLN" & vbCrLf &
                                            "SET FINPLNVADETAR=@VadeTarihi," & vbCrLf &
                                            "    FINPLNSONKULKOD=@KulKod," & vbCrLf &
                                            "    FINPLNSONTAR=@SonTarih" & vbCrLf &
                                            "WHERE FINPLNID=@FinPlnId AND FINPLNFIRMA=0 AND FINPLNODENDIFLAG=0;" & vbCrLf &
                                            "SELECT @@ROWCOUNT;", Baglanti, tran)
                    ' Unlike the paid action, the dates here go as typed Date and DateTime
                    ' parameters, not yyyyMMdd text.
                    cmd.Parameters.Add("@VadeTarihi", SqlDbType.Date).Value = vadeTarihi
                    cmd.Parameters.Add("@KulKod", SqlDbType.VarChar, 50).Value = KulKod
                    cmd.Parameters.Add("@SonTarih", SqlDbType.DateTime).Value = DateTime.Now

                    Dim finPlnId = cmd.Parameters.Add("@FinPlnId", SqlDbType.Int)
                    For Each id In finPlnIdler
                        finPlnId.Value = id
                        ' Any count other than 1 means that plan no longer qualifies. The whole
                        ' batch is rolled back explicitly, the user is told, and the list is
                        ' reloaded to show the current state.
                        If CInt(cmd.ExecuteScalar()) <> 1 Then
                            tran.Rollback()
                            Msg.Mesaj("Seçili finans planlarından biri ödenmiş veya listeden kaldırılmış. Toplu vade tarihi güncellemesi yapılamadı ...", False)
                            liste()
                            Exit Sub
                        End If
                    Next
                End Using

                tran.Commit()
            End Using

            liste()
            Msg.Mesaj(finPlnIdler.Count & " adet finans planının vade tarihi " & vade & " olarak güncellendi ...", False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the bulk-plan form for the focused row's FINPLNTOPID. Null, non-numeric, zero or
    ''' negative values all mean the row is not linked; for example, "0" shows the not-linked
    ''' message.
    ''' </summary>
    Private Sub btnTopluFinansPlani_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTopluFinansPlani.ItemClick
        Try
            If GridView1.FocusedRowHandle < 0 Then
                Msg.Mesaj("Lütfen toplu finans planı açılacak kaydı seçiniz ...", False)
                Exit Sub
            End If

            Dim topIdValue = GridView1.GetFocusedRowCellValue("FINPLNTOPID")
            Dim topId As Integer
            If topIdValue Is Nothing OrElse Convert.IsDBNull(topIdValue) OrElse
               Not Integer.TryParse(topIdValue.ToString.Trim, topId) OrElse topId <= 0 Then
                Msg.Mesaj("Seçili kayıt bir toplu finans planına bağlı değil ...", False)
                Exit Sub
            End If

            Dim frm As New FrmOdemeTopluGiris(topId)
            frm.Show()
            ' Show does not wait for the new form to close, so this reload runs at once and does
            ' not reflect changes made in that form.
            liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the paid flag whatever its stored type. A Boolean is used as is; text counts as paid
    ''' only for "1" or "TRUE" in any letter case. Null, empty, any other text, or an error all give
    ''' False, so "0" and "2" both count as unpaid.
    ''' </summary>
    Private Function OdendiMi(rowHandle As Integer) As Boolean
        Try
            Dim value As Object = GridView1.GetRowCellValue(rowHandle, "FINPLNODENDIFLAG")
            If value Is Nothing OrElse value Is DBNull.Value Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)

            Dim text As String = value.ToString.Trim
            If text = "" Then Return False
            Return text = "1" OrElse text.ToUpper = "TRUE"
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same action as a double-click on the grid.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Always opens a separate entry form prepared for a new plan. It is not tied to frmpln.
    ''' </summary>
    Private Sub btnyeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnyeni.ItemClick
        Try
            Dim frm As New frm_odeme_giris()
            frm.yeni_plan()
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "FINPLNODEMETAR" Then
                ' A payment date in year 1900 is the empty marker, as in the list filter, so it is
                ' shown as blank text.
                e.DisplayText = If(e.Value IsNot Nothing, If(CType(e.Value, Date).Year = 1900, "", e.Value), "")

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Paid rows are drawn green with white text. CBool accepts text such as "1" or "True". Text
    ''' that cannot be converted throws, and the empty Catch leaves the row in its normal style.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Try
            If e.RowHandle >= 0 Then
                Dim odendi = GridView1.GetRowCellValue(e.RowHandle, "FINPLNODENDIFLAG").ToString.Trim
                If CBool(odendi) Then
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes the grid view to the export form under the title shown there.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim frm As New ObredexForms.FrmExport(GridView1, "Ödeme Listesi")
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list with the current dates and radio choice.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            liste()
        Catch ex As Exception

        End Try
    End Sub
End Class
