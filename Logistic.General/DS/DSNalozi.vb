' Typed DataSet DSNalozi, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSNalozi
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the one table this DataSet holds. InitClass sets it during construction
    ''' and InitVars re-points it after cloning, so it must always name the instance that is in
    ''' Tables.
    ''' </summary>
    Private tablevNalogCarinjenje As vNalogCarinjenjeDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket schema building, so the table and columns that InitClass
        ' adds form one initialisation step rather than separate live changes.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vNalogCarinjenje() As vNalogCarinjenjeDataTable
        Get
            ' Returns the cached field without looking in Tables. It is only right while InitClass
            ' or InitVars keeps the field in step with the collection, and it is Nothing if
            ' InitVars ran with no table of that name present.
            Return Me.tablevNalogCarinjenje
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base Clone copies the schema into a new DSNalozi. The new object's cached field is
        ' then refreshed by name through InitVars, so the property returns the clone's own table
        ' and not the source DataSet's.
        Dim cln As DSNalozi = CType(MyBase.Clone(), DSNalozi)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Finds the table by its name. If no table called vNalogCarinjenje exists, the field
        ' becomes Nothing and the next line skips column re-binding instead of failing.
        Me.tablevNalogCarinjenje = CType(MyBase.Tables("vNalogCarinjenje"), vNalogCarinjenjeDataTable)
        ' The table's column fields must be refreshed as well, because every typed row property
        ' reads through them.
        If Me.tablevNalogCarinjenje IsNot Nothing Then Me.tablevNalogCarinjenje.InitVars()
    End Sub

    Private Sub InitClass()
        ' The DataSet name is used as the root element name when the data is written to or read
        ' from XML.
        Me.DataSetName = "DSNalozi"
        Me.tablevNalogCarinjenje = New vNalogCarinjenjeDataTable()
        ' Adding the table to Tables is what lets InitVars find it again by name after Clone.
        MyBase.Tables.Add(Me.tablevNalogCarinjenje)
    End Sub

    Partial Public Class vNalogCarinjenjeDataTable
        Inherits TypedTableBase(Of vNalogCarinjenjeRow)

        ''' <summary>
        ''' There is one cached DataColumn per column. Each row property reads and writes through
        ''' one of these fields, so a field left Nothing breaks the matching property.
        ''' </summary>
        Private columnNalogID As DataColumn
        Private columnStatus As DataColumn
        Private columnTipNaloga As DataColumn
        Private columnNazivFirme As DataColumn
        Private columnPIB As DataColumn
        Private columnPozicija As DataColumn
        Private columnBrojJCI As DataColumn
        Private columnDatum As DataColumn
        Private columnOrgJed As DataColumn

        Public Sub New()
            MyBase.New()
            ' The table name must equal the name that DSNalozi.InitVars looks up. Otherwise the
            ' DataSet's table field becomes Nothing after cloning.
            Me.TableName = "vNalogCarinjenje"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each Column property hands out the cached column, so callers can sort, filter, bind or
        ''' test IsNull without repeating the string name.
        ''' </summary>
        Public ReadOnly Property NalogIDColumn() As DataColumn
            Get
                Return Me.columnNalogID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property TipNalogaColumn() As DataColumn
            Get
                Return Me.columnTipNaloga
            End Get
        End Property

        Public ReadOnly Property NazivFirmeColumn() As DataColumn
            Get
                Return Me.columnNazivFirme
            End Get
        End Property

        Public ReadOnly Property PIBColumn() As DataColumn
            Get
                Return Me.columnPIB
            End Get
        End Property

        Public ReadOnly Property PozicijaColumn() As DataColumn
            Get
                Return Me.columnPozicija
            End Get
        End Property

        Public ReadOnly Property BrojJCIColumn() As DataColumn
            Get
                Return Me.columnBrojJCI
            End Get
        End Property

        Public ReadOnly Property DatumColumn() As DataColumn
            Get
                Return Me.columnDatum
            End Get
        End Property

        Public ReadOnly Property OrgJedColumn() As DataColumn
            Get
                Return Me.columnOrgJed
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows in the Deleted state, until
                ' AcceptChanges removes them.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As vNalogCarinjenjeRow
            Get
                ' An index outside 0 to Count-1 throws from Rows. The cast works because
                ' NewRowFromBuilder makes each row of this table a vNalogCarinjenjeRow.
                Return CType(Me.Rows(index), vNalogCarinjenjeRow)
            End Get
        End Property

        Public Sub AddvNalogCarinjenjeRow(ByVal row As vNalogCarinjenjeRow)
            ' The row must be detached and come from this table's NewvNalogCarinjenjeRow. Adding a
            ' row that already belongs to a table makes Rows.Add throw ArgumentException.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' Uses the same re-binding as DSNalozi.Clone: the cloned table's column fields are
            ' read again from its own Columns by name.
            Dim cln As vNalogCarinjenjeDataTable = CType(MyBase.Clone(), vNalogCarinjenjeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base DataTable calls this when it needs an empty table of the same type, for
            ' example during Clone or Copy. The constructor adds all nine columns, so the new
            ' instance starts with the full schema.
            Return New vNalogCarinjenjeDataTable()
        End Function

        Friend Sub InitVars()
            ' A lookup by name returns Nothing for a missing column. These names must stay
            ' identical to the ones created in InitClass, or the matching row property loses its
            ' column.
            Me.columnNalogID = MyBase.Columns("NalogID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnTipNaloga = MyBase.Columns("TipNaloga")
            Me.columnNazivFirme = MyBase.Columns("NazivFirme")
            Me.columnPIB = MyBase.Columns("PIB")
            Me.columnPozicija = MyBase.Columns("Pozicija")
            Me.columnBrojJCI = MyBase.Columns("BrojJCI")
            Me.columnDatum = MyBase.Columns("Datum")
            Me.columnOrgJed = MyBase.Columns("OrgJed")
        End Sub

        Private Sub InitClass()
            ' Each column is a plain stored column (no expression) written to XML as a child
            ' element. AllowDBNull keeps its default, so any column can hold DBNull, and the row
            ' getters must deal with that.
            Me.columnNalogID = New DataColumn("NalogID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNalogID)
            Me.columnStatus = New DataColumn("Status", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnTipNaloga = New DataColumn("TipNaloga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipNaloga)
            Me.columnNazivFirme = New DataColumn("NazivFirme", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivFirme)
            Me.columnPIB = New DataColumn("PIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIB)
            Me.columnPozicija = New DataColumn("Pozicija", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPozicija)
            Me.columnBrojJCI = New DataColumn("BrojJCI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojJCI)
            ' Datum holds DateTime, and Status and TipNaloga hold Integer. A value that cannot
            ' convert to the column's type is rejected when it is assigned.
            Me.columnDatum = New DataColumn("Datum", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatum)
            Me.columnOrgJed = New DataColumn("OrgJed", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgJed)
        End Sub

        Public Function NewvNalogCarinjenjeRow() As vNalogCarinjenjeRow
            ' NewRow gives a detached row whose columns all hold their default, DBNull. The cast
            ' holds because NewRowFromBuilder builds the typed row.
            Return CType(Me.NewRow(), vNalogCarinjenjeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' This override makes NewRow, and any base path that builds rows, create
            ' vNalogCarinjenjeRow objects instead of plain DataRow. The casts in Item and
            ' NewvNalogCarinjenjeRow depend on it.
            Return New vNalogCarinjenjeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The base class uses this type when it builds arrays of rows, so those arrays hold
            ' vNalogCarinjenjeRow elements.
            Return GetType(vNalogCarinjenjeRow)
        End Function
    End Class

    Partial Public Class vNalogCarinjenjeRow
        Inherits DataRow

        ''' <summary>
        ''' Caches the owning table once, so each property reaches its column object without a name
        ''' lookup.
        ''' </summary>
        Private tablevNalogCarinjenje As vNalogCarinjenjeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder has already attached Me.Table, even for a row not yet added to Rows, so
            ' the cast and the cache work straight away.
            Me.tablevNalogCarinjenje = CType(Me.Table, vNalogCarinjenjeDataTable)
        End Sub

        Public Property NalogID() As String
            Get
                Try
                    ' Trace for a fresh row: the stored value is DBNull, CType to String throws
                    ' InvalidCastException, and the caller receives a StrongTypingException that
                    ' names the column. Testing IsNull(NalogIDColumn) first avoids it.
                    Return CType(Me(Me.tablevNalogCarinjenje.NalogIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NalogID' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The DataRow indexer converts the value to the column type and raises the table's
                ' column-changing and row-changing events.
                Me(Me.tablevNalogCarinjenje.NalogIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Try
                    ' Integer columns follow the same rule: DBNull throws StrongTypingException
                    ' instead of returning 0.
                    Return CType(Me(Me.tablevNalogCarinjenje.StatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Status' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogCarinjenje.StatusColumn) = value
            End Set
        End Property

        Public Property TipNaloga() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevNalogCarinjenje.TipNalogaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipNaloga' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogCarinjenje.TipNalogaColumn) = value
            End Set
        End Property

        Public Property NazivFirme() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogCarinjenje.NazivFirmeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivFirme' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogCarinjenje.NazivFirmeColumn) = value
            End Set
        End Property

        Public Property PIB() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogCarinjenje.PIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIB' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogCarinjenje.PIBColumn) = value
            End Set
        End Property

        Public Property Pozicija() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogCarinjenje.PozicijaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Pozicija' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogCarinjenje.PozicijaColumn) = value
            End Set
        End Property

        Public Property BrojJCI() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogCarinjenje.BrojJCIColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojJCI' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogCarinjenje.BrojJCIColumn) = value
            End Set
        End Property

        Public Property Datum() As Date
            Get
                Try
                    ' A DBNull Datum throws as well, instead of yielding a default Date.
                    Return CType(Me(Me.tablevNalogCarinjenje.DatumColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Datum' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablevNalogCarinjenje.DatumColumn) = value
            End Set
        End Property

        Public Property OrgJed() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogCarinjenje.OrgJedColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrgJed' in table 'vNalogCarinjenje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' To put DBNull back, use the untyped indexer with OrgJedColumn and DBNull.Value,
                ' since this setter only takes a String.
                Me(Me.tablevNalogCarinjenje.OrgJedColumn) = value
            End Set
        End Property
    End Class
End Class
