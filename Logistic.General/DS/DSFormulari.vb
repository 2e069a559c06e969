' Typed DataSet DSFormulari, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSFormulari
    Inherits DataSet

    ''' <summary>
    ''' The single table of the set, returned by Formulari and re-read by InitVars after Clone.
    ''' </summary>
    Private tableFormulari As FormulariDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        ' InitClass creates a FormulariDataTable, whose own constructor has already built both
        ' columns, and adds it to Tables while initialization is still open.
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Formulari() As FormulariDataTable
        Get
            Return Me.tableFormulari
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The clone gets the schema but no rows; InitVars then makes Formulari return the copied
        ' table rather than the one its constructor made.
        Dim cln As DSFormulari = CType(MyBase.Clone(), DSFormulari)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' This is Nothing when no table is named "Formulari", and in that case the column binding
        ' is skipped.
        Me.tableFormulari = CType(MyBase.Tables("Formulari"), FormulariDataTable)
        If Me.tableFormulari IsNot Nothing Then Me.tableFormulari.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSFormulari"
        Me.tableFormulari = New FormulariDataTable()
        MyBase.Tables.Add(Me.tableFormulari)
    End Sub

    Partial Public Class FormulariDataTable
        Inherits TypedTableBase(Of FormulariRow)

        Private columnFormularID As DataColumn
        Private columnNazivFormulara As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Formulari"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property FormularIDColumn() As DataColumn
            Get
                Return Me.columnFormularID
            End Get
        End Property

        Public ReadOnly Property NazivFormularaColumn() As DataColumn
            Get
                Return Me.columnNazivFormulara
            End Get
        End Property

        ''' <summary>
        ''' Includes rows marked Deleted until AcceptChanges; Item accepts indexes 0 to Count - 1.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FormulariRow
            Get
                Return CType(Me.Rows(index), FormulariRow)
            End Get
        End Property

        ''' <summary>
        ''' Only rows made by NewFormulariRow on this table can be added, and each only once;
        ''' Rows.Add throws otherwise.
        ''' </summary>
        Public Sub AddFormulariRow(ByVal row As FormulariRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The clone's columns are copies, so the cached fields are re-read by name, or
            ' FormulariRow would look up columns the clone does not hold.
            Dim cln As FormulariDataTable = CType(MyBase.Clone(), FormulariDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New FormulariDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnFormularID = MyBase.Columns("FormularID")
            Me.columnNazivFormulara = MyBase.Columns("NazivFormulara")
        End Sub

        Private Sub InitClass()
            ' FormularID is Integer and NazivFormulara is String, both without defaults, so a new
            ' row holds DBNull in both until they are assigned.
            Me.columnFormularID = New DataColumn("FormularID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnFormularID)
            Me.columnNazivFormulara = New DataColumn("NazivFormulara", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivFormulara)
        End Sub

        ''' <summary>
        ''' Returns a detached row, which Count does not include until AddFormulariRow adds it.
        ''' </summary>
        Public Function NewFormulariRow() As FormulariRow
            Return CType(Me.NewRow(), FormulariRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FormulariRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(FormulariRow)
        End Function
    End Class

    Partial Public Class FormulariRow
        Inherits DataRow

        Private tableFormulari As FormulariDataTable

        ''' <summary>
        ''' Caches the typed table so the properties can reach its column fields.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFormulari = CType(Me.Table, FormulariDataTable)
        End Sub

        Public Property FormularID() As Integer
            Get
                Try
                    ' Casting DBNull to Integer throws InvalidCastException, which is turned here
                    ' into StrongTypingException; for example, a row from NewFormulariRow with
                    ' only NazivFormulara set throws on FormularID.
                    Return CType(Me(Me.tableFormulari.FormularIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FormularID' in table 'Formulari' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFormulari.FormularIDColumn) = value
            End Set
        End Property

        Public Property NazivFormulara() As String
            Get
                Try
                    ' The same DBNull rule applies to the name; IsNull(NazivFormularaColumn) tests
                    ' it without an exception.
                    Return CType(Me(Me.tableFormulari.NazivFormularaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivFormulara' in table 'Formulari' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFormulari.NazivFormularaColumn) = value
            End Set
        End Property
    End Class
End Class
