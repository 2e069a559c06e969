' Prepares fields for printing a document on a named printer by loading the layout rows saved
' under a print-setting ID and copying each row's position, size, font and alignment onto the
' print field with the same name. The document constructors change the caller's
' PoljaZaStampuCollection in place and expose it as Podaci. The clsSazetaDeklaracija constructor
' also builds new fields for each listed item and splits them into pages, which it exposes as
' ListePodataka. The DSRubrikeStampa constructor builds fields from the layout rows alone.
' VratiPodatakZaStampu joins the data of several named fields whenever a layout row lists more
' than one field name.
Imports Logistic.General
Imports Logistic.Documents
Imports Logistic.User
Public Class clsStampaDokumenta
    ''' <summary>
    ''' Printer name passed to the constructors; it stays empty only if a caller never passes one.
    ''' </summary>
    Private _Stampac As String = ""
    ''' <summary>
    ''' Holds a reference to the collection that was placed, so the caller's own collection and
    ''' Podaci are the same object.
    ''' </summary>
    Private _Podaci As PoljaZaStampuCollection
    ''' <summary>
    ''' Only the clsSazetaDeklaracija constructor assigns this; after any other constructor it is
    ''' Nothing.
    ''' </summary>
    Private _ListePodataka As List(Of PoljaZaStampuCollection)
    Public ReadOnly Property Stampac() As String
        Get
            Return _Stampac
        End Get
    End Property
    Public ReadOnly Property Podaci() As Logistic.Documents.PoljaZaStampuCollection
        Get
            Return _Podaci
        End Get
    End Property
    Public ReadOnly Property ListePodataka() As List(Of PoljaZaStampuCollection)
        Get
            Return _ListePodataka
        End Get
    End Property
    ''' <summary>
    ''' Places the caller's fields using the layout for PodesavanjeID. Fields with no matching row
    ''' keep their old position and their old StampaSe flag.
    ''' </summary>
    Public Sub New(ByVal objJCI As Logistic.Documents.clsDeklaracija, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        ' One table of layout rows for this print setting; its Oznaka values are matched against
        ' field names below.
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        ' Every row is compared with every field. If two rows share a code, the later row's layout
        ' wins on that field.
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    ' A comma in rs.Polja means the row combines several fields. Data for
                    ' single-name rows is left as the caller set it. The joined value is built
                    ' from Data already in Polja, so a field combined by an earlier row passes its
                    ' joined text on to later rows.
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    ' The stored integer codes are used directly as StringAlignment and FontStyle
                    ' values, so they must match those enumerations' numbering.
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    ' Only fields that matched a row are flagged for printing here.
                    pz.StampaSe = True
                End If
            Next
        Next
        ' Podaci is the caller's collection, now carrying the layout values set above.
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Header fields are placed exactly as in the clsDeklaracija constructor. Then each item in
    ''' objSD.Naimenovanja gets its own fields, stacked down the page and split into pages kept in
    ''' ListePodataka.
    ''' </summary>
    Public Sub New(ByVal objSD As clsSazetaDeklaracija, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        ' Each entry in ListePodataka is one page of item fields. pz1 is the page being filled.
        _ListePodataka = New List(Of PoljaZaStampuCollection)
        Dim pz1 As New PoljaZaStampuCollection
        Dim NastaviStampu As Boolean = True
        Dim NepoznatoPolje As Boolean = False
        ' pom is the Y used for the page-break check. After each placed field it is reset to that
        ' row's configured Y, not to the shifted Y.
        Dim pom As Integer
        ' Counts the lines already used on the current page: each item adds its BrojRedova plus
        ' one spare line.
        Dim Visina As Integer
        ' Counts the items already on the current page; each adds a 4-point gap.
        Dim RedniNaStrani As Integer
        ' Items are laid out in collection order, and every item passes the page check before any
        ' of its fields are built.
        For Each Naimenovanje As clsSazetaNaimenovanje In objSD.Naimenovanja
            ' The page check uses the current pom plus this item's offset and height. Example:
            ' with pom 300 from the last placed row, Visina 3, one earlier item on the page and
            ' BrojRedova 2, the check is 300 + (3*18 + 1*4) + 2*18 = 394.
            pom = pom + (Visina * 18 + RedniNaStrani * 4) + Naimenovanje.BrojRedova * 18
            ' Past 940 points the current page is closed and this item starts a new one. If the
            ' first item already crosses the limit, an empty page is stored first.
            If pom > 940 Then
                pom = 0
                ' Visina and the per-page item count reset on a new page, so the first item on a
                ' fresh page lands at its configured Y.
                Visina = 0
                RedniNaStrani = 0
                ' Adds through the ListePodataka property, which returns the same list as
                ' _ListePodataka.
                ListePodataka.Add(pz1)
                pz1 = New PoljaZaStampuCollection
            End If
            ' Only the item-level codes in the Select below produce fields. Rows with any other
            ' code were placed on the header fields and are skipped here.
            For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
                NepoznatoPolje = False
                Select Case rs.Oznaka
                    Case "R7P1"
                        ' Single-line fields are 18 points high. R9P3, RBP1 and MRN instead take
                        ' BrojRedova lines of 18 points each.
                        pzs = New clsPoljeZaStampu("R7P1", Naimenovanje.RedniBroj)
                        pzs.Visina = 18
                    Case "R8P1"
                        pzs = New clsPoljeZaStampu("R8P1", Naimenovanje.RUB8P1 & "/" & Naimenovanje.RUB8P2)
                        pzs.Visina = 18
                    Case "R9P1"
                        pzs = New clsPoljeZaStampu("R9P1", Naimenovanje.RUB9P1 & "/" & Naimenovanje.RUB9P2)
                        pzs.Visina = 18
                    Case "R9P3"
                        pzs = New clsPoljeZaStampu("R9P3", Naimenovanje.RUB9P3)
                        pzs.Visina = Naimenovanje.BrojRedova * 18
                    Case "R10P1"
                        ' The "n" format gives a grouped number with the current culture's default
                        ' decimals.
                        pzs = New clsPoljeZaStampu("R10P1", Naimenovanje.RUB10P1.ToString("n"))
                        pzs.Visina = 18
                    Case "R11P1"
                        ' The parts are joined with "/" only if at least one of the first four is
                        ' non-blank. For example, P1 "A", P2 to P4 empty and P5 "B" gives
                        ' "A////B", and removing "////" leaves "AB".
                        If (Naimenovanje.RUB11P1 & Naimenovanje.RUB11P2 & Naimenovanje.RUB11P3 & Naimenovanje.RUB11P4).Trim <> "" Then
                            pzs = New clsPoljeZaStampu("R11P1", (Naimenovanje.RUB11P1 & "/" & Naimenovanje.RUB11P2 & "/" & Naimenovanje.RUB11P3 & "/" & Naimenovanje.RUB11P4 & "/" & Naimenovanje.RUB11P5).Replace("////", ""))
                        Else
                            pzs = New clsPoljeZaStampu("R11P1", "")
                        End If
                        pzs.Visina = 18
                    Case "RBP1"
                        pzs = New clsPoljeZaStampu("RBP1", Naimenovanje.RUBBP1)
                        pzs.Visina = Naimenovanje.BrojRedova * 18
                    Case "MRN"
                        ' A blank MRN means no MRN field for this item, the same as for an unknown
                        ' code.
                        If Naimenovanje.MRN.Trim <> "" Then
                            pzs = New clsPoljeZaStampu("MRN", Naimenovanje.MRN & "/" & Naimenovanje.RUB11P5)
                            pzs.Visina = Naimenovanje.BrojRedova * 18
                        Else
                            NepoznatoPolje = True
                        End If
                    Case Else
                        NepoznatoPolje = True
                End Select
                If NepoznatoPolje = False Then
                    ' The Y shift comes from the counters before this item is added. For example,
                    ' the third item on a page after items with BrojRedova 1 and 2 has Visina 5
                    ' and RedniNaStrani 2, so its shift is 5*18 + 2*4 = 98 points below the row's
                    ' configured Y.
                    pzs.PozicijaX = rs.PozicijaX
                    pzs.PozicijaY = rs.PozicijaY + (Visina * 18 + RedniNaStrani * 4) 'razmak od 4pt izmedju redova
                    pzs.Sirina = rs.Sirina
                    pzs.NazivFonta = rs.NazivFonta
                    pzs.VelicinaFonta = rs.VelicinaFonta
                    pzs.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pzs.StilFonta = CType(rs.StilFonta, FontStyle)

                    pzs.StampaSe = True
                    ' The check for the next item restarts from this row's base Y. Since every row
                    ' is visited, the last placed row in table order sets it.
                    pom = rs.PozicijaY
                    pz1.Add(pzs)
                End If
            Next
            ' These counters change only after all of this item's fields are placed, so the next
            ' item is shifted below this one.
            Visina = Visina + (Naimenovanje.BrojRedova + 1)
            RedniNaStrani = RedniNaStrani + 1
        Next
        ' The last page is always stored. With no items, ListePodataka holds one empty collection.
        ListePodataka.Add(pz1)
        ' Podaci holds only the header fields; the item fields live only in ListePodataka.
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objDCV As Logistic.Documents.clsDCV, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        ' Same row-by-field matching. If a later row repeats a code, its values replace the
        ' earlier ones.
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objDCVBIS As Logistic.Documents.clsDCVBIS, _
                        ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                        ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    ' Combined values read Data from the same collection being updated, so the
                    ' order of rows in the table affects the result.
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objSP As Logistic.Documents.clsSpisakPosiljke, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    ' Fields without a matching row keep whatever StampaSe value the caller gave
                    ' them.
                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objCMR As Logistic.Documents.clsCMR, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objEUR As Logistic.Documents.clsEUR, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objCIM As Logistic.Documents.clsCIM, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objAWB As Logistic.Documents.clsAWB, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objFBL As Logistic.Documents.clsFBL, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objCT2 As Logistic.Documents.clsCT2, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objCT2BIS As Logistic.Documents.clsCT2BIS, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub

    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objEURCN As Logistic.Documents.clsEURCN, _
                    ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                    ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub
    ''' <summary>
    ''' Uses the same matching and copying as the clsDeklaracija constructor, and leaves
    ''' ListePodataka unset.
    ''' </summary>
    Public Sub New(ByVal objEURBIS As Logistic.Documents.clsEURBIS, _
                     ByVal Polja As Logistic.Documents.PoljaZaStampuCollection, _
                     ByVal NazivStampaca As String, ByVal PodesavanjeID As Integer)
        _Stampac = NazivStampaca
        Dim clsPodesavanjeStampeUser As New clsPodesavanjeStampeUser
        Dim dtRubrikeStampa As DSRubrikeStampa = clsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        'Polja za stampu i rubrike imaju isti naziv
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In dtRubrikeStampa.RubrikeStampa
            For Each pz As clsPoljeZaStampu In Polja
                If rs.Oznaka = pz.Naziv Then
                    If rs.Polja.IndexOf(",") <> -1 Then
                        pz.Data = VratiPodatakZaStampu(rs.Polja, rs.ZnakSpajanje, Polja)
                    End If
                    pz.PozicijaX = rs.PozicijaX
                    pz.PozicijaY = rs.PozicijaY
                    pz.Sirina = rs.Sirina
                    pz.Visina = rs.Visina
                    pz.NazivFonta = rs.NazivFonta
                    pz.VelicinaFonta = rs.VelicinaFonta
                    pz.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
                    pz.StilFonta = CType(rs.StilFonta, FontStyle)

                    pz.StampaSe = True
                End If
            Next
        Next
        _Podaci = Polja
    End Sub

    ''' <summary>
    ''' Needs no document or print-setting ID. Every row in the given table becomes a new field, so
    ''' the result depends only on the rows passed in.
    ''' </summary>
    Public Sub New(ByVal objDSRubrikeStampa As DSRubrikeStampa, _
            ByVal NazivStampaca As String)
        _Stampac = NazivStampaca
        Dim Polja As New PoljaZaStampuCollection
        'Oznaka i naziv rubrike cine Oznaka i naziv polja
        Dim pzs As clsPoljeZaStampu
        For Each rs As DSRubrikeStampa.RubrikeStampaRow In objDSRubrikeStampa.RubrikeStampa
            ' The row code is both the name and the data, so printing shows each code at the place
            ' its field would print.
            pzs = New clsPoljeZaStampu(rs.Oznaka, rs.Oznaka)

            pzs.PozicijaX = rs.PozicijaX
            pzs.PozicijaY = rs.PozicijaY
            pzs.Sirina = rs.Sirina
            pzs.Visina = rs.Visina
            pzs.NazivFonta = rs.NazivFonta
            pzs.VelicinaFonta = rs.VelicinaFonta
            pzs.UravnanjeFonta = CType(rs.Uravnanje, StringAlignment)
            pzs.StilFonta = CType(rs.StilFonta, FontStyle)

            pzs.StampaSe = True

            Polja.Add(pzs)
        Next
        ' Podaci is a new collection here, not one owned by the caller.
        _Podaci = Polja
    End Sub

    ''' <summary>
    ''' Joins the non-blank Data of the fields named in a comma-separated list, placing the
    ''' separator between them. For example, names "A,B,C" with Znak "13" and data "x", "" and "y"
    ''' return "x" followed by a line break and then "y".
    ''' </summary>
    Private Function VratiPodatakZaStampu(ByVal Polja As String, ByVal Znak As String, _
                                          ByVal ListaPolja As PoljaZaStampuCollection) As String
        Dim Podatak As String = ""
        ' Names are split only on commas and are not trimmed, so "A, B" looks for a field named "
        ' B".
        Dim sPolja As String() = Polja.Split(CType(",", Char))
        ' Three stored codes stand for line breaks, with or without a slash. Any other Znak value
        ' is used literally as the separator.
        Select Case Znak
            Case "13"
                Znak = vbCrLf
            Case "13/"
                Znak = vbCrLf & "/"
            Case "/13"
                Znak = "/" & vbCrLf
        End Select
        Dim pzs As clsPoljeZaStampu
        For Each P As String In sPolja
            ' Only the first field with a matching name is used. A name with no matching field
            ' adds nothing.
            For Each pzs In ListaPolja
                If pzs.Naziv = P Then
                    ' Blank or whitespace-only data is skipped completely, so it adds no empty
                    ' entry and no doubled separator.
                    If pzs.Data.Trim.Length > 0 Then
                        Podatak = Podatak & pzs.Data & Znak
                    End If
                    Exit For
                End If
            Next
        Next
        ' Removes the single separator left after the last value. With an empty Znak nothing is
        ' removed, and the values are simply run together.
        If Podatak.EndsWith(Znak) And Podatak.Length > 0 And Znak <> "" Then Podatak = Podatak.Remove(Podatak.Length - Znak.Length, Znak.Length)

        Return Podatak
    End Function
End Class
