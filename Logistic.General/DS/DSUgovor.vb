' Typed DataSet DSUgovor, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSUgovor
    Inherits DataSet

    ''' <summary>
    ''' One typed field per table. InitClass creates and registers all five, InitVars rebinds them
    ''' by name after Clone, and the read-only properties return them.
    ''' </summary>
    Private tableUgovor As UgovorDataTable
    Private tableUgovorCene As UgovorCeneDataTable
    Private tableUgovorenaKamata As UgovorenaKamataDataTable
    Private tableUgovor_OrgJed As Ugovor_OrgJedDataTable
    Private tableUgovor_VrstaUsluge As Ugovor_VrstaUslugeDataTable

    ''' <summary>
    ''' All five tables are built inside BeginInit/EndInit. No DataRelation or constraint links
    ''' them, so the child tables relate to Ugovor only through equal UgovorID values, and nothing
    ''' cascades or checks them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Ugovor() As UgovorDataTable
        Get
            ' Returns the header table. Its rows carry the UgovorID values that the other four
            ' tables repeat in their own UgovorID columns.
            Return Me.tableUgovor
        End Get
    End Property

    Public ReadOnly Property UgovorCene() As UgovorCeneDataTable
        Get
            Return Me.tableUgovorCene
        End Get
    End Property

    Public ReadOnly Property UgovorenaKamata() As UgovorenaKamataDataTable
        Get
            Return Me.tableUgovorenaKamata
        End Get
    End Property

    Public ReadOnly Property Ugovor_OrgJed() As Ugovor_OrgJedDataTable
        Get
            Return Me.tableUgovor_OrgJed
        End Get
    End Property

    Public ReadOnly Property Ugovor_VrstaUsluge() As Ugovor_VrstaUslugeDataTable
        Get
            Return Me.tableUgovor_VrstaUsluge
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' MyBase.Clone yields a DSUgovor with the schema but no rows. InitVars rebinds every typed
        ' field to the table that the copy's Tables collection holds under that name, so each
        ' property on cln returns a table of cln.
        Dim cln As DSUgovor = CType(MyBase.Clone(), DSUgovor)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Each lookup uses the name that its table constructor sets. A name with no matching table
        ' leaves only that field Nothing and skips its InitVars, while the other four are still
        ' bound.
        Me.tableUgovor = CType(MyBase.Tables("Ugovor"), UgovorDataTable)
        If Me.tableUgovor IsNot Nothing Then Me.tableUgovor.InitVars()
        Me.tableUgovorCene = CType(MyBase.Tables("UgovorCene"), UgovorCeneDataTable)
        If Me.tableUgovorCene IsNot Nothing Then Me.tableUgovorCene.InitVars()
        Me.tableUgovorenaKamata = CType(MyBase.Tables("UgovorenaKamata"), UgovorenaKamataDataTable)
        If Me.tableUgovorenaKamata IsNot Nothing Then Me.tableUgovorenaKamata.InitVars()
        Me.tableUgovor_OrgJed = CType(MyBase.Tables("Ugovor_OrgJed"), Ugovor_OrgJedDataTable)
        If Me.tableUgovor_OrgJed IsNot Nothing Then Me.tableUgovor_OrgJed.InitVars()
        Me.tableUgovor_VrstaUsluge = CType(MyBase.Tables("Ugovor_VrstaUsluge"), Ugovor_VrstaUslugeDataTable)
        If Me.tableUgovor_VrstaUsluge IsNot Nothing Then Me.tableUgovor_VrstaUsluge.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSUgovor"
        ' Tables are added in this order and the collection keeps it, so Tables(0) is Ugovor and
        ' Tables(4) is Ugovor_VrstaUsluge for any caller that indexes by position.
        Me.tableUgovor = New UgovorDataTable()
        MyBase.Tables.Add(Me.tableUgovor)
        Me.tableUgovorCene = New UgovorCeneDataTable()
        MyBase.Tables.Add(Me.tableUgovorCene)
        Me.tableUgovorenaKamata = New UgovorenaKamataDataTable()
        MyBase.Tables.Add(Me.tableUgovorenaKamata)
        Me.tableUgovor_OrgJed = New Ugovor_OrgJedDataTable()
        MyBase.Tables.Add(Me.tableUgovor_OrgJed)
        Me.tableUgovor_VrstaUsluge = New Ugovor_VrstaUslugeDataTable()
        MyBase.Tables.Add(Me.tableUgovor_VrstaUsluge)
    End Sub

    Partial Public Class UgovorDataTable
        Inherits TypedTableBase(Of UgovorRow)

        ''' <summary>
        ''' Eighteen column fields for the header table. InitClass creates them in this order and
        ''' InitVars reloads them by name, so the two lists must stay in step when a column is
        ''' added.
        ''' </summary>
        Private columnUgovorID As DataColumn
        Private columnTipUgovoraID As DataColumn
        Private columnTipNaziv As DataColumn
        Private columnRBAneks As DataColumn
        Private columnBrojUgovora As DataColumn
        Private columnDelvBr As DataColumn
        Private columnPIB As DataColumn
        Private columnKomintentNaziv As DataColumn
        Private columnKomintentAdresa As DataColumn
        Private columnKomintentMesto As DataColumn
        Private columnDatumPotpisivanja As DataColumn
        Private columnDatumVazenja As DataColumn
        Private columnDepSredstva As DataColumn
        Private columnRokCarina As DataColumn
        Private columnRokUsluga As DataColumn
        Private columnRokFinansiranja As DataColumn
        Private columnIznosFinansiranja As DataColumn
        Private columnNacinPlacanjaNaziv As DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName is set before the columns are built, and it matches the name that
            ' DSUgovor.InitVars looks up.
            Me.TableName = "Ugovor"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Every UgovorRow property reads and writes through these column accessors, so they must
        ''' be set before any row value is touched.
        ''' </summary>
        Public ReadOnly Property UgovorIDColumn() As DataColumn
            Get
                Return Me.columnUgovorID
            End Get
        End Property

        Public ReadOnly Property TipUgovoraIDColumn() As DataColumn
            Get
                Return Me.columnTipUgovoraID
            End Get
        End Property

        Public ReadOnly Property TipNazivColumn() As DataColumn
            Get
                Return Me.columnTipNaziv
            End Get
        End Property

        Public ReadOnly Property RBAneksColumn() As DataColumn
            Get
                Return Me.columnRBAneks
            End Get
        End Property

        Public ReadOnly Property BrojUgovoraColumn() As DataColumn
            Get
                Return Me.columnBrojUgovora
            End Get
        End Property

        Public ReadOnly Property DelvBrColumn() As DataColumn
            Get
                Return Me.columnDelvBr
            End Get
        End Property

        Public ReadOnly Property PIBColumn() As DataColumn
            Get
                Return Me.columnPIB
            End Get
        End Property

        Public ReadOnly Property KomintentNazivColumn() As DataColumn
            Get
                Return Me.columnKomintentNaziv
            End Get
        End Property

        Public ReadOnly Property KomintentAdresaColumn() As DataColumn
            Get
                Return Me.columnKomintentAdresa
            End Get
        End Property

        Public ReadOnly Property KomintentMestoColumn() As DataColumn
            Get
                Return Me.columnKomintentMesto
            End Get
        End Property

        Public ReadOnly Property DatumPotpisivanjaColumn() As DataColumn
            Get
                Return Me.columnDatumPotpisivanja
            End Get
        End Property

        Public ReadOnly Property DatumVazenjaColumn() As DataColumn
            Get
                Return Me.columnDatumVazenja
            End Get
        End Property

        Public ReadOnly Property DepSredstvaColumn() As DataColumn
            Get
                Return Me.columnDepSredstva
            End Get
        End Property

        Public ReadOnly Property RokCarinaColumn() As DataColumn
            Get
                Return Me.columnRokCarina
            End Get
        End Property

        Public ReadOnly Property RokUslugaColumn() As DataColumn
            Get
                Return Me.columnRokUsluga
            End Get
        End Property

        Public ReadOnly Property RokFinansiranjaColumn() As DataColumn
            Get
                Return Me.columnRokFinansiranja
            End Get
        End Property

        Public ReadOnly Property IznosFinansiranjaColumn() As DataColumn
            Get
                Return Me.columnIznosFinansiranja
            End Get
        End Property

        Public ReadOnly Property NacinPlacanjaNazivColumn() As DataColumn
            Get
                Return Me.columnNacinPlacanjaNaziv
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until AcceptChanges. A loop over 0 to Count - 1
        ''' can therefore reach rows whose current values throw DeletedRowInaccessibleException when
        ''' read.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UgovorRow
            Get
                ' Rows(index) throws IndexOutOfRangeException for an index outside 0 to Count - 1.
                ' The cast holds for rows made through NewRowFromBuilder.
                Return CType(Me.Rows(index), UgovorRow)
            End Get
        End Property

        Public Sub AddUgovorRow(ByVal row As UgovorRow)
            ' No key is defined on UgovorID, so adding two rows with the same UgovorID succeeds.
            ' Rows.Add raises an error only for a row that already belongs to a table.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The clone has the columns but no rows. InitVars points the typed column fields at
            ' the clone's own columns, so UgovorRow properties on rows of the clone read the right
            ' values.
            Dim cln As UgovorDataTable = CType(MyBase.Clone(), UgovorDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' DataTable cloning calls this to create the new instance. Returning UgovorDataTable
            ' is what lets the CType in Clone succeed.
            Return New UgovorDataTable()
        End Function

        Friend Sub InitVars()
            ' Each string must equal the name passed to the matching DataColumn in InitClass. A
            ' mismatch leaves that field Nothing after a clone, and every row access to that
            ' column then fails.
            Me.columnUgovorID = MyBase.Columns("UgovorID")
            Me.columnTipUgovoraID = MyBase.Columns("TipUgovoraID")
            Me.columnTipNaziv = MyBase.Columns("TipNaziv")
            Me.columnRBAneks = MyBase.Columns("RBAneks")
            Me.columnBrojUgovora = MyBase.Columns("BrojUgovora")
            Me.columnDelvBr = MyBase.Columns("DelvBr")
            Me.columnPIB = MyBase.Columns("PIB")
            Me.columnKomintentNaziv = MyBase.Columns("KomintentNaziv")
            Me.columnKomintentAdresa = MyBase.Columns("KomintentAdresa")
            Me.columnKomintentMesto = MyBase.Columns("KomintentMesto")
            Me.columnDatumPotpisivanja = MyBase.Columns("DatumPotpisivanja")
            Me.columnDatumVazenja = MyBase.Columns("DatumVazenja")
            Me.columnDepSredstva = MyBase.Columns("DepSredstva")
            Me.columnRokCarina = MyBase.Columns("RokCarina")
            Me.columnRokUsluga = MyBase.Columns("RokUsluga")
            Me.columnRokFinansiranja = MyBase.Columns("RokFinansiranja")
            Me.columnIznosFinansiranja = MyBase.Columns("IznosFinansiranja")
            Me.columnNacinPlacanjaNaziv = MyBase.Columns("NacinPlacanjaNaziv")
        End Sub

        Private Sub InitClass()
            ' UgovorID, TipUgovoraID, RBAneks and the three Rok columns are Integer. None has a
            ' default value, so each is DBNull on a new row until set.
            Me.columnUgovorID = New DataColumn("UgovorID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUgovorID)
            Me.columnTipUgovoraID = New DataColumn("TipUgovoraID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipUgovoraID)
            Me.columnTipNaziv = New DataColumn("TipNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipNaziv)
            Me.columnRBAneks = New DataColumn("RBAneks", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRBAneks)
            ' BrojUgovora, DelvBr and PIB are Strings, so leading zeros and separators in these
            ' identifiers are kept exactly as stored.
            Me.columnBrojUgovora = New DataColumn("BrojUgovora", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojUgovora)
            Me.columnDelvBr = New DataColumn("DelvBr", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDelvBr)
            Me.columnPIB = New DataColumn("PIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIB)
            Me.columnKomintentNaziv = New DataColumn("KomintentNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKomintentNaziv)
            Me.columnKomintentAdresa = New DataColumn("KomintentAdresa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKomintentAdresa)
            Me.columnKomintentMesto = New DataColumn("KomintentMesto", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKomintentMesto)
            ' Both date columns hold DateTime. Of the two, only DatumVazenja has the IsNull and
            ' SetNull helpers in UgovorRow.
            Me.columnDatumPotpisivanja = New DataColumn("DatumPotpisivanja", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumPotpisivanja)
            Me.columnDatumVazenja = New DataColumn("DatumVazenja", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumVazenja)
            ' DepSredstva is Boolean. Reading it while it holds DBNull fails in the getter just as
            ' the numeric columns do.
            Me.columnDepSredstva = New DataColumn("DepSredstva", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDepSredstva)
            Me.columnRokCarina = New DataColumn("RokCarina", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRokCarina)
            Me.columnRokUsluga = New DataColumn("RokUsluga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRokUsluga)
            Me.columnRokFinansiranja = New DataColumn("RokFinansiranja", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRokFinansiranja)
            ' IznosFinansiranja is Decimal, so an amount such as 1234.56 is stored exactly,
            ' without binary floating-point rounding.
            Me.columnIznosFinansiranja = New DataColumn("IznosFinansiranja", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznosFinansiranja)
            Me.columnNacinPlacanjaNaziv = New DataColumn("NacinPlacanjaNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNacinPlacanjaNaziv)
        End Sub

        Public Function NewUgovorRow() As UgovorRow
            ' Returns a detached UgovorRow with every column DBNull. It becomes part of the table
            ' only through AddUgovorRow.
            Return CType(Me.NewRow(), UgovorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow routes through here, so every row this table creates is an UgovorRow with its
            ' table reference cached.
            Return New UgovorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The base builds row arrays of this type, so the elements returned by Select can be
            ' cast to UgovorRow.
            Return GetType(UgovorRow)
        End Function
    End Class

    Partial Public Class UgovorCeneDataTable
        Inherits TypedTableBase(Of UgovorCeneRow)

        ''' <summary>
        ''' Price lines per contract. UgovorID is Integer, like Ugovor.UgovorID, but no relation
        ''' ties them, so a price row may name a UgovorID that has no header row.
        ''' </summary>
        Private columnUgovorID As DataColumn
        Private columnSifraUsluge As DataColumn
        Private columnNazivUsluge As DataColumn
        Private columnIznos As DataColumn

        Public Sub New()
            MyBase.New()
            ' The name must stay "UgovorCene", because DSUgovor.InitVars finds this table by that
            ' exact string.
            Me.TableName = "UgovorCene"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property UgovorIDColumn() As DataColumn
            Get
                Return Me.columnUgovorID
            End Get
        End Property

        Public ReadOnly Property SifraUslugeColumn() As DataColumn
            Get
                Return Me.columnSifraUsluge
            End Get
        End Property

        Public ReadOnly Property NazivUslugeColumn() As DataColumn
            Get
                Return Me.columnNazivUsluge
            End Get
        End Property

        Public ReadOnly Property IznosColumn() As DataColumn
            Get
                Return Me.columnIznos
            End Get
        End Property

        ''' <summary>
        ''' Counts Deleted rows too until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UgovorCeneRow
            Get
                Return CType(Me.Rows(index), UgovorCeneRow)
            End Get
        End Property

        Public Sub AddUgovorCeneRow(ByVal row As UgovorCeneRow)
            ' No key is defined, so the same SifraUsluge can appear more than once for one
            ' UgovorID.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' InitVars rebinds the four column fields to the clone's columns, so UgovorCeneRow
            ' properties work on the copy.
            Dim cln As UgovorCeneDataTable = CType(MyBase.Clone(), UgovorCeneDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Creating the typed class here is what the CType in Clone depends on.
            Return New UgovorCeneDataTable()
        End Function

        Friend Sub InitVars()
            ' These names must match InitClass exactly, or the fields stay Nothing after a clone.
            Me.columnUgovorID = MyBase.Columns("UgovorID")
            Me.columnSifraUsluge = MyBase.Columns("SifraUsluge")
            Me.columnNazivUsluge = MyBase.Columns("NazivUsluge")
            Me.columnIznos = MyBase.Columns("Iznos")
        End Sub

        Private Sub InitClass()
            Me.columnUgovorID = New DataColumn("UgovorID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUgovorID)
            Me.columnSifraUsluge = New DataColumn("SifraUsluge", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraUsluge)
            Me.columnNazivUsluge = New DataColumn("NazivUsluge", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivUsluge)
            ' Iznos is Decimal, so adding the prices of one contract, for example 100.10 + 200.20,
            ' gives exactly 300.30.
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
        End Sub

        Public Function NewUgovorCeneRow() As UgovorCeneRow
            ' The new row is detached and all DBNull until AddUgovorCeneRow adds it.
            Return CType(Me.NewRow(), UgovorCeneRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' This is what makes NewRow produce UgovorCeneRow instances.
            Return New UgovorCeneRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Lets Select results on this table be cast to UgovorCeneRow.
            Return GetType(UgovorCeneRow)
        End Function
    End Class

    Partial Public Class UgovorenaKamataDataTable
        Inherits TypedTableBase(Of UgovorenaKamataRow)

        ''' <summary>
        ''' Range rows per contract: the Decimal bounds OD and DO, a Decimal Iznos, and the Integer
        ''' UgovorID that ties them to a header row.
        ''' </summary>
        Private columnUgovorID As DataColumn
        Private columnOD As DataColumn
        Private columnDO As DataColumn
        Private columnIznos As DataColumn

        Public Sub New()
            MyBase.New()
            ' "UgovorenaKamata" is the exact name that DSUgovor.InitVars searches for.
            Me.TableName = "UgovorenaKamata"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property UgovorIDColumn() As DataColumn
            Get
                Return Me.columnUgovorID
            End Get
        End Property

        ''' <summary>
        ''' The column is named "OD". The matching row property for DO must be written as [DO],
        ''' because DO is a Visual Basic keyword.
        ''' </summary>
        Public ReadOnly Property ODColumn() As DataColumn
            Get
                Return Me.columnOD
            End Get
        End Property

        Public ReadOnly Property DOColumn() As DataColumn
            Get
                Return Me.columnDO
            End Get
        End Property

        Public ReadOnly Property IznosColumn() As DataColumn
            Get
                Return Me.columnIznos
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes Deleted rows until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UgovorenaKamataRow
            Get
                Return CType(Me.Rows(index), UgovorenaKamataRow)
            End Get
        End Property

        Public Sub AddUgovorenaKamataRow(ByVal row As UgovorenaKamataRow)
            ' Several range rows may share a UgovorID, and the table applies no check between
            ' their OD and DO values.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' Rebinding the column fields after cloning keeps the typed row accessors pointed at
            ' the copy's columns.
            Dim cln As UgovorenaKamataDataTable = CType(MyBase.Clone(), UgovorenaKamataDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Returning the typed class keeps the CType in Clone valid.
            Return New UgovorenaKamataDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnUgovorID = MyBase.Columns("UgovorID")
            ' "OD" and "DO" must match the names in InitClass, or the field is left Nothing on a
            ' cloned table.
            Me.columnOD = MyBase.Columns("OD")
            Me.columnDO = MyBase.Columns("DO")
            Me.columnIznos = MyBase.Columns("Iznos")
        End Sub

        Private Sub InitClass()
            Me.columnUgovorID = New DataColumn("UgovorID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUgovorID)
            ' All three numeric columns are Decimal, so bounds such as 0.00 to 1000000.00 and the
            ' amounts between them stay exact.
            Me.columnOD = New DataColumn("OD", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOD)
            Me.columnDO = New DataColumn("DO", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDO)
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
        End Sub

        Public Function NewUgovorenaKamataRow() As UgovorenaKamataRow
            ' Every column of the new row is DBNull until set, so OD, DO and Iznos must be
            ' assigned before they are read.
            Return CType(Me.NewRow(), UgovorenaKamataRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Routes NewRow to UgovorenaKamataRow.
            Return New UgovorenaKamataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Lets Select results be cast to UgovorenaKamataRow.
            Return GetType(UgovorenaKamataRow)
        End Function
    End Class

    Partial Public Class Ugovor_OrgJedDataTable
        Inherits TypedTableBase(Of Ugovor_OrgJedRow)

        ''' <summary>
        ''' Links a contract to units. UgovorID is Integer while OrgJedID is a String, so callers
        ''' must compare OrgJedID with string values.
        ''' </summary>
        Private columnUgovorID As DataColumn
        Private columnOrgJedID As DataColumn
        Private columnNazivOrgJed As DataColumn

        Public Sub New()
            MyBase.New()
            ' The table name must match the lookup in DSUgovor.InitVars.
            Me.TableName = "Ugovor_OrgJed"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property UgovorIDColumn() As DataColumn
            Get
                Return Me.columnUgovorID
            End Get
        End Property

        Public ReadOnly Property OrgJedIDColumn() As DataColumn
            Get
                Return Me.columnOrgJedID
            End Get
        End Property

        Public ReadOnly Property NazivOrgJedColumn() As DataColumn
            Get
                Return Me.columnNazivOrgJed
            End Get
        End Property

        ''' <summary>
        ''' Includes Deleted rows until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Ugovor_OrgJedRow
            Get
                Return CType(Me.Rows(index), Ugovor_OrgJedRow)
            End Get
        End Property

        Public Sub AddUgovor_OrgJedRow(ByVal row As Ugovor_OrgJedRow)
            ' Without a key, the same UgovorID and OrgJedID pair can be added twice.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' InitVars rebinds the three column fields to the copy.
            Dim cln As Ugovor_OrgJedDataTable = CType(MyBase.Clone(), Ugovor_OrgJedDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Supplies the typed instance that Clone casts to.
            Return New Ugovor_OrgJedDataTable()
        End Function

        Friend Sub InitVars()
            ' Names must match InitClass exactly.
            Me.columnUgovorID = MyBase.Columns("UgovorID")
            Me.columnOrgJedID = MyBase.Columns("OrgJedID")
            Me.columnNazivOrgJed = MyBase.Columns("NazivOrgJed")
        End Sub

        Private Sub InitClass()
            Me.columnUgovorID = New DataColumn("UgovorID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUgovorID)
            ' OrgJedID is a String column here, unlike the Integer VrstaUslugeID in
            ' Ugovor_VrstaUsluge.
            Me.columnOrgJedID = New DataColumn("OrgJedID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgJedID)
            Me.columnNazivOrgJed = New DataColumn("NazivOrgJed", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivOrgJed)
        End Sub

        Public Function NewUgovor_OrgJedRow() As Ugovor_OrgJedRow
            ' The new row stays detached until AddUgovor_OrgJedRow.
            Return CType(Me.NewRow(), Ugovor_OrgJedRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes NewRow produce Ugovor_OrgJedRow.
            Return New Ugovor_OrgJedRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Lets Select results be cast to Ugovor_OrgJedRow.
            Return GetType(Ugovor_OrgJedRow)
        End Function
    End Class

    Partial Public Class Ugovor_VrstaUslugeDataTable
        Inherits TypedTableBase(Of Ugovor_VrstaUslugeRow)

        ''' <summary>
        ''' Links a contract to service kinds. Both IDs are Integer, and the name column is a
        ''' String.
        ''' </summary>
        Private columnUgovorID As DataColumn
        Private columnVrstaUslugeID As DataColumn
        Private columnVrstaUslugeNaziv As DataColumn

        Public Sub New()
            MyBase.New()
            ' The name must stay "Ugovor_VrstaUsluge" for the lookup in DSUgovor.InitVars.
            Me.TableName = "Ugovor_VrstaUsluge"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property UgovorIDColumn() As DataColumn
            Get
                Return Me.columnUgovorID
            End Get
        End Property

        Public ReadOnly Property VrstaUslugeIDColumn() As DataColumn
            Get
                Return Me.columnVrstaUslugeID
            End Get
        End Property

        Public ReadOnly Property VrstaUslugeNazivColumn() As DataColumn
            Get
                Return Me.columnVrstaUslugeNaziv
            End Get
        End Property

        ''' <summary>
        ''' Includes Deleted rows until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Ugovor_VrstaUslugeRow
            Get
                Return CType(Me.Rows(index), Ugovor_VrstaUslugeRow)
            End Get
        End Property

        Public Sub AddUgovor_VrstaUslugeRow(ByVal row As Ugovor_VrstaUslugeRow)
            ' With no key, the same service kind can be listed twice for one contract.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' Rebinding the column fields keeps the row accessors on the copy's columns.
            Dim cln As Ugovor_VrstaUslugeDataTable = CType(MyBase.Clone(), Ugovor_VrstaUslugeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Supplies the typed instance that Clone casts to.
            Return New Ugovor_VrstaUslugeDataTable()
        End Function

        Friend Sub InitVars()
            ' Names must match InitClass, or the fields are Nothing after a clone.
            Me.columnUgovorID = MyBase.Columns("UgovorID")
            Me.columnVrstaUslugeID = MyBase.Columns("VrstaUslugeID")
            Me.columnVrstaUslugeNaziv = MyBase.Columns("VrstaUslugeNaziv")
        End Sub

        Private Sub InitClass()
            Me.columnUgovorID = New DataColumn("UgovorID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUgovorID)
            ' VrstaUslugeID is Integer, so a new row holds DBNull here until set, and reading it
            ' before then throws.
            Me.columnVrstaUslugeID = New DataColumn("VrstaUslugeID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaUslugeID)
            Me.columnVrstaUslugeNaziv = New DataColumn("VrstaUslugeNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaUslugeNaziv)
        End Sub

        Public Function NewUgovor_VrstaUslugeRow() As Ugovor_VrstaUslugeRow
            ' The row stays detached until AddUgovor_VrstaUslugeRow.
            Return CType(Me.NewRow(), Ugovor_VrstaUslugeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes NewRow produce Ugovor_VrstaUslugeRow.
            Return New Ugovor_VrstaUslugeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The last table of the set, and the last to be added to the set's Tables collection.
            ' Its Select results can be cast to Ugovor_VrstaUslugeRow.
            Return GetType(Ugovor_VrstaUslugeRow)
        End Function
    End Class

    Partial Public Class UgovorRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, cast once in the constructor. Every property uses it to reach its
        ''' DataColumn.
        ''' </summary>
        Private tableUgovor As UgovorDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The constructor is Friend, so UgovorRow objects come only from
            ' UgovorDataTable.NewRowFromBuilder, where Me.Table is always an UgovorDataTable.
            Me.tableUgovor = CType(Me.Table, UgovorDataTable)
        End Sub

        Public Property UgovorID() As Integer
            Get
                Try
                    ' A DBNull in this Integer column makes the CType fail. The
                    ' InvalidCastException is rethrown as StrongTypingException naming the column
                    ' and table.
                    Return CType(Me(Me.tableUgovor.UgovorIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UgovorID' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Assigning through the DataRow indexer raises the table's column-change events
                ' and moves an Unchanged row to Modified until AcceptChanges.
                Me(Me.tableUgovor.UgovorIDColumn) = value
            End Set
        End Property

        Public Property TipUgovoraID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovor.TipUgovoraIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipUgovoraID' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor.TipUgovoraIDColumn) = value
            End Set
        End Property

        Public Property TipNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovor.TipNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipNaziv' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.TipNazivColumn) = value
            End Set
        End Property

        Public Property RBAneks() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovor.RBAneksColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RBAneks' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor.RBAneksColumn) = value
            End Set
        End Property

        Public Property BrojUgovora() As String
            Get
                Try
                    ' The String getters follow the same rule: a value that cannot be cast is
                    ' reported as StrongTypingException with the original exception inside.
                    Return CType(Me(Me.tableUgovor.BrojUgovoraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojUgovora' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.BrojUgovoraColumn) = value
            End Set
        End Property

        Public Property DelvBr() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovor.DelvBrColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DelvBr' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.DelvBrColumn) = value
            End Set
        End Property

        Public Property PIB() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovor.PIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIB' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.PIBColumn) = value
            End Set
        End Property

        Public Property KomintentNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovor.KomintentNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KomintentNaziv' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.KomintentNazivColumn) = value
            End Set
        End Property

        Public Property KomintentAdresa() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovor.KomintentAdresaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KomintentAdresa' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.KomintentAdresaColumn) = value
            End Set
        End Property

        Public Property KomintentMesto() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovor.KomintentMestoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KomintentMesto' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.KomintentMestoColumn) = value
            End Set
        End Property

        Public Property DatumPotpisivanja() As Date
            Get
                Try
                    ' There is no IsNull helper for DatumPotpisivanja, so test
                    ' row.IsNull(table.DatumPotpisivanjaColumn) before reading it when the date
                    ' may be missing.
                    Return CType(Me(Me.tableUgovor.DatumPotpisivanjaColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumPotpisivanja' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableUgovor.DatumPotpisivanjaColumn) = value
            End Set
        End Property

        Public Property DatumVazenja() As Date
            Get
                Try
                    ' Check IsDatumVazenjaNull first. On a row without this date, the getter
                    ' throws StrongTypingException instead of returning a default.
                    Return CType(Me(Me.tableUgovor.DatumVazenjaColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumVazenja' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableUgovor.DatumVazenjaColumn) = value
            End Set
        End Property

        Public Property DepSredstva() As Boolean
            Get
                Try
                    ' A DBNull here cannot be cast to Boolean, so the getter throws rather than
                    ' returning False.
                    Return CType(Me(Me.tableUgovor.DepSredstvaColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DepSredstva' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableUgovor.DepSredstvaColumn) = value
            End Set
        End Property

        Public Property RokCarina() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovor.RokCarinaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RokCarina' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor.RokCarinaColumn) = value
            End Set
        End Property

        Public Property RokUsluga() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovor.RokUslugaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RokUsluga' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor.RokUslugaColumn) = value
            End Set
        End Property

        Public Property RokFinansiranja() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovor.RokFinansiranjaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RokFinansiranja' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor.RokFinansiranjaColumn) = value
            End Set
        End Property

        Public Property IznosFinansiranja() As Decimal
            Get
                Try
                    ' Reading this Decimal column while it holds DBNull throws instead of
                    ' returning 0.
                    Return CType(Me(Me.tableUgovor.IznosFinansiranjaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'IznosFinansiranja' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableUgovor.IznosFinansiranjaColumn) = value
            End Set
        End Property

        Public Property NacinPlacanjaNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovor.NacinPlacanjaNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NacinPlacanjaNaziv' in table 'Ugovor' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor.NacinPlacanjaNazivColumn) = value
            End Set
        End Property

        Public Function IsDatumVazenjaNull() As Boolean
            ' Returns True when DatumVazenja holds DBNull, so callers can skip the getter that
            ' would throw.
            Return Me.IsNull(Me.tableUgovor.DatumVazenjaColumn)
        End Function

        Public Sub SetDatumVazenjaNull()
            ' Stores Convert.DBNull, which is DBNull.Value. Afterwards IsDatumVazenjaNull returns
            ' True and the getter throws until a date is assigned again.
            Me(Me.tableUgovor.DatumVazenjaColumn) = Convert.DBNull
        End Sub
    End Class

    Partial Public Class UgovorCeneRow
        Inherits DataRow

        ''' <summary>
        ''' Cached table reference, so each property can reach its column without another cast.
        ''' </summary>
        Private tableUgovorCene As UgovorCeneDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Rows are created only by UgovorCeneDataTable, so this cast matches the owning table.
            Me.tableUgovorCene = CType(Me.Table, UgovorCeneDataTable)
        End Sub

        Public Property UgovorID() As Integer
            Get
                Try
                    ' A missing UgovorID shows up as StrongTypingException when the property is
                    ' read.
                    Return CType(Me(Me.tableUgovorCene.UgovorIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UgovorID' in table 'UgovorCene' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovorCene.UgovorIDColumn) = value
            End Set
        End Property

        Public Property SifraUsluge() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovorCene.SifraUslugeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraUsluge' in table 'UgovorCene' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovorCene.SifraUslugeColumn) = value
            End Set
        End Property

        Public Property NazivUsluge() As String
            Get
                Try
                    Return CType(Me(Me.tableUgovorCene.NazivUslugeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivUsluge' in table 'UgovorCene' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovorCene.NazivUslugeColumn) = value
            End Set
        End Property

        Public Property Iznos() As Decimal
            Get
                Try
                    ' Iznos is Decimal, so a DBNull here throws on read rather than counting as
                    ' zero in a sum.
                    Return CType(Me(Me.tableUgovorCene.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'UgovorCene' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableUgovorCene.IznosColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class UgovorenaKamataRow
        Inherits DataRow

        ''' <summary>
        ''' Cached owning table for the range row properties.
        ''' </summary>
        Private tableUgovorenaKamata As UgovorenaKamataDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Rows are created only by UgovorenaKamataDataTable, so this cast matches the owning
            ' table.
            Me.tableUgovorenaKamata = CType(Me.Table, UgovorenaKamataDataTable)
        End Sub

        Public Property UgovorID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovorenaKamata.UgovorIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UgovorID' in table 'UgovorenaKamata' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovorenaKamata.UgovorIDColumn) = value
            End Set
        End Property

        Public Property OD() As Decimal
            Get
                Try
                    ' Reading OD while it holds DBNull throws StrongTypingException, so a range
                    ' with an open lower bound must be checked with IsNull first.
                    Return CType(Me(Me.tableUgovorenaKamata.ODColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OD' in table 'UgovorenaKamata' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableUgovorenaKamata.ODColumn) = value
            End Set
        End Property

        Public Property [DO]() As Decimal
            Get
                Try
                    ' Brackets let DO, a Visual Basic keyword, serve as the property name. A
                    ' DBNull upper bound throws on read just as OD does.
                    Return CType(Me(Me.tableUgovorenaKamata.DOColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DO' in table 'UgovorenaKamata' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableUgovorenaKamata.DOColumn) = value
            End Set
        End Property

        Public Property Iznos() As Decimal
            Get
                Try
                    ' Iznos follows the same DBNull rule as the two bounds.
                    Return CType(Me(Me.tableUgovorenaKamata.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'UgovorenaKamata' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableUgovorenaKamata.IznosColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class Ugovor_OrgJedRow
        Inherits DataRow

        ''' <summary>
        ''' Cached owning table for the unit-link properties.
        ''' </summary>
        Private tableUgovor_OrgJed As Ugovor_OrgJedDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Rows are created only by Ugovor_OrgJedDataTable, so this cast matches the owning
            ' table.
            Me.tableUgovor_OrgJed = CType(Me.Table, Ugovor_OrgJedDataTable)
        End Sub

        Public Property UgovorID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovor_OrgJed.UgovorIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UgovorID' in table 'Ugovor_OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor_OrgJed.UgovorIDColumn) = value
            End Set
        End Property

        Public Property OrgJedID() As String
            Get
                Try
                    ' OrgJedID returns a String, so callers comparing it with numeric unit keys
                    ' must convert those keys first.
                    Return CType(Me(Me.tableUgovor_OrgJed.OrgJedIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrgJedID' in table 'Ugovor_OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor_OrgJed.OrgJedIDColumn) = value
            End Set
        End Property

        Public Property NazivOrgJed() As String
            Get
                Try
                    ' Reading NazivOrgJed while it holds DBNull is reported as
                    ' StrongTypingException.
                    Return CType(Me(Me.tableUgovor_OrgJed.NazivOrgJedColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivOrgJed' in table 'Ugovor_OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor_OrgJed.NazivOrgJedColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class Ugovor_VrstaUslugeRow
        Inherits DataRow

        ''' <summary>
        ''' Cached owning table for the service-kind properties.
        ''' </summary>
        Private tableUgovor_VrstaUsluge As Ugovor_VrstaUslugeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Rows are created only by Ugovor_VrstaUslugeDataTable, so this cast matches the
            ' owning table.
            Me.tableUgovor_VrstaUsluge = CType(Me.Table, Ugovor_VrstaUslugeDataTable)
        End Sub

        Public Property UgovorID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUgovor_VrstaUsluge.UgovorIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UgovorID' in table 'Ugovor_VrstaUsluge' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor_VrstaUsluge.UgovorIDColumn) = value
            End Set
        End Property

        Public Property VrstaUslugeID() As Integer
            Get
                Try
                    ' A DBNull VrstaUslugeID fails the Integer cast and is rethrown as
                    ' StrongTypingException.
                    Return CType(Me(Me.tableUgovor_VrstaUsluge.VrstaUslugeIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaUslugeID' in table 'Ugovor_VrstaUsluge' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableUgovor_VrstaUsluge.VrstaUslugeIDColumn) = value
            End Set
        End Property

        Public Property VrstaUslugeNaziv() As String
            Get
                Try
                    ' The last accessor follows the same pattern. The setter writes through the
                    ' table's column-change events like every other property.
                    Return CType(Me(Me.tableUgovor_VrstaUsluge.VrstaUslugeNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaUslugeNaziv' in table 'Ugovor_VrstaUsluge' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableUgovor_VrstaUsluge.VrstaUslugeNazivColumn) = value
            End Set
        End Property
    End Class
End Class
