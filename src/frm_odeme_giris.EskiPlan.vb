' Shows and edits one payment-plan row from the FINPLN table. eskiplan reads a row by id into the
' editors, closes the reader and connection, clears the bekle flag, and then runs
' txttopluid_TextChanged and hareketler so the lock state and related lists match the loaded row.
' The grid double-click handlers and FormClosing read bekle to ask before unsaved input is
' discarded. btndelete removes the current row and resets the form through yeni_plan and
' BugununPlanlariniYukle. The RowCountChanged handlers keep the tab-header badges in step with
' their grids' row counts.
Imports ObredexCommon

Partial Public Class frm_odeme_giris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' GroupIndex 1 opens frm_detay_carekstre for the trimmed card code. Every other button opens
    ''' the activity form with that same code. Both open modally, so this form waits until they
    ''' close.
    ''' </summary>
    Private Sub WindowsUIButtonPanel1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles WindowsUIButtonPanel1.ButtonClick
        Try
            If e.Button.Properties.GroupIndex = 1 Then
                Dim frm As New frm_detay_carekstre(Me.txtkartkod.Text.Trim)
                frm.ShowDialog()
            Else
                Dim frm As New ObredexCrmForms.FrmAktivite(0, Me.txtkartkod.Text.Trim, 2)
                frm.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' frm_odeme_liste gets this form as a constructor argument and is shown non-modally. Any
    ''' exception here is swallowed without a message.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim frm As New frm_odeme_liste(Me)
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the FINPLN row whose FINPLNID equals id and whose FINPLNFIRMA is 0 into the editors.
    ''' If no row matches, the editors keep their current values and only a message is shown.
    ''' </summary>
    Sub eskiplan(ByVal id As Integer)
        Try
            ' SqlConnection.Open throws on a connection that is already open, so any open state is
            ' closed first.
            If Me.Baglanti.State = ConnectionState.Open Then Me.Baglanti.Close()
            Me.Baglanti.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglanti
            ' The database name comes from Islemler.SirketName and is joined with ".." to the
            ' table name. "top 1" keeps at most one row even if ids repeated.
            Komut.CommandText = "select top 1 * from " & Islemler.SirketName & "..FINPLN WITH(NOLOCK) WHERE FINPLNID='" & id & "' AND FINPLNFIRMA=0"
            Dim rd1 As SqlClient.SqlDataReader = Komut.ExecuteReader
            If rd1.Read = True Then
                Me.txtid.Text = rd1("FINPLNID").ToString.Trim
                Me.txttopluid.Text = rd1("FINPLNTOPID").ToString.Trim
                ' CDate of an empty string throws, so a NULL FINPLNTAR jumps to the Catch. That
                ' Catch closes the connection but leaves the editors partly filled.
                Me.txttar.EditValue = CDate(rd1("FINPLNTAR").ToString.Trim)

                Me.txtkategori.EditValue = CInt(rd1("FINPLNKATEGORI").ToString.Trim)
                Me.txtislemcinsi.SelectedItem = rd1("FINPLNISLEM").ToString.Trim
                Me.txtkarttip.SelectedItem = rd1("FINPLNKARTTIPI").ToString.Trim
                Me.txtkartkod.Text = rd1("FINPLNKARTKODU").ToString.Trim
                Me.txtkartunvan.Text = rd1("FINPLNKARTUNVAN").ToString.Trim
                Me.txtcarkod.Text = rd1("FINPLNCARKOD").ToString.Trim
                Me.txtcarunvan.Text = rd1("FINPLNCARUNVAN").ToString.Trim
                Me.txtvadetar.EditValue = CDate(rd1("FINPLNVADETAR").ToString.Trim)
                ' Unlike the other date columns, a NULL invoice due date is allowed and clears the
                ' editor.
                Me.txtFaturaVadeTarihi.EditValue = If(rd1("FINPLNFATVADETAR") Is DBNull.Value, Nothing, rd1("FINPLNFATVADETAR"))

                Me.txtaciklama.Text = rd1("FINPLNACIKLAMA").ToString.Trim
                Me.txtOzkod1.Text = rd1("FINPLNOZKOD1").ToString.Trim
                Me.txtOzkod2.Text = rd1("FINPLNOZKOD2").ToString.Trim
                Me.txtOzkod3.Text = rd1("FINPLNOZKOD3").ToString.Trim
                ' CDec throws on an empty value, so a NULL FINPLNTUTAR aborts the load the same
                ' way a bad date does.
                Me.txttutar.EditValue = CDec(rd1("FINPLNTUTAR").ToString.Trim)
                Me.txtparabirimi.SelectedItem = rd1("FINPLNDDOVIZKODU").ToString.Trim
                Me.txtdovtur.SelectedItem = rd1("FINPLNDOVIZTURU").ToString.Trim
                ' An empty or NULL paid amount becomes 0 instead of throwing. That 0 then decides,
                ' just below, whether a payment date is shown.
                Me.txtodenentutar.EditValue = CDec(If(rd1("FINPLNODENENTUTAR").ToString.Trim = "", 0, rd1("FINPLNODENENTUTAR").ToString.Trim))
                ' With nothing paid, no payment date is shown. If something was paid, a stored
                ' date in the year 1900 is also shown as empty. Example: paid 250 and date
                ' 01.01.1900 gives an empty editor, while paid 250 and a real date shows that
                ' date.
                If Me.txtodenentutar.EditValue = 0 Then
                    Me.txtodemetarihi.EditValue = Nothing
                Else
                    Dim OKD As String = rd1("FINPLNODEMETAR").ToString.Trim
                    Me.txtodemetarihi.EditValue = If(CDate(OKD).Year = 1900, Nothing, CDate(OKD))
                End If
                Me.txttekrartipi.SelectedItem = rd1("FINPLNTEKRARTIPI").ToString.Trim
                Me.txttekrarsayisi.Text = rd1("FINPLNTEKRARSAYISI").ToString.Trim
                ' CBool of DBNull throws, so this column must not be NULL for the load to finish.
                Me.chkhsonu.Checked = CBool(rd1("FINPLNTEKRARHSONU"))
                ' The repeat checkbox follows the repeat count. "" or "0" leaves it unchecked, and
                ' "3" checks it.
                If Me.txttekrarsayisi.Text.Trim = "" Or Me.txttekrarsayisi.Text.Trim = "0" Then
                    Me.chktekrarla.Checked = False
                Else
                    Me.chktekrarla.Checked = True
                End If
                ' The reader is closed and the connection released before the follow-up calls.
                ' Those calls can then open the connection again without hitting an open reader.
                rd1.Close()
                If Me.Baglanti.State = ConnectionState.Open Then Me.Baglanti.Close()
                ' bekle is cleared only after all editors are filled. The loaded row then counts
                ' as saved for the prompts in FormClosing and the double-click handlers.
                bekle = False
                ' Assigning the same text to txttopluid raises no TextChanged. This direct call
                ' makes sure the lock state always matches the loaded row.
                txttopluid_TextChanged()
                Me.hareketler()
            Else
                rd1.Close()
                If Me.Baglanti.State = ConnectionState.Open Then Me.Baglanti.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
        Catch ex As Exception
            If Me.Baglanti.State = ConnectionState.Open Then Me.Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the GridView2 row count on XtraTabPage2's header and hides the badge when the grid is
    ''' empty. For example, 4 rows give a badge reading "4".
    ''' </summary>
    Private Sub GridView2_RowCountChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.RowCountChanged
        Try
            If Me.GridView2.DataRowCount = 0 Then
                Me.Badge2.Visible = False
            Else
                Me.Badge2.Properties.Location = ContentAlignment.TopLeft
                Me.Badge2.Properties.PaintStyle = DevExpress.Utils.VisualEffects.BadgePaintStyle.Information
                Me.Badge2.Properties.Text = Me.GridView2.DataRowCount.ToString.Trim
                Me.Badge2.TargetElement = XtraTabPage2
                Me.Badge2.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Header
                Me.Badge2.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like the GridView2 handler, but puts the GridView1 count on XtraTabPage1's header with
    ''' the Question style.
    ''' </summary>
    Private Sub GridView1_RowCountChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.RowCountChanged
        Try
            If Me.GridView1.DataRowCount = 0 Then
                Me.Badge1.Visible = False
            Else
                Me.Badge1.Properties.Location = ContentAlignment.TopLeft
                Me.Badge1.Properties.PaintStyle = DevExpress.Utils.VisualEffects.BadgePaintStyle.Question
                Me.Badge1.Properties.Text = Me.GridView1.DataRowCount.ToString.Trim
                Me.Badge1.TargetElement = XtraTabPage1
                Me.Badge1.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Header
                Me.Badge1.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like the other badge handlers, but puts the GridView5 count on the tbltekrar page
    ''' header with the Critical style.
    ''' </summary>
    Private Sub GridView5_RowCountChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GridView5.RowCountChanged
        Try
            If Me.GridView5.DataRowCount = 0 Then
                Me.Badge3.Visible = False
            Else
                Me.Badge3.Properties.Location = ContentAlignment.TopLeft
                Me.Badge3.Properties.PaintStyle = DevExpress.Utils.VisualEffects.BadgePaintStyle.Critical
                Me.Badge3.Properties.Text = Me.GridView5.DataRowCount.ToString.Trim
                Me.Badge3.TargetElement = tbltekrar
                Me.Badge3.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Header
                Me.Badge3.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing goes ahead without a question when bekle is False. When it is True, the form closes
    ''' only if Msg.Sor returns OK, and any other answer cancels the close.
    ''' </summary>
    Private Sub frm_odeme_giris_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' DevExpress gives group and special rows negative handles, so only real data rows
            ' load a plan.
            If Me.GridView1.FocusedRowHandle >= 0 Then
                Dim id As Integer = CInt(Me.GridView1.GetFocusedRowCellValue("FINPLNID").ToString.Trim)
                ' When bekle is True and the answer is not OK, the method returns and the current
                ' input is kept.
                If bekle = True Then
                    If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Kaydı Açmak İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If
                eskiplan(id)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl2.DoubleClick
        Try
            ' Follows the same steps as the GridControl1 handler, taking FINPLNID from GridView2's
            ' focused row.
            If Me.GridView2.FocusedRowHandle >= 0 Then
                Dim id As Integer = CInt(Me.GridView2.GetFocusedRowCellValue("FINPLNID").ToString.Trim)
                Dim topluid As Integer = CInt(Me.GridView2.GetFocusedRowCellValue("FINPLNTOPID").ToString.Trim)
                If bekle = True Then
                    If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & "Yinede Kaydı Açmak İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If
                eskiplan(id)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmButce modally, and any exception is swallowed.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Dim frm As FrmButce = New FrmButce
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btndelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btndelete.ItemClick
        Try
            ' With no id or id "0", no row is loaded, so nothing is deleted.
            If txtid.Text.Trim = "" Or txtid.Text.Trim = "0" Then

            Else
                If Msg.Sor("Ekrandaki Bilgiyi Silmek İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
                ' Closes any open connection first so that Open does not throw.
                If Me.Baglanti.State = ConnectionState.Open Then Me.Baglanti.Close()
                Me.Baglanti.Open()
                Dim KAYIT_SIL As New SqlClient.SqlCommand
                KAYIT_SIL.Connection = Baglanti
                ' The delete is limited to FINPLNFIRMA 0, the same filter eskiplan uses to load.
                KAYIT_SIL.CommandText = "delete from " & Islemler.SirketName & "..FINPLN WHERE FINPLNID=@FINPLNID AND FINPLNFIRMA=0"
                KAYIT_SIL.Parameters.AddWithValue("@FINPLNID", txtid.Text.Trim)
                KAYIT_SIL.ExecuteNonQuery()
                If Me.Baglanti.State = ConnectionState.Open Then Me.Baglanti.Close()
                ' After the delete, the form is reset and the plan list is reloaded. The three
                ' grids are then unbound by setting DataSource to "", so they stop showing rows of
                ' the deleted plan.
                Me.yeni_plan()
                Me.BugununPlanlariniYukle()
                Msg.Mesaj("Kayıt Başarıyla Silindi ...", False)
                Me.GridControl1.DataSource = ""
                Me.GridControl2.DataSource = ""
                Me.GridControl5.DataSource = ""
            End If
        Catch ex As Exception
            If Me.Baglanti.State = ConnectionState.Open Then Me.Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnkayitbil_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnkayitbil.ItemClick
        Try
            If txtid.Text.Trim = "" Or txtid.Text.Trim = "0" Then

            Else

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmOdemeTopluGiris with 0 as its argument, modally, and any exception is swallowed.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            Dim frm As New FrmOdemeTopluGiris(0)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets which fields can be edited based on the group id. With "" or "0", the row stands alone:
    ''' the repeat page is off, the group item is hidden, the tbltekrar grid is cleared, and
    ''' everything is editable.
    ''' </summary>
    Private Sub txttopluid_TextChanged() Handles txttopluid.TextChanged
        Try
            If txttopluid.Text.Trim = "" Or txttopluid.Text.Trim = "0" Then
                Me.LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.tbltekrar.PageEnabled = False
                Me.LayoutControlItem1.Enabled = True
                Me.LayoutControlItem2.Enabled = True
                Me.LayoutControlItem3.Enabled = True
                Me.LayoutControlItem5.Enabled = True
                Me.LayoutControlItem6.Enabled = True
                Me.LayoutControlItem7.Enabled = True
                Me.LayoutControlItem8.Enabled = True
                Me.GridControl5.DataSource = ""
                Me.btndelete.Enabled = True
            Else
                ' With a group id, the repeat page and the group item appear and
                ' LayoutControlItem1–3 and 5–8 are locked. Only the delete button depends on the
                ' ids.
                Me.tbltekrar.PageEnabled = True
                Me.LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' The row whose id equals the group id cannot be deleted here. For example, id 15
                ' with group 15 disables delete, while id 16 with group 15 allows it.
                If txtid.Text.Trim = txttopluid.Text.Trim Then
                    Me.btndelete.Enabled = False
                    Me.LayoutControlItem1.Enabled = False
                    Me.LayoutControlItem2.Enabled = False
                    Me.LayoutControlItem3.Enabled = False
                    Me.LayoutControlItem5.Enabled = False
                    Me.LayoutControlItem6.Enabled = False
                    Me.LayoutControlItem7.Enabled = False
                    Me.LayoutControlItem8.Enabled = False
                Else
                    Me.btndelete.Enabled = True
                    Me.LayoutControlItem1.Enabled = False
                    Me.LayoutControlItem2.Enabled = False
                    Me.LayoutControlItem3.Enabled = False
                    Me.LayoutControlItem5.Enabled = False
                    Me.LayoutControlItem6.Enabled = False
                    Me.LayoutControlItem7.Enabled = False
                    Me.LayoutControlItem8.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CInt of an empty group id throws and the exception is swallowed, so a double-click without a
    ''' group does nothing.
    ''' </summary>
    Private Sub txttopluid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles txttopluid.DoubleClick
        Try
            Dim topluid As Integer = CInt(txttopluid.Text.Trim)
            Dim frm As New FrmOdemeTopluGiris(topluid)
            ' Before it is shown, the group form receives this form through its frm field.
            frm.frm = Me
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_odeme_giris_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' GridView1, GridView2 and GridView5 fit their columns to the grid width. GridView3 and
        ' GridView4 keep their own column widths.
        Me.GridView1.OptionsView.ColumnAutoWidth = True
        Me.GridView2.OptionsView.ColumnAutoWidth = True
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.ColumnAutoWidth = True
        ' The plan list is loaded only after the grid options are set, so the rows appear with the
        ' right column widths.
        Call BugununPlanlariniYukle()
    End Sub

End Class
