Namespace Global.ObredexCommon.Obredex.Enums

    ''' <summary>The program's modules, under which special codes and their titles are kept.</summary>
    Public Enum Moduller
        Tumu = 0
        Finans = 125
        FinansBanka = 126
        Planlanan_Odeme_Tahsilat = 127
    End Enum

End Namespace

Namespace Global.ObredexCommon.Design

    ''' <summary>The modules that have print designs.</summary>
    Public Enum Moduller
        FinansBorcAlacakListesi = 1
    End Enum

End Namespace
