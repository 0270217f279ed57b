Namespace Global.ObredexKasaForms

    ''' <summary>The cash accounts (KASAKART); in pick mode it returns the chosen ones.</summary>
    Public Class FrmListKasaKart
        Inherits ObredexCommon.Obredex.Views.KartListesi

        ''' <summary>A chosen cash account.</summary>
        Public Class KasaKart
            Public Property KasKod As String
            Public Property KasAdi As String
        End Class

        Public Sub New(pick As Boolean)
            MyBase.New(pick, "KASAKART", "KASKOD", "KASADI", "Kasa Kartları", "Kasa Kodu", "Kasa Adı")
        End Sub

        ''' <summary>The chosen accounts, in the list's order.</summary>
        Public ReadOnly Property Result As List(Of KasaKart)
            Get
                Return Secilenler.Select(Function(s) New KasaKart With {.KasKod = s(0), .KasAdi = s(1)}).ToList
            End Get
        End Property

    End Class

End Namespace
