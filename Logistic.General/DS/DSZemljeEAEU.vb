Partial Public Class DSZemljeEAEU
    Inherits DataSet

    Private tableZemljeEAEU As ZemljeEAEUDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so the table and its columns are added as one
        ' initialization step.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ZemljeEAEU() As ZemljeEAEUDataTable
        Get
            Return Me.tableZemljeEAEU
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base clone copies the schema, but the typed field must then point at the clone's own
        ' "ZemljeEAEU" table, which InitVars sets before the clone is returned.
        Dim cln As DSZemljeEAEU = CType(MyBase.Clone(), DSZemljeEAEU)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The table is looked up by name; if none is named "ZemljeEAEU", the field becomes Nothing
        ' and the column rebinding below is skipped.
        Me.tableZemljeEAEU = CType(MyBase.Tables("ZemljeEAEU"), ZemljeEAEUDataTable)
        If Me.tableZemljeEAEU IsNot Nothing Then Me.tableZemljeEAEU.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSZemljeEAEU"
        Me.tableZemljeEAEU = New ZemljeEAEUDataTable()
        ' After construction the set holds this one table, reachable both through the ZemljeEAEU
        ' property and by name in Tables.
        MyBase.Tables.Add(Me.tableZemljeEAEU)
    End Sub

    Partial Public Class ZemljeEAEUDataTable
        Inherits TypedTableBase(Of ZemljeEAEURow)

        ''' <summary>
        ''' Column fields are cached so row properties skip name lookups on each access; InitVars
        ''' reassigns them whenever the table is copied.
        ''' </summary>
        Private columnZemlja As DataColumn
        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn

        Public Sub New()
            MyBase.New()
            ' The parent DataSet's InitVars finds this table by exactly this name, so the two
            ' strings must match.
            Me.TableName = "ZemljeEAEU"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ZemljaColumn() As DataColumn
            Get
                Return Me.columnZemlja
            End Get
        End Property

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

        Public ReadOnly Property Count() As Integer
            Get
                ' This returns the same value as Rows.Count, for example 3 after three
                ' AddZemljeEAEURow calls.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ZemljeEAEURow
            Get
                ' With 3 rows, valid indexes are 0 to 2, and Item(3) fails in the
                ' DataRowCollection indexer; the cast holds because rows come from
                ' NewRowFromBuilder.
                Return CType(Me.Rows(index), ZemljeEAEURow)
            End Get
        End Property

        Public Sub AddZemljeEAEURow(ByVal row As ZemljeEAEURow)
            ' This attaches a detached row; Rows.Add rejects a row that already belongs to a
            ' table.
            Me.Rows.Add(row)
        End Sub

        Public Function NewZemljeEAEURow() As ZemljeEAEURow
            ' NewRow goes through NewRowFromBuilder, so the cast succeeds; the row stays detached,
            ' with all three columns DBNull, until it is added.
            Return CType(Me.NewRow(), ZemljeEAEURow)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As ZemljeEAEUDataTable = CType(MyBase.Clone(), ZemljeEAEUDataTable)
            ' The column fields of the copy are reassigned from its own Columns collection, as in
            ' the DataSet clone.
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base DataTable calls this when it needs a fresh instance, for example in Clone,
            ' so the copy stays of this typed class.
            Return New ZemljeEAEUDataTable()
        End Function

        Friend Sub InitVars()
            ' A name that is not found yields Nothing, leaving the matching field empty.
            Me.columnZemlja = MyBase.Columns("Zemlja")
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
        End Sub

        Private Sub InitClass()
            ' Ordinals follow the Add order: Zemlja is 0, Sifra 1 and Naziv 2, all String with no
            ' expression.
            Me.columnZemlja = New DataColumn("Zemlja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZemlja)
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Each row created for this table, including through NewRow, is constructed here as
            ' the typed row.
            Return New ZemljeEAEURow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ZemljeEAEURow)
        End Function
    End Class

    Partial Public Class ZemljeEAEURow
        Inherits DataRow

        Private tableZemljeEAEU As ZemljeEAEUDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor sets Table from the builder; the typed table is cached so the
            ' accessors can reach its column fields.
            Me.tableZemljeEAEU = CType(Me.Table, ZemljeEAEUDataTable)
        End Sub

        Public Property Zemlja() As String
            Get
                Try
                    ' A stored DBNull cannot be cast to String, so the InvalidCastException is
                    ' rethrown as StrongTypingException naming the column, with the original kept
                    ' as inner exception.
                    Return CType(Me(Me.tableZemljeEAEU.ZemljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Zemlja' in table 'ZemljeEAEU' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writing through the DataRow indexer applies the base class's type checks and
                ' column change events.
                Me(Me.tableZemljeEAEU.ZemljaColumn) = value
            End Set
        End Property

        Public Property Sifra() As String
            Get
                Try
                    ' This follows the same DBNull rule as Zemlja: a null cell surfaces as
                    ' StrongTypingException, not Nothing.
                    Return CType(Me(Me.tableZemljeEAEU.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'ZemljeEAEU' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableZemljeEAEU.SifraColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tableZemljeEAEU.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'ZemljeEAEU' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Like the other setters, this changes only the current row version until the
                ' row's changes are accepted.
                Me(Me.tableZemljeEAEU.NazivColumn) = value
            End Set
        End Property
    End Class
End Class
