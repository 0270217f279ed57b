Imports System.Data.SqlClient
Imports ObredexCommon

Namespace Global.ObredexCrmForms

    ''' <summary>The activities of a card: its earlier ones listed (AKTIVITE), and one entered with date,
    ''' subject and note and saved as a new one.</summary>
    Public Class FrmAktivite
        Inherits Form

        ''' <summary>
        ''' The card code and type below filter the listed activities and are written into every
        ''' saved one, so the list and the saves always concern the same card and type.
        ''' </summary>
        Private ReadOnly KartKod As String
        Private ReadOnly Tip As Integer
        Friend ReadOnly Liste As New DataGridView
        Friend ReadOnly txtTarih As New DateTimePicker
        Friend ReadOnly txtKonu As New TextBox
        Friend ReadOnly txtNot As New TextBox
        Friend WithEvents btnKaydet As New Button
        Private ReadOnly btnKapat As New Button
        Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

        Public Sub New(id As Integer, cardCode As String, type As Integer)
            KartKod = cardCode
            Tip = type
            AltPencere(Me, "Aktiviteler - " & cardCode, New Size(760, 560))

            SaltOkunurListe(Liste)
            Liste.Columns.Add(Kolon("AKTTAR", "Tarih", "dd.MM.yyyy", 15))
            Liste.Columns.Add(Kolon("AKTKONU", "Konu", "", 30))
            Liste.Columns.Add(Kolon("AKTNOT", "Not", "", 45))
            Liste.Columns.Add(Kolon("AKTKULKOD", "Kullanıcı", "", 10))

            ' The width is set before children are added so that controls anchored to the right
            ' keep their distance from the panel's right edge as the form is resized.
            Dim giris As New Panel With {.Dock = DockStyle.Bottom, .Height = 170, .Width = ClientSize.Width}
            giris.Controls.Add(New Label With {.Text = "Tarih", .Location = New Point(10, 14), .AutoSize = True})
            txtTarih.Format = DateTimePickerFormat.Custom
            txtTarih.CustomFormat = "dd.MM.yyyy"
            txtTarih.SetBounds(70, 10, 130, 24)
            giris.Controls.Add(txtTarih)
            giris.Controls.Add(New Label With {.Text = "Konu", .Location = New Point(10, 44), .AutoSize = True})
            txtKonu.SetBounds(70, 40, 660, 24)
            ' Text is capped at 100 characters here and at 1000 in the note, so longer text cannot
            ' be typed in.
            txtKonu.MaxLength = 100
            txtKonu.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            giris.Controls.Add(txtKonu)
            giris.Controls.Add(New Label With {.Text = "Not", .Location = New Point(10, 74), .AutoSize = True})
            txtNot.Multiline = True
            txtNot.ScrollBars = ScrollBars.Vertical
            txtNot.MaxLength = 1000
            txtNot.SetBounds(70, 70, 660, 56)
            txtNot.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            giris.Controls.Add(txtNot)
            btnKaydet.Text = "Kaydet"
            btnKaydet.SetBounds(560, 134, 80, 26)
            btnKaydet.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            KapatDugmesi(btnKapat, 650, 134)
            giris.Controls.Add(btnKaydet)
            giris.Controls.Add(btnKapat)

            Controls.Add(Liste)
            Controls.Add(giris)
            ' Escape on the form presses btnKapat.
            CancelButton = btnKapat
        End Sub

        Private Sub FrmAktivite_Load(sender As Object, e As EventArgs) Handles Me.Load
            ' The list is loaded on Load, after the constructor has set the card code and type
            ' that the query filters on.
            Listele()
        End Sub

        ''' <summary>Lists the card's activities of this type, newest first.</summary>
        Private Sub Listele()
            Try
                Dim aktiviteler As New DataTable
                ' A separate connection is built from the shared command's connection string; Fill
                ' opens it and closes it again, and Using disposes it afterwards.
                Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString),
                      komut As New SqlCommand("SELECT AKTID, AKTTAR, AKTKONU, AKTNOT, AKTKULKOD FROM " & Islemler.SirketName & "..AKTIVITE WITH(NOLOCK) WHERE AKTKARTKODU=@KartKod AND AKTTIPI=@Tip ORDER BY AKTTAR DESC, AKTID DESC", baglanti)
                    komut.Parameters.AddWithValue("@KartKod", KartKod)
                    komut.Parameters.AddWithValue("@Tip", Tip)
                    Dim adaptor As New SqlDataAdapter(komut)
                    adaptor.Fill(aktiviteler)
                End Using
                ' The table is filled before the connection is disposed, so binding it afterwards
                ' needs no open connection.
                Liste.DataSource = aktiviteler
            Catch ex As Exception
                ' On failure the error is shown and the grid keeps whatever it showed before.
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Saves the activity in the fields as a new one, then lists again
        ''' with empty fields for the next one.</summary>
        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            Try
                ' A subject that is empty or only spaces is refused; the note may stay empty.
                If txtKonu.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Konu Giriniz ...", True)
                    txtKonu.Focus()
                    Exit Sub
                End If
                Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString),
                      komut As New SqlCommand("INSERT INTO " & Islemler.SirketName & "..AKTIVITE (AKTKARTKODU, AKTTIPI, AKTTAR, AKTKONU, AKTNOT, AKTKULKOD, AKTILKTAR) VALUES (@KartKod, @Tip, @Tarih, @Konu, @Not, @KulKod, @IlkTar)", baglanti)
                    komut.Parameters.AddWithValue("@KartKod", KartKod)
                    komut.Parameters.AddWithValue("@Tip", Tip)
                    komut.Parameters.AddWithValue("@KulKod", Islemler.KulKod)
                    ' The entry time is stored with its clock time, while the activity date drops
                    ' it: a picker value of 14:35 on a day is saved as midnight of that day.
                    komut.Parameters.Add("@IlkTar", SqlDbType.DateTime).Value = Now
                    komut.Parameters.Add("@Tarih", SqlDbType.DateTime).Value = txtTarih.Value.Date
                    komut.Parameters.AddWithValue("@Konu", txtKonu.Text.Trim)
                    komut.Parameters.AddWithValue("@Not", txtNot.Text.Trim)
                    ' ExecuteNonQuery, unlike Fill, needs the connection opened first.
                    baglanti.Open()
                    komut.ExecuteNonQuery()
                End Using
                ' The fields are cleared only after the insert succeeds, so after an error the
                ' typed text stays for another try; the date is kept either way.
                txtKonu.Text = ""
                txtNot.Text = ""
                ' Listing again reads the new row back from the database.
                Listele()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

    End Class

End Namespace
