Imports System.Data.SqlClient

Namespace Global.ObredexCommon.Obredex.Data.Eta

    ''' <summary>The company's titles of the three special codes of a module, from OZKODBASLIK.</summary>
    Public Class Titles

        ''' <summary>The kind of titles asked for (OZKODBASLIK.OZBASTIP).</summary>
        Public Enum Type
            ''' <summary>
            ''' These values are stored in OZBASTIP as plain integers.
            ''' </summary>
            GetData = 0
            Titles = 1
            H_Fin = 2
        End Enum

        ''' <summary>The titles of special codes 1 to 3; blank when the company has none.</summary>
        Public Interface IResult
            ReadOnly Property Saha1 As String
            ReadOnly Property Saha2 As String
            ReadOnly Property Saha3 As String
        End Interface

        Private Class Sonuc
            Implements IResult
            Public Property Saha1 As String = "" Implements IResult.Saha1
            Public Property Saha2 As String = "" Implements IResult.Saha2
            Public Property Saha3 As String = "" Implements IResult.Saha3
        End Class

        ''' <summary>
        ''' Only its connection string is used; each call opens a connection of its own.
        ''' </summary>
        Private ReadOnly Komut As SqlCommand
        Private ReadOnly Modul As Enums.Moduller

        Public Sub New(command As SqlCommand, modul As Enums.Moduller)
            Komut = command
            Me.Modul = modul
        End Sub

        ''' <summary>Reads the titles of this module for the given kind.</summary>
        Public Function Islem(tip As Type) As IResult
            Dim sonuc As New Sonuc
            Using baglanti As New SqlConnection(Komut.Connection.ConnectionString),
                  sorgu As New SqlCommand("SELECT TOP 1 OZBASSAHA1, OZBASSAHA2, OZBASSAHA3 FROM " & Islemler.SirketName & "..OZKODBASLIK WITH(NOLOCK) WHERE OZBASMODUL=@Modul AND OZBASTIP=@Tip ORDER BY OZBASID", baglanti)
                ' The enum is sent as its number, so Finans sends 125.
                sorgu.Parameters.Add("@Modul", SqlDbType.Int).Value = CInt(Modul)
                sorgu.Parameters.Add("@Tip", SqlDbType.Int).Value = CInt(tip)
                baglanti.Open()
                Using okuyucu As SqlDataReader = sorgu.ExecuteReader
                    If okuyucu.Read Then
                        ' A database NULL becomes an empty string, because ToString on DBNull
                        ' gives "".
                        sonuc.Saha1 = okuyucu("OZBASSAHA1").ToString
                        sonuc.Saha2 = okuyucu("OZBASSAHA2").ToString
                        sonuc.Saha3 = okuyucu("OZBASSAHA3").ToString
                    End If
                End Using
            End Using
            Return sonuc
        End Function

    End Class

End Namespace
