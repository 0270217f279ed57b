Imports System.Data.SqlClient
Imports ObredexCommon

Public Module Program

    ''' <summary>Fills the session from the settings.</summary>
    Public Sub AyarlariYukle()
        Islemler.ApplicationName = My.Settings.ApplicationName
        Islemler.SirketName = My.Settings.SirketName
        Islemler.KulKod = My.Settings.KulKod
        Islemler.LayoutPath = My.Settings.LayoutPath
        ' The connection is created but not opened. The screens open their own connections from
        ' its connection string.
        Islemler.Command = New SqlCommand With {.Connection = New SqlConnection(My.Settings.BaglantiCumlesi)}
    End Sub

    Public Sub Main()
        Application.EnableVisualStyles()
        ' The settings are loaded before the main menu is built, so the screens it opens find the
        ' session already filled.
        AyarlariYukle()
        Application.Run(New FrmAnaMenu)
    End Sub

End Module
