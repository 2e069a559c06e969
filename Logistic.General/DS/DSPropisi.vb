' Typed DataSet DSPropisi, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSPropisi
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the "Propisi" table. InitClass creates it and InitVars looks it up again
    ''' by name, so it stays tied to that name in Tables.
    ''' </summary>
    Private tablePropisi As PropisiDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so adding the table happens during initialisation
    ''' of this DataSet.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Hands back the cached field. It only follows changes made to Tables after InitVars has run
    ''' again.
    ''' </summary>
    Public ReadOnly Property Propisi() As PropisiDataTable
        Get
            Return Me.tablePropisi
        End Get
    End Property

    ''' <summary>
    ''' The base Clone builds a new DSPropisi with the same schema. Without InitVars, the copy's
    ''' Propisi property would not point at the table inside the copy.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPropisi = CType(MyBase.Clone(), DSPropisi)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' If the lookup finds no "Propisi" table, the field becomes Nothing and the next line
        ' leaves the columns unbound.
        Me.tablePropisi = CType(MyBase.Tables("Propisi"), PropisiDataTable)
        ' Rebinding the columns matters because every PropisiRow property indexes through these
        ' column fields.
        If Me.tablePropisi IsNot Nothing Then Me.tablePropisi.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPropisi"
        Me.tablePropisi = New PropisiDataTable()
        MyBase.Tables.Add(Me.tablePropisi)
    End Sub

    Partial Public Class PropisiDataTable
        Inherits TypedTableBase(Of PropisiRow)

        ''' <summary>
        ''' Seven column fields, one per column that InitClass adds. Each row property reads and
        ''' writes through one of them.
        ''' </summary>
        Private columnPropisID As DataColumn
        Private columnNazivPropisa As DataColumn
        Private columnVrstaPropisaID As DataColumn
        Private columnDatumOD As DataColumn
        Private columnDatumDO As DataColumn
        Private columnDatumIzmene As DataColumn
        Private columnTipPropisa As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Propisi"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property PropisIDColumn() As DataColumn
            Get
                Return Me.columnPropisID
            End Get
        End Property

        Public ReadOnly Property NazivPropisaColumn() As DataColumn
            Get
                Return Me.columnNazivPropisa
            End Get
        End Property

        Public ReadOnly Property VrstaPropisaIDColumn() As DataColumn
            Get
                Return Me.columnVrstaPropisaID
            End Get
        End Property

        Public ReadOnly Property DatumODColumn() As DataColumn
            Get
                Return Me.columnDatumOD
            End Get
        End Property

        Public ReadOnly Property DatumDOColumn() As DataColumn
            Get
                Return Me.columnDatumDO
            End Get
        End Property

        Public ReadOnly Property DatumIzmeneColumn() As DataColumn
            Get
                Return Me.columnDatumIzmene
            End Get
        End Property

        Public ReadOnly Property TipPropisaColumn() As DataColumn
            Get
                Return Me.columnTipPropisa
            End Get
        End Property

        ''' <summary>
        ''' Counts every row in Rows, including rows marked Deleted that have not yet been accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' An index outside 0 to Count - 1 makes Rows(index) throw IndexOutOfRangeException. The
        ''' cast relies on NewRowFromBuilder producing PropisiRow objects.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PropisiRow
            Get
                Return CType(Me.Rows(index), PropisiRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must come from NewPropisiRow of this table and not already be in a table, or
        ''' Rows.Add throws.
        ''' </summary>
        Public Sub AddPropisiRow(ByVal row As PropisiRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' After the base copy, InitVars reads the columns by name from the copy itself, so the
        ''' copy's rows do not index through this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PropisiDataTable = CType(MyBase.Clone(), PropisiDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable.Clone calls this to make the empty copy, which is why the copy can be cast
        ''' back to PropisiDataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PropisiDataTable()
        End Function

        ''' <summary>
        ''' The names here must match those in InitClass exactly. If a column is renamed in only one
        ''' place, its field ends up Nothing after a clone and the matching row property fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnPropisID = MyBase.Columns("PropisID")
            Me.columnNazivPropisa = MyBase.Columns("NazivPropisa")
            Me.columnVrstaPropisaID = MyBase.Columns("VrstaPropisaID")
            Me.columnDatumOD = MyBase.Columns("DatumOD")
            Me.columnDatumDO = MyBase.Columns("DatumDO")
            Me.columnDatumIzmene = MyBase.Columns("DatumIzmene")
            Me.columnTipPropisa = MyBase.Columns("TipPropisa")
        End Sub

        ''' <summary>
        ''' Sets no defaults and leaves AllowDBNull at its default, so all seven columns of a fresh
        ''' row are DBNull and each getter throws until its column is set.
        ''' </summary>
        Private Sub InitClass()
            Me.columnPropisID = New DataColumn("PropisID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPropisID)
            Me.columnNazivPropisa = New DataColumn("NazivPropisa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivPropisa)
            Me.columnVrstaPropisaID = New DataColumn("VrstaPropisaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaPropisaID)
            ' The three date columns hold full DateTime values, time part included. Nothing in
            ' this table checks how DatumOD and DatumDO relate to each other.
            Me.columnDatumOD = New DataColumn("DatumOD", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumOD)
            Me.columnDatumDO = New DataColumn("DatumDO", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumDO)
            Me.columnDatumIzmene = New DataColumn("DatumIzmene", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumIzmene)
            Me.columnTipPropisa = New DataColumn("TipPropisa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipPropisa)
        End Sub

        ''' <summary>
        ''' The new row comes out of NewRowFromBuilder and stays detached until AddPropisiRow.
        ''' </summary>
        Public Function NewPropisiRow() As PropisiRow
            Return CType(Me.NewRow(), PropisiRow)
        End Function

        ''' <summary>
        ''' Invoked by the base table for every row it creates, including NewRow, so all rows here
        ''' are PropisiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PropisiRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row type to use when it needs typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(PropisiRow)
        End Function
    End Class

    Partial Public Class PropisiRow
        Inherits DataRow

        Private tablePropisi As PropisiDataTable

        ''' <summary>
        ''' The owning table is taken from the builder and cast once, so later property calls can
        ''' reach the column fields directly.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePropisi = CType(Me.Table, PropisiDataTable)
        End Sub

        Public Property PropisID() As Integer
            Get
                Try
                    ' An unset PropisID is DBNull, and CType to Integer then throws
                    ' InvalidCastException. That exception is wrapped in StrongTypingException
                    ' with the column named, so the getter never silently returns 0.
                    Return CType(Me(Me.tablePropisi.PropisIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PropisID' in table 'Propisi' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePropisi.PropisIDColumn) = value
            End Set
        End Property

        Public Property NazivPropisa() As String
            Get
                Try
                    ' An empty string is a real value and comes back as is. Only DBNull causes the
                    ' exception.
                    Return CType(Me(Me.tablePropisi.NazivPropisaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivPropisa' in table 'Propisi' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePropisi.NazivPropisaColumn) = value
            End Set
        End Property

        Public Property VrstaPropisaID() As Integer
            Get
                Try
                    ' VrstaPropisaID follows the same rule: use IsNull(VrstaPropisaIDColumn) to
                    ' test for a missing value before reading.
                    Return CType(Me(Me.tablePropisi.VrstaPropisaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaPropisaID' in table 'Propisi' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePropisi.VrstaPropisaIDColumn) = value
            End Set
        End Property

        Public Property DatumOD() As Date
            Get
                Try
                    ' A DBNull DatumOD throws instead of yielding Date.MinValue, so check
                    ' IsNull(DatumODColumn) when a date may be absent.
                    Return CType(Me(Me.tablePropisi.DatumODColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumOD' in table 'Propisi' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePropisi.DatumODColumn) = value
            End Set
        End Property

        Public Property DatumDO() As Date
            Get
                Try
                    ' Same DBNull rule as DatumOD applies to DatumDO.
                    Return CType(Me(Me.tablePropisi.DatumDOColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumDO' in table 'Propisi' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePropisi.DatumDOColumn) = value
            End Set
        End Property

        Public Property DatumIzmene() As Date
            Get
                Try
                    ' DatumIzmene has no default either, so a new row throws here until a date is
                    ' assigned.
                    Return CType(Me(Me.tablePropisi.DatumIzmeneColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumIzmene' in table 'Propisi' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePropisi.DatumIzmeneColumn) = value
            End Set
        End Property

        Public Property TipPropisa() As String
            Get
                Try
                    ' TipPropisa is a plain String column. Its setter stores whatever text is
                    ' given, with no check against a list of types.
                    Return CType(Me(Me.tablePropisi.TipPropisaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipPropisa' in table 'Propisi' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePropisi.TipPropisaColumn) = value
            End Set
        End Property
    End Class
End Class
