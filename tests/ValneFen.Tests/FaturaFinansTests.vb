''' <summary>
''' Checks the invoice finance list opened from the main menu. Each grid row joins a FATFIS header
''' with its TFINFAT row, and F5 reloads the list. With the connection cut, F5 brings up exactly one
''' message. Dispose runs HepsiniKapat after each test.
''' </summary>
Public Class FaturaFinansTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        HepsiniKapat()
    End Sub

    Private Shared Sub FaturaEkle(refNo As Integer, aciklama As String)
        ' The header and the finance row share the ref number, and the card code and document
        ' number derive from it, so 701 gives C701 and F-701.
        Calistir("INSERT INTO FATFIS (FATFISREFNO, FATFISTAR, FATFISCARKOD, FATFISEVRAKNO1, FATFISGENTOPLAM) VALUES (@p0, @p1, @p2, @p3, @p4)",
                 refNo, New Date(2026, 12, 1), "C" & refNo, "F-" & refNo, 1180.5D)
        Calistir("INSERT INTO TFINFAT (FINFATREFNO, FINFATVADETAR, FINFATACIKLAMA) VALUES (@p0, @p1, @p2)",
                 refNo, New Date(2026, 12, 31), aciklama)
    End Sub

    <Fact>
    Public Sub FinansFaturaListesiSatirlariGosterirVeF5Yeniler()
        Baslat()
        Calistir("DELETE FROM TFINFAT; DELETE FROM FATFIS")
        FaturaEkle(701, "Ödenecek")
        Dim Liste = AnaMenudenAc(Of ValneFen.FrmListFinFatura)("Fatura Finans Kayıtları")
        Assert.Equal(1, Liste.GridView1.DataRowCount)
        Assert.Equal("F-701", Liste.GridView1.GetRowCellValue(0, "FATFISEVRAKNO1"))
        Assert.Equal("Ödenecek", Liste.GridView1.GetRowCellValue(0, "FINFATACIKLAMA"))

        FaturaEkle(702, "Not")
        Tus(Liste, Keys.F5)
        Assert.Equal(2, Liste.GridView1.DataRowCount)

        ' With the database out of reach, the list says so.
        BaglantiyiKes(Liste)
        ' The answer is registered before F5 so that the error message is caught and counted.
        Dim Hata = MesajlariYanitla(DialogResult.OK)
        Tus(Liste, Keys.F5)
        Assert.Single(Hata)
    End Sub

End Class
