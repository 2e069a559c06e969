''' <summary>
''' Vrsta dokumenta. Lokalni dokumenti (nastali u programu) imaju vrednost 1, dokumenti koji su
''' stigli spolja (EPD, SPI, uvoz IMX) vrednost 2; forme koriste razne nazive za iste vrednosti.
''' Vrednosti od 4 navise su ObrazacID kod izbora podesavanja stampe.
''' </summary>
Public Enum TipDokumenta
    Lokalni = 1
    JCI = 1
    JedinstvenaCarinskaIsprava = 1
    JedinstvencaCarinskaIsprava = 1
    LokalniDokument = 1
    SazetaDeklaracija = 1
    Pocetni = 1
    RadniNalog = 1
    Linijski = 1
    Eurcn = 1
    Finansijski = 1
    Kopija = 1
    lok = 1
    Eksterni = 2
    SPI = 2
    ele = 2
    Importni = 2
    IMX = 2
    ImportovanIMX = 2
    VirtuelniDokument = 2
    DCV = 4
    CMR = 5
    DCVBIS = 6
    EUR = 8
    EURBIS = 9
    CIM = 10
    AWB = 11
    CT2 = 12
    CT2BIS = 13
    FBL = 14
End Enum

Public Enum TipSpecifikacijeEUR
    Nema = 0
    sa_povoljnim_poreklom = 1
    bez_povoljnog_porekla = 2
End Enum

''' <summary>
''' Vrsta posla deklaracije (JCI.Posao): 1 izvoz, 2 uvoz (carinjenje), 3 tranzit.
''' </summary>
Public Enum ePosao
    Izmena = 1
    Carinjenje = 2
    Tranzit = 3
End Enum

Namespace Global.Logistic
    ''' <summary>
    ''' Vrsta posla (PosaoVrsta) za dokumente koji nisu deklaracije; frmEUR je trazi preko Imports Logistic.
    ''' Celobrojna konstanta, jer je PosaoVrstaID u kombou vrste posla Integer.
    ''' </summary>
    Public NotInheritable Class TipVrsteDokumenta
        Public Const EUR As Integer = 6
    End Class
End Namespace
