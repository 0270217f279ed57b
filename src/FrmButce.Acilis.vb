' Sets the form's starting state when it is built: it fills the date-range and exchange-rate
' editors, empties the chart and reports failures through the message helper, then restores the
' saved layouts of both grids and locks their data columns.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Columns
Imports System.Data.SqlClient

Partial Public Class FrmButce
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Created from the shared command's connection string and not opened here.
    ''' </summary>
    Dim Baglan As SqlConnection = New SqlConnection(Islemler.Command.Connection.ConnectionString)

    Sub New()

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()
        Try
            txtilktar.EditValue = Now
            txtsontar.EditValue = Now
            ' The USD and euro editors take the selling rates from the Detay of a new
            ' DovizKurlari.
            Dim doviz As New ObredexCommon.Obredex.Views.DovizKurlari
            txtusd.EditValue = doviz.Detay.UsdSatis
            txteuro.EditValue = doviz.Detay.EuroSatis
            ChartControl1.Series("Series 1").Points.Clear()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        ' Layouts are stored per layout path and user code, and each grid is keyed by this form's
        ' name.
        Dim eobject As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        Try
            eobject.EventObject(GridView1, Me.Name)
            GridView1.OptionsBehavior.Editable = True
            ' The grid stays editable, but these seven columns are locked. If a named column is
            ' absent, the exception silently skips this grid's remaining settings.
            GridView1.Columns("FINPLNVADETAR").OptionsColumn.AllowEdit = False
            GridView1.Columns("FINPLNKARTTIPI").OptionsColumn.AllowEdit = False
            GridView1.Columns("FINPLNKARTUNVAN").OptionsColumn.AllowEdit = False
            GridView1.Columns("FINPLNACIKLAMA").OptionsColumn.AllowEdit = False
            GridView1.Columns("TUTAR").OptionsColumn.AllowEdit = False
            GridView1.Columns("DOVTUTAR").OptionsColumn.AllowEdit = False
            GridView1.Columns("FINPLNDDOVIZKODU").OptionsColumn.AllowEdit = False
            GridView1.RowHeight = 30

        Catch ex As Exception

        End Try
        Try
            ' This is the same setup as the first grid. Its own Try keeps a failure above from
            ' stopping it.
            eobject.EventObject(GridView2, Me.Name)
            GridView2.OptionsBehavior.Editable = True
            GridView2.Columns("FINPLNVADETAR").OptionsColumn.AllowEdit = False
            GridView2.Columns("FINPLNKARTTIPI").OptionsColumn.AllowEdit = False
            GridView2.Columns("FINPLNKARTUNVAN").OptionsColumn.AllowEdit = False
            GridView2.Columns("FINPLNACIKLAMA").OptionsColumn.AllowEdit = False
            GridView2.Columns("TUTAR").OptionsColumn.AllowEdit = False
            GridView2.Columns("DOVTUTAR").OptionsColumn.AllowEdit = False
            GridView2.Columns("FINPLNDDOVIZKODU").OptionsColumn.AllowEdit = False
            GridView2.RowHeight = 30

        Catch ex As Exception

        End Try

    End Sub


End Class
