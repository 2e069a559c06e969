' Typed DataSet DSListaGresaka, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSListaGresaka
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the ListaGresaka table. InitClass sets it on construction and InitVars
    ''' after a clone, and the ListaGresaka property returns it directly.
    ''' </summary>
    Private tableListaGresaka As ListaGresakaDataTable

    ''' <summary>
    ''' InitClass runs between BeginInit and EndInit, so the set is marked as initializing while its
    ''' single table is created and added.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ListaGresaka() As ListaGresakaDataTable
        Get
            Return Me.tableListaGresaka
        End Get
    End Property

    ''' <summary>
    ''' The base clone copies the schema, including the expression on BrojGreske, into a new
    ''' DSListaGresaka without rows. InitVars must then point the cached fields at the clone's own
    ''' table and columns, or they would still refer to those of the original.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSListaGresaka = CType(MyBase.Clone(), DSListaGresaka)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Finds the table by the name "ListaGresaka". If the table is absent, the field becomes
    ''' Nothing and the column refresh is skipped. If a table of that name has another type, the
    ''' cast throws InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableListaGresaka = CType(MyBase.Tables("ListaGresaka"), ListaGresakaDataTable)
        If Me.tableListaGresaka IsNot Nothing Then Me.tableListaGresaka.InitVars()
    End Sub

    ''' <summary>
    ''' The table built here already carries all six columns, so the set's schema is complete when
    ''' this returns.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSListaGresaka"
        Me.tableListaGresaka = New ListaGresakaDataTable()
        MyBase.Tables.Add(Me.tableListaGresaka)
    End Sub

    Partial Public Class ListaGresakaDataTable
        Inherits TypedTableBase(Of ListaGresakaRow)

        ''' <summary>
        ''' These six column fields are set by InitClass and re-read by InitVars, and the
        ''' ListaGresakaRow properties reach the row values through them.
        ''' </summary>
        Private columnBrojNaimenovanja As DataColumn
        Private columnBrojRubrike As DataColumn
        Private columnSifraGreske As DataColumn
        Private columnBrojGreske As DataColumn
        Private columnOpisGreske As DataColumn
        Private columnTezinaGreske As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ListaGresaka"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BrojNaimenovanjaColumn() As DataColumn
            Get
                Return Me.columnBrojNaimenovanja
            End Get
        End Property

        Public ReadOnly Property BrojRubrikeColumn() As DataColumn
            Get
                Return Me.columnBrojRubrike
            End Get
        End Property

        Public ReadOnly Property SifraGreskeColumn() As DataColumn
            Get
                Return Me.columnSifraGreske
            End Get
        End Property

        Public ReadOnly Property BrojGreskeColumn() As DataColumn
            Get
                Return Me.columnBrojGreske
            End Get
        End Property

        Public ReadOnly Property OpisGreskeColumn() As DataColumn
            Get
                Return Me.columnOpisGreske
            End Get
        End Property

        Public ReadOnly Property TezinaGreskeColumn() As DataColumn
            Get
                Return Me.columnTezinaGreske
            End Get
        End Property

        ''' <summary>
        ''' Equals Rows.Count, so rows that are deleted but not yet accepted are still counted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Takes a zero-based index into Rows, and an index out of range throws from the row
        ''' collection. Every row is built by NewRowFromBuilder, so the cast to ListaGresakaRow
        ''' holds.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ListaGresakaRow
            Get
                Return CType(Me.Rows(index), ListaGresakaRow)
            End Get
        End Property

        ''' <summary>
        ''' Accepts only a detached row created by NewListaGresakaRow of this table. A row that is
        ''' already added, or that comes from another table, makes Rows.Add throw ArgumentException.
        ''' </summary>
        Public Sub AddListaGresakaRow(ByVal row As ListaGresakaRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            Dim cln As ListaGresakaDataTable = CType(MyBase.Clone(), ListaGresakaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Base Clone and Copy create their new table here, so the cast in Clone yields a
        ''' ListaGresakaDataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New ListaGresakaDataTable()
        End Function

        ''' <summary>
        ''' Name lookups in Columns return Nothing for a missing name, which would leave the
        ''' matching field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnBrojNaimenovanja = MyBase.Columns("BrojNaimenovanja")
            Me.columnBrojRubrike = MyBase.Columns("BrojRubrike")
            Me.columnSifraGreske = MyBase.Columns("SifraGreske")
            Me.columnBrojGreske = MyBase.Columns("BrojGreske")
            Me.columnOpisGreske = MyBase.Columns("OpisGreske")
            Me.columnTezinaGreske = MyBase.Columns("TezinaGreske")
        End Sub

        ''' <summary>
        ''' Adding the columns in this order gives ordinals 0 to 5 from BrojNaimenovanja to
        ''' TezinaGreske. Apart from BrojGreske, none has an expression, and all allow DBNull, so a
        ''' new row starts with every stored value DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me.columnBrojNaimenovanja = New DataColumn("BrojNaimenovanja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojNaimenovanja)
            Me.columnBrojRubrike = New DataColumn("BrojRubrike", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojRubrike)
            Me.columnSifraGreske = New DataColumn("SifraGreske", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraGreske)
            ' The third argument is an expression, so BrojGreske is computed from SifraGreske on
            ' each row and is read-only as an expression column. For example, SifraGreske "E12"
            ' shows BrojGreske "E12", and DBNull gives DBNull. SifraGreske is added first because
            ' an expression naming a column that is not yet in Columns fails when its column is
            ' added.
            Me.columnBrojGreske = New DataColumn("BrojGreske", GetType(String), "SifraGreske", MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojGreske)
            Me.columnOpisGreske = New DataColumn("OpisGreske", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOpisGreske)
            Me.columnTezinaGreske = New DataColumn("TezinaGreske", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTezinaGreske)
        End Sub

        ''' <summary>
        ''' The row comes from NewRowFromBuilder, so it is a ListaGresakaRow bound to this table but
        ''' detached until AddListaGresakaRow.
        ''' </summary>
        Public Function NewListaGresakaRow() As ListaGresakaRow
            Return CType(Me.NewRow(), ListaGresakaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ListaGresakaRow(builder)
        End Function

        ''' <summary>
        ''' GetRowType and NewRowFromBuilder together make the base table build and report
        ''' ListaGresakaRow, which the casts in Item and NewListaGresakaRow depend on.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ListaGresakaRow)
        End Function
    End Class

    Partial Public Class ListaGresakaRow
        Inherits DataRow

        ''' <summary>
        ''' The typed table is cached once, because Me.Table is already set by the base constructor.
        ''' </summary>
        Private tableListaGresaka As ListaGresakaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableListaGresaka = CType(Me.Table, ListaGresakaDataTable)
        End Sub

        ''' <summary>
        ''' A value that is still DBNull makes the String conversion throw InvalidCastException,
        ''' which is rethrown as StrongTypingException naming the column. Each getter of this row
        ''' behaves the same way.
        ''' </summary>
        Public Property BrojNaimenovanja() As String
            Get
                Try
                    Return CType(Me(Me.tableListaGresaka.BrojNaimenovanjaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojNaimenovanja' in table 'ListaGresaka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListaGresaka.BrojNaimenovanjaColumn) = value
            End Set
        End Property

        Public Property BrojRubrike() As String
            Get
                Try
                    Return CType(Me(Me.tableListaGresaka.BrojRubrikeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojRubrike' in table 'ListaGresaka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListaGresaka.BrojRubrikeColumn) = value
            End Set
        End Property

        Public Property SifraGreske() As String
            Get
                Try
                    Return CType(Me(Me.tableListaGresaka.SifraGreskeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraGreske' in table 'ListaGresaka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListaGresaka.SifraGreskeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The value read here is whatever the SifraGreske expression gives for this row, so it
        ''' changes whenever SifraGreske changes.
        ''' </summary>
        Public Property BrojGreske() As String
            Get
                Try
                    Return CType(Me(Me.tableListaGresaka.BrojGreskeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojGreske' in table 'ListaGresaka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListaGresaka.BrojGreskeColumn) = value
            End Set
        End Property

        Public Property OpisGreske() As String
            Get
                Try
                    Return CType(Me(Me.tableListaGresaka.OpisGreskeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OpisGreske' in table 'ListaGresaka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListaGresaka.OpisGreskeColumn) = value
            End Set
        End Property

        Public Property TezinaGreske() As String
            Get
                Try
                    Return CType(Me(Me.tableListaGresaka.TezinaGreskeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TezinaGreske' in table 'ListaGresaka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListaGresaka.TezinaGreskeColumn) = value
            End Set
        End Property
    End Class
End Class
