Imports System.Globalization

Namespace Global.ObredexCommon.Obredex.Views

    ''' <summary>The day's exchange rates, read from the central bank's daily rates file at the address in the settings.</summary>
    Public Class DovizKurlari

        ''' <summary>The day's selling rates.</summary>
        Public Class Kurlar
            Public Property UsdSatis As Decimal
            Public Property EuroSatis As Decimal
        End Class

        ''' <summary>The USD and EUR selling rates; both 0 when the file cannot be read.</summary>
        Public Function Detay() As Kurlar
            Try
                Dim adres As String = Global.ValneFen.My.Settings.DovizKurAdresi
                ' A web or file address is read as it is; a plain path is taken from the program's folder.
                If Not adres.Contains("://") Then adres = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, adres)
                Dim kurlar As New Kurlar
                For Each doviz In XDocument.Load(adres).Descendants("Currency")
                    Select Case CStr(doviz.Attribute("CurrencyCode"))
                        Case "USD" : kurlar.UsdSatis = Satis(doviz)
                        Case "EUR" : kurlar.EuroSatis = Satis(doviz)
                    End Select
                Next
                Return kurlar
            Catch ex As Exception
                Return New Kurlar
            End Try
        End Function

        Private Shared Function Satis(doviz As XElement) As Decimal
            Return Decimal.Parse(CStr(doviz.Element("ForexSelling")), NumberStyles.Number, CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
