Partial Public Class DSKvote
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the set's only table. InitClass sets it during construction and InitVars
    ''' resets it after a clone, so the Kvota property returns it without a lookup in Tables.
    ''' </summary>
    Private tableKvota As KvotaDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so the set counts as initializing while the Kvota
    ''' table is created and added. EndInit completes setup once the table is in place.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Kvota() As KvotaDataTable
        Get
            Return Me.tableKvota
        End Get
    End Property

    ''' <summary>
    ''' The base clone builds a new DSKvote that holds the schema but no rows. InitVars then rebinds
    ''' the cached table field, and through it the column fields, to the copies that sit in the
    ''' clone's own Tables collection.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSKvote = CType(MyBase.Clone(), DSKvote)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Finds the table by the name "Kvota". If no such table exists, the field becomes Nothing and
    ''' the column rebind is skipped. A table of that name that is not a KvotaDataTable makes the
    ''' cast throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableKvota = CType(MyBase.Tables("Kvota"), KvotaDataTable)
        If Me.tableKvota IsNot Nothing Then Me.tableKvota.InitVars()
    End Sub

    ''' <summary>
    ''' The table's constructor has already created all five columns before it is added, so the set
    ''' holds its complete schema once this returns.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSKvote"
        Me.tableKvota = New KvotaDataTable()
        MyBase.Tables.Add(Me.tableKvota)
    End Sub

    Partial Public Class KvotaDataTable
        Inherits TypedTableBase(Of KvotaRow)

        ''' <summary>
        ''' InitClass fills these column fields when the table is built, and InitVars refreshes them
        ''' after a clone. Every KvotaRow property reads and writes through them.
        ''' </summary>
        Private columnRBKvota As DataColumn
        Private columnTarifniBroj As DataColumn
        Private columnDrzava As DataColumn
        Private columnPovlastica As DataColumn
        Private columnStopa As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Kvota"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RBKvotaColumn() As DataColumn
            Get
                Return Me.columnRBKvota
            End Get
        End Property

        Public ReadOnly Property TarifniBrojColumn() As DataColumn
            Get
                Return Me.columnTarifniBroj
            End Get
        End Property

        Public ReadOnly Property DrzavaColumn() As DataColumn
            Get
                Return Me.columnDrzava
            End Get
        End Property

        Public ReadOnly Property PovlasticaColumn() As DataColumn
            Get
                Return Me.columnPovlastica
            End Get
        End Property

        Public ReadOnly Property StopaColumn() As DataColumn
            Get
                Return Me.columnStopa
            End Get
        End Property

        ''' <summary>
        ''' Counts everything in Rows, including rows marked deleted but not yet accepted. For
        ''' example, three added rows with one of them deleted still give 3 until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Takes a zero-based position in Rows, and an index outside 0 to Count-1 throws from the
        ''' row collection. The cast holds because NewRowFromBuilder creates every row of this
        ''' table.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As KvotaRow
            Get
                Return CType(Me.Rows(index), KvotaRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must come from NewKvotaRow of this same table and must still be detached. Adding
        ''' it a second time, or adding a row that belongs to another table, throws
        ''' ArgumentException.
        ''' </summary>
        Public Sub AddKvotaRow(ByVal row As KvotaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the result is a KvotaRow tied to this table
        ''' but detached, with every column DBNull. It appears in Rows and Count only after
        ''' AddKvotaRow.
        ''' </summary>
        Public Function NewKvotaRow() As KvotaRow
            Return CType(Me.NewRow(), KvotaRow)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As KvotaDataTable = CType(MyBase.Clone(), KvotaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and Copy create their new table through this method, which is why the
        ''' cast in Clone succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New KvotaDataTable()
        End Function

        ''' <summary>
        ''' Looks the columns up by name, so a name that is missing from Columns leaves its field
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnRBKvota = MyBase.Columns("RBKvota")
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnDrzava = MyBase.Columns("Drzava")
            Me.columnPovlastica = MyBase.Columns("Povlastica")
            Me.columnStopa = MyBase.Columns("Stopa")
        End Sub

        ''' <summary>
        ''' The adds run in this order, giving ordinals 0 to 4 from RBKvota to Stopa. None of the
        ''' columns has an expression, and all keep the default AllowDBNull of True, so any of them
        ''' may hold DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me.columnRBKvota = New DataColumn("RBKvota", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRBKvota)
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnDrzava = New DataColumn("Drzava", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDrzava)
            Me.columnPovlastica = New DataColumn("Povlastica", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPovlastica)
            Me.columnStopa = New DataColumn("Stopa", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStopa)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New KvotaRow(builder)
        End Function

        ''' <summary>
        ''' Together with NewRowFromBuilder, this makes the base table create and report KvotaRow
        ''' objects, which every cast to KvotaRow in this class relies on.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(KvotaRow)
        End Function
    End Class

    Partial Public Class KvotaRow
        Inherits DataRow

        Private tableKvota As KvotaDataTable

        ''' <summary>
        ''' Me.Table is already set by the base constructor, so the typed table can be cached here
        ''' for all the property accessors.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableKvota = CType(Me.Table, KvotaDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull value makes the conversion throw InvalidCastException, which is rethrown as
        ''' StrongTypingException naming the column. For example, reading this on a fresh row from
        ''' NewKvotaRow throws until RBKvota is assigned.
        ''' </summary>
        Public Property RBKvota() As Integer
            Get
                Try
                    Return CType(Me(Me.tableKvota.RBKvotaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RBKvota' in table 'Kvota' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableKvota.RBKvotaColumn) = value
            End Set
        End Property

        Public Property TarifniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableKvota.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'Kvota' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKvota.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property Drzava() As String
            Get
                Try
                    Return CType(Me(Me.tableKvota.DrzavaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Drzava' in table 'Kvota' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKvota.DrzavaColumn) = value
            End Set
        End Property

        Public Property Povlastica() As String
            Get
                Try
                    Return CType(Me(Me.tableKvota.PovlasticaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Povlastica' in table 'Kvota' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableKvota.PovlasticaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A stored Decimal such as 0.18 comes back unchanged, while DBNull is reported as
        ''' StrongTypingException, the same way as the other getters.
        ''' </summary>
        Public Property Stopa() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableKvota.StopaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Stopa' in table 'Kvota' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableKvota.StopaColumn) = value
            End Set
        End Property
    End Class
End Class
