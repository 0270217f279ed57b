Imports System.Data.SqlClient

Namespace Global.ObredexCommon.Obredex.Views

    ''' <summary>A card list over one company table: the rows whose code and name contain the search text
    ''' (* as a wildcard). In pick mode a chosen row (double-click, Enter or Seç) closes it with OK.</summary>
    Public MustInherit Class KartListesi
        Inherits Form

        Friend WithEvents txtAra As New TextBox
        Friend WithEvents Liste As New DataGridView
        Friend WithEvents btnSec As New Button
        Private ReadOnly btnKapat As New Button
        ''' <summary>
        ''' True in pick mode. Only then do Seç, double-click and Enter choose rows, and only then
        ''' does the list allow multiple selection.
        ''' </summary>
        Private ReadOnly Secim As Boolean
        Private ReadOnly Tablo, KodAlani, AdAlani As String
        Private ReadOnly Msg As New Editors.Messages(Islemler.ApplicationName)
        ''' <summary>
        ''' Set on Load, so a TextChanged raised before the form loads doesn't query the database.
        ''' </summary>
        Private Yuklendi As Boolean = False
        ''' <summary>The chosen rows' code and name, in the list's order.</summary>
        Protected ReadOnly Secilenler As New List(Of String())

        ''' <summary>
        ''' The code and name fields are aliased KOD and ADI in the query; the two columns bind to
        ''' these names and Sec reads them.
        ''' </summary>
        Protected Sub New(pick As Boolean, tablo As String, kodAlani As String, adAlani As String,
                          baslik As String, kodBaslik As String, adBaslik As String)
            Secim = pick
            Me.Tablo = tablo
            Me.KodAlani = kodAlani
            Me.AdAlani = adAlani
            AltPencere(Me, baslik, New Size(640, 480))
            MinimizeBox = False

            SaltOkunurListe(Liste)
            Liste.MultiSelect = pick
            Liste.Columns.Add(Kolon("KOD", kodBaslik, "", 35))
            Liste.Columns.Add(Kolon("ADI", adBaslik, "", 65))

            Dim ust As New Panel With {.Dock = DockStyle.Top, .Height = 34, .Width = ClientSize.Width}
            ust.Controls.Add(New Label With {.Text = "Ara", .Location = New Point(8, 9), .AutoSize = True})
            txtAra.Location = New Point(48, 6)
            txtAra.Width = 400
            ust.Controls.Add(txtAra)

            Dim alt As New Panel With {.Dock = DockStyle.Bottom, .Height = 40, .Width = ClientSize.Width}
            btnSec.Text = "Seç"
            btnSec.Visible = pick
            btnSec.SetBounds(ClientSize.Width - 180, 8, 80, 26)
            btnSec.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            KapatDugmesi(btnKapat, ClientSize.Width - 92, 8)
            alt.Controls.Add(btnSec)
            alt.Controls.Add(btnKapat)

            ' The list is added before the docked panels, so the panels claim the top and bottom
            ' edges first and the list fills the space left between them.
            Controls.Add(Liste)
            Controls.Add(ust)
            Controls.Add(alt)
            ' Escape closes the window with Cancel, through the Kapat button.
            CancelButton = btnKapat
        End Sub

        Private Sub KartListesi_Load(sender As Object, e As EventArgs) Handles Me.Load
            Yuklendi = True
            Listele()
            ActiveControl = txtAra
        End Sub

        Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
            If Yuklendi Then Listele()
        End Sub

        ''' <summary>Lists the rows whose code, a space and name together contain the search text.</summary>
        Private Sub Listele()
            ' Each search opens a fresh connection from the session's connection string and
            ' replaces the grid's data source.
            Try
                Dim satirlar As New DataTable
                Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString),
                      komut As New SqlCommand("SELECT " & KodAlani & " AS KOD, " & AdAlani & " AS ADI FROM " & Islemler.SirketName & ".." & Tablo &
                                              " WITH(NOLOCK) WHERE ISNULL(" & KodAlani & ",'') + ' ' + ISNULL(" & AdAlani & ",'') LIKE @Ara ORDER BY " & KodAlani, baglanti)
                    ' The text is trimmed, * becomes the SQL wildcard %, and the result is wrapped
                    ' in %. So "ab*12" matches a code and name containing "ab", then anything,
                    ' then "12", and an empty text lists every row.
                    komut.Parameters.AddWithValue("@Ara", "%" & txtAra.Text.Trim.Replace("*", "%") & "%")
                    Dim adaptor As New SqlDataAdapter(komut)
                    adaptor.Fill(satirlar)
                End Using
                Liste.DataSource = satirlar
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Takes the selected rows (or the current one) and closes the list with OK.</summary>
        Private Sub Sec()
            If Not Secim Then Return
            Secilenler.Clear()
            ' Selected rows are not returned in list order, so they are sorted by index to keep
            ' the list's order.
            Dim satirlar = Liste.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index).ToList
            ' With nothing selected, the current row is taken.
            If satirlar.Count = 0 AndAlso Liste.CurrentRow IsNot Nothing Then satirlar.Add(Liste.CurrentRow)
            For Each satir In satirlar
                ' A null code or name becomes an empty string, and both are trimmed.
                Secilenler.Add({CStr(If(satir.Cells("KOD").Value, "")).Trim, CStr(If(satir.Cells("ADI").Value, "")).Trim})
            Next
            ' With no row to take, the form stays open.
            If Secilenler.Count = 0 Then Return
            ' Setting DialogResult closes a form shown as a dialog.
            DialogResult = DialogResult.OK
        End Sub

        Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
            Sec()
        End Sub

        Private Sub Liste_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Liste.CellDoubleClick
            ' A double-click on the header has row index -1 and is ignored.
            If e.RowIndex >= 0 Then Sec()
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            ' Enter is caught before the grid can move to the next row. It chooses rows only in
            ' pick mode and only while the list or the search box has focus.
            If keyData = Keys.Enter AndAlso Secim AndAlso (Liste.Focused OrElse txtAra.Focused) Then
                Sec()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

    End Class

End Namespace
