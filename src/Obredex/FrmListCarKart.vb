Namespace Global.ObredexCariForms

    ''' <summary>The customer cards (CARKART); in pick mode it returns the chosen ones.</summary>
    Public Class FrmListCarKart
        Inherits ObredexCommon.Obredex.Views.KartListesi

        ''' <summary>A chosen customer card.</summary>
        Public Class CarKart
            Public Property CarKod As String
            Public Property Unvan1 As String
        End Class

        Public Sub New(pick As Boolean)
            MyBase.New(pick, "CARKART", "CARKOD", "CARUNVAN", "Cari Kartlar", "Cari Kodu", "Ünvanı")
        End Sub

        ''' <summary>The chosen cards, in the list's order.</summary>
        Public ReadOnly Property Result As List(Of CarKart)
            Get
                Return Secilenler.Select(Function(s) New CarKart With {.CarKod = s(0), .Unvan1 = s(1)}).ToList
            End Get
        End Property

    End Class

End Namespace
