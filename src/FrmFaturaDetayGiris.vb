' Loads one uncancelled invoice header by reference number, shows its customer title, total, due
' date, invoice date and document number, and records a follow-up entry for it. The constructor
' reads the header through the shared connection. The button handler validates according to the
' selected radio index, inserts a TFINFAT row and, unless the index is 2, sets FATFISSEVNO to 0 on
' the invoice. Two change handlers keep the payment date and the day count in step relative to the
' invoice date. GunBekle stops each of those handlers from re-triggering the other.
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Sql

Public Class FrmFaturaDetayGiris

    Private FatRefNo As Integer
    ''' <summary>
    ''' The constructor and the save handler share this one connection; each closes it first if it
    ''' is open, then opens it, and closes it again when it finishes.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(ApplicationName)
    ''' <summary>
    ''' GunBekle is set while one of the two date/day handlers writes the other's editor, so the
    ''' change event that write raises returns without writing back.
    ''' </summary>
    Dim GunBekle As Boolean = False
    Sub New(_FatRefNo As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            FatRefNo = _FatRefNo
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As SqlCommand = New SqlCommand
            Komut.Connection = Baglan
            ' TOP 1 returns at most one row, and only rows with FATFISIPTALFLAG=0 can match.
            ' NOLOCK lets the read proceed without waiting on locks.
            Komut.CommandText = "select TOP 1 * FROM " & SirketName & "..FATFIS WITH(NOLOCK) WHERE FATFISIPTALFLAG=0 AND FATFISREFNO=@FatRefNo"
            Komut.Parameters.AddWithValue("@FatRefNo", CStr(_FatRefNo))
            Dim Tablo As SqlDataReader = Komut.ExecuteReader
            If Tablo.Read Then
                txtCarUnvan.Text = Tablo("FATFISCARUNVAN").ToString.Trim
                txtGenToplam.EditValue = CDec(Tablo("FATFISGENTOPLAM").ToString.Trim)
                ' A due date whose year is 1900 is shown as an empty value instead of a date.
                txtVadeTarihi.EditValue = If(CDate(Tablo("FATFISVADETAR").ToString).Year = 1900, "", CDate(Tablo("FATFISVADETAR").ToString))
                txtFatTar.EditValue = CDate(Tablo("FATFISTAR").ToString)
                txtAciklama.Text = ""
                txtEvrakNo.Text = Tablo("FATFISEVRAKNO1").ToString.Trim
                Tablo.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Else
                Tablo.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' No uncancelled invoice has this reference number, so the dialog ends with Cancel
                ' as it loads, without filling the fields.
                AddHandler Load, Sub() DialogResult = DialogResult.Cancel
            End If
        Catch ex As Exception
            ' If loading throws, the error is shown and construction still finishes, so the dialog
            ' opens with whatever fields were already filled.
            Msg.Hata(ex)
        End Try

    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try

            ' Index 2 requires only a description. Any other index requires a payment date, and
            ' index 0 also rejects a date after today.
            Dim n = RadioGroup1.SelectedIndex
            Select Case n
                Case 2
                    If txtAciklama.Text.Trim = "" Then
                        Msg.Mesaj("Lütfen Açıklama Giriniz ...", True)
                        txtAciklama.Focus()
                        Exit Sub
                    End If
                Case Else
                    ' Nothing is checked first so that ToString is never called on a missing
                    ' value.
                    If txtOdemeTar.EditValue Is Nothing Then
                        Msg.Mesaj("Lütfen Ödeme Tarihi Giriniz ...", True)
                        txtOdemeTar.Focus()
                        Exit Sub
                    Else
                        If txtOdemeTar.EditValue.ToString.Trim = "" Then
                            Msg.Mesaj("Lütfen Ödeme Tarihi Giriniz ...", True)
                            txtOdemeTar.Focus()
                            Exit Sub
                        End If
                    End If
                    If n = 0 Then
                        ' Both dates are fixed-width yyyyMMdd strings, so comparing them as text
                        ' orders them like dates. For index 0 (paid), a date after today is
                        ' rejected.
                        If (CDate(txtOdemeTar.EditValue).ToString("yyyyMMdd") > Now.ToString("yyyyMMdd")) = True Then
                            Msg.Mesaj("Lütfen Geçerli Ödeme Tarihi Giriniz ...", True)
                            txtOdemeTar.Focus()
                            Exit Sub
                        End If
                    End If
            End Select

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As SqlCommand = New SqlCommand
            Komut.Connection = Baglan
            Dim Obredex As New Convert
            ' Only the database prefix is concatenated into the statement; every inserted value
            ' goes in through a parameter.
            Komut.CommandText = "INSERT INTO " & SirketName & "..TFINFAT(FINFATREFNO,FINFATEVRAKNO,FINFATISLEMTIPI,
FINFATVADETAR,FINFATVADEGUN,FINFATODEMESEKLI,FINFATACIKLAMA,FINFATILKTAR,FINFATILKKULKOD,FINFATILKPCNAME) 
VALUES(@FatRefNo,@EvrakNo,@IslemTipi,
@VadeTar,@VadeGun,
@OdemeSekli,@Aciklama,
@IlkTar,@KulKod,@PcName) "
            Komut.Parameters.AddWithValue("@FatRefNo", CStr(FatRefNo))
            Komut.Parameters.AddWithValue("@EvrakNo", txtEvrakNo.Text.Trim)
            ' The transaction type is stored as the radio index in text form, for example "1".
            Komut.Parameters.AddWithValue("@IslemTipi", CStr(n))
            Komut.Parameters.AddWithValue("@VadeTar", If(Obredex.DateToSting(txtOdemeTar.EditValue), ""))
            ' An empty day count is stored as 0.
            Komut.Parameters.AddWithValue("@VadeGun", CStr(If(txtOdemeGun.EditValue.ToString = "", 0, txtOdemeGun.EditValue)))
            Komut.Parameters.AddWithValue("@OdemeSekli", txtOdemeSekli.SelectedItem.ToString.Trim)
            Komut.Parameters.AddWithValue("@Aciklama", txtAciklama.Text.Trim)
            ' The creation stamp is the local time formatted as yyyyMMdd HH:mm:ss.
            Komut.Parameters.AddWithValue("@IlkTar", Now.ToString("yyyyMMdd HH:mm:ss"))
            Komut.Parameters.AddWithValue("@KulKod", If(KulKod, ""))
            ' Single quotes are removed from the machine name before it is stored.
            Komut.Parameters.AddWithValue("@PcName", My.Computer.Name.Replace("'", ""))
            Komut.ExecuteNonQuery()
            If Not n = 2 Then
                ' This reuses the @FatRefNo parameter that is already on the command from the
                ' insert.
                Komut.CommandText = "UPDATE " & SirketName & "..FATFIS SET FATFISSEVNO=0 WHERE FATFISREFNO=@FatRefNo"
                Komut.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Setting DialogResult to OK closes the dialog when it is shown modally.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtOdemeTar_EditValueChanged(sender As Object, e As EventArgs) Handles txtOdemeTar.EditValueChanged
        Try
            If GunBekle = False Then
                GunBekle = True
                If txtOdemeTar.EditValue Is Nothing Then
                    txtOdemeGun.EditValue = 0
                Else
                    ' The day count is the number of whole days from the invoice date to the
                    ' payment date; for example, invoice day 1 and payment day 31 of the same
                    ' month give 30. A payment date earlier than the invoice date gives a negative
                    ' count.
                    Dim d As Integer = DateDiff(DateInterval.Day, CDate(txtFatTar.EditValue), CDate(txtOdemeTar.EditValue))
                    txtOdemeGun.EditValue = d
                End If
                GunBekle = False
            End If
        Catch ex As Exception
            ' Clearing the flag here keeps later edits working after a failed conversion, such as
            ' when the invoice date is empty.
            GunBekle = False
        End Try
    End Sub

    Private Sub txtOdemeGun_EditValueChanged(sender As Object, e As EventArgs) Handles txtOdemeGun.EditValueChanged
        Try
            If GunBekle = False Then
                GunBekle = True
                ' This is the inverse calculation: an invoice date plus 30 days sets the payment
                ' date 30 days later. That write triggers the payment-date handler, which returns
                ' at once because GunBekle is set.
                txtOdemeTar.EditValue = CDate(txtFatTar.EditValue).AddDays(CInt(txtOdemeGun.EditValue))
                GunBekle = False
            End If
        Catch ex As Exception
            GunBekle = False
        End Try
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Try
            ' The handler only recolours the group. Any index other than 0 to 2 leaves the look
            ' unchanged, and errors are ignored.
            Select Case RadioGroup1.SelectedIndex
                Case 0
                    RadioGroup1.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
                    RadioGroup1.Properties.Appearance.ForeColor = Color.White
                Case 1
                    RadioGroup1.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
                    RadioGroup1.Properties.Appearance.ForeColor = Color.White
                Case 2
                    RadioGroup1.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
                    RadioGroup1.Properties.Appearance.ForeColor = Color.Black
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
        End Try
    End Sub

End Class
