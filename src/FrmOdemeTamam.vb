Imports ObredexCommon
Public Class FrmOdemeTamam
    ''' <summary>
    ''' Row key of the FINPLN record this form edits; zero means no row is loaded, and the save
    ''' still uses it in its WHERE clause.
    ''' </summary>
    Dim finid As Integer
    Dim vadetarihi As Date
    Dim islemcinsi As String
    Dim kartkodu As String
    Dim kartunvan As String
    Dim karttipi, aciklama As String
    Dim tutar As Decimal
    Dim parabirimi As String
    ''' <summary>
    ''' Uses the same connection string as Islemler.Command but is opened and closed around each
    ''' read or update rather than kept open.
    ''' </summary>
    Dim Baglanti As New SqlClient.SqlConnection
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' With a zero id only the payment date is preset; otherwise the FINPLN row is read once and
    ''' its values fill the controls and the cached fields.
    ''' </summary>
    Sub New(ByVal ffinid As Integer)
        InitializeComponent()
        finid = ffinid
        Baglanti.ConnectionString = Islemler.Command.Connection.ConnectionString
        If ffinid = 0 Then
            txtodemetar.EditValue = Now
        Else
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglanti
            ' The id is placed into the query text, and the table is qualified with the company
            ' database name from Islemler.SirketName.
            Cmd.CommandText = "select * FROM " & Islemler.SirketName & "..FINPLN WITH(NOLOCK) WHERE FINPLNID='" & ffinid & "'"
            Dim rd As SqlClient.SqlDataReader = Cmd.ExecuteReader
            If rd.Read = True Then
                islemcinsi = rd("FINPLNISLEM").ToString.Trim
                kartkodu = rd("FINPLNKARTKODU").ToString.Trim
                kartunvan = rd("FINPLNKARTUNVAN").ToString.Trim
                karttipi = rd("FINPLNKARTTIPI").ToString.Trim
                aciklama = rd("FINPLNACIKLAMA").ToString.Trim
                ' CDec and CDate convert the column text with the current culture, so an empty or
                ' non-numeric value throws here.
                tutar = CDec(rd("FINPLNTUTAR").ToString.Trim)
                parabirimi = rd("FINPLNDDOVIZKODU").ToString.Trim
                vadetarihi = CDate(rd("FINPLNVADETAR").ToString.Trim)
                txtvadetarihi.EditValue = vadetarihi
                txtkarttip.SelectedItem = karttipi
                txtaciklama.Text = aciklama
                txtislemcinsi.SelectedItem = islemcinsi
                Me.Text = islemcinsi & " Bilgisi"
                lbl.Text = Text.Trim
                txtparabirimi.SelectedItem = parabirimi
                txttutar.EditValue = tutar
                txtkartkod.Text = kartkodu
                txtkartunvan.Text = kartunvan
                ' Any type other than exactly "Ödeme" gets the collection (Tahsilat) wording.
                If islemcinsi = "Ödeme" Then
                    lbl2.Text = "* Eğer Ödeme Tutarının Tamamı Ödenmiş İse Alanı Boş Bırakabilirsiniz ..."
                    lbltarih.Text = "Ödeme Tari&hi"
                    lbltutar.Text = "Ödeme Tuta&rı"
                Else
                    lbl2.Text = "* Eğer Tahsilat Tutarının Tamamı Tahsil Edilmiş Alanı Boş Bırakabilirsiniz ..."
                    lbltarih.Text = "Tahsilat Tari&hi"
                    lbltutar.Text = "Tahsilat Tuta&rı"
                End If
                ' The flag is compared as text, so a NULL column gives "" and is treated as
                ' unpaid; only "True" loads the stored payment date and amount.
                Dim ddurum As String = rd("FINPLNODENDIFLAG").ToString.Trim
                If ddurum = "True" Then
                    txtodemetar.EditValue = CDate(rd("FINPLNODEMETAR").ToString)
                    txtodenentutar.EditValue = CDec(rd("FINPLNODENENTUTAR").ToString.Trim)
                Else
                    txtodemetar.EditValue = Now
                End If
                ' The reader is closed in both branches so the connection can be closed right
                ' after.
                rd.Close()
            Else
                rd.Close()
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' A zero, negative or empty paid amount (CDec of Nothing is 0) becomes the full
            ' amount, e.g. tutar 1500 with the field left blank saves 1500, matching the hint
            ' shown in lbl2.
            If CDec(txtodenentutar.EditValue) <= 0 Then txtodenentutar.EditValue = CDec(txttutar.EditValue)
            If txtodemetar.EditValue Is Nothing Then txtodemetar.EditValue = Now
            ' Only an OK answer continues; any other result leaves without touching the database.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then

            Else
                Exit Sub
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglanti
            ' Marks the plan row as paid by setting the flag to 1 and stamps the saving user and
            ' today's date.
            Cmd.CommandText = "update " & Islemler.SirketName & "..FINPLN" & vbCrLf &
                "SET FINPLNODENENTUTAR=@ODENENTUTAR," & vbCrLf &
                "FINPLNODEMETAR=@ODEMETAR," & vbCrLf &
                "FINPLNODENDIFLAG=1," & vbCrLf &
                "FINPLNSONKULKOD=@SONKULKOD," & vbCrLf &
                "FINPLNSONTAR=@SONTAR" & vbCrLf &
                "WHERE FINPLNID=@FINPLNID"
            ' The paid amount goes through Obredex.Convert().DecimalToSting as text rather than as
            ' a Decimal parameter.
            Cmd.Parameters.AddWithValue("@ODENENTUTAR", New Obredex.Convert().DecimalToSting(txtodenentutar.EditValue.ToString))
            ' Dates are written as eight-digit yyyyMMdd text, the same format used for the
            ' last-change date below.
            Cmd.Parameters.AddWithValue("@ODEMETAR", CDate(txtodemetar.EditValue).ToString("yyyyMMdd"))
            ' Appending "" turns a Nothing user code into an empty string.
            Cmd.Parameters.AddWithValue("@SONKULKOD", Islemler.KulKod & "")
            Cmd.Parameters.AddWithValue("@SONTAR", Now.ToString("yyyyMMdd"))
            Cmd.Parameters.AddWithValue("@FINPLNID", finid)
            Cmd.ExecuteNonQuery()
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
            Me.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub
End Class
