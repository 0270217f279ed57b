' Sets up the bulk entry form for module Planlanan_Odeme_Tahsilat. The constructor stores the
' batch id, branches to new or existing plan loading, binds the FINPLANKAT categories and restores
' the grid layout. On Load, special code lists for subjects 1 to 3 fill both the header combos and
' the grid's repository combos, and on Shown their captions come from the module's title settings.
' cari_getir turns a typed account term into code and title for either the focused grid row or the
' header boxes. The shared Baglan connection is closed before each open and again after use.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository

Partial Public Class FrmOdemeTopluGiris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Sub New(ByVal ftopluid As Integer)
        InitializeComponent()
        ' The id is shown as text, and a value of 0 selects the new-plan path instead of loading
        ' an existing one.
        txtid.Text = ftopluid
        If ftopluid = 0 Then
            yenitopluplan()
        Else
            eskitopluplan()
        End If
        Try
            ' Closing first lets the shared connection be reopened even if an earlier step left it
            ' open, since Open on an open connection throws.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand()
            komut.Connection = Baglan
            komut.CommandText = "select * from " & SirketName & "..FINPLANKAT with(nolock) ORDER BY PLANKATID"
            Dim adap As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            adap.Fill(dt)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            txtkategori.Properties.DataSource = dt
            txtkategori.Properties.ValueMember = "PLANKATID"
            txtkategori.Properties.DisplayMember = "PLANKATADI"

            ' The same table feeds the header lookup and the grid's repository lookup, so both map
            ' PLANKATID to the same PLANKATADI.
            lookKategori.DataSource = dt
            lookKategori.ValueMember = "PLANKATID"
            lookKategori.DisplayMember = "PLANKATADI"

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try

        ' Layout restore errors are swallowed, so the form still opens with default grid settings.
        Try
            GridViewTopluFinans.ClearSorting()
            Dim dgrid As New Obredex.Views.Grid(GridViewTopluFinans)
            dgrid.VeriListeAyar(50)
            Dim dgridKayit As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            dgridKayit.EventObject(GridViewTopluFinans, Name)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OzelKodlariYukle() Handles Me.Load
        Try
            Dim tOzelKodlar As New DataTable()
            ' A separate connection, disposed by Using, so this query never touches the state of
            ' the shared Baglan.
            Using scOzelKodlar As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
                ' The company name is bracket-quoted with any ] doubled, so the name cannot end
                ' the database identifier early.
                Dim LSirketAdi As String = "[" & Islemler.SirketName.Replace("]", "]]") & "]"
                Using sKomutOzelKodlar As New SqlClient.SqlCommand("SELECT DISTINCT OZKODKONU, LTRIM(RTRIM(OZKODKODU)) AS OZKODKODU FROM " & LSirketAdi & "..OZELKOD WITH(NOLOCK) WHERE OZKODMODUL = @Modul AND OZKODKONU IN (@Konu1, @Konu2, @Konu3) AND OZKODKODU IS NOT NULL AND LTRIM(RTRIM(OZKODKODU)) <> '' ORDER BY OZKODKONU, OZKODKODU", scOzelKodlar)
                    sKomutOzelKodlar.Parameters.Add("@Modul", SqlDbType.Int).Value = CInt(Obredex.Enums.Moduller.Planlanan_Odeme_Tahsilat)
                    sKomutOzelKodlar.Parameters.Add("@Konu1", SqlDbType.Int).Value = 1
                    sKomutOzelKodlar.Parameters.Add("@Konu2", SqlDbType.Int).Value = 2
                    sKomutOzelKodlar.Parameters.Add("@Konu3", SqlDbType.Int).Value = 3
                    Using sAdapterOzelKodlar As New SqlClient.SqlDataAdapter(sKomutOzelKodlar)
                        sAdapterOzelKodlar.Fill(tOzelKodlar)
                    End Using
                End Using
            End Using

            ' These arrays are parallel, so index i pairs header editor i+1, repository combo i+1
            ' and subject i+1; a row with OZKODKONU 2 lands only in txtOzkod2 and secOzkod2.
            Dim lEditorlar As DevExpress.XtraEditors.ComboBoxEdit() = {txtOzkod1, txtOzkod2, txtOzkod3}
            Dim lRepoKomboKutulari As RepositoryItemComboBox() = {secOzkod1, secOzkod2, secOzkod3}
            Dim lKonuNumaralari As Integer() = {1, 2, 3}
            For lIndeks As Integer = 0 To lEditorlar.Length - 1
                ' Clearing first keeps the items from doubling if the lists are filled again.
                lEditorlar(lIndeks).Properties.Items.Clear()
                lRepoKomboKutulari(lIndeks).Items.Clear()
                For Each lOzelKodSatiri As DataRow In tOzelKodlar.Rows
                    If CInt(lOzelKodSatiri("OZKODKONU")) = lKonuNumaralari(lIndeks) Then
                        lEditorlar(lIndeks).Properties.Items.Add(lOzelKodSatiri("OZKODKODU").ToString())
                        lRepoKomboKutulari(lIndeks).Items.Add(lOzelKodSatiri("OZKODKODU").ToString())
                    End If
                Next
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Dim dt As New DataTable
    ''' <summary>
    ''' The shared connection used by the constructor and cari_getir, which open and close it around
    ''' each query.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(ApplicationName)
    Private Sub BaslikGetir() Handles Me.Shown
        Try
            Dim oTitles As New Obredex.Data.Eta.Titles(Islemler.Command, Obredex.Enums.Moduller.Planlanan_Odeme_Tahsilat)
            Dim oResult As Obredex.Data.Eta.Titles.IResult = oTitles.Islem(Obredex.Data.Eta.Titles.Type.GetData)
            ' A blank title falls back to the default label, and a set title is trimmed.
            itemOzkod1.Text = If(String.IsNullOrWhiteSpace(oResult.Saha1), "Özel Kod 1", oResult.Saha1.Trim)
            itemOzkod2.Text = If(String.IsNullOrWhiteSpace(oResult.Saha2), "Özel Kod 2", oResult.Saha2.Trim)
            itemOzkod3.Text = If(String.IsNullOrWhiteSpace(oResult.Saha3), "Özel Kod 3", oResult.Saha3.Trim)

            ' Grid column captions copy the layout item texts, so header and grid show the same
            ' names.
            colOzkod1.Caption = itemOzkod1.Text
            colOzkod2.Caption = itemOzkod2.Text
            colOzkod3.Caption = itemOzkod3.Text
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub cari_getir(ByVal carkodu As String, ByVal grid As Boolean)
        Try
            ' The user's * wildcard becomes SQL %; "AB*01" turns into "AB%01", which with the
            ' outer % matches any text containing AB, then later 01.
            carkodu = Replace(carkodu, "*", "%")
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand()
            komut.Connection = Baglan
            ' The term is matched against code and title joined by a space, so it can hit either
            ' one.
            komut.CommandText = "select COUNT(*) from " & SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD +' ' + CARUNVAN LIKE '%' +  @carkodu +'%'"
            komut.Parameters.AddWithValue("@carkodu", carkodu)
            Dim toplam As Integer = komut.ExecuteScalar
            ' With zero or several matches the picker dialog opens, prefilled with the term, and
            ' its first selected result is used; exactly one match is read directly.
            If toplam = 0 Or toplam > 1 Then
                ' The connection is closed before the modal dialog so it is not held open while
                ' the user chooses.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Dim frmcari As New ObredexCariForms.FrmListCarKart(True)
                frmcari.txtAra.Text = carkodu
                If frmcari.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The grid flag picks the target: the focused row's FINPLNCARKOD and
                    ' FINPLNCARUNVAN cells, or the header text boxes.
                    If grid Then
                        Me.GridViewTopluFinans.SetFocusedRowCellValue("FINPLNCARKOD", frmcari.Result(0).CarKod)
                        Me.GridViewTopluFinans.SetFocusedRowCellValue("FINPLNCARUNVAN", frmcari.Result(0).Unvan1)
                    Else
                        txtcarkod.Text = frmcari.Result(0).CarKod
                        txtcarunvan.Text = frmcari.Result(0).Unvan1
                    End If
                End If
                frmcari.Dispose()
            Else
                ' This reuses the same command and parameter; since the count was 1, TOP 1 returns
                ' that only row.
                komut.CommandText = "select TOP 1 CARKOD,CARUNVAN from " & SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD +' ' + CARUNVAN LIKE '%'  + @carkodu +'%'"
                Dim reader As SqlDataReader = komut.ExecuteReader
                If reader.Read Then
                    If grid Then
                        Me.GridViewTopluFinans.SetFocusedRowCellValue("FINPLNCARKOD", reader("CARKOD").ToString.Trim)
                        Me.GridViewTopluFinans.SetFocusedRowCellValue("FINPLNCARUNVAN", reader("CARUNVAN").ToString.Trim)
                    Else
                        txtcarkod.Text = reader("CARKOD").ToString.Trim
                        txtcarunvan.Text = reader("CARUNVAN").ToString.Trim
                    End If
                End If
                reader.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub


End Class
