' Holds the program's reference data (code lists, the customs tariff, levies, excises, seasonal
' rates, EU annex preferences, quotas, the address book and organisational units) as typed
' DataSets assigned through properties, and answers lookups over them by linear scans, LINQ
' queries or DataView.Find. Some setters also reshape the data assigned to them: the three
' "Pregled" sets are cut down to rows matched in a base table plus their heading rows, and each EU
' annex set is pruned, all using IzbrojCrtice's count of leading dashes as nesting depth. Those
' setters read other properties, so PPDazbine, SezonskeStope and Akcize must be assigned before
' their Pregled counterparts. Lookups report "not found" in different ways: an empty string, -1,
' 0, False, Nothing, or an exception carrying the "Ne postoji tarifna oznaka" text.
Imports Logistic.General
Public Class clsSifarnik
    Public Enum TipSifarnika
        Nista = 0
        postupci = 1
    End Enum
#Region "Properties"
    ''' <summary>
    ''' Most properties below only store a DataSet reference. The lookup functions read the backing
    ''' fields directly, so calling a lookup before its property is assigned ends in a
    ''' NullReferenceException.
    ''' </summary>
    Private _VrstePosla As DSPosao
    Public Property VrstaPosla() As DSPosao
        Get
            Return _VrstePosla
        End Get
        Set(ByVal value As DSPosao)
            _VrstePosla = value
        End Set
    End Property
    ''' <summary>
    ''' Untyped table, read by column name in the procedure lookups further down. It therefore needs
    ''' PostupakID, Sifra, PosaoVrstaID, PodvrstaID and PostupakNaziv columns.
    ''' </summary>
    Private _Postupci As DataTable
    Public Property Postupci() As DataTable
        Get
            Return _Postupci
        End Get
        Set(ByVal value As DataTable)
            _Postupci = value
        End Set
    End Property
    ''' <summary>
    ''' Its vCarinskaTarifa table feeds every tariff lookup. A row is addressed by its TB and ExBroj
    ''' concatenated: a 10-character TB plus a 2-character extension gives the 12-character code the
    ''' lookups take.
    ''' </summary>
    Private _CarinskaTarifa As DSTarifa
    Public Property CarinskaTarifa() As DSTarifa
        Get
            Return _CarinskaTarifa
        End Get
        Set(ByVal value As DSTarifa)
            _CarinskaTarifa = value
        End Set
    End Property
    Private _Sifarnik As DSSifarnik
    Public Property Sifarnik() As DSSifarnik
        Get
            Return _Sifarnik
        End Get
        Set(ByVal value As DSSifarnik)
            _Sifarnik = value
        End Set
    End Property
    Private _KoletarnaTaksa As DSKoletarnaTaksa
    Public Property KoletarnaTaksa() As DSKoletarnaTaksa
        Get
            Return _KoletarnaTaksa
        End Get
        Set(ByVal value As DSKoletarnaTaksa)
            _KoletarnaTaksa = value
        End Set
    End Property
    Private _Povlastice As DSPovlastice
    Public Property Povlastice() As DSPovlastice
        Get
            Return _Povlastice
        End Get
        Set(ByVal value As DSPovlastice)
            _Povlastice = value
        End Set
    End Property
    Private _TroskoviR44 As DSTroskoviR44
    Public Property TroskoviR44() As DSTroskoviR44
        Get
            Return _TroskoviR44
        End Get
        Set(ByVal value As DSTroskoviR44)
            _TroskoviR44 = value
        End Set
    End Property
    Private _PPDazbine As DSPPDazbine
    Public Property PPDazbine() As DSPPDazbine
        Get
            Return _PPDazbine
        End Get
        Set(ByVal value As DSPPDazbine)
            _PPDazbine = value
        End Set
    End Property
    Private _SezonskeStope As DSSezonskeStope
    Public Property SezonskeStope() As DSSezonskeStope
        Get
            Return _SezonskeStope
        End Get
        Set(ByVal value As DSSezonskeStope)
            _SezonskeStope = value
        End Set
    End Property
    Private _Akcize As DSAkcize
    Public Property Akcize() As DSAkcize
        Get
            Return _Akcize
        End Get
        Set(ByVal value As DSAkcize)
            _Akcize = value
        End Set
    End Property
    Private _Porezi As DSPorezi
    Public Property Porezi() As DSPorezi
        Get
            Return _Porezi
        End Get
        Set(ByVal value As DSPorezi)
            _Porezi = value
        End Set
    End Property
    Private _PovlasticaStopa As DSPovlasticaStopa
    Public Property PovlasticaStopa() As DSPovlasticaStopa
        Get
            Return _PovlasticaStopa
        End Get
        Set(ByVal value As DSPovlasticaStopa)
            _PovlasticaStopa = value
        End Set
    End Property
    Private _CTPosOzn As DSCTPosebneOznake
    Public Property CTPosOzn() As DSCTPosebneOznake
        Get
            Return _CTPosOzn
        End Get
        Set(ByVal value As DSCTPosebneOznake)
            _CTPosOzn = value
        End Set
    End Property
    Private _NaknadaRezerve As DSNaknadaRezerve
    Public Property NaknadaRezerve() As DSNaknadaRezerve
        Get
            Return _NaknadaRezerve
        End Get
        Set(ByVal value As DSNaknadaRezerve)
            _NaknadaRezerve = value
        End Set
    End Property
    Private _NaknadaEE As DSNaknadaEE
    Public Property NaknadaEE() As DSNaknadaEE
        Get
            Return _NaknadaEE
        End Get
        Set(ByVal value As DSNaknadaEE)
            _NaknadaEE = value
        End Set
    End Property
    Private _NaknadaEkoTaksa As DSNaknadaEkoTaksa
    Public Property NaknadaEkoTaksa() As DSNaknadaEkoTaksa
        Get
            Return _NaknadaEkoTaksa
        End Get
        Set(ByVal value As DSNaknadaEkoTaksa)
            _NaknadaEkoTaksa = value
        End Set
    End Property
    ''' <summary>
    ''' Read only by KomintentZaPIB, which matches rows on PIB.
    ''' </summary>
    Private _Adresar As DSAdresar
    Public Property Adresar() As DSAdresar
        Get
            Return _Adresar
        End Get
        Set(ByVal value As DSAdresar)
            _Adresar = value
        End Set
    End Property
    ''' <summary>
    ''' Besides storing the set, the setter prunes vPPDazbine in place. Because the caller's
    ''' reference points to the same object, the caller also sees the deletions. _PPDazbine must
    ''' already be set, since PreradiPPDazbine enumerates it.
    ''' </summary>
    Private _ppDazbinePregled As DSPPDazbinePregled
    Public Property PPDazbinePregled() As DSPPDazbinePregled
        Get
            Return _ppDazbinePregled
        End Get
        Set(ByVal value As DSPPDazbinePregled)
            _ppDazbinePregled = value
            ' vratio pregled, brise sve ekstenzije za slepu tarifu, homogenizacija nazivi
            PreradiPPDazbine()
        End Set
    End Property
    ''' <summary>
    ''' The setter prunes vSezonskeStope in place and needs SezonskeStope assigned first, because
    ''' PreradiSezonskeStope enumerates _SezonskeStope.
    ''' </summary>
    Private _SezonskeStopePregled As DSSezonskeStopePregled
    Public Property SezonskeStopePregled() As DSSezonskeStopePregled
        Get
            Return _SezonskeStopePregled
        End Get
        Set(ByVal value As DSSezonskeStopePregled)
            _SezonskeStopePregled = value
            ' vratio pregled, brise sve ekstenzije za slepu tarifu, homogenizacija nazivi
            PreradiSezonskeStope()
        End Set
    End Property
    ''' <summary>
    ''' Pruning is driven by this set's own AkcizeTB table. PreradiAkcize still calls AcceptChanges
    ''' on _Akcize, so the Akcize property must be assigned before this one.
    ''' </summary>
    Private _AkcizePregled As DSAkcizePregled
    Public Property AkcizePregled() As DSAkcizePregled
        Get
            Return _AkcizePregled
        End Get
        Set(ByVal value As DSAkcizePregled)
            _AkcizePregled = value
            ' vratio pregled, brise sve ekstenzije za slepu tarifu, homogenizacija nazivi
            PreradiAkcize()
        End Set
    End Property
    Private _Otrovi As DSOtrovi
    Public Property Otrovi() As DSOtrovi
        Get
            Return _Otrovi
        End Get
        Set(ByVal value As DSOtrovi)
            _Otrovi = value
        End Set
    End Property
    Private _ZemljeEU As DSZemljeEU
    Public Property ZemljeEU() As DSZemljeEU
        Get
            Return _ZemljeEU
        End Get
        Set(ByVal value As DSZemljeEU)
            _ZemljeEU = value
        End Set
    End Property
    Private _ZemljeEAEU As DSZemljeEAEU
    Public Property ZemljeEAEU() As DSZemljeEAEU
        Get
            Return _ZemljeEAEU
        End Get
        Set(ByVal value As DSZemljeEAEU)
            _ZemljeEAEU = value
        End Set
    End Property
    ''' <summary>
    ''' Each annex setter, this one and the ten after it, hands the assigned set to
    ''' PreradiEUPovlasticu. That removes heading rows that lead to no row carrying a preference
    ''' code, and the caller's object is changed in place.
    ''' </summary>
    Private _AneksEU00I As DSEUPovlastica
    Public Property AneksEU00I() As DSEUPovlastica
        Get
            Return _AneksEU00I
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU00I = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU00I)
        End Set
    End Property
    Private _AneksEU01A As DSEUPovlastica
    Public Property AneksEU01A() As DSEUPovlastica
        Get
            Return _AneksEU01A
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU01A = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU01A)
        End Set
    End Property
    Private _AneksEU01B As DSEUPovlastica
    Public Property AneksEU01B() As DSEUPovlastica
        Get
            Return _AneksEU01B
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU01B = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU01B)
        End Set
    End Property
    Private _AneksEU01V As DSEUPovlastica
    Public Property AneksEU01V() As DSEUPovlastica
        Get
            Return _AneksEU01V
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU01V = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU01V)
        End Set
    End Property
    Private _AneksEU03A As DSEUPovlastica
    Public Property AneksEU03A() As DSEUPovlastica
        Get
            Return _AneksEU03A
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU03A = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU03A)
        End Set
    End Property
    Private _AneksEU03B As DSEUPovlastica
    Public Property AneksEU03B() As DSEUPovlastica
        Get
            Return _AneksEU03B
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU03B = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU03B)
        End Set
    End Property
    Private _AneksEU03V As DSEUPovlastica
    Public Property AneksEU03V() As DSEUPovlastica
        Get
            Return _AneksEU03V
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU03V = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU03V)
        End Set
    End Property
    Private _AneksEU03G As DSEUPovlastica
    Public Property AneksEU03G() As DSEUPovlastica
        Get
            Return _AneksEU03G
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU03G = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU03G)
        End Set
    End Property
    Private _AneksEU12V As DSEUPovlastica
    Public Property AneksEU12V() As DSEUPovlastica
        Get
            Return _AneksEU12V
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU12V = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU12V)
        End Set
    End Property
    Private _AneksEU21P As DSEUPovlastica
    Public Property AneksEU21P() As DSEUPovlastica
        Get
            Return _AneksEU21P
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU21P = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU21P)
        End Set
    End Property
    Private _AneksEU05R As DSEUPovlastica
    Public Property AneksEU05R() As DSEUPovlastica
        Get
            Return _AneksEU05R
        End Get
        Set(ByVal value As DSEUPovlastica)
            _AneksEU05R = value
            ' brise sve ekstenzije za slepu tarifu
            PreradiEUPovlasticu(_AneksEU05R)
        End Set
    End Property
    Private _OrgJedinice As DSOrgJed
    Public Property OrgJedinice() As DSOrgJed
        Get
            Return _OrgJedinice
        End Get
        Set(ByVal value As DSOrgJed)
            _OrgJedinice = value
        End Set
    End Property
    ''' <summary>
    ''' Quota rows are keyed by TarifniBroj together with Drzava or Povlastica. VratiPovlasticuZaTB
    ''' lets a quota row override the preference taken from the tariff.
    ''' </summary>
    Private _Kvote As DSKvote
    Public Property Kvote() As DSKvote
        Get
            Return _Kvote
        End Get
        Set(ByVal value As DSKvote)
            _Kvote = value
        End Set
    End Property
#End Region
#Region "Private Methods"
    ''' <summary>
    ''' For every PPDazbine row, finds the matching row in the vPPDazbine view and marks it to keep
    ''' (Brisi = 0). It then walks back up the sorted view and also keeps each earlier row with
    ''' fewer leading dashes, which is the chain of headings above it. Rows still holding Brisi = 1
    ''' are deleted at the end, so the view ends up with matched rows and their headings only,
    ''' provided rows arrive with Brisi = 1.
    ''' </summary>
    Private Sub PreradiPPDazbine()
        Dim KeyValue() As Object
        Dim pozicija, pozicijaNadredjenog, index As Integer
        Dim strNaziv, strNazivNad As String
        Dim ctrn, ctrv As Integer
        Dim dv As DataView
        ' The view is built once, but its Sort is reassigned per row. Positions returned by Find
        ' and the upward walk therefore follow whichever sort the current row chose.
        dv = New DataView(_ppDazbinePregled.vPPDazbine)
        For Each row As DSPPDazbine.PPDazbineRow In _PPDazbine.PPDazbine
            ReDim KeyValue(1)
            Dim strCMN As String = ""
            Dim strTB As String = row.TarifniBroj
            ' A 12-character code carries a 2-character extension in positions 10–11. Any other
            ' length is treated as extension "00".
            If strTB.Length = 12 Then
                strCMN = strTB.Substring(10, 2)
            Else : strCMN = "00"
            End If
            ' With extension "00", the key is (code, RedniBroj 0) under a TarifniBroj,RedniBroj
            ' sort. Otherwise the extension digits are matched against ExBroj. For example, a code
            ' ending in "03" searches for ExBroj "03".
            If strCMN = "00" Then
                KeyValue(0) = strTB
                KeyValue(1) = 0
                dv.Sort = "TarifniBroj,RedniBroj"
            Else
                KeyValue(0) = strTB
                KeyValue(1) = strCMN
                dv.Sort = "TarifniBroj,ExBroj"
            End If
            ' Find returns -1 when no view row has that key. In that case nothing is marked for
            ' this row, and the view row keeps whatever Brisi value it already had.
            pozicija = dv.Find(KeyValue)
            If pozicija <> -1 Then ' treba homogenizovati naziv roditelja i dece
                pozicijaNadredjenog = pozicija
                strNaziv = dv(pozicija)("Naimenovanje")
                dv(pozicija)("Brisi") = 0
                ctrn = IzbrojCrtice(strNaziv) ' ako nema '-' bice 0
                ' The walk stops once the depth reaches 0 or the index reaches 1, so index 0 is
                ' never examined. Example: a matched row "- - - x" (depth 3) at index 10 skips an
                ' earlier depth-3 row, keeps a depth-2 row and lowers ctrn to 2, then keeps a
                ' depth-1 row and then a depth-0 row, where it stops.
                Do While ctrn > 0 And pozicijaNadredjenog > 1
                    pozicijaNadredjenog = pozicijaNadredjenog - 1
                    strNazivNad = dv(pozicijaNadredjenog)("Naimenovanje")
                    ctrv = IzbrojCrtice(strNazivNad)
                    ' Only a strictly shallower row counts as a parent. Siblings at the same depth
                    ' are passed over without being marked.
                    If ctrn > ctrv Then
                        dv(pozicijaNadredjenog)("Brisi") = 0
                        ctrn = ctrv
                    End If
                Loop
            End If
        Next row
        ' Commits pending changes in the base PPDazbine set. The marks above were made on the
        ' Pregled view's rows, not on this set.
        _PPDazbine.AcceptChanges()
        ' brise iz vPPDazbine
        For index = 0 To _ppDazbinePregled.vPPDazbine.Count - 1
            If _ppDazbinePregled.vPPDazbine(index).Brisi = 1 Then
                _ppDazbinePregled.vPPDazbine(index).Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same keep-and-climb pruning as PreradiPPDazbine, applied to vSezonskeStope. Here the key is
    ''' taken straight from the base row's TarifniBroj and RedniBroj, with no extension split.
    ''' </summary>
    Private Sub PreradiSezonskeStope()
        Dim KeyValue() As Object
        Dim pozicija, pozicijaNadredjenog, index As Integer
        Dim strNaziv, strNazivNad As String
        Dim ctrn, ctrv As Integer
        Dim dv As DataView
        dv = New DataView(_SezonskeStopePregled.vSezonskeStope)
        ' The sort is identical for every row, so assigning it inside the loop only repeats the
        ' same ordering.
        For Each row As DSSezonskeStope.SezonskeStopeRow In _SezonskeStope.SezonskeStope
            ReDim KeyValue(1)
            KeyValue(0) = row.TarifniBroj
            KeyValue(1) = row.RedniBroj
            dv.Sort = "TB,RedniBroj"
            pozicija = dv.Find(KeyValue)
            If pozicija <> -1 Then ' treba homogenizovati naziv roditelja i dece
                pozicijaNadredjenog = pozicija
                strNaziv = dv(pozicija)("Naimenovanje")
                dv(pozicija)("Brisi") = 0
                ctrn = IzbrojCrtice(strNaziv) ' ako nema '-' bice 0
                Do While ctrn > 0 And pozicijaNadredjenog > 1
                    pozicijaNadredjenog = pozicijaNadredjenog - 1
                    strNazivNad = dv(pozicijaNadredjenog)("Naimenovanje")
                    ctrv = IzbrojCrtice(strNazivNad)
                    If ctrn > ctrv Then
                        dv(pozicijaNadredjenog)("Brisi") = 0
                        ctrn = ctrv
                    End If
                Loop
            End If
        Next row
        _SezonskeStope.AcceptChanges()
        For index = 0 To _SezonskeStopePregled.vSezonskeStope.Count - 1
            If _SezonskeStopePregled.vSezonskeStope(index).Brisi = 1 Then
                _SezonskeStopePregled.vSezonskeStope(index).Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same pruning as PreradiPPDazbine, applied to vAkcize. The rows to keep are listed by
    ''' AkcizeTB in the same Pregled set, and each row's TB is split into code and extension the
    ''' same way.
    ''' </summary>
    Private Sub PreradiAkcize()
        Dim KeyValue() As Object
        Dim pozicija, pozicijaNadredjenog, index As Integer
        Dim strNaziv, strNazivNad As String
        Dim ctrn, ctrv As Integer
        Dim dv As DataView
        dv = New DataView(_AkcizePregled.vAkcize)
        For Each row As DSAkcizePregled.AkcizeTBRow In _AkcizePregled.AkcizeTB
            ReDim KeyValue(1)
            Dim strCMN As String = ""
            Dim strTB As String = row.TB
            If strTB.Length = 12 Then
                strCMN = strTB.Substring(10, 2)
            Else : strCMN = "00"
            End If
            If strCMN = "00" Then
                KeyValue(0) = strTB
                KeyValue(1) = 0
                dv.Sort = "TarifniBroj,RedniBroj"
            Else
                KeyValue(0) = strTB
                KeyValue(1) = strCMN
                dv.Sort = "TarifniBroj,ExBroj"
            End If
            pozicija = dv.Find(KeyValue)
            If pozicija <> -1 Then ' treba homogenizovati naziv roditelja i dece
                pozicijaNadredjenog = pozicija
                strNaziv = dv(pozicija)("Naimenovanje")
                dv(pozicija)("Brisi") = 0
                ctrn = IzbrojCrtice(strNaziv)
                Do While ctrn > 0 And pozicijaNadredjenog > 1
                    pozicijaNadredjenog = pozicijaNadredjenog - 1
                    strNazivNad = dv(pozicijaNadredjenog)("Naimenovanje")
                    ctrv = IzbrojCrtice(strNazivNad)
                    If ctrn > ctrv Then
                        dv(pozicijaNadredjenog)("Brisi") = 0
                        ctrn = ctrv
                    End If
                Loop
            End If
        Next row
        ' Needs _Akcize to be set even though the loop above never reads it. With Akcize
        ' unassigned, this line throws.
        _Akcize.AcceptChanges()
        For index = 0 To _AkcizePregled.vAkcize.Count - 1
            If _AkcizePregled.vAkcize(index).Brisi = 1 Then
                _AkcizePregled.vAkcize(index).Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Scans from the last row to the first. ctrv tracks the depth of the nearest later row that is
    ''' still needed. Rows with a preference code always stay. An empty-code row stays only if it is
    ''' shallower than ctrv, which makes it a heading above that row; otherwise it gets Brisi = 0.
    ''' Unlike the Pregled methods, Brisi = 0 here means the row will be deleted.
    ''' </summary>
    Private Sub PreradiEUPovlasticu(ByVal objDSEUPovlastica As DSEUPovlastica)
        Dim ctrv, ctrn, index As Integer
        ' ctrv starts at 0, so trailing empty-code rows below the last coded row have ctrn >= 0
        ' and are all marked for deletion.
        For index = objDSEUPovlastica.EUPovlastica.Count - 1 To 0 Step -1
            If objDSEUPovlastica.EUPovlastica(index).EUPovlastica = "" Then
                ' okini liniju da li ima naimenovanje
                ctrn = IzbrojCrtice(objDSEUPovlastica.EUPovlastica(index).Naimenovanje)
                ' Example, reading upwards: a coded row "- - x" sets ctrv to 2. An empty "- - y"
                ' (2, not less than 2) is dropped. An empty "- z" (1) stays and sets ctrv to 1. An
                ' empty "w" (0) stays and sets ctrv to 0. A further empty "v" (0) is dropped.
                If ctrn < ctrv Then
                    ctrv = IzbrojCrtice(objDSEUPovlastica.EUPovlastica(index).Naimenovanje)
                Else
                    objDSEUPovlastica.EUPovlastica(index).Brisi = 0
                End If
            Else
                ' A coded row resets ctrv to its own depth. It can be deeper than the previous
                ' ctrv, which lets deeper headings above it survive again.
                ctrv = IzbrojCrtice(objDSEUPovlastica.EUPovlastica(index).Naimenovanje)
            End If
        Next
        ' Accepting changes first leaves every row Unchanged. Delete then only marks rows as
        ' Deleted and leaves them in the collection, so the forward index loop below does not skip
        ' rows when one is deleted.
        objDSEUPovlastica.AcceptChanges()
        For index = 0 To objDSEUPovlastica.EUPovlastica.Count - 1
            If objDSEUPovlastica.EUPovlastica(index).Brisi = 0 Then
                objDSEUPovlastica.EUPovlastica(index).Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns how many '-' characters occur in the leading run made only of '-' and spaces. That
    ''' number serves as the nesting depth of a heading in the methods above. "- - Konji" gives 2,
    ''' "x-y" gives 0, and an empty string gives 0. A Nothing argument throws in ToCharArray.
    ''' </summary>
    Public Function IzbrojCrtice(ByVal txt As String) As Integer
        Dim chr As Char
        Dim result As Integer
        Dim chars As Char() = txt.ToCharArray()
        For Each chr In chars
            If chr = "-" Or chr = " " Then
                If chr = "-" Then result += 1
            Else : Exit For
            End If
        Next
        Return result
    End Function
#End Region

#Region "Functions"
    ''' <summary>
    ''' Returns the Naziv of the first matching type. If nothing matches, execution runs off the end
    ''' and the function returns Nothing, not an empty string.
    ''' </summary>
    Public Function VratiNazivZaTipSifarnika(ByVal SifarnikTip As Integer) As String
        For Each row As DSSifarnik.SifarnikTipRow In _Sifarnik.SifarnikTip
            If row.SifarnikTip = SifarnikTip Then Return row.Naziv
        Next
    End Function
    Public Function VratiNazivZaSifru(ByVal Sifra As String, ByVal sifarnikTip As Integer) As String
        For Each row As DSSifarnik.SifarnikRow In _Sifarnik.Sifarnik
            ' Only the argument is upper-cased, so codes stored in lower case in the table can
            ' never match.
            If row.Sifra = Sifra.ToUpper And row.SifarnikTip = sifarnikTip Then Return row.Vrednost
        Next
        'nie našo šifru -> vrati prazan string (iznimka razdradjava više od potrebnog....)
        Return ""
    End Function
    ''' <summary>
    ''' Builds a new clsKomintent from each row whose PIB matches, so with duplicates the last
    ''' matching row wins. Returns Nothing when no row matches.
    ''' </summary>
    Public Function KomintentZaPIB(ByVal PIB As String) As clsKomintent
        Dim Komintent As clsKomintent
        For Each row As DSAdresar.KomintentRow In _Adresar.Komintent
            If row.PIB = PIB Then
                Komintent = New clsKomintent
                Komintent.Adresa = row.Adresa
                Komintent.Email = row.Email
                Komintent.KomintentID = row.KomintentID
                Komintent.Kontakt = row.Kontakt
                Komintent.MaticniBroj = row.MaticniBroj
                Komintent.Mesto = row.Mesto
                Komintent.Naziv = row.Naziv
                Komintent.PostBroj = row.PostBroj
                Komintent.Telefon = row.Telefon
                Komintent.ZiroRacun = row.ZiroRacun
            End If
        Next
        Return Komintent
    End Function
    ''' <summary>
    ''' Returns 0 when no PosaoVrsta row has the given ID, because the function runs off the end.
    ''' </summary>
    Public Function VrstaDokumentaZaPosao(ByVal VrstaPoslaID As Integer) As Integer
        For Each row As DSPosao.PosaoVrstaRow In _VrstePosla.PosaoVrsta
            If row.PosaoVrstaID = VrstaPoslaID Then Return row.VrstaDokumentaID
        Next
    End Function
    ''' <summary>
    ''' Compares the column value with = without a typed cast, so the column value is converted to
    ''' match the Integer argument. The first matching procedure decides the result.
    ''' </summary>
    Public Function SifraZaPostupak(ByVal PostupakID As Integer) As String
        For Each row As DataRow In _Postupci.Rows
            If row.Item("PostupakID") = PostupakID Then Return row.Item("Sifra")
        Next
        Return ""
    End Function
    ''' <summary>
    ''' The numeric PosaoVrstaID is returned converted to a String, and "" means no such procedure.
    ''' </summary>
    Public Function PosaoZaPostupak(ByVal PostupakID As Integer) As String
        For Each row As DataRow In _Postupci.Rows
            If row.Item("PostupakID") = PostupakID Then Return row.Item("PosaoVrstaID")
        Next
        Return ""
    End Function
    Public Function PosaoPodvrstaZaPostupak(ByVal PostupakID As Integer) As String
        For Each row As DataRow In _Postupci.Rows
            If row.Item("PostupakID") = PostupakID Then Return row.Item("PodvrstaID")
        Next
        Return ""
    End Function
    Public Function NazivZaOJ(ByVal OrgJedID As String) As String
        For Each row As DSOrgJed.OrgJedRow In _OrgJedinice.OrgJed
            If row.OrgJedID = OrgJedID Then Return row.Naziv
        Next
        Return ""
    End Function
    Public Function NazivZaPostupak(ByVal PostupakID As Integer) As String
        For Each row As DataRow In _Postupci.Rows
            If row.Item("PostupakID") = PostupakID Then Return row.Item("PostupakNaziv")
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Reverse lookup that returns the first procedure found for a business type, or 0 when there
    ''' is none.
    ''' </summary>
    Public Function PostupakZaVrstuPosla(ByVal VrstaPoslaID As Integer) As Integer
        For Each row As DataRow In _Postupci.Rows
            If row.Item("PosaoVrstaID") = VrstaPoslaID Then Return row.Item("PostupakID")
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Looks only at the first row with the given tariff number. If today is not inside that row's
    ''' date range, it exits and returns -1 without checking any later rows for the same number.
    ''' </summary>
    Public Function SezonskaStopaZaTBroj(ByVal TarifniBroj As String) As Decimal
        For Each row As DSSezonskeStope.SezonskeStopeRow In _SezonskeStope.SezonskeStope
            If row.TarifniBroj = TarifniBroj Then
                ' An empty culture name gives the invariant culture, so the stored date text is
                ' parsed the same way on every machine.
                Dim datumOd As Date = Date.Parse(row.DatumOD, New System.Globalization.CultureInfo(""))
                Dim datumDo As Date = Date.Parse(row.DatumDO, New System.Globalization.CultureInfo(""))
                'dodavanje 23h59min59sec
                datumDo = datumDo.AddHours(23)
                datumDo = datumDo.AddMinutes(59)
                datumDo = datumDo.AddSeconds(59)
                ' Both bounds are strict. A moment exactly equal to datumOd does not count.
                If Date.Now > datumOd And Date.Now < datumDo Then
                    Return row.Stopa
                Else
                    Exit For
                End If
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Returns -1 when the tariff number has no levy row, so callers can tell a missing levy apart
    ''' from a real amount of 0.
    ''' </summary>
    Public Function PPDazbinaZaTBroj(ByVal TarifniBroj As String) As Decimal
        For Each row As DSPPDazbine.PPDazbineRow In _PPDazbine.PPDazbine
            If row.TarifniBroj = TarifniBroj Then Return row.Iznos
        Next
        Return -1
    End Function
    Public Function PPDazbinaJMZaTBroj(ByVal TarifniBroj As String) As String
        For Each row As DSPPDazbine.PPDazbineRow In _PPDazbine.PPDazbine
            If row.TarifniBroj = TarifniBroj Then Return row.JM
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Looks the excise up by excise code, not by tariff number. Amount, percentage and unit come
    ''' back through the ByRef arguments, which stay unchanged when the result is False.
    ''' </summary>
    Public Function AkcizaZaTBroj(ByVal AkcizaSifra As String, ByRef Iznos As Decimal, ByRef Procenat As Decimal, ByRef JM As String) As Boolean
        For Each row As DSAkcize.AkcizaRow In _Akcize.Akciza
            If row.Sifra = AkcizaSifra Then
                Iznos = row.Iznos
                Procenat = row.Procenat
                JM = row.JM
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Reads the excise amount of the tariff row whose TB plus ExBroj equals the given 12-character
    ''' code.
    ''' </summary>
    Public Function AkcizaZaTBroj(ByVal TarifnaOznaka As String) As Decimal
        Try
            For Each row As DSTarifa.vCarinskaTarifaRow In _CarinskaTarifa.vCarinskaTarifa
                If row.TB & row.ExBroj = TarifnaOznaka Then
                    ' A base code (ExBroj "00") can appear on several rows. Only the one with
                    ' RedniBroj 0 qualifies, so sub-rows of the same number are never returned.
                    If Not (row.ExBroj = "00" And row.RedniBroj <> 0) Then
                        Return row.AkcizaIznos
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        ' Reached both when no row qualifies and when anything inside the Try fails, because the
        ' Catch swallows the error. Both cases therefore end in this same exception.
        Throw New Exception("Ne postoji tarifna oznaka! (" + TarifnaOznaka + ")")
    End Function
    ''' <summary>
    ''' First clears any RowFilter left on the table's default view, then scans the table directly
    ''' for a row with this tariff number and Oznaka 1.
    ''' </summary>
    Public Function DerivatNafte(ByVal TarifniBroj As String) As Boolean
        With CTPosOzn.CTPosebneOznake.DefaultView
            .RowFilter = ""
        End With
        For Each row As DSCTPosebneOznake.CTPosebneOznakeRow In CTPosOzn.CTPosebneOznake
            If row.TarifniBroj = TarifniBroj And row.Oznaka = 1 Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns -1 when no row exists. The companion JM function returns "" in that case.
    ''' </summary>
    Public Function NaknadaRezerveZaTBroj(ByVal TarifniBroj As String) As Decimal
        For Each row As DSNaknadaRezerve.NaknadaRezerveRow In _NaknadaRezerve.NaknadaRezerve
            If row.TarifniBroj = TarifniBroj Then Return row.Iznos
        Next
        Return -1
    End Function
    Public Function NaknadaRezerveJMZaTBroj(ByVal TarifniBroj As String) As String
        For Each row As DSNaknadaRezerve.NaknadaRezerveRow In _NaknadaRezerve.NaknadaRezerve
            If row.TarifniBroj = TarifniBroj Then Return row.JM
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Same pattern as the reserves fee: -1 for a missing amount and "" for a missing unit.
    ''' </summary>
    Public Function NaknadaEEZaTBroj(ByVal TarifniBroj As String) As Decimal
        For Each row As DSNaknadaEE.NaknadaEERow In _NaknadaEE.NaknadaEE
            If row.TarifniBroj = TarifniBroj Then Return row.Iznos
        Next
        Return -1
    End Function
    Public Function NaknadaEEJMZaTBroj(ByVal TarifniBroj As String) As String
        For Each row As DSNaknadaEE.NaknadaEERow In _NaknadaEE.NaknadaEE
            If row.TarifniBroj = TarifniBroj Then Return row.JM
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Same pattern again: -1 when no eco-tax row matches the tariff number.
    ''' </summary>
    Public Function NaknadaEkoTaksuZaTBroj(ByVal TarifniBroj As String) As Decimal
        For Each row As DSNaknadaEkoTaksa.NaknadaEkoTaksaRow In _NaknadaEkoTaksa.NaknadaEkoTaksa
            If row.TarifniBroj = TarifniBroj Then Return row.Iznos
        Next
        Return -1
    End Function
    Public Function NaknadaEkoTaksaJMZaTBroj(ByVal TarifniBroj As String) As String
        For Each row As DSNaknadaEkoTaksa.NaknadaEkoTaksaRow In _NaknadaEkoTaksa.NaknadaEkoTaksa
            If row.TarifniBroj = TarifniBroj Then Return row.JM
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Returns the general customs rate and uses the same row-selection rule as AkcizaZaTBroj. A
    ''' missing code, or any failure, becomes the "Ne postoji tarifna oznaka" exception.
    ''' </summary>
    Public Function CarinskaStopaZaTB(ByVal TarifnaOznaka As String) As Decimal
        Try
            For Each row As DSTarifa.vCarinskaTarifaRow In _CarinskaTarifa.vCarinskaTarifa
                'ispravka greške, kada tarifna oznaka 0503115000 tada mi je vraćalo stope podbroja 050311000x
                If row.TB & row.ExBroj = TarifnaOznaka Then
                    If Not (row.ExBroj = "00" And row.RedniBroj <> 0) Then
                        Return row.Stopa
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        Throw New Exception("Ne postoji tarifna oznaka! (" + TarifnaOznaka + ")")
    End Function
    ''' <summary>
    ''' Returns the tariff row's PDV rate, selecting the row by the same rules as CarinskaStopaZaTB.
    ''' </summary>
    Public Function PDVStopaZaTB(ByVal TarifnaOznaka As String) As Decimal
        Try
            For Each row As DSTarifa.vCarinskaTarifaRow In _CarinskaTarifa.vCarinskaTarifa
                'ispravka greške, kada tarifna oznaka 0503115000 tada mi je vraćalo stope podbroja 050311000x
                If row.TB & row.ExBroj = TarifnaOznaka Then
                    If Not (row.ExBroj = "00" And row.RedniBroj <> 0) Then
                        Return row.PDV
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        Throw New Exception("Ne postoji tarifna oznaka! (" + TarifnaOznaka + ")")
    End Function
    Public Function CarinskaStopaProcenatEUZaTB(ByVal TarifnaOznaka As String) As Decimal
        Try
            For Each row As DSTarifa.vCarinskaTarifaRow In _CarinskaTarifa.vCarinskaTarifa
                'ispravka greške, kada tarifna oznaka 0503115000 tada mi je vraćalo stope podbroja 050311000x
                If row.TB & row.ExBroj = TarifnaOznaka Then
                    If Not (row.ExBroj = "00" And row.RedniBroj <> 0) Then
                        ' Turns the stored EU reduction into the share of the rate still payable.
                        ' For example, an EUPovlasticaIznos of 30 returns 70.
                        Return 100 - row.EUPovlasticaIznos
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        Throw New Exception("Ne postoji tarifna oznaka! (" + TarifnaOznaka + ")")
    End Function
    ''' <summary>
    ''' Picks the agreement rate column by two-letter country code. Some codes map to differently
    ''' named columns: ME to CG, XK to UN1244, BY to BLR, IS to ISL and NO to NOR.
    ''' </summary>
    Public Function CarinskaStopaSporazum(ByVal TarifnaOznaka As String, ByVal Drzava As String) As Decimal
        Try
            For Each row As DSTarifa.vCarinskaTarifaRow In _CarinskaTarifa.vCarinskaTarifa
                'ispravka greške, kada tarifna oznaka 0503115000 tada mi je vraćalo stope podbroja 050311000x
                If row.TB & row.ExBroj = TarifnaOznaka Then
                    If Not (row.ExBroj = "00" And row.RedniBroj <> 0) Then
                        Select Case Drzava
                            Case "AL"
                                Return row.AL
                            Case "BA"
                                Return row.BA
                            Case "MK"
                                Return row.MK
                            Case "MD"
                                Return row.MD
                            Case "ME"
                                Return row.CG
                            Case "XK"
                                Return row.UN1244
                            Case "RU"
                                Return row.RU
                            Case "BY"
                                Return row.BLR
                            Case "TR"
                                Return row.TR
                            Case "IS"
                                Return row.ISL
                            Case "NO"
                                Return row.NOR
                            Case "CH"
                                Return row.CH
                            Case "GB"
                                Return row.GB
                            Case "KZ"
                                Return row.KZ
                            Case "LI"
                                Return row.LI
                            Case "KG"
                                Return row.KG
                            Case "AM"
                                Return row.AM
                            Case "CN"
                                Return row.CN
                            Case "AE"
                                Return row.AE
                            Case "EG"
                                Return row.EG
                            ' A country with no agreement column returns 0 here, which looks the
                            ' same as a real 0% rate.
                            Case Else
                                Return 0
                        End Select
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        Throw New Exception("Ne postoji tarifna oznaka! (" + TarifnaOznaka + ")")
    End Function
    ''' <summary>
    ''' Identical to CarinskaStopaSporazum, except for its result on unknown countries.
    ''' </summary>
    Public Function CarinskaStopaSporazum2(ByVal TarifnaOznaka As String, ByVal Drzava As String) As Decimal
        Try
            For Each row As DSTarifa.vCarinskaTarifaRow In _CarinskaTarifa.vCarinskaTarifa
                'ispravka greške, kada tarifna oznaka 0503115000 tada mi je vraćalo stope podbroja 050311000x
                If row.TB & row.ExBroj = TarifnaOznaka Then
                    If Not (row.ExBroj = "00" And row.RedniBroj <> 0) Then
                        Select Case Drzava
                            Case "AL"
                                Return row.AL
                            Case "BA"
                                Return row.BA
                            Case "MK"
                                Return row.MK
                            Case "MD"
                                Return row.MD
                            Case "ME"
                                Return row.CG
                            Case "XK"
                                Return row.UN1244
                            Case "RU"
                                Return row.RU
                            Case "BY"
                                Return row.BLR
                            Case "TR"
                                Return row.TR
                            Case "IS"
                                Return row.ISL
                            Case "NO"
                                Return row.NOR
                            Case "CH"
                                Return row.CH
                            Case "LI"
                                Return row.LI
                            Case "GB"
                                Return row.GB
                            Case "KZ"
                                Return row.KZ
                            Case "KG"
                                Return row.KG
                            Case "AM"
                                Return row.AM
                            Case "CN"
                                Return row.CN
                            Case "AE"
                                Return row.AE
                            Case "EG"
                                Return row.EG
                            Case Else
                                ' Returning -1 instead of 0 lets a caller tell an unlisted country
                                ' apart from an agreement rate of 0.
                                Return -1
                        End Select
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        Throw New Exception("Ne postoji tarifna oznaka! (" + TarifnaOznaka + ")")
    End Function
    ''' <summary>
    ''' Takes the first row whose TB plus ExBroj matches, without the RedniBroj filter the other
    ''' lookups apply. Business type 1 returns the export documents, and any other value returns the
    ''' import documents.
    ''' </summary>
    Public Function IspraveZaTB(ByVal TarifnaOznaka As String, ByVal VrstaPosla As Integer) As String
        Try
            Dim rowT As DSTarifa.vCarinskaTarifaRow = _CarinskaTarifa.vCarinskaTarifa.FirstOrDefault(Function(tb) tb.TB & tb.ExBroj = TarifnaOznaka)

            ' When no row matches, rowT is Nothing and this line throws. The Catch swallows that,
            ' and the not-found exception below is thrown instead.
            If rowT.TB & rowT.ExBroj = TarifnaOznaka Then
                If VrstaPosla = 1 Then
                    Return rowT.DokIzvoz
                Else
                    Return rowT.DokUvoz
                End If
            End If
        Catch ex As Exception

        End Try
        Throw New Exception("Ne postoji tarifna oznaka! (" + TarifnaOznaka + ")")
    End Function
    ''' <summary>
    ''' Fills the ByRef outputs from the first qualifying tariff row. If no row qualifies, the
    ''' outputs are left as the caller passed them and no exception is raised. For imports (TipPosla
    ''' 2) from a non-EU country, the preference is then replaced by the country-specific one.
    ''' </summary>
    Public Sub VratiVrednostiZaTarifnuOznaku(ByVal TarifnaOznaka As String, ByVal TipPosla As Integer, ByVal strZP As String, ByRef strJM As String, ByRef strRezim As String, ByRef strPorez As String, ByRef CarinskaStopa As Decimal, ByRef strPovlastica As String, ByRef strSifraAkciza As String)
        Dim dv As DataView
        dv = New DataView(_CarinskaTarifa.vCarinskaTarifa)
        Try
            For Each row As DSTarifa.vCarinskaTarifaRow In _CarinskaTarifa.vCarinskaTarifa
                If row.TB & row.ExBroj = TarifnaOznaka Then
                    If Not (row.ExBroj = "00" And row.RedniBroj <> 0) Then
                        strJM = row.JM
                        ' IIf evaluates both branches, so both the export and the import column
                        ' are read whichever business type applies.
                        strRezim = IIf(TipPosla = 1, row.RezimIzvoz, row.RezimUvoz)
                        ' For exports (TipPosla 1) the tax code is always blank. Other business
                        ' types take the tariff row's SifraPorez.
                        strPorez = IIf(TipPosla = 1, "", row.SifraPorez)
                        CarinskaStopa = row.Stopa
                        strPovlastica = row.EUPovlastica
                        strSifraAkciza = row.SifraAkciza
                        Exit For
                    End If
                End If
            Next
            ' provera zemlje EU ako je uvoz png
            If TipPosla = 2 Then
                ' A Nothing strZP makes ProveriZemljuEU throw. Like any other error in this block,
                ' that is reported as a missing tariff code.
                If Not ProveriZemljuEU(strZP) Then
                    ' ako nije zemlja EU uzme privredjeni povlasticu za dataj TB
                    strPovlastica = VratiPovlasticuZaTB(TarifnaOznaka, strZP)
                End If
            End If
        Catch
            Throw New Exception("Ne postoji tarifna oznaka =" + TarifnaOznaka + "!")
        End Try
    End Sub
    Public Function VratiSifruAkcizeZaTB(ByVal tbroj As String) As String
        Dim row As DSTarifa.vCarinskaTarifaRow
        'treba uračunati redeficu -> komplikovano radi razdvojenih 
        row = _CarinskaTarifa.vCarinskaTarifa.FirstOrDefault(Function(e) e.TB & e.ExBroj = tbroj And
                          (e.RedniBroj = 0 Or (e.RedniBroj > 0 And e.ExBroj <> "00")))
        ' The filter keeps the same rows as the other lookups: RedniBroj 0, or a sub-row that has
        ' a real extension. An unknown code gives "" rather than an exception.
        If row Is Nothing Then Return "" Else Return row.SifraAkciza
    End Function
    ''' <summary>
    ''' Selects the tariff row as VratiSifruAkcizeZaTB does, then takes the preference column for
    ''' the country. A quota entry for the code and country overrides that result.
    ''' </summary>
    Public Function VratiPovlasticuZaTB(ByVal tbroj As String, ByVal ZP As String) As String
        Dim row As DSTarifa.vCarinskaTarifaRow
        Dim result As String = ""
        Dim kvPovlastica As String
        'treba uračunati redeficu -> komplikovano radi razdvojenih 
        row = _CarinskaTarifa.vCarinskaTarifa.FirstOrDefault(Function(e) e.TB & e.ExBroj = tbroj And
                           (e.RedniBroj = 0 Or (e.RedniBroj > 0 And e.ExBroj <> "00")))
        ' The early return skips the quota check, so a code that is not in the tariff never gets a
        ' quota preference.
        If row Is Nothing Then
            Return "" ' ako nema u TB nema uopste povlasice
        Else
            ' Most column names follow the country code. XK maps to KSPovl, ME to CGPovl, BY to
            ' BLRPovl, IS to ISLPovl and NO to NORPovl.
            Select Case ZP
                Case "TR"
                    result = row.TRPovl
                Case "CH"
                    result = row.CHPovl
                Case "NO"
                    result = row.NORPovl
                Case "IS"
                    result = row.ISLPovl
                Case "LI"
                    result = row.LIPovl
                Case "AL"
                    result = row.ALPovl
                Case "BA"
                    result = row.BAPovl
                Case "MK"
                    result = row.MKPovl
                Case "MD"
                    result = row.MDPovl
                Case "ME"
                    result = row.CGPovl
                Case "XK"
                    result = row.KSPovl
                Case "RU"
                    result = row.RUPovl
                Case "BY"
                    result = row.BLRPovl
                Case "GB"
                    result = row.GBPovl
                Case "KZ"
                    result = row.KZPovl
                Case "KG"
                    result = row.KGPovl
                Case "AM"
                    result = row.AMPovl
                Case "CN"
                    result = row.CNPovl
                Case "AE"
                    result = row.AEPovl
                Case "EG"
                    result = row.EGPovl
                ' Countries not listed above get the EU preference only when they are in the EU
                ' list. Otherwise result stays "".
                Case Else
                    ' povratak povlastica za EU
                    If ProveriZemljuEU(ZP) Then result = row.EUPovlastica
            End Select
        End If

        '----ako je definisana Kvota, treba uzeti Kvotnu povlasticu   ------------
        kvPovlastica = ""
        ' Any non-empty quota preference for this tariff number and country replaces the one found
        ' above, including the EU one.
        kvPovlastica = PovlasticaZaKvotu(tbroj, ZP)
        If kvPovlastica <> "" Then
            result = kvPovlastica
        End If
        Return result
    End Function
    ''' <summary>
    ''' Returns the quota rate for a tariff number and preference code, or -1 when no such quota
    ''' exists.
    ''' </summary>
    Public Function KvotaStopaZaTB(ByVal tarifniBroj As String, ByVal povlastica As String) As Decimal
        For Each row As DSKvote.KvotaRow In _Kvote.Kvota
            If row.TarifniBroj = tarifniBroj And row.Povlastica = povlastica Then Return row.Stopa
        Next
        Return -1
    End Function
    Public Function KvotaZaTB(ByVal tarifniBroj As String, ByVal povlastica As String) As Boolean
        For Each row As DSKvote.KvotaRow In _Kvote.Kvota
            If row.TarifniBroj = tarifniBroj And row.Povlastica = povlastica Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Matches on country, not on preference code. The first quota row for the tariff number and
    ''' country decides the result.
    ''' </summary>
    Public Function PovlasticaZaKvotu(ByVal tarifniBroj As String, ByVal zp As String) As String
        For Each row As DSKvote.KvotaRow In _Kvote.Kvota
            If row.TarifniBroj = tarifniBroj And row.Drzava = zp Then Return row.Povlastica
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Returns the quota's RBKvota number as text, or "" when there is no quota for that country.
    ''' </summary>
    Public Function RBZaKvotu(ByVal tarifniBroj As String, ByVal zp As String) As String
        For Each row As DSKvote.KvotaRow In _Kvote.Kvota
            If row.TarifniBroj = tarifniBroj And row.Drzava = zp Then Return row.RBKvota.ToString
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Same as RBZaKvotu, but the quota is found by preference code instead of country.
    ''' </summary>
    Public Function RBZaKvotuPovlastica(ByVal tarifniBroj As String, ByVal povlastica As String) As String
        For Each row As DSKvote.KvotaRow In _Kvote.Kvota
            If row.TarifniBroj = tarifniBroj And row.Povlastica = povlastica Then Return row.RBKvota.ToString
        Next
        Return ""
    End Function
    ''' <summary>
    ''' True when any row has this TB plus ExBroj, whatever its RedniBroj.
    ''' </summary>
    Public Function ProveriTarifnuOznaku(ByVal TarifnaOznaka As String) As Boolean
        'treba uračunati redeficu -> komplikovano radi razdvojenih 
        Return _CarinskaTarifa.vCarinskaTarifa.Any(Function(tb) tb.TB & tb.ExBroj = TarifnaOznaka)
    End Function
    Public Function ProveriTarifnuOznakuEx(ByVal TarifnaOznaka As String) As Boolean
        'provera tarifne oznake sa ekstezijama
        Dim retVal As Boolean
        'treba uračunati redeficu -> komplikovano radi razdvojenih 
        retVal = _CarinskaTarifa.vCarinskaTarifa.Any(Function(tb) tb.TB & tb.ExBroj = TarifnaOznaka)

        'uradio rucni patch:
        'tarifni broj 4819200000 nije stavljen u PP dazbine, ali je dazbina odredjena i glasi 0%
        If retVal AndAlso TarifnaOznaka.Length = 12 AndAlso TarifnaOznaka.Substring(10, 2) = "00" Then
            ' A 12-character code ending in "00" is rejected when its 10-character number also has
            ' rows with a real extension. Example: "123456789000" passes alone, but fails when a
            ' row "123456789001" exists as well, so only the extensions are accepted.
            If _CarinskaTarifa.vCarinskaTarifa.Any(Function(tb) tb.TB = TarifnaOznaka.Substring(0, 10) And tb.ExBroj <> "00") Then 'u slucaju da su ekstenzije: Return False
                ' za glavni tarifni broj ne vazi ovo
                Return False
            End If
        End If

        Return retVal
    End Function
    ''' <summary>
    ''' Units of measure are code-list entries of type 10, and only two-character codes are
    ''' considered. A Nothing argument throws on Length.
    ''' </summary>
    Public Function ProveriJM(ByVal JM As String) As Boolean
        If Not JM.Length = 2 Then Return False
        Dim dv As DataView = New DataView(_Sifarnik.Sifarnik)
        ' The filter and sort make Find search only type-10 codes, by Sifra.
        dv.RowFilter = "SifarnikTip=10"
        dv.Sort = "Sifra"
        Dim find As Integer = dv.Find(JM)
        If (find = -1) Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Uses the first tariff row with this code. An unknown code fails the check.
    ''' </summary>
    Public Function ProveriJMTarifniBroj(ByVal JM As String, ByVal TarifnaOznaka As String) As Boolean
        'u šifraniku je definisana jedinica mere za tarifnu oznaku?
        Dim strJM As String
        Dim row As DSTarifa.vCarinskaTarifaRow = _CarinskaTarifa.vCarinskaTarifa.FirstOrDefault(Function(tb) tb.TB & tb.ExBroj = TarifnaOznaka)
        If row Is Nothing Then Return False
        strJM = row.JM
        ' A tariff row without a unit accepts any unit. Otherwise the units must be exactly equal.
        If String.IsNullOrEmpty(strJM) Then Return True
        Return (strJM = JM)
    End Function
    ''' <summary>
    ''' Countries are code-list entries of type 2, and a valid code must be exactly two characters.
    ''' </summary>
    Public Function ProveriZemlju(ByVal Zemlja As String) As Boolean
        Dim dv As DataView
        If Not Zemlja.Length = 2 Then Return False
        dv = New DataView(_Sifarnik.Sifarnik)
        dv.RowFilter = "SifarnikTip=2"
        dv.Sort = "Sifra"
        Dim find As Integer = dv.Find(Zemlja)
        If (find = -1) Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Looks the code up in the EU country view sorted by Sifra. Codes that are not two characters
    ''' long are rejected before the lookup.
    ''' </summary>
    Public Function ProveriZemljuEU(ByVal Zemlja As String) As Boolean
        Dim dv As DataView
        If Not Zemlja.Length = 2 Then Return False
        dv = New DataView(_ZemljeEU.vZemljeEU)
        dv.Sort = "Sifra"
        Dim find As Integer = dv.Find(Zemlja)
        If (find = -1) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' True when the country is listed in the EAEU table under group code "U1". ProveriZemljuEAEU2
    ''' does the same for "U2".
    ''' </summary>
    Public Function ProveriZemljuEAEU1(ByVal Zemlja As String) As Boolean
        If Not Zemlja.Length = 2 Then Return False
        Return _ZemljeEAEU.ZemljeEAEU.Any(Function(z) z.Zemlja = Zemlja And z.Sifra = "U1")
    End Function

    Public Function ProveriZemljuEAEU2(ByVal Zemlja As String) As Boolean
        If Not Zemlja.Length = 2 Then Return False
        Return _ZemljeEAEU.ZemljeEAEU.Any(Function(z) z.Zemlja = Zemlja And z.Sifra = "U2")
    End Function
    ''' <summary>
    ''' True when any procedure row has this PostupakID, using the same comparison as the other
    ''' procedure lookups.
    ''' </summary>
    Public Function ProveriPostupak(ByVal PostupakID As Integer) As Boolean
        For Each row As DataRow In _Postupci.Rows
            If row.Item("PostupakID") = PostupakID Then Return True
        Next
        Return False
    End Function
#End Region
    ''' <summary>
    ''' Scans every row without stopping, so with duplicate codes the last one's Iznos wins. An
    ''' unknown code returns 0.
    ''' </summary>
    Public Function VratiStopuZaSifruPoreza(ByVal Sifra As String) As Decimal
        VratiStopuZaSifruPoreza = 0.0
        For Each row As DSPorezi.PorezRow In _Porezi.Porez
            If row.Sifra = Sifra Then VratiStopuZaSifruPoreza = row.Iznos
        Next
    End Function
    ''' <summary>
    ''' Without an As clause the function returns Object. Procedure codes are grouped into document
    ''' codes, for example 46 gives "C4" and 200 gives "SD". Any unlisted code, for example 22,
    ''' gives "".
    ''' </summary>
    Public Function SifraDokumentaZaPostupak(ByVal postupak As Integer)
        Select Case postupak
            Case 10
                Return "C1"
            Case 21, 23
                Return "C2"
            Case 31
                Return "C3"
            Case 40, 41, 46, 47
                Return "C4"
            Case 51, 53, 55, 57
                Return "C5"
            Case 61, 63
                Return "C6"
            Case 71, 76, 78, 79
                Return "C7"
            Case 91, 92, 93, 95, 96, 97
                Return "C9"
            Case 200
                Return "SD"
            Case Else
                Return ""
        End Select
    End Function
    Public Function PostupakPopunjavaPovlasticu(ByVal postupak As Integer) As Boolean
        'u poljima 96, 97, 98 treba uneti šifru povlastice dazbine koju daje tabela Kvota, šifarnik Država ulaska. Na primer: ako je tarifni broj 78.01.11.90.00 na ulazu u BiH sa preferencijalnom stopom 20%, u kvoti ima povlašćena stopa za BiH i iznosi 0%, u kodu carinskog postupka stavlja se sa šifra odnosna povlastica - N, a to je šifra 841 izuzeće od dazbine uz zakonsko vezivanje. (zamenjeno sa 08.01.11 ok)
        'U poljima 76 - Način on the spot, 77 - Vrsta povlastice
        'Polja 78, 79, 80 uvek je C.
        Select Case postupak
            ' These are exactly the codes that SifraDokumentaZaPostupak maps to C1, C2, C3, C5 and
            ' C7. They give the same False result as Case Else.
            Case 10, 21, 23, 31, 51, 53, 55, 57, 71, 76, 78, 79
                Return False
            ' These are exactly the codes mapped to C4, C6 and C9, and they are the only ones that
            ' return True.
            Case 40, 41, 46, 47, 61, 63, 91, 92, 93, 95, 96, 97
                Return True
            Case Else
                Return False
        End Select
    End Function

End Class
