Namespace Global.ObredexBankaForms

    ''' <summary>The bank accounts (BANKHESAP); in pick mode it returns the chosen ones.</summary>
    Public Class FrmListBankHesap
        Inherits ObredexCommon.Obredex.Views.KartListesi

        ''' <summary>A chosen bank account.</summary>
        Public Class BankHesap
            Public Property BanKod As String
            Public Property BankHesAd As String
        End Class

        Public Sub New(pick As Boolean)
            MyBase.New(pick, "BANKHESAP", "BANHESKOD", "BANHESADI", "Banka Hesapları", "Hesap Kodu", "Hesap Adı")
        End Sub

        ''' <summary>The chosen accounts, in the list's order.</summary>
        Public ReadOnly Property Result As List(Of BankHesap)
            Get
                Return Secilenler.Select(Function(s) New BankHesap With {.BanKod = s(0), .BankHesAd = s(1)}).ToList
            End Get
        End Property

    End Class

End Namespace
