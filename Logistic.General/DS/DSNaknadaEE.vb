Partial Public Class DSNaknadaEE
    Inherits DataSet

    ''' <summary>
    ''' Holds the NaknadaEE table. It is set in InitClass on construction and in InitVars after a
    ''' clone.
    ''' </summary>
    Private tableNaknadaEE As NaknadaEEDataTable

    ''' <summary>
    ''' The table is created and added between BeginInit and EndInit, so the set finishes
    ''' initializing only once its schema is in place.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property NaknadaEE() As NaknadaEEDataTable
        Get
            Return Me.tableNaknadaEE
        End Get
    End Property

    ''' <summary>
    ''' The base clone creates a new DSNaknadaEE that has the schema but no rows. InitVars then
    ''' binds the cached table and column fields to the copies in the clone, not to the original's.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSNaknadaEE = CType(MyBase.Clone(), DSNaknadaEE)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Finds the table by the name "NaknadaEE". A missing table leaves the field Nothing and skips
    ''' the column refresh, while a table of that name of another type makes the cast throw.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableNaknadaEE = CType(MyBase.Tables("NaknadaEE"), NaknadaEEDataTable)
        If Me.tableNaknadaEE IsNot Nothing Then Me.tableNaknadaEE.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSNaknadaEE"
        Me.tableNaknadaEE = New NaknadaEEDataTable()
        MyBase.Tables.Add(Me.tableNaknadaEE)
    End Sub

    Partial Public Class NaknadaEEDataTable
        Inherits TypedTableBase(Of NaknadaEERow)

        ''' <summary>
        ''' InitClass sets these three column fields and InitVars re-reads them, and the
        ''' NaknadaEERow properties use them for every read and write.
        ''' </summary>
        Private columnTarifniBroj As DataColumn
        Private columnIznos As DataColumn
        Private columnJM As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "NaknadaEE"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TarifniBrojColumn() As DataColumn
            Get
                Return Me.columnTarifniBroj
            End Get
        End Property

        Public ReadOnly Property IznosColumn() As DataColumn
            Get
                Return Me.columnIznos
            End Get
        End Property

        Public ReadOnly Property JMColumn() As DataColumn
            Get
                Return Me.columnJM
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes rows that are deleted but not yet accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Takes a zero-based index, and an out-of-range index throws from Rows. The cast holds
        ''' because rows are only built by NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As NaknadaEERow
            Get
                Return CType(Me.Rows(index), NaknadaEERow)
            End Get
        End Property

        ''' <summary>
        ''' The row must be a detached row from NewNaknadaEERow of this table. Adding it twice, or
        ''' adding another table's row, throws ArgumentException.
        ''' </summary>
        Public Sub AddNaknadaEERow(ByVal row As NaknadaEERow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Returns a NaknadaEERow with TarifniBroj, Iznos and JM all DBNull, and it is not in Rows
        ''' until AddNaknadaEERow.
        ''' </summary>
        Public Function NewNaknadaEERow() As NaknadaEERow
            Return CType(Me.NewRow(), NaknadaEERow)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As NaknadaEEDataTable = CType(MyBase.Clone(), NaknadaEEDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Base Clone and Copy build their new table through this method, so the cast in Clone
        ''' succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New NaknadaEEDataTable()
        End Function

        ''' <summary>
        ''' A name that is not in Columns returns Nothing, leaving that field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnIznos = MyBase.Columns("Iznos")
            Me.columnJM = MyBase.Columns("JM")
        End Sub

        ''' <summary>
        ''' The add order fixes the ordinals as TarifniBroj 0, Iznos 1 and JM 2. No column has an
        ''' expression, and each allows DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NaknadaEERow(builder)
        End Function

        ''' <summary>
        ''' This and NewRowFromBuilder make the base table create and report NaknadaEERow, which
        ''' every cast to NaknadaEERow here relies on.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(NaknadaEERow)
        End Function
    End Class

    Partial Public Class NaknadaEERow
        Inherits DataRow

        ''' <summary>
        ''' The typed table is cached from Me.Table, which the base constructor has already set.
        ''' </summary>
        Private tableNaknadaEE As NaknadaEEDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableNaknadaEE = CType(Me.Table, NaknadaEEDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull value fails the String conversion with InvalidCastException, which is rethrown
        ''' as StrongTypingException naming the column.
        ''' </summary>
        Public Property TarifniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableNaknadaEE.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'NaknadaEE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNaknadaEE.TarifniBrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A stored Decimal such as 12.50 is returned as is, while DBNull is reported as
        ''' StrongTypingException, so Iznos must be set before it is read.
        ''' </summary>
        Public Property Iznos() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableNaknadaEE.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'NaknadaEE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNaknadaEE.IznosColumn) = value
            End Set
        End Property

        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tableNaknadaEE.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'NaknadaEE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNaknadaEE.JMColumn) = value
            End Set
        End Property
    End Class
End Class
