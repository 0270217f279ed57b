' Builds a cash budget for a due-date range: it checks the entered dates and exchange rates, then
' fills lists and monthly pivots of open planned payments and collections, with foreign amounts
' converted by the entered USD and EURO rates. It also reads bank balances from before the first
' date as the opening amount. All queries reuse one command on the shared connection. The date
' parameters are added once, and each reader must be closed before the next query runs. Setting
' the difference box fires its text-changed handler, which recolours it and redraws the two-point
' chart; the other handlers open export or completion forms for the chosen grid or pivot.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class FrmButce
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs every query in a fixed order. The grids must be filled before their TUTAR columns are
    ''' summed, and the three bank balances must be set before the opening total and the difference
    ''' are computed. Any exception is passed to Msg.Hata.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Each check stops at the first missing input and puts focus on that editor. A zero or
            ' negative rate is rejected, and CDec throws on an empty rate, which ends in the
            ' Catch.
            If txtilktar.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen İlk Tarihi Giriniz ...", True)
                txtilktar.Focus()
                Exit Sub
            ElseIf txtsontar.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Son Tarihi Giriniz ...", True)
                txtsontar.Focus()
                Exit Sub
            ElseIf Not CDec(txtusd.EditValue) > 0 Then
                Msg.Mesaj("Lütfen Usd Kurunu Giriniz ...", True)
                txtusd.Focus()
                Exit Sub
            ElseIf Not CDec(txteuro.EditValue) > 0 Then
                Msg.Mesaj("Lütfen Euro Kurunu Giriniz ...", True)
                txteuro.Focus()
                Exit Sub
            End If
            Dim dnvrt As New Obredex.Convert
            ' Opening a connection that is already open would throw, so it is closed first to
            ' start every calculation from a fresh Open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            Dim Vadetar As String
            ' The index decides which date column drives filtering, ordering and pivot periods:
            ' index 1 uses FINPLNFATVADETAR and any other index uses FINPLNVADETAR.
            If txtVadeOlcutu.SelectedIndex = 1 Then
                Vadetar = "FINPLNFATVADETAR"
            Else
                Vadetar = "FINPLNVADETAR"
            End If
            ' Both parameters stay on the reused command, so every later query text can refer to
            ' them. The bank queries do not use them; they embed the first date as yyyyMMdd text
            ' instead.
            cmd.Parameters.Add("@IlkVade", SqlDbType.Date).Value = CDate(txtilktar.EditValue).Date
            cmd.Parameters.Add("@SonVade", SqlDbType.Date).Value = CDate(txtsontar.EditValue).Date
            ' "Tümü" fills both lists, while "Ödeme" or "Tahsilat" fills only the matching one.
            If txtislemcinsi.SelectedItem.ToString.Trim = "Tümü" Or txtislemcinsi.SelectedItem.ToString.Trim = "Ödeme" Then
                ' TUTAR is the amount in TL: TL rows keep their amount, USD and EURO rows are
                ' multiplied by the entered rate, and any other currency code gives 0. DOVTUTAR
                ' keeps the raw foreign amount. Example: a USD row of 100 at rate 28 gives TUTAR
                ' 2800 and DOVTUTAR 100. Only rows with FINPLNODENDIFLAG=0 are listed.
                cmd.CommandText = "DECLARE @USD NUMERIC(28,9),@EURO NUMERIC(28,9)
SET @USD='" & dnvrt.DecimalToSting(txtusd.EditValue.ToString) & "'
SET @EURO='" & dnvrt.DecimalToSting(txteuro.EditValue.ToString) & "'
select FINPLNFIRMA,FINPLNID,CASE WHEN FINPLNDDOVIZKODU='TL' THEN FINPLNTUTAR  ELSE CASE WHEN FINPLNDDOVIZKODU='USD' THEN @USD*FINPLNTUTAR ELSE  CASE WHEN FINPLNDDOVIZKODU='EURO' THEN @EURO*FINPLNTUTAR ELSE 0 END END END AS TUTAR,
CASE WHEN FINPLNDDOVIZKODU='USD' THEN FINPLNTUTAR ELSE CASE WHEN FINPLNDDOVIZKODU='EURO' THEN FINPLNTUTAR ELSE 0 END END AS DOVTUTAR,* from " & SirketName & "..FINPLN WHERE FINPLNISLEM='Ödeme' 
and FINPLNODENDIFLAG=0
AND " & Vadetar & " BETWEEN @IlkVade AND @SonVade
ORDER BY " & Vadetar & " ASC"
                GridControl1.DataSource = DataFill.Datatable(cmd)
            Else
                ' When the chosen type leaves out payments, this grid is given an empty-string
                ' source instead of query results.
                GridControl1.DataSource = ""
            End If
            If txtislemcinsi.SelectedItem.ToString.Trim = "Tümü" Or txtislemcinsi.SelectedItem.ToString.Trim = "Tahsilat" Then
                cmd.CommandText = "DECLARE @USD NUMERIC(28,9),@EURO NUMERIC(28,9)
SET @USD='" & dnvrt.DecimalToSting(txtusd.EditValue.ToString) & "'
SET @EURO='" & dnvrt.DecimalToSting(txteuro.EditValue.ToString) & "'
select FINPLNFIRMA,FINPLNID,CASE WHEN FINPLNDDOVIZKODU='TL' THEN FINPLNTUTAR  ELSE CASE WHEN FINPLNDDOVIZKODU='USD' THEN @USD*FINPLNTUTAR ELSE  CASE WHEN FINPLNDDOVIZKODU='EURO' THEN @EURO*FINPLNTUTAR ELSE 0 END END END AS TUTAR,
CASE WHEN FINPLNDDOVIZKODU='USD' THEN FINPLNTUTAR ELSE CASE WHEN FINPLNDDOVIZKODU='EURO' THEN FINPLNTUTAR ELSE 0 END END AS DOVTUTAR,* from " & SirketName & "..FINPLN WHERE FINPLNISLEM='Tahsilat' 
and FINPLNODENDIFLAG=0
AND " & Vadetar & " BETWEEN @IlkVade AND @SonVade
ORDER BY " & Vadetar & " ASC"
                GridControl2.DataSource = DataFill.Datatable(cmd)
            Else
                GridControl2.DataSource = ""
            End If
            ' The pivot queries run whatever type is chosen: collections go to the first pivot
            ' here and payments to the second below. DONEM is the first seven characters of the
            ' style-120 date text, which is the year and month. Unlike the grid queries, rows in
            ' any other currency keep their raw amount instead of 0.
            cmd.CommandText = "
DECLARE @USD NUMERIC(28,5),@EURO NUMERIC(28,5)
SET @USD='" & dnvrt.DecimalToSting(txtusd.EditValue.ToString) & "'
SET @EURO='" & dnvrt.DecimalToSting(txteuro.EditValue.ToString) & "'
SELECT FINPLNVADETAR, FINPLNFATVADETAR, MONTH(" & Vadetar & ") AS AY, YEAR(" & Vadetar & ") AS YIL,
CONVERT(char(7), " & Vadetar & ", 120) AS DONEM, PLANKATADI, FINPLNDDOVIZKODU,
CASE  FINPLNDDOVIZKODU WHEN 'EURO' THEN FINPLNTUTAR WHEN 'USD' THEN FINPLNTUTAR ELSE 0 END FINPLNDOVTUTAR,
CASE  FINPLNDDOVIZKODU WHEN 'EURO' THEN FINPLNTUTAR*@EURO WHEN 'USD' THEN FINPLNTUTAR*@USD ELSE FINPLNTUTAR  END FINPLNTUTAR,FINPLNKARTUNVAN  FROM " & SirketName & "..FINPLN
LEFT JOIN " & SirketName & "..FINPLANKAT ON PLANKATID=FINPLNKATEGORI
 WHERE FINPLNODENDIFLAG=0 AND FINPLNISLEM='Tahsilat' AND " & Vadetar & " BETWEEN @IlkVade AND @SonVade ORDER BY " & Vadetar & ""
            PivotGridControl1.DataSource = DataFill.Datatable(cmd)
            ' Expanding all groups after rebinding shows every period and category without manual
            ' clicks.
            PivotGridControl1.ExpandAll()
            cmd.CommandText = "
DECLARE @USD NUMERIC(28,5),@EURO NUMERIC(28,5)
SET @USD='" & dnvrt.DecimalToSting(txtusd.EditValue.ToString) & "'
SET @EURO='" & dnvrt.DecimalToSting(txteuro.EditValue.ToString) & "'
SELECT FINPLNVADETAR, FINPLNFATVADETAR, MONTH(" & Vadetar & ") AS AY, YEAR(" & Vadetar & ") AS YIL,
CONVERT(char(7), " & Vadetar & ", 120) AS DONEM, PLANKATADI, FINPLNDDOVIZKODU,
CASE  FINPLNDDOVIZKODU WHEN 'EURO' THEN FINPLNTUTAR WHEN 'USD' THEN FINPLNTUTAR ELSE 0 END FINPLNDOVTUTAR,
CASE  FINPLNDDOVIZKODU WHEN 'EURO' THEN FINPLNTUTAR*@EURO WHEN 'USD' THEN FINPLNTUTAR*@USD ELSE FINPLNTUTAR  END FINPLNTUTAR,FINPLNKARTUNVAN  FROM " & SirketName & "..FINPLN
LEFT JOIN " & SirketName & "..FINPLANKAT ON PLANKATID=FINPLNKATEGORI
 WHERE FINPLNODENDIFLAG=0 AND FINPLNISLEM='Ödeme' AND " & Vadetar & " BETWEEN @IlkVade AND @SonVade ORDER BY " & Vadetar & ""
            PivotGridControl2.DataSource = DataFill.Datatable(cmd)
            PivotGridControl2.ExpandAll()
            ' The TL opening balance is the sum of flag-1 movements minus flag-2 movements dated
            ' strictly before the first date, on accounts whose BANHESOZKOD2 is 'MVD'. For
            ' example, 500 with flag 1 and 200 with flag 2 give 300. ISNULL turns "no rows" into
            ' 0.
            cmd.CommandText = "SELECT ISNULL(SUM(CASE WHEN BANHARGCFLAG=1 THEN BANHARTUTAR ELSE 0 END),0)-ISNULL(SUM(CASE WHEN BANHARGCFLAG=2 THEN BANHARTUTAR ELSE 0 END),0) as BANHARTUTAR FROM " & SirketName & "..BANKAHAR  with(nolock) 
INNER JOIN " & SirketName & "..BANKHESAP  with(nolock)  ON BANHESKOD=BANHARHESKOD
 WHERE  BANHARTAR<'" & CDate(txtilktar.EditValue).ToString("yyyyMMdd") & "'  AND BANHESOZKOD2='MVD'"
            ' SqlClient allows one open reader per connection in the default setup, so every
            ' reader is closed before the command runs again.
            Dim red As SqlDataReader = cmd.ExecuteReader
            If red.Read Then
                txtdevirtl.EditValue = CDec(red("BANHARTUTAR").ToString.Trim)
                red.Close()
            Else
                red.Close()
                txtdevirtl.EditValue = 0D
            End If

            ' The EURO balance uses the foreign-currency column on 'DVZ' accounts whose code 3 is
            ' 'EU' or 'EURO'. The USD query below does the same for 'US' or 'USD'.
            cmd.CommandText = "SELECT ISNULL(SUM(CASE WHEN BANHARGCFLAG=1 THEN BANHARDOVTUTAR ELSE 0 END),0)-ISNULL(SUM(CASE WHEN BANHARGCFLAG=2 THEN BANHARDOVTUTAR ELSE 0 END),0) as BANHARTUTAR FROM " & SirketName & "..BANKAHAR  with(nolock) 
INNER JOIN " & SirketName & "..BANKHESAP  with(nolock)  ON BANHESKOD=BANHARHESKOD
 WHERE  BANHARTAR<'" & CDate(txtilktar.EditValue).ToString("yyyyMMdd") & "'  AND BANHESOZKOD2='DVZ' AND BANHESOZKOD3 IN ('EU', 'EURO')"
            red = cmd.ExecuteReader
            If red.Read Then
                txtdevireuro.EditValue = CDec(red("BANHARTUTAR").ToString.Trim)
            Else
                txtdevireuro.EditValue = 0D.ToString("n2")
            End If
            red.Close()
            cmd.CommandText = "SELECT ISNULL(SUM(CASE WHEN BANHARGCFLAG=1 THEN BANHARDOVTUTAR ELSE 0 END),0)-ISNULL(SUM(CASE WHEN BANHARGCFLAG=2 THEN BANHARDOVTUTAR ELSE 0 END),0) as BANHARTUTAR FROM " & SirketName & "..BANKAHAR  with(nolock) 
INNER JOIN " & SirketName & "..BANKHESAP  with(nolock)  ON BANHESKOD=BANHARHESKOD
 WHERE  BANHARTAR<'" & CDate(txtilktar.EditValue).ToString("yyyyMMdd") & "'  AND BANHESOZKOD2='DVZ' AND BANHESOZKOD3 IN ('US', 'USD')"
            red = cmd.ExecuteReader
            If red.Read Then
                txtdevirusd.EditValue = CDec(red("BANHARTUTAR").ToString.Trim).ToString("n2")
            Else
                txtdevirusd.EditValue = 0D.ToString("n2")
            End If
            red.Close()
            Dim toptutar, toptahsilat As Decimal
            ' The payment and collection totals are summed from the grid views' rows, not queried
            ' again. A list that was not filled therefore adds nothing.
            For i As Integer = 0 To GridView1.DataRowCount - 1
                toptutar += CDec(GridView1.GetRowCellValue(i, "TUTAR").ToString.Trim)
            Next
            For i As Integer = 0 To GridView2.DataRowCount - 1
                toptahsilat += CDec(GridView2.GetRowCellValue(i, "TUTAR").ToString.Trim)
            Next
            txttopodeme.EditValue = toptutar
            txttoptahsilat.EditValue = toptahsilat
            ' Opening total in TL = TL balance + EURO balance × EURO rate + USD balance × USD
            ' rate. Example: 1000 + 200×30 + 100×28 = 9800.
            txttopdevir.EditValue = CDec(txtdevirtl.EditValue) + (CDec(txtdevireuro.EditValue) * CDec(txteuro.EditValue)) + (CDec(txtdevirusd.EditValue) * CDec(txtusd.EditValue))
            ' Difference = opening total + collections − payments. With the 9800 above,
            ' collections of 5000 and payments of 20000, the result is −5200. Setting it triggers
            ' txtfark_TextChanged.
            txtfark.EditValue = (CDec(txttopdevir.EditValue) + CDec(txttoptahsilat.EditValue)) - CDec(txttopodeme.EditValue)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A negative difference turns the box maroon and any other value turns it green. Errors, such
    ''' as text that CDec cannot parse, are ignored, which leaves the chart unchanged.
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
            ' Clearing first keeps exactly two points in the series after each recalculation.
            ChartControl1.Series("Series 1").Points.Clear()
            ' The first point holds the payments total (expense), and the second holds collections
            ' plus the opening balance (income).
            Dim p1 As New DevExpress.XtraCharts.SeriesPoint("gider", New Object() {CDec(txttopodeme.EditValue)}, 0)
            Dim p2 As New DevExpress.XtraCharts.SeriesPoint("gelir", New Object() {CDec(txttoptahsilat.EditValue) + CDec(txttopdevir.EditValue)}, 1)
            p1.ColorSerializable = "#953734"
            p2.ColorSerializable = "Green"
            ChartControl1.Series("Series 1").Points.AddRange({p1, p2})
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both group buttons open the export form on their own list view with a fixed title.
    ''' </summary>
    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            Dim frp = New FrmExport(GridView1, "Ödeme Listesi")
            frp.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim frp = New FrmExport(GridView2, "Tahsilat Listesi")
            frp.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads FINPLNID from the focused payment row and opens the completion form for it. If no row
    ''' is focused or the value cannot become an Integer, the exception is silently ignored; the
    ''' collection button below works the same way.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            Dim Id As Integer = GridView1.GetFocusedRowCellValue("FINPLNID").ToString
            Dim frp As New FrmOdemeTamam(Id)
            frp.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RepositoryItemButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit2.ButtonClick
        Try
            Dim Id As Integer = GridView2.GetFocusedRowCellValue("FINPLNID").ToString
            Dim frp As New FrmOdemeTamam(Id)
            frp.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking either pivot opens the export form with the pivot itself and a title that
    ''' names its transaction type.
    ''' </summary>
    Private Sub PivotGridControl1_DoubleClick(sender As Object, e As EventArgs) Handles PivotGridControl1.DoubleClick
        Try
            Dim frp = New FrmExport(PivotGridControl1, "Aylık Bütçe(Tahsilat)")
            frp.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PivotGridControl2_DoubleClick(sender As Object, e As EventArgs) Handles PivotGridControl2.DoubleClick
        Try
            Dim frp = New FrmExport(PivotGridControl2, "Aylık Bütçe(Ödeme)")
            frp.Show()
        Catch ex As Exception

        End Try
    End Sub
End Class
