Partial Public Class DSTroskoviR44
    Inherits DataSet

    ''' <summary>
    ''' Typed handle to the one table this set holds. InitClass sets it at construction, InitVars
    ''' resets it after Clone, and the TroskoviR44 property returns it.
    ''' </summary>
    Private tableTroskoviR44 As TroskoviR44DataTable

    ''' <summary>
    ''' The schema is built between BeginInit and EndInit, so the table and its columns are added as
    ''' one initialization step before any caller can use the set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property TroskoviR44() As TroskoviR44DataTable
        Get
            Return Me.tableTroskoviR44
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Clone gives a DSTroskoviR44 with the schema but no rows. InitVars then reloads the
    ''' typed field by table name, so cln.TroskoviR44 returns the table held in the copy's own
    ''' Tables collection.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSTroskoviR44 = CType(MyBase.Clone(), DSTroskoviR44)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup uses the name that the table constructor sets. If no table has that name, the
        ' field becomes Nothing, the table-level InitVars is skipped, and the TroskoviR44 property
        ' then returns Nothing.
        Me.tableTroskoviR44 = CType(MyBase.Tables("TroskoviR44"), TroskoviR44DataTable)
        If Me.tableTroskoviR44 IsNot Nothing Then Me.tableTroskoviR44.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSTroskoviR44"
        Me.tableTroskoviR44 = New TroskoviR44DataTable()
        ' Registering the table in Tables is what lets InitVars find it again by name after a
        ' clone.
        MyBase.Tables.Add(Me.tableTroskoviR44)
    End Sub

    Partial Public Class TroskoviR44DataTable
        Inherits TypedTableBase(Of TroskoviR44Row)

        ''' <summary>
        ''' InitClass fills these column fields on construction and InitVars refills them on clone.
        ''' The ...Column properties pass them to the row accessors, which read and write every
        ''' value through them.
        ''' </summary>
        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn
        Private columnTip As DataColumn
        Private columnDodOdb As DataColumn
        Private columnCarPor As DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName is set before InitClass runs, so the table already carries the name that
            ' DSTroskoviR44.InitVars searches for.
            Me.TableName = "TroskoviR44"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property SifraColumn() As DataColumn
            Get
                Return Me.columnSifra
            End Get
        End Property

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property TipColumn() As DataColumn
            Get
                Return Me.columnTip
            End Get
        End Property

        Public ReadOnly Property DodOdbColumn() As DataColumn
            Get
                Return Me.columnDodOdb
            End Get
        End Property

        Public ReadOnly Property CarPorColumn() As DataColumn
            Get
                Return Me.columnCarPor
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count still counts rows marked Deleted until AcceptChanges removes them, so Count
        ''' can be larger than the number of live rows.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TroskoviR44Row
            Get
                ' Rows(index) throws IndexOutOfRangeException outside 0 to Count - 1. The CType
                ' succeeds for rows this table made, because NewRowFromBuilder builds them as
                ' TroskoviR44Row.
                Return CType(Me.Rows(index), TroskoviR44Row)
            End Get
        End Property

        Public Sub AddTroskoviR44Row(ByVal row As TroskoviR44Row)
            ' No primary key or unique constraint is defined, so two rows with the same Sifra are
            ' both accepted. Rows.Add still rejects a row that already belongs to a table.
            Me.Rows.Add(row)
        End Sub

        Public Function NewTroskoviR44Row() As TroskoviR44Row
            ' The new row carries this schema and has DBNull in every column. It stays detached
            ' until it is passed to AddTroskoviR44Row.
            Return CType(Me.NewRow(), TroskoviR44Row)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As TroskoviR44DataTable = CType(MyBase.Clone(), TroskoviR44DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Base cloning calls this to create the new table. Returning the typed class rather
            ' than a plain DataTable keeps the CType in Clone valid.
            Return New TroskoviR44DataTable()
        End Function

        Friend Sub InitVars()
            ' Each name must equal the one used in InitClass. If a column is renamed in only one
            ' place, its field stays Nothing on cloned tables.
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnDodOdb = MyBase.Columns("DodOdb")
            Me.columnCarPor = MyBase.Columns("CarPor")
        End Sub

        Private Sub InitClass()
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            ' Tip, DodOdb and CarPor are Integer columns with no default value, so each holds
            ' DBNull on a new row until it is assigned.
            Me.columnTip = New DataColumn("Tip", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnDodOdb = New DataColumn("DodOdb", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDodOdb)
            Me.columnCarPor = New DataColumn("CarPor", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCarPor)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through here, which is what makes every row built by this table a
            ' TroskoviR44Row.
            Return New TroskoviR44Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The base uses this type when it builds row arrays, so Select results can be cast
            ' element by element to TroskoviR44Row.
            Return GetType(TroskoviR44Row)
        End Function
    End Class

    Partial Public Class TroskoviR44Row
        Inherits DataRow

        Private tableTroskoviR44 As TroskoviR44DataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The constructor is Friend, so rows come only from NewRowFromBuilder. The owning
            ' table is cast once here and cached, so each property can reach its column without
            ' casting again.
            Me.tableTroskoviR44 = CType(Me.Table, TroskoviR44DataTable)
        End Sub

        Public Property Sifra() As String
            Get
                Try
                    ' If the stored value cannot be cast to String, the InvalidCastException is
                    ' rethrown as StrongTypingException, with the original kept as the inner
                    ' exception.
                    Return CType(Me(Me.tableTroskoviR44.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'TroskoviR44' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTroskoviR44.SifraColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tableTroskoviR44.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'TroskoviR44' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTroskoviR44.NazivColumn) = value
            End Set
        End Property

        Public Property Tip() As Integer
            Get
                Try
                    ' A DBNull in an Integer column makes this CType fail. Reading Tip on a new
                    ' row that was never set therefore throws, so test IsNull(TipColumn) first.
                    Return CType(Me(Me.tableTroskoviR44.TipColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Tip' in table 'TroskoviR44' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTroskoviR44.TipColumn) = value
            End Set
        End Property

        Public Property DodOdb() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTroskoviR44.DodOdbColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DodOdb' in table 'TroskoviR44' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTroskoviR44.DodOdbColumn) = value
            End Set
        End Property

        Public Property CarPor() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTroskoviR44.CarPorColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CarPor' in table 'TroskoviR44' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTroskoviR44.CarPorColumn) = value
            End Set
        End Property
    End Class
End Class
