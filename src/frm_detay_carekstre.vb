Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>A customer's statement: its movements (CARHAR) by date with debit, credit and the running balance.</summary>
Public Class frm_detay_carekstre
    Inherits Form

    Private ReadOnly CarKod As String
    Friend ReadOnly Liste As New DataGridView
    Friend ReadOnly lblToplam As New Label
    Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Public Sub New(cardCode As String)
        CarKod = cardCode
        AltPencere(Me, "Cari Ekstre - " & cardCode, New Size(800, 500))

        SaltOkunurListe(Liste)
        Liste.Columns.Add(Kolon("TARIH", "Tarih", "dd.MM.yyyy", 15))
        Liste.Columns.Add(Kolon("ACIKLAMA", "Açıklama", "", 40))
        Liste.Columns.Add(Kolon("BORC", "Borç", "n2", 15))
        Liste.Columns.Add(Kolon("ALACAK", "Alacak", "n2", 15))
        Liste.Columns.Add(Kolon("BAKIYE", "Bakiye", "n2", 15))

        lblToplam.Dock = DockStyle.Bottom
        lblToplam.Height = 28
        lblToplam.TextAlign = ContentAlignment.MiddleRight
        lblToplam.Padding = New Padding(0, 0, 12, 0)

        Controls.Add(Liste)
        Controls.Add(lblToplam)
    End Sub

    ''' <summary>Lists the card's movements in date order and adds up the balance (debit minus credit) row by row.</summary>
    Private Sub Ekstre() Handles Me.Load
        Try
            Dim hareketler As New DataTable
            Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString),
                  komut As New SqlCommand("SELECT CARHARTAR AS TARIH, CARHARACIKLAMA AS ACIKLAMA,
CASE WHEN CARHARBATIPI=1 THEN ISNULL(CARHARTUTAR,0) ELSE 0 END AS BORC,
CASE WHEN CARHARBATIPI=1 THEN 0 ELSE ISNULL(CARHARTUTAR,0) END AS ALACAK
FROM " & Islemler.SirketName & "..CARHAR WITH(NOLOCK) WHERE CARHARCARKOD=@CarKod ORDER BY CARHARTAR, CARHARID", baglanti)
                komut.Parameters.AddWithValue("@CarKod", CarKod)
                ' Fill opens the closed connection and closes it again, so the connection must be
                ' opened explicitly before ExecuteScalar below.
                Dim adaptor As New SqlDataAdapter(komut)
                adaptor.Fill(hareketler)
                ' The same command is reused, so it keeps its @CarKod parameter; only the text
                ' changes.
                komut.CommandText = "SELECT TOP 1 CARUNVAN FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD=@CarKod"
                baglanti.Open()
                Dim unvan = komut.ExecuteScalar
                ' A missing or null title keeps the caption set in the constructor.
                If unvan IsNot Nothing AndAlso Not IsDBNull(unvan) Then Text = "Cari Ekstre - " & CarKod & " " & CStr(unvan).Trim
            End Using
            ' BAKIYE is added only after the fill, so its values come from the loop, not from SQL.
            hareketler.Columns.Add("BAKIYE", GetType(Decimal))
            Dim borc, alacak As Decimal
            ' Rows arrive in date then id order, so each balance includes every earlier row: debit
            ' 100 then credit 30 gives balances 100 and 70.
            For Each satir As DataRow In hareketler.Rows
                ' ISNULL in the query gives 0 instead of null, so CDec always gets a value.
                borc += CDec(satir("BORC"))
                alacak += CDec(satir("ALACAK"))
                satir("BAKIYE") = borc - alacak
            Next
            Liste.DataSource = hareketler
            ' The totals equal the last row's balance; with no movements all three are 0.
            lblToplam.Text = String.Format("Borç: {0:n2}    Alacak: {1:n2}    Bakiye: {2:n2}", borc, alacak, borc - alacak)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
