' Builds a cash-flow table for a date range, converting EUR and USD amounts to TL at rates entered
' on the form. The first button handler reads FINPLN records grouped by due date and firm, then
' reads the opening bank balances dated before the start date. It then fills a running-balance
' column row by row, starting from the opening total, and fills the total and difference fields.
' The form-level connection is opened and closed inside that handler. The grid's layout is handed
' to SaveRestore, and the second button exports the grid.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Models
Imports ObredexCommon.Obredex.Views
Imports System.Data.SqlClient
Imports ObredexResources

Public Class FrmNakitAkis
    Private Msg As New Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' This connection lives for the whole form and is reused on every click, so the handler closes
    ''' it if it was left open before opening it again.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)

    Public Sub New()

        ' Bu çağrı designer için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra herhangi bir başlatma kodunu ekleyin.
        txtilktar.EditValue = Now
        txtsontar.EditValue = Now
        Dim DovizKurlari As New DovizKurlari
        ' The rate fields start with the sell rates from DovizKurlari.Detay(), and the user can
        ' change them before running.
        txtusd.EditValue = DovizKurlari.Detay().UsdSatis
        txteuro.EditValue = DovizKurlari.Detay().EuroSatis
        'grid üzerindeki düzenlemeleri kayıt ediyoruz
        Dim Tasarim As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        ' Hands GridView1 to SaveRestore with the layout path, the user code and the form name.
        Tasarim.EventObject(GridView1, MyBase.Name)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If txtilktar.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen İlk Tarihi Giriniz ...", True)
                txtilktar.Focus()
                Exit Sub
            End If
            If txtsontar.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Son Tarihi Giriniz ...", True)
                txtsontar.Focus()
                Exit Sub
            End If
            ' CDec(Nothing) gives 0, so an empty rate fails this check, while non-numeric text
            ' throws and is reported by the Catch.
            If Not CDec(txtusd.EditValue) > 0 Then
                Msg.Mesaj("Lütfen Usd Kurunu Giriniz ...", True)
                txtusd.Focus()
                Exit Sub
            End If
            If Not CDec(txteuro.EditValue) > 0 Then
                Msg.Mesaj("Lütfen Euro Kurunu Giriniz ...", True)
                txteuro.Focus()
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand()
            cmd.Connection = Baglan
            Dim Number As New Obredex.Convert
            ' Rates are passed as strings from DecimalToSting and turned into NUMERIC(28,5) by the
            ' SET statements in the SQL.
            cmd.Parameters.AddWithValue("@PEURKUR", Number.DecimalToSting(txteuro.EditValue.ToString))
            cmd.Parameters.AddWithValue("@PUSDKUR", Number.DecimalToSting(txtusd.EditValue.ToString))
            ' The yyyyMMdd format converts to DATETIME whatever the server's language setting;
            ' @PILKTAR is also reused by the three balance queries below.
            cmd.Parameters.AddWithValue("@PILKTAR", If(txtilktar.EditValue Is Nothing, "", CDate(txtilktar.EditValue).ToString("yyyyMMdd")))
            cmd.Parameters.AddWithValue("@PSONTAR", If(txtsontar.EditValue Is Nothing, "", CDate(txtsontar.EditValue).ToString("yyyyMMdd")))
            ' The first SELECT adds a zero-valued 'Banka Devri' row, and its FINPLNVADETAR2 of 0
            ' becomes the datetime base date, so it sorts ahead of the dated rows. Each total
            ' converts at the given rates: 100 TL, 10 EUR at 30 and 5 USD at 28 give 100+300+140 =
            ' 540.
            cmd.CommandText = "DECLARE @EURKUR NUMERIC(28,5),@USDKUR NUMERIC(28,5),@ILKTAR DATETIME,@SONTAR DATETIME
SET @EURKUR=@PEURKUR
SET @USDKUR=@PUSDKUR
SET @ILKTAR=@PILKTAR
SET @SONTAR=@PSONTAR
select '' FINPLNFIRMA,'Banka Devri' FINPLNVADETAR,0 AS FINPLNVADETAR2,0 ODEMETL,0 ODEMEEUR,0 ODEMEUSD,0 TOPLAMODEME,0 TAHSILATTL,0 TAHSILATEUR,0 TAHSILATUSD,0 TOPLAMTAHSILAT
union all

SELECT FINPLNFIRMA,convert(varchar(10),FINPLNVADETAR,104) FINPLNVADETAR,FINPLNVADETAR AS FINPLNVADETAR2,
SUM(ODEMETL) AS ODEMETL,
SUM(ODEMEEUR) AS ODEMEEUR,
SUM(ODEMEUSD) AS ODEMEUSD,
SUM(ODEMETL)+(SUM(ODEMEEUR)*@EURKUR)+(SUM(ODEMEUSD)*@USDKUR) AS TOPLAMODEME,
SUM(TAHSILATTL) AS TAHSILATTL,
SUM(TAHSILATEUR) AS TAHSILATEUR,
SUM(TAHSILATUSD) AS TAHSILATUSD,
SUM(TAHSILATTL)+(SUM(TAHSILATEUR)*@EURKUR)+(SUM(TAHSILATUSD)*@USDKUR) AS TOPLAMTAHSILAT
FROM 
(select FINPLNFIRMA,FINPLNVADETAR,CASE WHEN FINPLNDDOVIZKODU='TL' THEN CASE WHEN FINPLNISLEM='Ödeme' then FINPLNTUTAR else 0 end ELSE 0 END ODEMETL,
CASE WHEN FINPLNDDOVIZKODU='TL' THEN CASE WHEN FINPLNISLEM='Tahsilat' then FINPLNTUTAR else 0 end ELSE 0 END TAHSILATTL,
CASE WHEN FINPLNDDOVIZKODU='EURO' THEN CASE WHEN FINPLNISLEM='Ödeme' then FINPLNTUTAR else 0 end ELSE 0 END ODEMEEUR,
CASE WHEN FINPLNDDOVIZKODU='EURO' THEN CASE WHEN FINPLNISLEM='Tahsilat' then FINPLNTUTAR else 0 end ELSE 0 END  TAHSILATEUR,
CASE WHEN FINPLNDDOVIZKODU='USD' THEN CASE WHEN FINPLNISLEM='Ödeme' then FINPLNTUTAR else 0 end ELSE 0 END  ODEMEUSD,
CASE WHEN FINPLNDDOVIZKODU='USD' THEN CASE WHEN FINPLNISLEM='Tahsilat' then FINPLNTUTAR else 0 end ELSE 0 END TAHSILATUSD FROM " & Islemler.SirketName & "..FINPLN 
WHERE FINPLNODENDIFLAG=0 AND FINPLNFIRMA=0
AND FINPLNVADETAR BETWEEN CASE WHEN @ILKTAR='' THEN FINPLNVADETAR ELSE @ILKTAR END AND CASE WHEN @SONTAR='' THEN FINPLNVADETAR ELSE @SONTAR END) HAREKET GROUP BY FINPLNVADETAR,FINPLNFIRMA
order by FINPLNVADETAR2"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            da.Fill(dt)
            ' BAKIYE is not in the query result, so it is added empty here and filled by the loop
            ' below.
            dt.Columns.Add("BAKIYE", GetType(Decimal))
            ' Opening TL balance: entries with flag 1 minus entries with flag 2 on accounts coded
            ' 'MVD', dated before the start date. ISNULL turns "no rows" into 0, so one row comes
            ' back.
            cmd.CommandText = "SELECT ISNULL(SUM(CASE WHEN BANHARGCFLAG=1 THEN BANHARTUTAR ELSE 0 END),0)-ISNULL(SUM(CASE WHEN BANHARGCFLAG=2 THEN BANHARTUTAR ELSE 0 END),0) as BANHARTUTAR 
FROM " & Islemler.SirketName & "..BANKAHAR  with(nolock) 
INNER JOIN " & Islemler.SirketName & "..BANKHESAP  with(nolock)  ON BANHESKOD=BANHARHESKOD
 WHERE  BANHARTAR<@PILKTAR  AND BANHESOZKOD2='MVD'"
            Dim dr As SqlClient.SqlDataReader
            dr = cmd.ExecuteReader
            If dr.Read = True Then
                txtdevirtl.EditValue = CDec(dr("BANHARTUTAR").ToString.Trim)
                dr.Close()
            Else
                dr.Close()
                txtdevirtl.EditValue = 0D
            End If
            ' Same sum for 'DVZ'/'EU' accounts, but on the foreign-currency amount column.
            cmd.CommandText = "SELECT ISNULL(SUM(CASE WHEN BANHARGCFLAG=1 THEN BANHARDOVTUTAR ELSE 0 END),0)-ISNULL(SUM(CASE WHEN BANHARGCFLAG=2 THEN BANHARDOVTUTAR ELSE 0 END),0) as BANHARTUTAR FROM " & Islemler.SirketName & "..BANKAHAR  with(nolock) 
INNER JOIN " & Islemler.SirketName & "..BANKHESAP  with(nolock)  ON BANHESKOD=BANHARHESKOD
 WHERE  BANHARTAR<@PILKTAR  AND BANHESOZKOD2='DVZ' AND BANHESOZKOD3='EU'"
            dr = cmd.ExecuteReader
            If dr.Read = True Then
                txtdevireuro.EditValue = CDec(dr("BANHARTUTAR").ToString.Trim)
            Else
                txtdevireuro.EditValue = 0D
            End If
            dr.Close()
            ' Same sum for 'DVZ'/'US' accounts.
            cmd.CommandText = "SELECT ISNULL(SUM(CASE WHEN BANHARGCFLAG=1 THEN BANHARDOVTUTAR ELSE 0 END),0)-ISNULL(SUM(CASE WHEN BANHARGCFLAG=2 THEN BANHARDOVTUTAR ELSE 0 END),0) as BANHARTUTAR FROM " & Islemler.SirketName & "..BANKAHAR  with(nolock) 
INNER JOIN " & Islemler.SirketName & "..BANKHESAP  with(nolock)  ON BANHESKOD=BANHARHESKOD
 WHERE  BANHARTAR<@PILKTAR  AND BANHESOZKOD2='DVZ' AND BANHESOZKOD3='US'"
            dr = cmd.ExecuteReader
            If dr.Read = True Then
                txtdevirusd.EditValue = CDec(dr("BANHARTUTAR").ToString.Trim)
            Else
                txtdevirusd.EditValue = 0D
            End If
            dr.Close()
            ' No more queries follow, so the connection is released before the in-memory work.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Opening total in TL, e.g. 1000 TL + 50 EUR×30 + 20 USD×28 = 3060.
            txttopdevir.EditValue = CDec(txtdevirtl.EditValue) + (CDec(txtdevireuro.EditValue) * CDec(txteuro.EditValue)) + (CDec(txtdevirusd.EditValue) * CDec(txtusd.EditValue))
            Dim top, topa As Decimal
            ' Totals are read before row 0's collection columns are overwritten, so the opening
            ' amounts never enter the collection total. Each later row's balance is the previous
            ' balance minus (payment − collection): 3060 − (540 − 200) = 2720.
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim topladegeri As Decimal = CDec(dt.Rows(i)("TOPLAMODEME"))
                Dim eklenentutar As Decimal = CDec(dt.Rows(i)("TOPLAMTAHSILAT"))
                top = top + topladegeri
                topa = topa + eklenentutar
                If i = 0 Then
                    dt.Rows(i)("BAKIYE") = CDec(txttopdevir.EditValue)
                    dt.Rows(i)("TAHSILATTL") = CDec(txtdevirtl.EditValue)
                    dt.Rows(i)("TAHSILATEUR") = CDec(txtdevireuro.EditValue)
                    dt.Rows(i)("TAHSILATUSD") = CDec(txtdevirusd.EditValue)
                Else
                    dt.Rows(i)("BAKIYE") = CDec(dt.Rows(i - 1)("BAKIYE")) - (topladegeri - eklenentutar)
                End If

            Next
            txttopodeme.EditValue = top
            txttoptahsilat.EditValue = topa
            ' Opening + collections − payments; this equals the last row's BAKIYE, because the
            ' first row's SQL amounts are zero.
            txtfark.EditValue = CDec(txttopdevir.EditValue) + CDec(txttoptahsilat.EditValue) - CDec(txttopodeme.EditValue)
            GridControl1.DataSource = dt
        Catch ex As Exception
            ' Closing here lets the next click reopen the connection cleanly after any failure.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Negative differences show maroon and others green; a value CDec cannot convert throws, and
    ''' the error is ignored, leaving the colours unchanged.
    ''' </summary>
    Private Sub txtfark_TextChanged(sender As Object, e As EventArgs) Handles txtfark.TextChanged
        Try
            If CDec(txtfark.EditValue) < 0 Then
                txtfark.BackColor = Color.Maroon
                txtfark.ForeColor = Color.White
            Else
                txtfark.BackColor = Color.Green
                txtfark.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            ' Opens the export dialog for the grid's current view under the title "Nakit Akış
            ' Tablosu".
            Dim frm As New ObredexForms.FrmExport(GridView1, "Nakit Akış Tablosu")
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
