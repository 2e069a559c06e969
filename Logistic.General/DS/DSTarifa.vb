''' <summary>
''' Carinska tarifa (pogled vCarinskaTarifa): red po tarifnoj oznaci TB+ExBroj, stope po sporazumima i povlastice.
''' </summary>
Partial Public Class DSTarifa
    Inherits DataSet

    ''' <summary>
    ''' Cached typed reference to vCarinskaTarifa, the set's only table. InitClass fills it for a
    ''' new set and InitVars for a clone, and the vCarinskaTarifa property returns it without
    ''' searching Tables.
    ''' </summary>
    Private tablevCarinskaTarifa As vCarinskaTarifaDataTable

    ''' <summary>
    ''' The whole 58-column schema is built in the constructor, between BeginInit and EndInit.
    ''' Callers get an empty but fully shaped table at once, with no loading step needed to create
    ''' columns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vCarinskaTarifa() As vCarinskaTarifaDataTable
        Get
            Return Me.tablevCarinskaTarifa
        End Get
    End Property

    ''' <summary>
    ''' The base Clone creates a new DSTarifa and copies the schema only, not the rows. InitVars
    ''' then binds the clone's table field, and through the table's own InitVars all 58 column
    ''' fields, to the copied objects.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSTarifa = CType(MyBase.Clone(), DSTarifa)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Finds the table by the literal name that the table constructor sets. A missing name
        ' gives Nothing, and the If guard then leaves the column fields unbound rather than
        ' throwing here.
        Me.tablevCarinskaTarifa = CType(MyBase.Tables("vCarinskaTarifa"), vCarinskaTarifaDataTable)
        If Me.tablevCarinskaTarifa IsNot Nothing Then Me.tablevCarinskaTarifa.InitVars()
    End Sub

    Private Sub InitClass()
        ' The name is set and one table is added. No relations or constraints are defined at the
        ' set level.
        Me.DataSetName = "DSTarifa"
        Me.tablevCarinskaTarifa = New vCarinskaTarifaDataTable()
        MyBase.Tables.Add(Me.tablevCarinskaTarifa)
    End Sub

    Partial Public Class vCarinskaTarifaDataTable
        Inherits TypedTableBase(Of vCarinskaTarifaRow)

        ''' <summary>
        ''' Fields for the 18 leading columns: CTID and RedniBroj are Integer; Stopa, PDV,
        ''' EUPovlasticaIznos and AkcizaIznos are Decimal; the other twelve are String.
        ''' </summary>
        Private columnCTID As DataColumn
        Private columnTB As DataColumn
        Private columnExBroj As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnTarifnaOznaka As DataColumn
        Private columnNaimenovanje As DataColumn
        Private columnJM As DataColumn
        Private columnStopa As DataColumn
        Private columnPDV As DataColumn
        Private columnEUPovlastica As DataColumn
        Private columnEUPovlasticaIznos As DataColumn
        Private columnAkcizaIznos As DataColumn
        Private columnSifraAkciza As DataColumn
        Private columnRezimIzvoz As DataColumn
        Private columnRezimUvoz As DataColumn
        Private columnSifraPorez As DataColumn
        Private columnDokIzvoz As DataColumn
        Private columnDokUvoz As DataColumn
        ''' <summary>
        ''' Twenty Decimal column fields, from AL to EG, declared in the same order in which
        ''' InitClass adds the columns.
        ''' </summary>
        Private columnAL As DataColumn
        Private columnBA As DataColumn
        Private columnMK As DataColumn
        Private columnMD As DataColumn
        Private columnCG As DataColumn
        Private columnUN1244 As DataColumn
        Private columnRU As DataColumn
        Private columnBLR As DataColumn
        Private columnTR As DataColumn
        Private columnISL As DataColumn
        Private columnNOR As DataColumn
        Private columnCH As DataColumn
        Private columnGB As DataColumn
        Private columnKZ As DataColumn
        Private columnLI As DataColumn
        Private columnKG As DataColumn
        Private columnAM As DataColumn
        Private columnCN As DataColumn
        Private columnAE As DataColumn
        Private columnEG As DataColumn
        ''' <summary>
        ''' Twenty String fields with the Povl suffix. Their names are not the Decimal names plus a
        ''' suffix: KSPovl has no KS column, UN1244 has no UN1244Povl, and the order differs.
        ''' Pairing a Decimal column with a Povl column by position therefore gives wrong matches.
        ''' </summary>
        Private columnTRPovl As DataColumn
        Private columnCHPovl As DataColumn
        Private columnNORPovl As DataColumn
        Private columnISLPovl As DataColumn
        Private columnLIPovl As DataColumn
        Private columnALPovl As DataColumn
        Private columnBAPovl As DataColumn
        Private columnMKPovl As DataColumn
        Private columnMDPovl As DataColumn
        Private columnCGPovl As DataColumn
        Private columnKSPovl As DataColumn
        Private columnRUPovl As DataColumn
        Private columnBLRPovl As DataColumn
        Private columnGBPovl As DataColumn
        Private columnKZPovl As DataColumn
        Private columnKGPovl As DataColumn
        Private columnAMPovl As DataColumn
        Private columnCNPovl As DataColumn
        Private columnAEPovl As DataColumn
        Private columnEGPovl As DataColumn

        ''' <summary>
        ''' DSTarifa.InitVars uses the name set here to find the table again after a clone, so the
        ''' two strings must stay equal.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "vCarinskaTarifa"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each column accessor returns the cached DataColumn for typed indexer access and column
        ''' properties. After InitVars runs on a table that lacks the named column, the accessor
        ''' returns Nothing.
        ''' </summary>
        Public ReadOnly Property CTIDColumn() As DataColumn
            Get
                Return Me.columnCTID
            End Get
        End Property

        Public ReadOnly Property TBColumn() As DataColumn
            Get
                Return Me.columnTB
            End Get
        End Property

        Public ReadOnly Property ExBrojColumn() As DataColumn
            Get
                Return Me.columnExBroj
            End Get
        End Property

        ''' <summary>
        ''' This RedniBroj is an Integer at ordinal 3. It is separate from the same-named column in
        ''' DSSpecifikacijaVozila, and the two sets share no relation.
        ''' </summary>
        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property TarifnaOznakaColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznaka
            End Get
        End Property

        Public ReadOnly Property NaimenovanjeColumn() As DataColumn
            Get
                Return Me.columnNaimenovanje
            End Get
        End Property

        Public ReadOnly Property JMColumn() As DataColumn
            Get
                Return Me.columnJM
            End Get
        End Property

        ''' <summary>
        ''' Stopa is the first Decimal column, at ordinal 7. Like every column in this table it has
        ''' no default value, so it is DBNull on a fresh row.
        ''' </summary>
        Public ReadOnly Property StopaColumn() As DataColumn
            Get
                Return Me.columnStopa
            End Get
        End Property

        Public ReadOnly Property PDVColumn() As DataColumn
            Get
                Return Me.columnPDV
            End Get
        End Property

        Public ReadOnly Property EUPovlasticaColumn() As DataColumn
            Get
                Return Me.columnEUPovlastica
            End Get
        End Property

        Public ReadOnly Property EUPovlasticaIznosColumn() As DataColumn
            Get
                Return Me.columnEUPovlasticaIznos
            End Get
        End Property

        Public ReadOnly Property AkcizaIznosColumn() As DataColumn
            Get
                Return Me.columnAkcizaIznos
            End Get
        End Property

        Public ReadOnly Property SifraAkcizaColumn() As DataColumn
            Get
                Return Me.columnSifraAkciza
            End Get
        End Property

        Public ReadOnly Property RezimIzvozColumn() As DataColumn
            Get
                Return Me.columnRezimIzvoz
            End Get
        End Property

        Public ReadOnly Property RezimUvozColumn() As DataColumn
            Get
                Return Me.columnRezimUvoz
            End Get
        End Property

        Public ReadOnly Property SifraPorezColumn() As DataColumn
            Get
                Return Me.columnSifraPorez
            End Get
        End Property

        Public ReadOnly Property DokIzvozColumn() As DataColumn
            Get
                Return Me.columnDokIzvoz
            End Get
        End Property

        Public ReadOnly Property DokUvozColumn() As DataColumn
            Get
                Return Me.columnDokUvoz
            End Get
        End Property

        ''' <summary>
        ''' AL opens the run of twenty Decimal columns, which occupy ordinals 18 to 37.
        ''' </summary>
        Public ReadOnly Property ALColumn() As DataColumn
            Get
                Return Me.columnAL
            End Get
        End Property

        Public ReadOnly Property BAColumn() As DataColumn
            Get
                Return Me.columnBA
            End Get
        End Property

        Public ReadOnly Property MKColumn() As DataColumn
            Get
                Return Me.columnMK
            End Get
        End Property

        Public ReadOnly Property MDColumn() As DataColumn
            Get
                Return Me.columnMD
            End Get
        End Property

        Public ReadOnly Property CGColumn() As DataColumn
            Get
                Return Me.columnCG
            End Get
        End Property

        ''' <summary>
        ''' UN1244 is the only column in the Decimal run whose name contains digits, and it has no
        ''' Povl counterpart.
        ''' </summary>
        Public ReadOnly Property UN1244Column() As DataColumn
            Get
                Return Me.columnUN1244
            End Get
        End Property

        Public ReadOnly Property RUColumn() As DataColumn
            Get
                Return Me.columnRU
            End Get
        End Property

        Public ReadOnly Property BLRColumn() As DataColumn
            Get
                Return Me.columnBLR
            End Get
        End Property

        Public ReadOnly Property TRColumn() As DataColumn
            Get
                Return Me.columnTR
            End Get
        End Property

        Public ReadOnly Property ISLColumn() As DataColumn
            Get
                Return Me.columnISL
            End Get
        End Property

        Public ReadOnly Property NORColumn() As DataColumn
            Get
                Return Me.columnNOR
            End Get
        End Property

        Public ReadOnly Property CHColumn() As DataColumn
            Get
                Return Me.columnCH
            End Get
        End Property

        Public ReadOnly Property GBColumn() As DataColumn
            Get
                Return Me.columnGB
            End Get
        End Property

        Public ReadOnly Property KZColumn() As DataColumn
            Get
                Return Me.columnKZ
            End Get
        End Property

        Public ReadOnly Property LIColumn() As DataColumn
            Get
                Return Me.columnLI
            End Get
        End Property

        Public ReadOnly Property KGColumn() As DataColumn
            Get
                Return Me.columnKG
            End Get
        End Property

        Public ReadOnly Property AMColumn() As DataColumn
            Get
                Return Me.columnAM
            End Get
        End Property

        Public ReadOnly Property CNColumn() As DataColumn
            Get
                Return Me.columnCN
            End Get
        End Property

        Public ReadOnly Property AEColumn() As DataColumn
            Get
                Return Me.columnAE
            End Get
        End Property

        Public ReadOnly Property EGColumn() As DataColumn
            Get
                Return Me.columnEG
            End Get
        End Property

        ''' <summary>
        ''' TRPovl opens the run of twenty String columns, ordinals 38 to 57. TR sits at 26 and
        ''' TRPovl at 38, while AL sits at 18 and ALPovl at 43, so no fixed offset links a Decimal
        ''' column to its Povl namesake.
        ''' </summary>
        Public ReadOnly Property TRPovlColumn() As DataColumn
            Get
                Return Me.columnTRPovl
            End Get
        End Property

        Public ReadOnly Property CHPovlColumn() As DataColumn
            Get
                Return Me.columnCHPovl
            End Get
        End Property

        Public ReadOnly Property NORPovlColumn() As DataColumn
            Get
                Return Me.columnNORPovl
            End Get
        End Property

        Public ReadOnly Property ISLPovlColumn() As DataColumn
            Get
                Return Me.columnISLPovl
            End Get
        End Property

        Public ReadOnly Property LIPovlColumn() As DataColumn
            Get
                Return Me.columnLIPovl
            End Get
        End Property

        Public ReadOnly Property ALPovlColumn() As DataColumn
            Get
                Return Me.columnALPovl
            End Get
        End Property

        Public ReadOnly Property BAPovlColumn() As DataColumn
            Get
                Return Me.columnBAPovl
            End Get
        End Property

        Public ReadOnly Property MKPovlColumn() As DataColumn
            Get
                Return Me.columnMKPovl
            End Get
        End Property

        Public ReadOnly Property MDPovlColumn() As DataColumn
            Get
                Return Me.columnMDPovl
            End Get
        End Property

        Public ReadOnly Property CGPovlColumn() As DataColumn
            Get
                Return Me.columnCGPovl
            End Get
        End Property

        ''' <summary>
        ''' KSPovl is the only Povl column with no Decimal column of the same stem.
        ''' </summary>
        Public ReadOnly Property KSPovlColumn() As DataColumn
            Get
                Return Me.columnKSPovl
            End Get
        End Property

        Public ReadOnly Property RUPovlColumn() As DataColumn
            Get
                Return Me.columnRUPovl
            End Get
        End Property

        Public ReadOnly Property BLRPovlColumn() As DataColumn
            Get
                Return Me.columnBLRPovl
            End Get
        End Property

        Public ReadOnly Property GBPovlColumn() As DataColumn
            Get
                Return Me.columnGBPovl
            End Get
        End Property

        Public ReadOnly Property KZPovlColumn() As DataColumn
            Get
                Return Me.columnKZPovl
            End Get
        End Property

        Public ReadOnly Property KGPovlColumn() As DataColumn
            Get
                Return Me.columnKGPovl
            End Get
        End Property

        Public ReadOnly Property AMPovlColumn() As DataColumn
            Get
                Return Me.columnAMPovl
            End Get
        End Property

        Public ReadOnly Property CNPovlColumn() As DataColumn
            Get
                Return Me.columnCNPovl
            End Get
        End Property

        Public ReadOnly Property AEPovlColumn() As DataColumn
            Get
                Return Me.columnAEPovl
            End Get
        End Property

        Public ReadOnly Property EGPovlColumn() As DataColumn
            Get
                Return Me.columnEGPovl
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, so rows marked Deleted are still included until
        ''' AcceptChanges removes them.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is a position in Rows, not CTID or RedniBroj. Item(0) is the first row added
        ''' or loaded, and an index equal to Count throws from the Rows indexer.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As vCarinskaTarifaRow
            Get
                Return CType(Me.Rows(index), vCarinskaTarifaRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must be created by NewvCarinskaTarifaRow on this table and still be detached;
        ''' adding it twice, or adding a row of another table, fails in Rows.Add. No primary key or
        ''' unique constraint is set in InitClass, so duplicate CTID values are accepted.
        ''' </summary>
        Public Sub AddvCarinskaTarifaRow(ByVal row As vCarinskaTarifaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Returns a detached row in which all 58 columns are DBNull, because InitClass sets no
        ''' DefaultValue. Any column that will be read through a typed property must be assigned
        ''' first.
        ''' </summary>
        Public Function NewvCarinskaTarifaRow() As vCarinskaTarifaRow
            Return CType(Me.NewRow(), vCarinskaTarifaRow)
        End Function

        ''' <summary>
        ''' Mirrors DSTarifa.Clone at table level. The base copies the columns into a table obtained
        ''' from CreateInstance, then InitVars rebinds the 58 fields to the copy's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As vCarinskaTarifaDataTable = CType(MyBase.Clone(), vCarinskaTarifaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Without this override the base would build a plain DataTable, and the CType in Clone
        ''' would throw.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New vCarinskaTarifaDataTable()
        End Function

        ''' <summary>
        ''' Binds by name, so column order does not matter here, but each string must match the name
        ''' used in InitClass. A misspelt name leaves its field Nothing, and the matching accessor
        ''' then returns Nothing while the row property throws on use.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCTID = MyBase.Columns("CTID")
            Me.columnTB = MyBase.Columns("TB")
            Me.columnExBroj = MyBase.Columns("ExBroj")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnNaimenovanje = MyBase.Columns("Naimenovanje")
            Me.columnJM = MyBase.Columns("JM")
            Me.columnStopa = MyBase.Columns("Stopa")
            Me.columnPDV = MyBase.Columns("PDV")
            Me.columnEUPovlastica = MyBase.Columns("EUPovlastica")
            Me.columnEUPovlasticaIznos = MyBase.Columns("EUPovlasticaIznos")
            Me.columnAkcizaIznos = MyBase.Columns("AkcizaIznos")
            Me.columnSifraAkciza = MyBase.Columns("SifraAkciza")
            Me.columnRezimIzvoz = MyBase.Columns("RezimIzvoz")
            Me.columnRezimUvoz = MyBase.Columns("RezimUvoz")
            Me.columnSifraPorez = MyBase.Columns("SifraPorez")
            Me.columnDokIzvoz = MyBase.Columns("DokIzvoz")
            Me.columnDokUvoz = MyBase.Columns("DokUvoz")
            ' The Decimal columns follow in the order of their fields, and the Povl String columns
            ' come after them.
            Me.columnAL = MyBase.Columns("AL")
            Me.columnBA = MyBase.Columns("BA")
            Me.columnMK = MyBase.Columns("MK")
            Me.columnMD = MyBase.Columns("MD")
            Me.columnCG = MyBase.Columns("CG")
            Me.columnUN1244 = MyBase.Columns("UN1244")
            Me.columnRU = MyBase.Columns("RU")
            Me.columnBLR = MyBase.Columns("BLR")
            Me.columnTR = MyBase.Columns("TR")
            Me.columnISL = MyBase.Columns("ISL")
            Me.columnNOR = MyBase.Columns("NOR")
            Me.columnCH = MyBase.Columns("CH")
            Me.columnGB = MyBase.Columns("GB")
            Me.columnKZ = MyBase.Columns("KZ")
            Me.columnLI = MyBase.Columns("LI")
            Me.columnKG = MyBase.Columns("KG")
            Me.columnAM = MyBase.Columns("AM")
            Me.columnCN = MyBase.Columns("CN")
            Me.columnAE = MyBase.Columns("AE")
            Me.columnEG = MyBase.Columns("EG")
            Me.columnTRPovl = MyBase.Columns("TRPovl")
            Me.columnCHPovl = MyBase.Columns("CHPovl")
            Me.columnNORPovl = MyBase.Columns("NORPovl")
            Me.columnISLPovl = MyBase.Columns("ISLPovl")
            Me.columnLIPovl = MyBase.Columns("LIPovl")
            Me.columnALPovl = MyBase.Columns("ALPovl")
            Me.columnBAPovl = MyBase.Columns("BAPovl")
            Me.columnMKPovl = MyBase.Columns("MKPovl")
            Me.columnMDPovl = MyBase.Columns("MDPovl")
            Me.columnCGPovl = MyBase.Columns("CGPovl")
            Me.columnKSPovl = MyBase.Columns("KSPovl")
            Me.columnRUPovl = MyBase.Columns("RUPovl")
            Me.columnBLRPovl = MyBase.Columns("BLRPovl")
            Me.columnGBPovl = MyBase.Columns("GBPovl")
            Me.columnKZPovl = MyBase.Columns("KZPovl")
            Me.columnKGPovl = MyBase.Columns("KGPovl")
            Me.columnAMPovl = MyBase.Columns("AMPovl")
            Me.columnCNPovl = MyBase.Columns("CNPovl")
            Me.columnAEPovl = MyBase.Columns("AEPovl")
            Me.columnEGPovl = MyBase.Columns("EGPovl")
        End Sub

        Private Sub InitClass()
            ' Every column is created with no expression and MappingType.Element. Values are
            ' stored rather than computed, and each column is written as an XML element when the
            ' set is serialized.
            Me.columnCTID = New DataColumn("CTID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCTID)
            Me.columnTB = New DataColumn("TB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTB)
            Me.columnExBroj = New DataColumn("ExBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnExBroj)
            ' Ordinals follow this add order. For example, CTID is 0, TarifnaOznaka 4, Stopa 7 and
            ' DokUvoz 17, and ItemArray lists values in this same order.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnNaimenovanje = New DataColumn("Naimenovanje", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimenovanje)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
            ' Stopa, PDV, EUPovlasticaIznos and AkcizaIznos use Decimal, which keeps a fraction
            ' such as 0.1 exact where Double would round it.
            Me.columnStopa = New DataColumn("Stopa", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStopa)
            Me.columnPDV = New DataColumn("PDV", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPDV)
            Me.columnEUPovlastica = New DataColumn("EUPovlastica", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEUPovlastica)
            Me.columnEUPovlasticaIznos = New DataColumn("EUPovlasticaIznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEUPovlasticaIznos)
            Me.columnAkcizaIznos = New DataColumn("AkcizaIznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAkcizaIznos)
            Me.columnSifraAkciza = New DataColumn("SifraAkciza", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraAkciza)
            Me.columnRezimIzvoz = New DataColumn("RezimIzvoz", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRezimIzvoz)
            Me.columnRezimUvoz = New DataColumn("RezimUvoz", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRezimUvoz)
            Me.columnSifraPorez = New DataColumn("SifraPorez", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraPorez)
            Me.columnDokIzvoz = New DataColumn("DokIzvoz", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDokIzvoz)
            Me.columnDokUvoz = New DataColumn("DokUvoz", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDokUvoz)
            ' Twenty Decimal columns: AL at 18, BA 19, MK 20, MD 21, CG 22, UN1244 23, and so on
            ' through EG at 37.
            Me.columnAL = New DataColumn("AL", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAL)
            Me.columnBA = New DataColumn("BA", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBA)
            Me.columnMK = New DataColumn("MK", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMK)
            Me.columnMD = New DataColumn("MD", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMD)
            Me.columnCG = New DataColumn("CG", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCG)
            Me.columnUN1244 = New DataColumn("UN1244", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUN1244)
            Me.columnRU = New DataColumn("RU", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRU)
            Me.columnBLR = New DataColumn("BLR", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBLR)
            Me.columnTR = New DataColumn("TR", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTR)
            Me.columnISL = New DataColumn("ISL", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnISL)
            Me.columnNOR = New DataColumn("NOR", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNOR)
            Me.columnCH = New DataColumn("CH", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCH)
            Me.columnGB = New DataColumn("GB", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGB)
            Me.columnKZ = New DataColumn("KZ", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKZ)
            Me.columnLI = New DataColumn("LI", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLI)
            Me.columnKG = New DataColumn("KG", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKG)
            Me.columnAM = New DataColumn("AM", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAM)
            Me.columnCN = New DataColumn("CN", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCN)
            Me.columnAE = New DataColumn("AE", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAE)
            Me.columnEG = New DataColumn("EG", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEG)
            ' Twenty String columns follow, TRPovl at 38 through EGPovl at 57, which gives
            ' ItemArray a length of 58.
            Me.columnTRPovl = New DataColumn("TRPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTRPovl)
            Me.columnCHPovl = New DataColumn("CHPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCHPovl)
            Me.columnNORPovl = New DataColumn("NORPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNORPovl)
            Me.columnISLPovl = New DataColumn("ISLPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnISLPovl)
            Me.columnLIPovl = New DataColumn("LIPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLIPovl)
            Me.columnALPovl = New DataColumn("ALPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnALPovl)
            Me.columnBAPovl = New DataColumn("BAPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBAPovl)
            Me.columnMKPovl = New DataColumn("MKPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMKPovl)
            Me.columnMDPovl = New DataColumn("MDPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMDPovl)
            Me.columnCGPovl = New DataColumn("CGPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCGPovl)
            ' KSPovl lands at ordinal 48 and has no Decimal column of the same stem to match it.
            Me.columnKSPovl = New DataColumn("KSPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKSPovl)
            Me.columnRUPovl = New DataColumn("RUPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUPovl)
            Me.columnBLRPovl = New DataColumn("BLRPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBLRPovl)
            Me.columnGBPovl = New DataColumn("GBPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGBPovl)
            Me.columnKZPovl = New DataColumn("KZPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKZPovl)
            Me.columnKGPovl = New DataColumn("KGPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKGPovl)
            Me.columnAMPovl = New DataColumn("AMPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAMPovl)
            Me.columnCNPovl = New DataColumn("CNPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCNPovl)
            Me.columnAEPovl = New DataColumn("AEPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAEPovl)
            Me.columnEGPovl = New DataColumn("EGPovl", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEGPovl)
        End Sub

        ''' <summary>
        ''' Every row this table creates, through NewRow or while loading data, is a
        ''' vCarinskaTarifaRow, so the casts in Item and NewvCarinskaTarifaRow hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New vCarinskaTarifaRow(builder)
        End Function

        ''' <summary>
        ''' Must name the same type that NewRowFromBuilder creates.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(vCarinskaTarifaRow)
        End Function
    End Class

    Partial Public Class vCarinskaTarifaRow
        Inherits DataRow

        Private tablevCarinskaTarifa As vCarinskaTarifaDataTable

        ''' <summary>
        ''' Friend keeps row construction with the table. Caching the table gives each property its
        ''' DataColumn without a name lookup on every access.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablevCarinskaTarifa = CType(Me.Table, vCarinskaTarifaDataTable)
        End Sub

        ''' <summary>
        ''' Converting DBNull to Integer raises InvalidCastException, which is rewrapped as
        ''' StrongTypingException with the original as the inner exception. The setter takes an
        ''' Integer, so it stores any value except DBNull.
        ''' </summary>
        Public Property CTID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.CTIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CTID' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevCarinskaTarifa.CTIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String getters also throw on DBNull, because converting DBNull to String fails. No
        ''' column in this table has a default to fall back on.
        ''' </summary>
        Public Property TB() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.TBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TB' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.TBColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 2. An unassigned value throws on read rather than returning Nothing.
        ''' </summary>
        Public Property ExBroj() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.ExBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExBroj' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.ExBrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer at ordinal 3, following the same DBNull rule as CTID.
        ''' </summary>
        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevCarinskaTarifa.RedniBrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String at ordinal 4. It is stored in its own column and never derived from TB or ExBroj
        ''' in this code.
        ''' </summary>
        Public Property TarifnaOznaka() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.TarifnaOznakaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 5. Assigning it on an attached row raises the column-change events and marks an
        ''' unchanged row as Modified.
        ''' </summary>
        Public Property Naimenovanje() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.NaimenovanjeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naimenovanje' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.NaimenovanjeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String at ordinal 6. It keeps whatever was written, with no length or format check.
        ''' </summary>
        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.JMColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal getter at ordinal 7. DBNull fails the conversion, so an unfilled value reads as
        ''' an exception, not as 0.
        ''' </summary>
        Public Property Stopa() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.StopaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Stopa' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.StopaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal at ordinal 8, with the same DBNull rule as Stopa.
        ''' </summary>
        Public Property PDV() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.PDVColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PDV' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.PDVColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String at ordinal 9. It is separate from the Decimal EUPovlasticaIznos, and nothing here
        ''' keeps the two consistent.
        ''' </summary>
        Public Property EUPovlastica() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.EUPovlasticaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EUPovlastica' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.EUPovlasticaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal at ordinal 10. Reading it is independent of the String EUPovlastica column.
        ''' </summary>
        Public Property EUPovlasticaIznos() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.EUPovlasticaIznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EUPovlasticaIznos' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.EUPovlasticaIznosColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal at ordinal 11. Reading it does not touch SifraAkciza.
        ''' </summary>
        Public Property AkcizaIznos() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.AkcizaIznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AkcizaIznos' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.AkcizaIznosColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String at ordinal 12.
        ''' </summary>
        Public Property SifraAkciza() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.SifraAkcizaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraAkciza' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.SifraAkcizaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' RezimIzvoz and RezimUvoz, at ordinals 13 and 14, are independent String columns.
        ''' </summary>
        Public Property RezimIzvoz() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.RezimIzvozColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RezimIzvoz' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.RezimIzvozColumn) = value
            End Set
        End Property

        Public Property RezimUvoz() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.RezimUvozColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RezimUvoz' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.RezimUvozColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String at ordinal 15.
        ''' </summary>
        Public Property SifraPorez() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.SifraPorezColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraPorez' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.SifraPorezColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DokIzvoz and DokUvoz, at ordinals 16 and 17, close the leading block of 18 columns.
        ''' </summary>
        Public Property DokIzvoz() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.DokIzvozColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DokIzvoz' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.DokIzvozColumn) = value
            End Set
        End Property

        Public Property DokUvoz() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.DokUvozColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DokUvoz' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.DokUvozColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' All twenty Decimal properties from AL to EG share this shape. A DBNull in any of them
        ''' throws on read instead of giving 0, so IsNull on the row's column can be checked first
        ''' where the source may leave gaps.
        ''' </summary>
        Public Property AL() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.ALColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AL' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.ALColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 19.
        ''' </summary>
        Public Property BA() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.BAColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BA' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.BAColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 20.
        ''' </summary>
        Public Property MK() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.MKColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MK' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.MKColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 21.
        ''' </summary>
        Public Property MD() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.MDColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MD' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.MDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 22.
        ''' </summary>
        Public Property CG() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.CGColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CG' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.CGColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 23. No UN1244Povl property exists to pair with it.
        ''' </summary>
        Public Property UN1244() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.UN1244Column), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UN1244' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.UN1244Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 24. RUPovl is read separately, at ordinal 49.
        ''' </summary>
        Public Property RU() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.RUColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RU' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.RUColumn) = value
            End Set
        End Property

        Public Property BLR() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.BLRColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BLR' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.BLRColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 26. Its namesake TRPovl sits at 38, not at a fixed offset from this one.
        ''' </summary>
        Public Property TR() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.TRColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TR' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.TRColumn) = value
            End Set
        End Property

        Public Property ISL() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.ISLColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ISL' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.ISLColumn) = value
            End Set
        End Property

        Public Property NOR() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.NORColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NOR' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.NORColumn) = value
            End Set
        End Property

        Public Property CH() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.CHColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CH' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.CHColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 30.
        ''' </summary>
        Public Property GB() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.GBColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'GB' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.GBColumn) = value
            End Set
        End Property

        Public Property KZ() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.KZColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KZ' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.KZColumn) = value
            End Set
        End Property

        Public Property LI() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.LIColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LI' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.LIColumn) = value
            End Set
        End Property

        Public Property KG() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.KGColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KG' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.KGColumn) = value
            End Set
        End Property

        Public Property AM() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.AMColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AM' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.AMColumn) = value
            End Set
        End Property

        Public Property CN() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.CNColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CN' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.CNColumn) = value
            End Set
        End Property

        Public Property AE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.AEColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AE' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.AEColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' EG, at ordinal 37, closes the Decimal run.
        ''' </summary>
        Public Property EG() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.EGColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EG' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevCarinskaTarifa.EGColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Povl String properties begin here. Each one reads only its own column, so reading
        ''' TRPovl never consults TR.
        ''' </summary>
        Public Property TRPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.TRPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TRPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.TRPovlColumn) = value
            End Set
        End Property

        Public Property CHPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.CHPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CHPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.CHPovlColumn) = value
            End Set
        End Property

        Public Property NORPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.NORPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NORPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.NORPovlColumn) = value
            End Set
        End Property

        Public Property ISLPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.ISLPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ISLPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.ISLPovlColumn) = value
            End Set
        End Property

        Public Property LIPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.LIPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LIPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.LIPovlColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ALPovl is at ordinal 43, while AL is at 18.
        ''' </summary>
        Public Property ALPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.ALPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ALPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.ALPovlColumn) = value
            End Set
        End Property

        Public Property BAPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.BAPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BAPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.BAPovlColumn) = value
            End Set
        End Property

        Public Property MKPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.MKPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MKPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.MKPovlColumn) = value
            End Set
        End Property

        Public Property MDPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.MDPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MDPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.MDPovlColumn) = value
            End Set
        End Property

        Public Property CGPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.CGPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CGPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.CGPovlColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' KSPovl reads ordinal 48, and no KS property exists to pair it with.
        ''' </summary>
        Public Property KSPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.KSPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KSPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.KSPovlColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 49.
        ''' </summary>
        Public Property RUPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.RUPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.RUPovlColumn) = value
            End Set
        End Property

        Public Property BLRPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.BLRPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BLRPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.BLRPovlColumn) = value
            End Set
        End Property

        Public Property GBPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.GBPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'GBPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.GBPovlColumn) = value
            End Set
        End Property

        Public Property KZPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.KZPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KZPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.KZPovlColumn) = value
            End Set
        End Property

        Public Property KGPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.KGPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KGPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.KGPovlColumn) = value
            End Set
        End Property

        Public Property AMPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.AMPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AMPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.AMPovlColumn) = value
            End Set
        End Property

        Public Property CNPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.CNPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CNPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.CNPovlColumn) = value
            End Set
        End Property

        Public Property AEPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.AEPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AEPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.AEPovlColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Last property, at ordinal 57. The properties cover all 58 columns one to one, each with
        ''' the same type as its column.
        ''' </summary>
        Public Property EGPovl() As String
            Get
                Try
                    Return CType(Me(Me.tablevCarinskaTarifa.EGPovlColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EGPovl' in table 'vCarinskaTarifa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevCarinskaTarifa.EGPovlColumn) = value
            End Set
        End Property
    End Class
End Class
