Imports System.Globalization

Namespace Global.ObredexCommon.Obredex

    ''' <summary>Turns the screens' values into the text that SQL statements take.</summary>
    Public Class Convert

        ''' <summary>A number, or text in the current culture ("1.234,56"), as SQL number text ("1234.56"); empty gives "0".</summary>
        Public Function DecimalToSting(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return "0"
            Dim sayi As Decimal
            If TypeOf value Is String Then
                Dim metin As String = CStr(value).Trim
                If metin = "" Then Return "0"
                sayi = Decimal.Parse(metin, NumberStyles.Number, CultureInfo.CurrentCulture)
            Else
                sayi = CDec(value)
            End If
            Return sayi.ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A date (or date text in the current culture) as "yyyyMMdd"; Nothing when there is no date.</summary>
        Public Function DateToSting(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            If TypeOf value Is String AndAlso CStr(value).Trim = "" Then Return Nothing
            Return CDate(value).ToString("yyyyMMdd", CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
