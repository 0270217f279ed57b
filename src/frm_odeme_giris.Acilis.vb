' Prepares a payment-entry ribbon form in three stages: constructor, then Load, then Shown. The
' constructor reads plan categories from the company database into a lookup editor and a grid
' repository editor, then sets up layout saving and list settings for five grid views. On Load,
' special-code values for topics 1 to 3 are read and split across three combo boxes. On Shown,
' titles for those codes are applied to labels and to the matching columns of all five grids.
' Failures go to Msg.Hata, except layout setup failures, which are ignored.
Imports DevExpress.XtraEditors
Imports ObredexForms
Partial Public Class frm_odeme_giris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend bekle As Boolean = False
    Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Form-owned connection used only by the constructor. It is closed after the fill and also in
    ''' the catch block.
    ''' </summary>
    Private ReadOnly Baglanti As New SqlClient.SqlConnection
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
        Badge1.TargetElement = Nothing
        Try
            ' Opening a connection that is already open throws, so it is closed first.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglanti
            ' Doubling "]" keeps the company name a single bracketed identifier: "A]B" becomes
            ' [A]]B]. The three-part name then selects that company's database, and with(nolock)
            ' reads without shared locks.
            cmd.CommandText = "select * from [" & ObredexCommon.Islemler.SirketName.Replace("]", "]]") & "]..FINPLANKAT with(nolock) ORDER BY PLANKATID"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            txtkategori.Properties.DataSource = dt
            txtkategori.Properties.ValueMember = "PLANKATID"
            txtkategori.Properties.DisplayMember = "PLANKATADI"
            ' The same DataTable feeds both the lookup and the repository editor. The three grid
            ' columns below therefore show the same category names as txtkategori.
            seckategori.DataSource = dt
            seckategori.ValueMember = "PLANKATID"
            seckategori.DisplayMember = "PLANKATADI"
            GridColumn21.ColumnEdit = seckategori
            GridColumn1.ColumnEdit = seckategori
            GridColumn15.ColumnEdit = seckategori
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try


        ' Any layout or list-setting error is swallowed, so the form still opens with default grid
        ' settings.
        Try
            Dim ln As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            ln.EventObject(GridView1, Name)
            ln.EventObject(GridView2, Name)
            ln.EventObject(GridView3, Name)
            ln.EventObject(GridView4, Name)
            ln.EventObject(GridView5, Name)
            Dim agrid As New ObredexCommon.Obredex.Views.Grid(GridView1)
            agrid.ListeAyar(50, True)
            Dim agrid1 As New ObredexCommon.Obredex.Views.Grid(GridView2)
            agrid1.ListeAyar(50, True)
            Dim agrid2 As New ObredexCommon.Obredex.Views.Grid(GridView3)
            agrid2.ListeAyar(50, True)
            Dim agrid3 As New ObredexCommon.Obredex.Views.Grid(GridView4)
            agrid3.ListeAyar(50, True)
            Dim agrid4 As New ObredexCommon.Obredex.Views.Grid(GridView5)
            agrid4.ListeAyar(50, True)
        Catch ex As Exception
        End Try
        bekle = False

    End Sub



    Private Sub BaslikGetir() Handles Me.Shown

        Try
            Dim titles As New ObredexCommon.Obredex.Data.Eta.Titles(
             ObredexCommon.Islemler.Command,
             ObredexCommon.Obredex.Enums.Moduller.FinansBanka)

            Dim Basliklar As ObredexCommon.Obredex.Data.Eta.Titles.IResult = titles.Islem(
             ObredexCommon.Obredex.Data.Eta.Titles.Type.Titles)

            ' A blank or whitespace-only title falls back to the default label. Otherwise the
            ' title is trimmed before use.
            itemOzkod1.Text = If(String.IsNullOrWhiteSpace(Basliklar.Saha1), "Özel Kod 1", Basliklar.Saha1.Trim())
            itemOzkod2.Text = If(String.IsNullOrWhiteSpace(Basliklar.Saha2), "Özel Kod 2", Basliklar.Saha2.Trim())
            itemOzkod3.Text = If(String.IsNullOrWhiteSpace(Basliklar.Saha3), "Özel Kod 3", Basliklar.Saha3.Trim())


            For Each gw As DevExpress.XtraGrid.Views.Grid.GridView In
New DevExpress.XtraGrid.Views.Grid.GridView() {GridView1, GridView2, GridView3, GridView4, GridView5}
                ' DevExpress returns Nothing for a missing field name, so a view without this
                ' column throws here. The error is reported, and the remaining views keep their
                ' old captions.
                gw.Columns("FINPLNOZKOD1").Caption = itemOzkod1.Text
                gw.Columns("FINPLNOZKOD2").Caption = itemOzkod2.Text
                gw.Columns("FINPLNOZKOD3").Caption = itemOzkod3.Text
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub

    Private Sub OzelKodlariYukle() Handles Me.Load
        Try
            Dim tblOzelKodlar As New DataTable()
            ' Uses its own connection, which Using disposes even when the query fails.
            Using con As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                Dim catalog As String = "[" & ObredexCommon.Islemler.SirketName.Replace("]", "]]") & "]"
                ' Trimming inside DISTINCT merges codes that differ only in padding, and blank
                ' codes are excluded. Ordering by topic then code keeps each combo's items sorted.
                Using cmd As New SqlClient.SqlCommand(
                "SELECT DISTINCT OZKODKONU, LTRIM(RTRIM(OZKODKODU)) AS OZKODKODU FROM " & catalog & "..OZELKOD WITH(NOLOCK) " &
                "WHERE OZKODMODUL = @Modul AND OZKODKONU IN (@Konu1, @Konu2, @Konu3) " &
                "AND OZKODKODU IS NOT NULL AND LTRIM(RTRIM(OZKODKODU)) <> '' " &
                "ORDER BY OZKODKONU, OZKODKODU", con)

                    cmd.Parameters.Add("@Modul", SqlDbType.Int).Value = CInt(ObredexCommon.Obredex.Enums.Moduller.Planlanan_Odeme_Tahsilat)
                    cmd.Parameters.Add("@Konu1", SqlDbType.Int).Value = 1
                    cmd.Parameters.Add("@Konu2", SqlDbType.Int).Value = 2
                    cmd.Parameters.Add("@Konu3", SqlDbType.Int).Value = 3


                    Using da As New SqlClient.SqlDataAdapter(cmd)
                        da.Fill(tblOzelKodlar)
                    End Using
                End Using
            End Using

            Dim combos As DevExpress.XtraEditors.ComboBoxEdit() = New DevExpress.XtraEditors.ComboBoxEdit() {txtOzkod1, txtOzkod2, txtOzkod3}
            Dim kodlar As Integer() = New Integer() {1, 2, 3}

            For i As Integer = 0 To combos.Length - 1
                ' Clearing first stops a repeated Load from duplicating items.
                combos(i).Properties.Items.Clear()

                ' Each combo takes only the rows for its topic. For example, rows (1,A), (2,B),
                ' (1,C) give txtOzkod1 A and C, txtOzkod2 B, and leave txtOzkod3 empty.
                For Each dr As DataRow In tblOzelKodlar.Rows
                    If CInt(dr("OZKODKONU")) = kodlar(i) Then
                        combos(i).Properties.Items.Add(dr("OZKODKODU").ToString())
                    End If
                Next
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
