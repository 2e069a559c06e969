Partial Public Class DSPovlastice
    Inherits DataSet

    ''' <summary>
    ''' Typed reference to the one "Povlastice" table. InitClass sets it when the DataSet is built,
    ''' and InitVars sets it again after cloning, so it must always match the entry of that name in
    ''' Tables.
    ''' </summary>
    Private tablePovlastice As PovlasticeDataTable

    ''' <summary>
    ''' BeginInit and EndInit wrap the schema setup, so the table added in InitClass counts as part
    ''' of this DataSet's initialisation.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking the table up in Tables. If the table were
    ''' removed or replaced in Tables, this would keep handing out the old reference until InitVars
    ''' runs again.
    ''' </summary>
    Public ReadOnly Property Povlastice() As PovlasticeDataTable
        Get
            Return Me.tablePovlastice
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Clone copies the schema into a new instance of this type. InitVars then points that
    ''' instance's field at its own copied table, so the copy's Povlastice property does not reach
    ''' this DataSet's table.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPovlastice = CType(MyBase.Clone(), DSPovlastice)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup uses the name given in the table constructor. If no table has that name, the
        ' field becomes Nothing and the guard below skips rebinding the columns.
        Me.tablePovlastice = CType(MyBase.Tables("Povlastice"), PovlasticeDataTable)
        ' The table's column fields must be rebound as well, or SifraColumn and the others would
        ' stay Nothing or refer to columns of a different table.
        If Me.tablePovlastice IsNot Nothing Then Me.tablePovlastice.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPovlastice"
        Me.tablePovlastice = New PovlasticeDataTable()
        MyBase.Tables.Add(Me.tablePovlastice)
    End Sub

    Partial Public Class PovlasticeDataTable
        Inherits TypedTableBase(Of PovlasticeRow)

        ''' <summary>
        ''' Columns are cached so that row properties index by DataColumn instead of by name.
        ''' InitClass creates them, and InitVars reads them again by name after a clone.
        ''' </summary>
        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn
        Private columnProcenat As DataColumn
        Private columnStopa As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Povlastice"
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

        Public ReadOnly Property ProcenatColumn() As DataColumn
            Get
                Return Me.columnProcenat
            End Get
        End Property

        Public ReadOnly Property StopaColumn() As DataColumn
            Get
                Return Me.columnStopa
            End Get
        End Property

        ''' <summary>
        ''' Equals Rows.Count, so rows marked Deleted are still counted until AcceptChanges removes
        ''' them.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Rows(index) throws IndexOutOfRangeException outside 0 to Count - 1. The cast holds
        ''' because NewRowFromBuilder makes each row of this table a PovlasticeRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PovlasticeRow
            Get
                Return CType(Me.Rows(index), PovlasticeRow)
            End Get
        End Property

        ''' <summary>
        ''' Expects a detached row made by NewPovlasticeRow of this table. Rows.Add refuses a row
        ''' that already belongs to a table.
        ''' </summary>
        Public Sub AddPovlasticeRow(ByVal row As PovlasticeRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder below, which is why the cast succeeds. The row
        ''' stays detached and invisible to Count until AddPovlasticeRow.
        ''' </summary>
        Public Function NewPovlasticeRow() As PovlasticeRow
            Return CType(Me.NewRow(), PovlasticeRow)
        End Function

        ''' <summary>
        ''' Like the DataSet's Clone, the copy's column fields must be read again by name, otherwise
        ''' its row properties would use columns that are not in the copy.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PovlasticeDataTable = CType(MyBase.Clone(), PovlasticeDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable.Clone creates the copy through this method, so the copy is a
        ''' PovlasticeDataTable and the cast in Clone holds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PovlasticeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnProcenat = MyBase.Columns("Procenat")
            Me.columnStopa = MyBase.Columns("Stopa")
        End Sub

        ''' <summary>
        ''' No defaults and no AllowDBNull limits are set, so every column of a new row starts as
        ''' DBNull until it is assigned.
        ''' </summary>
        Private Sub InitClass()
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnProcenat = New DataColumn("Procenat", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnProcenat)
            Me.columnStopa = New DataColumn("Stopa", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStopa)
        End Sub

        ''' <summary>
        ''' The base table calls this whenever it creates a row, which is what makes every row here
        ''' a PovlasticeRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PovlasticeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PovlasticeRow)
        End Function
    End Class

    Partial Public Class PovlasticeRow
        Inherits DataRow

        Private tablePovlastice As PovlasticeDataTable

        ''' <summary>
        ''' The table comes from the builder. Casting it once here spares each property a cast on
        ''' every access.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePovlastice = CType(Me.Table, PovlasticeDataTable)
        End Sub

        Public Property Sifra() As String
            Get
                ' A DBNull value makes CType throw InvalidCastException, which is rethrown as
                ' StrongTypingException naming the column. To read a column that may be empty,
                ' check IsNull(SifraColumn) first.
                Try
                    Return CType(Me(Me.tablePovlastice.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'Povlastice' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePovlastice.SifraColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tablePovlastice.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'Povlastice' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePovlastice.NazivColumn) = value
            End Set
        End Property

        Public Property Procenat() As Decimal
            Get
                Try
                    ' A DBNull Procenat cannot become a Decimal, so the getter throws instead of
                    ' returning 0.
                    Return CType(Me(Me.tablePovlastice.ProcenatColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Procenat' in table 'Povlastice' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablePovlastice.ProcenatColumn) = value
            End Set
        End Property

        Public Property Stopa() As Decimal
            Get
                Try
                    ' Same rule as Procenat: an unset Stopa throws instead of reading as zero.
                    Return CType(Me(Me.tablePovlastice.StopaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Stopa' in table 'Povlastice' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablePovlastice.StopaColumn) = value
            End Set
        End Property
    End Class
End Class
