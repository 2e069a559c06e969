Partial Public Class DSAdresar
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the Komintent table in this DataSet's Tables collection. InitClass sets
    ''' it for a new DataSet, and InitVars re-reads it by name after cloning, so both depend on the
    ''' table name Komintent.
    ''' </summary>
    Private tableKomintent As KomintentDataTable

    ''' <summary>
    ''' BeginInit and EndInit put the DataSet in its initializing state while InitClass adds the
    ''' table, and EndInit completes it. Every new DSAdresar therefore starts with an empty
    ''' Komintent table.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field, not a fresh lookup. It is Nothing if a later InitVars found no
    ''' table named Komintent.
    ''' </summary>
    Public ReadOnly Property Komintent() As KomintentDataTable
        Get
            Return Me.tableKomintent
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Clone copies the schema into new table objects but not this class's private field.
    ''' InitVars re-points the copy's cached table, and its column fields, at what is now in the
    ''' copy's Tables. As with any DataSet.Clone, rows are not copied.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSAdresar = CType(MyBase.Clone(), DSAdresar)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Looks the table up by the name set in the KomintentDataTable constructor. A missing
        ' table gives Nothing and is skipped, while a table of that name that is not a
        ' KomintentDataTable makes CType throw InvalidCastException.
        Me.tableKomintent = CType(MyBase.Tables("Komintent"), KomintentDataTable)
        If Me.tableKomintent IsNot Nothing Then Me.tableKomintent.InitVars()
    End Sub

    Private Sub InitClass()
        ' DataSetName becomes the root element name if the DataSet is written to XML.
        Me.DataSetName = "DSAdresar"
        Me.tableKomintent = New KomintentDataTable()
        ' Adding the table inside the constructor is what lets InitVars find it later through
        ' Tables("Komintent").
        MyBase.Tables.Add(Me.tableKomintent)
    End Sub

    Partial Public Class KomintentDataTable
        Inherits TypedTableBase(Of KomintentRow)

        ''' <summary>
        ''' Column fields cached from Columns. InitClass creates them and InitVars re-reads them by
        ''' name after a clone, so each name string must match between those two methods.
        ''' </summary>
        Private columnKomintentID As DataColumn
        Private columnNaziv As DataColumn
        Private columnAdresa As DataColumn
        Private columnPostBroj As DataColumn
        Private columnMesto As DataColumn
        Private columnTelefon As DataColumn
        Private columnEmail As DataColumn
        Private columnPIB As DataColumn
        Private columnKontakt As DataColumn
        Private columnMaticniBroj As DataColumn
        Private columnZiroRacun As DataColumn
        ''' <summary>
        ''' ZP is the last column, and clsKomintent has no property of that name.
        ''' </summary>
        Private columnZP As DataColumn

        Public Sub New()
            MyBase.New()
            ' InitVars of the DataSet finds this table by the string Komintent, so this name must
            ' stay in step with that lookup.
            Me.TableName = "Komintent"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KomintentIDColumn() As DataColumn
            Get
                Return Me.columnKomintentID
            End Get
        End Property

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property AdresaColumn() As DataColumn
            Get
                Return Me.columnAdresa
            End Get
        End Property

        Public ReadOnly Property PostBrojColumn() As DataColumn
            Get
                Return Me.columnPostBroj
            End Get
        End Property

        Public ReadOnly Property MestoColumn() As DataColumn
            Get
                Return Me.columnMesto
            End Get
        End Property

        Public ReadOnly Property TelefonColumn() As DataColumn
            Get
                Return Me.columnTelefon
            End Get
        End Property

        Public ReadOnly Property EmailColumn() As DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property

        Public ReadOnly Property PIBColumn() As DataColumn
            Get
                Return Me.columnPIB
            End Get
        End Property

        Public ReadOnly Property KontaktColumn() As DataColumn
            Get
                Return Me.columnKontakt
            End Get
        End Property

        Public ReadOnly Property MaticniBrojColumn() As DataColumn
            Get
                Return Me.columnMaticniBroj
            End Get
        End Property

        Public ReadOnly Property ZiroRacunColumn() As DataColumn
            Get
                Return Me.columnZiroRacun
            End Get
        End Property

        Public ReadOnly Property ZPColumn() As DataColumn
            Get
                Return Me.columnZP
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted; DataRowCollection keeps those
        ''' until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes Rows directly, so an index outside 0 to Count - 1 throws from that collection.
        ''' The CType succeeds because NewRowFromBuilder makes every row of this table a
        ''' KomintentRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As KomintentRow
            Get
                Return CType(Me.Rows(index), KomintentRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must come from NewKomintentRow of this same table and must not already be added;
        ''' otherwise Rows.Add throws ArgumentException. No primary key is defined, so duplicate
        ''' KomintentID values are accepted.
        ''' </summary>
        Public Sub AddKomintentRow(ByVal row As KomintentRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NewRow calls NewRowFromBuilder, so the result is a detached KomintentRow with this
        ''' table's columns, all DBNull until set. It joins the table only through AddKomintentRow.
        ''' </summary>
        Public Function NewKomintentRow() As KomintentRow
            Return CType(Me.NewRow(), KomintentRow)
        End Function

        ''' <summary>
        ''' DataTable.Clone builds the copy through CreateInstance, so it is a KomintentDataTable
        ''' with the same columns but no rows. InitVars then points the copy's column fields at its
        ''' own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As KomintentDataTable = CType(MyBase.Clone(), KomintentDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Used by the base class whenever it needs a new table of this type, such as in Clone, so
        ''' copies keep the KomintentDataTable type.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New KomintentDataTable()
        End Function

        Friend Sub InitVars()
            ' Indexing Columns by a name that is not present returns Nothing. A renamed column
            ' therefore leaves its field Nothing with no error here, and the failure appears only
            ' when a row property uses that field.
            Me.columnKomintentID = MyBase.Columns("KomintentID")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnAdresa = MyBase.Columns("Adresa")
            Me.columnPostBroj = MyBase.Columns("PostBroj")
            Me.columnMesto = MyBase.Columns("Mesto")
            Me.columnTelefon = MyBase.Columns("Telefon")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnPIB = MyBase.Columns("PIB")
            Me.columnKontakt = MyBase.Columns("Kontakt")
            Me.columnMaticniBroj = MyBase.Columns("MaticniBroj")
            Me.columnZiroRacun = MyBase.Columns("ZiroRacun")
            Me.columnZP = MyBase.Columns("ZP")
        End Sub

        Private Sub InitClass()
            ' KomintentID is the only Integer column; the rest are String. No column sets
            ' AllowDBNull to False or a MaxLength, so every column accepts DBNull and text of any
            ' length.
            Me.columnKomintentID = New DataColumn("KomintentID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKomintentID)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnAdresa = New DataColumn("Adresa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAdresa)
            Me.columnPostBroj = New DataColumn("PostBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostBroj)
            Me.columnMesto = New DataColumn("Mesto", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMesto)
            Me.columnTelefon = New DataColumn("Telefon", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefon)
            Me.columnEmail = New DataColumn("Email", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnPIB = New DataColumn("PIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIB)
            Me.columnKontakt = New DataColumn("Kontakt", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKontakt)
            Me.columnMaticniBroj = New DataColumn("MaticniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMaticniBroj)
            Me.columnZiroRacun = New DataColumn("ZiroRacun", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZiroRacun)
            Me.columnZP = New DataColumn("ZP", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZP)
        End Sub

        ''' <summary>
        ''' Every row this table creates is a KomintentRow, which is what lets Item and
        ''' NewKomintentRow cast without checking.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New KomintentRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which element type to use when it builds row arrays, e.g. the
        ''' result of Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(KomintentRow)
        End Function
    End Class

    Partial Public Class KomintentRow
        Inherits DataRow

        ''' <summary>
        ''' Cached owner table, used to reach the typed column fields instead of looking columns up
        ''' by name on every property access.
        ''' </summary>
        Private tableKomintent As KomintentDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already set Me.Table from the builder, so the cast holds
            ' for rows made by NewRowFromBuilder.
            Me.tableKomintent = CType(Me.Table, KomintentDataTable)
        End Sub

        Public Property KomintentID() As Integer
            Get
                ' Reading a column that is still DBNull makes CType throw InvalidCastException,
                ' which is rethrown as StrongTypingException with the original as the inner
                ' exception. For example, reading KomintentID on a fresh NewKomintentRow throws,
                ' so check IsNull(KomintentIDColumn) first.
                Try
                    Return CType(Me(Me.tableKomintent.KomintentIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KomintentID' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Assigning to an attached row that is Unchanged marks it Modified until
                ' AcceptChanges.
                Me(Me.tableKomintent.KomintentIDColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    ' String columns behave the same way: CType of DBNull to String throws rather
                    ' than returning "" or Nothing, so reading Naziv on an unfilled row raises
                    ' StrongTypingException.
                    Return CType(Me(Me.tableKomintent.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.NazivColumn) = value
            End Set
        End Property

        Public Property Adresa() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.AdresaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Adresa' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.AdresaColumn) = value
            End Set
        End Property

        Public Property PostBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.PostBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PostBroj' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.PostBrojColumn) = value
            End Set
        End Property

        Public Property Mesto() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.MestoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Mesto' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.MestoColumn) = value
            End Set
        End Property

        Public Property Telefon() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.TelefonColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Telefon' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.TelefonColumn) = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.EmailColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Email' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.EmailColumn) = value
            End Set
        End Property

        Public Property PIB() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.PIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIB' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.PIBColumn) = value
            End Set
        End Property

        Public Property Kontakt() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.KontaktColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Kontakt' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.KontaktColumn) = value
            End Set
        End Property

        Public Property MaticniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.MaticniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MaticniBroj' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.MaticniBrojColumn) = value
            End Set
        End Property

        Public Property ZiroRacun() As String
            Get
                Try
                    Return CType(Me(Me.tableKomintent.ZiroRacunColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ZiroRacun' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.ZiroRacunColumn) = value
            End Set
        End Property

        Public Property ZP() As String
            Get
                Try
                    ' ZP follows the same DBNull rule as every other column; the twelve typed
                    ' properties differ only in the column they read.
                    Return CType(Me(Me.tableKomintent.ZPColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ZP' in table 'Komintent' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKomintent.ZPColumn) = value
            End Set
        End Property
    End Class
End Class
