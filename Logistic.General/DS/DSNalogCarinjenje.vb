' Typed DataSet DSNalogCarinjenje, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSNalogCarinjenje
    Inherits DataSet

    ''' <summary>
    ''' Field behind the NalogCarinjenje property. InitClass creates it and InitVars rebinds it
    ''' after Clone, so it matches the entry named "NalogCarinjenje" in Tables.
    ''' </summary>
    Private tableNalogCarinjenje As NalogCarinjenjeDataTable
    ''' <summary>
    ''' Field behind the NalogCarinjenjeStavka property, kept in step with Tables the same way. Both
    ''' tables have a NalogID column, but InitClass declares no DataRelation or constraint between
    ''' them.
    ''' </summary>
    Private tableNalogCarinjenjeStavka As NalogCarinjenjeStavkaDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit wrap InitClass so that both tables are added as one initialization
        ' step of the DataSet.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property NalogCarinjenje() As NalogCarinjenjeDataTable
        Get
            Return Me.tableNalogCarinjenje
        End Get
    End Property

    Public ReadOnly Property NalogCarinjenjeStavka() As NalogCarinjenjeStavkaDataTable
        Get
            Return Me.tableNalogCarinjenjeStavka
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base Clone gives a new DSNalogCarinjenje holding copies of both table schemas but no
        ' rows. InitVars must run afterwards, or the clone's typed properties would not return the
        ' tables in its own Tables collection.
        Dim cln As DSNalogCarinjenje = CType(MyBase.Clone(), DSNalogCarinjenje)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Each table is found by name, so these strings must equal the TableName each table's
        ' constructor sets. A missing table leaves its field Nothing and skips its InitVars.
        Me.tableNalogCarinjenje = CType(MyBase.Tables("NalogCarinjenje"), NalogCarinjenjeDataTable)
        If Me.tableNalogCarinjenje IsNot Nothing Then Me.tableNalogCarinjenje.InitVars()
        Me.tableNalogCarinjenjeStavka = CType(MyBase.Tables("NalogCarinjenjeStavka"), NalogCarinjenjeStavkaDataTable)
        If Me.tableNalogCarinjenjeStavka IsNot Nothing Then Me.tableNalogCarinjenjeStavka.InitVars()
    End Sub

    Private Sub InitClass()
        ' DataSetName is also the root element name the DataSet uses when it writes XML.
        Me.DataSetName = "DSNalogCarinjenje"
        ' The header table is added first and the item table second, so Tables(0) is
        ' NalogCarinjenje and Tables(1) is NalogCarinjenjeStavka.
        Me.tableNalogCarinjenje = New NalogCarinjenjeDataTable()
        MyBase.Tables.Add(Me.tableNalogCarinjenje)
        Me.tableNalogCarinjenjeStavka = New NalogCarinjenjeStavkaDataTable()
        MyBase.Tables.Add(Me.tableNalogCarinjenjeStavka)
    End Sub

    Partial Public Class NalogCarinjenjeDataTable
        Inherits TypedTableBase(Of NalogCarinjenjeRow)

        ''' <summary>
        ''' NalogID is a String column with no primary key or unique constraint in this table, so
        ''' duplicate or empty IDs are accepted.
        ''' </summary>
        Private columnNalogID As DataColumn
        Private columnNazivFirme As DataColumn
        Private columnAdresaFirme As DataColumn
        Private columnPIB As DataColumn
        Private columnBrojJCI As DataColumn
        ''' <summary>
        ''' Datum is the only column of this table without a DefaultValue, so it stays DBNull on new
        ''' rows.
        ''' </summary>
        Private columnDatum As DataColumn
        Private columnNapomena As DataColumn
        Private columnOrgJed As DataColumn
        Private columnPozicija As DataColumn
        ''' <summary>
        ''' Status, TipNaloga, VrstaNalogaID and VrstaPoslaID are the table's Integer columns. The
        ''' rest hold String, DateTime or Boolean values, as set in InitClass.
        ''' </summary>
        Private columnStatus As DataColumn
        Private columnTipNaloga As DataColumn
        Private columnVrstaNalogaID As DataColumn
        Private columnVrstaPoslaID As DataColumn
        Private columnValuta As DataColumn
        Private columnParitet As DataColumn
        Private columnMestoPariteta As DataColumn
        Private columnMetodVrednovanja As DataColumn
        Private columnKontrolnik As DataColumn
        Private columnNamenaUvoza As DataColumn
        ''' <summary>
        ''' Sortirano is the table's only Boolean column and defaults to False.
        ''' </summary>
        Private columnSortirano As DataColumn

        Public Sub New()
            MyBase.New()
            ' This name must equal the one DSNalogCarinjenje.InitVars passes to Tables when it
            ' rebinds after cloning.
            Me.TableName = "NalogCarinjenje"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Returns the column object, not a value. Row properties and callers use these accessors
        ''' in place of name strings.
        ''' </summary>
        Public ReadOnly Property NalogIDColumn() As DataColumn
            Get
                Return Me.columnNalogID
            End Get
        End Property

        Public ReadOnly Property NazivFirmeColumn() As DataColumn
            Get
                Return Me.columnNazivFirme
            End Get
        End Property

        Public ReadOnly Property AdresaFirmeColumn() As DataColumn
            Get
                Return Me.columnAdresaFirme
            End Get
        End Property

        Public ReadOnly Property PIBColumn() As DataColumn
            Get
                Return Me.columnPIB
            End Get
        End Property

        Public ReadOnly Property BrojJCIColumn() As DataColumn
            Get
                Return Me.columnBrojJCI
            End Get
        End Property

        ''' <summary>
        ''' The DateTime column behind the row's Datum property. It has no default, so code reading
        ''' or filtering it must allow DBNull on rows where it was never set.
        ''' </summary>
        Public ReadOnly Property DatumColumn() As DataColumn
            Get
                Return Me.columnDatum
            End Get
        End Property

        Public ReadOnly Property NapomenaColumn() As DataColumn
            Get
                Return Me.columnNapomena
            End Get
        End Property

        Public ReadOnly Property OrgJedColumn() As DataColumn
            Get
                Return Me.columnOrgJed
            End Get
        End Property

        Public ReadOnly Property PozicijaColumn() As DataColumn
            Get
                Return Me.columnPozicija
            End Get
        End Property

        ''' <summary>
        ''' Integer column; new rows get 0 from the default set in InitClass.
        ''' </summary>
        Public ReadOnly Property StatusColumn() As DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        ''' <summary>
        ''' Integer column; new rows get 1 from InitClass, the same default as VrstaNalogaID and
        ''' VrstaPoslaID.
        ''' </summary>
        Public ReadOnly Property TipNalogaColumn() As DataColumn
            Get
                Return Me.columnTipNaloga
            End Get
        End Property

        Public ReadOnly Property VrstaNalogaIDColumn() As DataColumn
            Get
                Return Me.columnVrstaNalogaID
            End Get
        End Property

        Public ReadOnly Property VrstaPoslaIDColumn() As DataColumn
            Get
                Return Me.columnVrstaPoslaID
            End Get
        End Property

        Public ReadOnly Property ValutaColumn() As DataColumn
            Get
                Return Me.columnValuta
            End Get
        End Property

        Public ReadOnly Property ParitetColumn() As DataColumn
            Get
                Return Me.columnParitet
            End Get
        End Property

        Public ReadOnly Property MestoParitetaColumn() As DataColumn
            Get
                Return Me.columnMestoPariteta
            End Get
        End Property

        Public ReadOnly Property MetodVrednovanjaColumn() As DataColumn
            Get
                Return Me.columnMetodVrednovanja
            End Get
        End Property

        Public ReadOnly Property KontrolnikColumn() As DataColumn
            Get
                Return Me.columnKontrolnik
            End Get
        End Property

        Public ReadOnly Property NamenaUvozaColumn() As DataColumn
            Get
                Return Me.columnNamenaUvoza
            End Get
        End Property

        Public ReadOnly Property SortiranoColumn() As DataColumn
            Get
                Return Me.columnSortirano
            End Get
        End Property

        ''' <summary>
        ''' Counts every row in Rows, including rows marked Deleted whose deletion has not yet been
        ''' accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NalogCarinjenjeRow
            Get
                ' The index is a position in Rows, from 0 to Count - 1. Outside that range,
                ' DataRowCollection throws IndexOutOfRangeException.
                Return CType(Me.Rows(index), NalogCarinjenjeRow)
            End Get
        End Property

        Public Sub AddNalogCarinjenjeRow(ByVal row As NalogCarinjenjeRow)
            ' The row must come from NewNalogCarinjenjeRow on this table and must not be added
            ' already; otherwise Rows.Add throws ArgumentException.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' CreateInstance gives the base Clone a new typed table, the base copies the column
            ' schema without rows, and InitVars points the twenty column fields at the clone's own
            ' columns.
            Dim cln As NalogCarinjenjeDataTable = CType(MyBase.Clone(), NalogCarinjenjeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base Clone calls this, so the copy is a NalogCarinjenjeDataTable and the cast in
            ' the Clone override succeeds.
            Return New NalogCarinjenjeDataTable()
        End Function

        ''' <summary>
        ''' Friend so that the DataSet's InitVars can call it after cloning. It creates no columns;
        ''' it only finds the ones already in Columns.
        ''' </summary>
        Friend Sub InitVars()
            ' Lookups go by column name, so each string must equal the name given in InitClass. A
            ' name with no match leaves its field Nothing, and the matching row property then
            ' fails on every access.
            Me.columnNalogID = MyBase.Columns("NalogID")
            Me.columnNazivFirme = MyBase.Columns("NazivFirme")
            Me.columnAdresaFirme = MyBase.Columns("AdresaFirme")
            Me.columnPIB = MyBase.Columns("PIB")
            Me.columnBrojJCI = MyBase.Columns("BrojJCI")
            Me.columnDatum = MyBase.Columns("Datum")
            Me.columnNapomena = MyBase.Columns("Napomena")
            Me.columnOrgJed = MyBase.Columns("OrgJed")
            Me.columnPozicija = MyBase.Columns("Pozicija")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnTipNaloga = MyBase.Columns("TipNaloga")
            Me.columnVrstaNalogaID = MyBase.Columns("VrstaNalogaID")
            Me.columnVrstaPoslaID = MyBase.Columns("VrstaPoslaID")
            Me.columnValuta = MyBase.Columns("Valuta")
            Me.columnParitet = MyBase.Columns("Paritet")
            Me.columnMestoPariteta = MyBase.Columns("MestoPariteta")
            Me.columnMetodVrednovanja = MyBase.Columns("MetodVrednovanja")
            Me.columnKontrolnik = MyBase.Columns("Kontrolnik")
            Me.columnNamenaUvoza = MyBase.Columns("NamenaUvoza")
            Me.columnSortirano = MyBase.Columns("Sortirano")
        End Sub

        ''' <summary>
        ''' Runs once from the constructor, inside BeginInit and EndInit. It builds all twenty
        ''' columns first and assigns their defaults afterwards.
        ''' </summary>
        Private Sub InitClass()
            ' Columns are added in this order, so their ordinals in Columns follow it: NalogID is
            ' 0 and Sortirano is 19.
            Me.columnNalogID = New DataColumn("NalogID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNalogID)
            Me.columnNazivFirme = New DataColumn("NazivFirme", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivFirme)
            Me.columnAdresaFirme = New DataColumn("AdresaFirme", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAdresaFirme)
            Me.columnPIB = New DataColumn("PIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIB)
            Me.columnBrojJCI = New DataColumn("BrojJCI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojJCI)
            ' Datum is the only DateTime column, and it gets no DefaultValue below.
            Me.columnDatum = New DataColumn("Datum", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatum)
            Me.columnNapomena = New DataColumn("Napomena", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNapomena)
            Me.columnOrgJed = New DataColumn("OrgJed", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgJed)
            Me.columnPozicija = New DataColumn("Pozicija", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPozicija)
            ' Integer column. Its default below is written as an Integer so that it matches the
            ' column's DataType.
            Me.columnStatus = New DataColumn("Status", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnTipNaloga = New DataColumn("TipNaloga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipNaloga)
            Me.columnVrstaNalogaID = New DataColumn("VrstaNalogaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaNalogaID)
            Me.columnVrstaPoslaID = New DataColumn("VrstaPoslaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaPoslaID)
            Me.columnValuta = New DataColumn("Valuta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnValuta)
            Me.columnParitet = New DataColumn("Paritet", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnParitet)
            Me.columnMestoPariteta = New DataColumn("MestoPariteta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMestoPariteta)
            Me.columnMetodVrednovanja = New DataColumn("MetodVrednovanja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMetodVrednovanja)
            Me.columnKontrolnik = New DataColumn("Kontrolnik", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKontrolnik)
            Me.columnNamenaUvoza = New DataColumn("NamenaUvoza", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNamenaUvoza)
            ' Boolean column; it gets the default False below.
            Me.columnSortirano = New DataColumn("Sortirano", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSortirano)
            ' Defaults are set once all columns exist. NewRow copies them into each new row, so
            ' these string columns start as "" rather than DBNull and their getters do not throw
            ' on a fresh row.
            Me.columnNalogID.DefaultValue = ""
            Me.columnNazivFirme.DefaultValue = ""
            Me.columnAdresaFirme.DefaultValue = ""
            Me.columnPIB.DefaultValue = ""
            Me.columnBrojJCI.DefaultValue = ""
            Me.columnNapomena.DefaultValue = ""
            Me.columnOrgJed.DefaultValue = ""
            Me.columnPozicija.DefaultValue = ""
            ' Status starts at 0, while TipNaloga, VrstaNalogaID and VrstaPoslaID start at 1.
            ' CType keeps each default an Integer, matching the column type.
            Me.columnStatus.DefaultValue = CType(0, Integer)
            Me.columnTipNaloga.DefaultValue = CType(1, Integer)
            Me.columnVrstaNalogaID.DefaultValue = CType(1, Integer)
            Me.columnVrstaPoslaID.DefaultValue = CType(1, Integer)
            Me.columnValuta.DefaultValue = ""
            Me.columnParitet.DefaultValue = ""
            Me.columnMestoPariteta.DefaultValue = ""
            Me.columnMetodVrednovanja.DefaultValue = ""
            Me.columnKontrolnik.DefaultValue = ""
            Me.columnNamenaUvoza.DefaultValue = ""
            ' After this line, 19 of the 20 columns have defaults; only Datum is left DBNull on a
            ' new row.
            Me.columnSortirano.DefaultValue = False
        End Sub

        Public Function NewNalogCarinjenjeRow() As NalogCarinjenjeRow
            ' NewRow fills in the defaults and calls NewRowFromBuilder, so the cast to
            ' NalogCarinjenjeRow succeeds. The row stays detached until it is passed to
            ' AddNalogCarinjenjeRow.
            Return CType(Me.NewRow(), NalogCarinjenjeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' This override makes rows created by this table NalogCarinjenjeRow objects, whether
            ' they come from NewRow or from the base table's own row creation.
            Return New NalogCarinjenjeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Tells the base table which row class to expect for the rows it creates and handles.
            Return GetType(NalogCarinjenjeRow)
        End Function
    End Class

    Partial Public Class NalogCarinjenjeStavkaDataTable
        Inherits TypedTableBase(Of NalogCarinjenjeStavkaRow)

        ''' <summary>
        ''' Column fields for the item table. InitClass fills them, InitVars rebuilds them after
        ''' Clone, and NalogCarinjenjeStavkaRow reads them through the column properties.
        ''' </summary>
        Private columnNalogID As DataColumn
        ''' <summary>
        ''' RedniBroj is the only column of this table with no DefaultValue, so it is DBNull on new
        ''' rows until set.
        ''' </summary>
        Private columnRedniBroj As DataColumn
        Private columnBrojFakture As DataColumn
        Private columnRBFaktura As DataColumn
        Private columnTovarniList As DataColumn
        Private columnSifraRobe As DataColumn
        Private columnNazivRobe As DataColumn
        Private columnTarifnaOznaka As DataColumn
        Private columnTarifnaOznakaK As DataColumn
        Private columnZemljaPorekla As DataColumn
        Private columnJM As DataColumn
        ''' <summary>
        ''' Kolicina, Tezina, BrutoTezina and Cena are the Decimal columns, and all four default to
        ''' 0.
        ''' </summary>
        Private columnKolicina As DataColumn
        Private columnTezina As DataColumn
        Private columnBrutoTezina As DataColumn
        Private columnCena As DataColumn
        Private columnIsprave As DataColumn
        ''' <summary>
        ''' EUR and ImaGreske are the table's Boolean columns, and both default to False.
        ''' </summary>
        Private columnEUR As DataColumn
        Private columnPrethIsprava As DataColumn
        Private columnImaGreske As DataColumn
        Private columnGreska As DataColumn

        Public Sub New()
            MyBase.New()
            ' This name must equal the one DSNalogCarinjenje.InitVars looks up after cloning.
            Me.TableName = "NalogCarinjenjeStavka"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property NalogIDColumn() As DataColumn
            Get
                Return Me.columnNalogID
            End Get
        End Property

        ''' <summary>
        ''' The one column of this table whose values start as DBNull on new rows.
        ''' </summary>
        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property BrojFaktureColumn() As DataColumn
            Get
                Return Me.columnBrojFakture
            End Get
        End Property

        Public ReadOnly Property RBFakturaColumn() As DataColumn
            Get
                Return Me.columnRBFaktura
            End Get
        End Property

        Public ReadOnly Property TovarniListColumn() As DataColumn
            Get
                Return Me.columnTovarniList
            End Get
        End Property

        Public ReadOnly Property SifraRobeColumn() As DataColumn
            Get
                Return Me.columnSifraRobe
            End Get
        End Property

        Public ReadOnly Property NazivRobeColumn() As DataColumn
            Get
                Return Me.columnNazivRobe
            End Get
        End Property

        Public ReadOnly Property TarifnaOznakaColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznaka
            End Get
        End Property

        Public ReadOnly Property TarifnaOznakaKColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznakaK
            End Get
        End Property

        Public ReadOnly Property ZemljaPoreklaColumn() As DataColumn
            Get
                Return Me.columnZemljaPorekla
            End Get
        End Property

        Public ReadOnly Property JMColumn() As DataColumn
            Get
                Return Me.columnJM
            End Get
        End Property

        ''' <summary>
        ''' Decimal column; new rows read 0 here, not DBNull.
        ''' </summary>
        Public ReadOnly Property KolicinaColumn() As DataColumn
            Get
                Return Me.columnKolicina
            End Get
        End Property

        Public ReadOnly Property TezinaColumn() As DataColumn
            Get
                Return Me.columnTezina
            End Get
        End Property

        Public ReadOnly Property BrutoTezinaColumn() As DataColumn
            Get
                Return Me.columnBrutoTezina
            End Get
        End Property

        Public ReadOnly Property CenaColumn() As DataColumn
            Get
                Return Me.columnCena
            End Get
        End Property

        Public ReadOnly Property IspraveColumn() As DataColumn
            Get
                Return Me.columnIsprave
            End Get
        End Property

        Public ReadOnly Property EURColumn() As DataColumn
            Get
                Return Me.columnEUR
            End Get
        End Property

        Public ReadOnly Property PrethIspravaColumn() As DataColumn
            Get
                Return Me.columnPrethIsprava
            End Get
        End Property

        ''' <summary>
        ''' Boolean column defaulting to False. Greska, a String column, defaults to "", and nothing
        ''' in this table keeps the two values consistent with each other.
        ''' </summary>
        Public ReadOnly Property ImaGreskeColumn() As DataColumn
            Get
                Return Me.columnImaGreske
            End Get
        End Property

        Public ReadOnly Property GreskaColumn() As DataColumn
            Get
                Return Me.columnGreska
            End Get
        End Property

        ''' <summary>
        ''' Counts all rows in Rows, as in the header table, including deleted rows not yet
        ''' accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NalogCarinjenjeStavkaRow
            Get
                Return CType(Me.Rows(index), NalogCarinjenjeStavkaRow)
            End Get
        End Property

        ''' <summary>
        ''' Accepts only a detached row created by NewNalogCarinjenjeStavkaRow on this table.
        ''' NalogID and RedniBroj are not checked for duplicates.
        ''' </summary>
        Public Sub AddNalogCarinjenjeStavkaRow(ByVal row As NalogCarinjenjeStavkaRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' Rebinds all twenty column fields after the base Clone has copied the schema into the
            ' instance made by CreateInstance.
            Dim cln As NalogCarinjenjeStavkaDataTable = CType(MyBase.Clone(), NalogCarinjenjeStavkaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New NalogCarinjenjeStavkaDataTable()
        End Function

        Friend Sub InitVars()
            ' Each column is looked up by the exact name used in InitClass; a name with no match
            ' leaves its field Nothing.
            Me.columnNalogID = MyBase.Columns("NalogID")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnBrojFakture = MyBase.Columns("BrojFakture")
            Me.columnRBFaktura = MyBase.Columns("RBFaktura")
            Me.columnTovarniList = MyBase.Columns("TovarniList")
            Me.columnSifraRobe = MyBase.Columns("SifraRobe")
            Me.columnNazivRobe = MyBase.Columns("NazivRobe")
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnTarifnaOznakaK = MyBase.Columns("TarifnaOznakaK")
            Me.columnZemljaPorekla = MyBase.Columns("ZemljaPorekla")
            Me.columnJM = MyBase.Columns("JM")
            Me.columnKolicina = MyBase.Columns("Kolicina")
            Me.columnTezina = MyBase.Columns("Tezina")
            Me.columnBrutoTezina = MyBase.Columns("BrutoTezina")
            Me.columnCena = MyBase.Columns("Cena")
            Me.columnIsprave = MyBase.Columns("Isprave")
            Me.columnEUR = MyBase.Columns("EUR")
            Me.columnPrethIsprava = MyBase.Columns("PrethIsprava")
            Me.columnImaGreske = MyBase.Columns("ImaGreske")
            Me.columnGreska = MyBase.Columns("Greska")
        End Sub

        Private Sub InitClass()
            ' The order here fixes the ordinals: NalogID is 0, RedniBroj is 1 and Greska is 19.
            Me.columnNalogID = New DataColumn("NalogID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNalogID)
            ' RedniBroj is an Integer column and gets no DefaultValue below.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnBrojFakture = New DataColumn("BrojFakture", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojFakture)
            Me.columnRBFaktura = New DataColumn("RBFaktura", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRBFaktura)
            Me.columnTovarniList = New DataColumn("TovarniList", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTovarniList)
            Me.columnSifraRobe = New DataColumn("SifraRobe", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraRobe)
            Me.columnNazivRobe = New DataColumn("NazivRobe", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivRobe)
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnTarifnaOznakaK = New DataColumn("TarifnaOznakaK", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznakaK)
            Me.columnZemljaPorekla = New DataColumn("ZemljaPorekla", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZemljaPorekla)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
            ' The Decimal columns get CDec(0) defaults below, so each default has the column's own
            ' type.
            Me.columnKolicina = New DataColumn("Kolicina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKolicina)
            Me.columnTezina = New DataColumn("Tezina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTezina)
            Me.columnBrutoTezina = New DataColumn("BrutoTezina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrutoTezina)
            Me.columnCena = New DataColumn("Cena", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCena)
            Me.columnIsprave = New DataColumn("Isprave", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIsprave)
            Me.columnEUR = New DataColumn("EUR", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEUR)
            Me.columnPrethIsprava = New DataColumn("PrethIsprava", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrethIsprava)
            Me.columnImaGreske = New DataColumn("ImaGreske", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnImaGreske)
            Me.columnGreska = New DataColumn("Greska", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGreska)
            ' NewRow applies these defaults. Every column except RedniBroj is set here, so a fresh
            ' item row has "" strings, 0 numbers and False flags.
            Me.columnNalogID.DefaultValue = ""
            Me.columnBrojFakture.DefaultValue = ""
            ' RBFaktura defaults to 0, while RedniBroj has no default at all.
            Me.columnRBFaktura.DefaultValue = CType(0, Integer)
            Me.columnTovarniList.DefaultValue = ""
            Me.columnSifraRobe.DefaultValue = ""
            Me.columnNazivRobe.DefaultValue = ""
            Me.columnTarifnaOznaka.DefaultValue = ""
            Me.columnTarifnaOznakaK.DefaultValue = ""
            Me.columnZemljaPorekla.DefaultValue = ""
            Me.columnJM.DefaultValue = ""
            Me.columnKolicina.DefaultValue = CDec(0)
            Me.columnTezina.DefaultValue = CDec(0)
            Me.columnBrutoTezina.DefaultValue = CDec(0)
            Me.columnCena.DefaultValue = CDec(0)
            Me.columnIsprave.DefaultValue = ""
            Me.columnEUR.DefaultValue = False
            Me.columnPrethIsprava.DefaultValue = ""
            Me.columnImaGreske.DefaultValue = False
            Me.columnGreska.DefaultValue = ""
        End Sub

        Public Function NewNalogCarinjenjeStavkaRow() As NalogCarinjenjeStavkaRow
            ' The row is detached: its defaults are filled in, but it is not in Rows until
            ' AddNalogCarinjenjeStavkaRow is called.
            Return CType(Me.NewRow(), NalogCarinjenjeStavkaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes NewRow and the base table's row creation produce NalogCarinjenjeStavkaRow
            ' objects.
            Return New NalogCarinjenjeStavkaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(NalogCarinjenjeStavkaRow)
        End Function
    End Class

    Partial Public Class NalogCarinjenjeRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, cached once in the constructor; every property uses it to reach its
        ''' column object.
        ''' </summary>
        Private tableNalogCarinjenje As NalogCarinjenjeDataTable

        ''' <summary>
        ''' Friend, so code outside the assembly gets rows through the table's NewNalogCarinjenjeRow
        ''' rather than by calling this constructor.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table comes from the DataRowBuilder passed to MyBase.New, so the cast yields the
            ' table that created the row. That table's NewRowFromBuilder constructs this class.
            Me.tableNalogCarinjenje = CType(Me.Table, NalogCarinjenjeDataTable)
        End Sub

        Public Property NalogID() As String
            Get
                Try
                    ' An unset value reads as DBNull, and CType from DBNull throws
                    ' InvalidCastException, which is rethrown naming the column and table. With
                    ' the "" default, this happens only after DBNull has been stored in the
                    ' column.
                    Return CType(Me(Me.tableNalogCarinjenje.NalogIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NalogID' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writes straight to the column with no trimming or validation, so an empty string
                ' is accepted.
                Me(Me.tableNalogCarinjenje.NalogIDColumn) = value
            End Set
        End Property

        Public Property NazivFirme() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.NazivFirmeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivFirme' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.NazivFirmeColumn) = value
            End Set
        End Property

        Public Property AdresaFirme() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.AdresaFirmeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AdresaFirme' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.AdresaFirmeColumn) = value
            End Set
        End Property

        Public Property PIB() As String
            Get
                Try
                    ' PIB is kept as a String, so leading zeros and formatting survive. No length
                    ' or digit check is done here.
                    Return CType(Me(Me.tableNalogCarinjenje.PIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIB' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.PIBColumn) = value
            End Set
        End Property

        Public Property BrojJCI() As String
            Get
                Try
                    ' BrojJCI starts as "", so an order without that number reads as empty rather
                    ' than throwing.
                    Return CType(Me(Me.tableNalogCarinjenje.BrojJCIColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojJCI' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.BrojJCIColumn) = value
            End Set
        End Property

        Public Property Datum() As Date
            Get
                Try
                    ' Datum has no default, so on a new row this getter throws
                    ' StrongTypingException until a date is assigned.
                    Return CType(Me(Me.tableNalogCarinjenje.DatumColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Datum' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' The value is stored as a full DateTime; nothing here strips the time part.
                Me(Me.tableNalogCarinjenje.DatumColumn) = value
            End Set
        End Property

        Public Property Napomena() As String
            Get
                Try
                    ' Free text; thanks to the empty default, a new row reads "" here.
                    Return CType(Me(Me.tableNalogCarinjenje.NapomenaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Napomena' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.NapomenaColumn) = value
            End Set
        End Property

        Public Property OrgJed() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.OrgJedColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrgJed' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.OrgJedColumn) = value
            End Set
        End Property

        Public Property Pozicija() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.PozicijaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Pozicija' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.PozicijaColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Try
                    ' Reads 0 on a new row because of the Status default.
                    Return CType(Me(Me.tableNalogCarinjenje.StatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Status' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogCarinjenje.StatusColumn) = value
            End Set
        End Property

        Public Property TipNaloga() As Integer
            Get
                Try
                    ' Reads 1 on a new row; VrstaNalogaID and VrstaPoslaID also default to 1.
                    Return CType(Me(Me.tableNalogCarinjenje.TipNalogaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipNaloga' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogCarinjenje.TipNalogaColumn) = value
            End Set
        End Property

        Public Property VrstaNalogaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.VrstaNalogaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaNalogaID' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogCarinjenje.VrstaNalogaIDColumn) = value
            End Set
        End Property

        Public Property VrstaPoslaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.VrstaPoslaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaPoslaID' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogCarinjenje.VrstaPoslaIDColumn) = value
            End Set
        End Property

        Public Property Valuta() As String
            Get
                Try
                    ' Stored as free String text with "" as its default; no list of allowed values
                    ' is enforced here.
                    Return CType(Me(Me.tableNalogCarinjenje.ValutaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Valuta' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.ValutaColumn) = value
            End Set
        End Property

        Public Property Paritet() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.ParitetColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Paritet' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.ParitetColumn) = value
            End Set
        End Property

        Public Property MestoPariteta() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.MestoParitetaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MestoPariteta' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.MestoParitetaColumn) = value
            End Set
        End Property

        Public Property MetodVrednovanja() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.MetodVrednovanjaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MetodVrednovanja' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.MetodVrednovanjaColumn) = value
            End Set
        End Property

        Public Property Kontrolnik() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.KontrolnikColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Kontrolnik' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.KontrolnikColumn) = value
            End Set
        End Property

        Public Property NamenaUvoza() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenje.NamenaUvozaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NamenaUvoza' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenje.NamenaUvozaColumn) = value
            End Set
        End Property

        Public Property Sortirano() As Boolean
            Get
                Try
                    ' Reads False on a new row, and DBNull only if that was stored explicitly.
                    Return CType(Me(Me.tableNalogCarinjenje.SortiranoColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sortirano' in table 'NalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNalogCarinjenje.SortiranoColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class NalogCarinjenjeStavkaRow
        Inherits DataRow

        ''' <summary>
        ''' The owning item table, cached so each property reaches its column without a name lookup.
        ''' </summary>
        Private tableNalogCarinjenjeStavka As NalogCarinjenjeStavkaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The same cast as in NalogCarinjenjeRow; it relies on the item table's
            ' NewRowFromBuilder building this class.
            Me.tableNalogCarinjenjeStavka = CType(Me.Table, NalogCarinjenjeStavkaDataTable)
        End Sub

        Public Property NalogID() As String
            Get
                Try
                    ' The only link to a NalogCarinjenje row is an equal NalogID string; nothing
                    ' checks that such a header row exists.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.NalogIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NalogID' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.NalogIDColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' RedniBroj has no default, so this throws StrongTypingException on any row
                    ' where it was never set.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Nothing checks RedniBroj for uniqueness within a NalogID, so two items may share
                ' a number.
                Me(Me.tableNalogCarinjenjeStavka.RedniBrojColumn) = value
            End Set
        End Property

        Public Property BrojFakture() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.BrojFaktureColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojFakture' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.BrojFaktureColumn) = value
            End Set
        End Property

        Public Property RBFaktura() As Integer
            Get
                Try
                    ' Reads 0 on a new row, unlike RedniBroj above.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.RBFakturaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RBFaktura' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogCarinjenjeStavka.RBFakturaColumn) = value
            End Set
        End Property

        Public Property TovarniList() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.TovarniListColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TovarniList' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.TovarniListColumn) = value
            End Set
        End Property

        Public Property SifraRobe() As String
            Get
                Try
                    ' Reads "" on a new row; nothing ties its value to NazivRobe or TarifnaOznaka.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.SifraRobeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraRobe' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.SifraRobeColumn) = value
            End Set
        End Property

        Public Property NazivRobe() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.NazivRobeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivRobe' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.NazivRobeColumn) = value
            End Set
        End Property

        Public Property TarifnaOznaka() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.TarifnaOznakaColumn) = value
            End Set
        End Property

        Public Property TarifnaOznakaK() As String
            Get
                Try
                    ' A separate String column from TarifnaOznaka. Both default to "", and neither
                    ' is derived from the other.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.TarifnaOznakaKColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznakaK' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.TarifnaOznakaKColumn) = value
            End Set
        End Property

        Public Property ZemljaPorekla() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.ZemljaPoreklaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ZemljaPorekla' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.ZemljaPoreklaColumn) = value
            End Set
        End Property

        Public Property JM() As String
            Get
                Try
                    ' DSNaknadaRezerve also has a column named JM, but the two datasets share no
                    ' tables or relations.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.JMColumn) = value
            End Set
        End Property

        Public Property Kolicina() As Decimal
            Get
                Try
                    ' Decimal getter; a new row reads 0 from the CDec(0) default.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.KolicinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Kolicina' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogCarinjenjeStavka.KolicinaColumn) = value
            End Set
        End Property

        Public Property Tezina() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.TezinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Tezina' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogCarinjenjeStavka.TezinaColumn) = value
            End Set
        End Property

        Public Property BrutoTezina() As Decimal
            Get
                Try
                    ' BrutoTezina and Tezina are separate columns with no rule or expression tying
                    ' them together; each defaults to 0 on its own.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.BrutoTezinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrutoTezina' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogCarinjenjeStavka.BrutoTezinaColumn) = value
            End Set
        End Property

        Public Property Cena() As Decimal
            Get
                Try
                    ' Cena is stored as given; nothing here derives it from Kolicina or from any
                    ' other column.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.CenaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Cena' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogCarinjenjeStavka.CenaColumn) = value
            End Set
        End Property

        Public Property Isprave() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.IspraveColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Isprave' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.IspraveColumn) = value
            End Set
        End Property

        Public Property EUR() As Boolean
            Get
                Try
                    ' Reads False on a new row.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.EURColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EUR' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNalogCarinjenjeStavka.EURColumn) = value
            End Set
        End Property

        Public Property PrethIsprava() As String
            Get
                Try
                    ' Reads "" on a new row, so through this property an unset value cannot be
                    ' told apart from one set to an empty string.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.PrethIspravaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrethIsprava' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.PrethIspravaColumn) = value
            End Set
        End Property

        Public Property ImaGreske() As Boolean
            Get
                Try
                    ' Reads False on a new row and is set independently of Greska.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.ImaGreskeColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImaGreske' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNalogCarinjenjeStavka.ImaGreskeColumn) = value
            End Set
        End Property

        Public Property Greska() As String
            Get
                Try
                    ' Reads "" on a new row; the text is whatever the caller last stored.
                    Return CType(Me(Me.tableNalogCarinjenjeStavka.GreskaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Greska' in table 'NalogCarinjenjeStavka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogCarinjenjeStavka.GreskaColumn) = value
            End Set
        End Property
    End Class
End Class
