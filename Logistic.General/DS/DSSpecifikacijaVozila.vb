' Typed DataSet DSSpecifikacijaVozila, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSSpecifikacijaVozila
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the set's only table. InitClass fills it for a new set, and InitVars
    ''' fills it again after Clone, because the SpecifikacijaVozila property returns whatever this
    ''' field holds without searching Tables.
    ''' </summary>
    Private tableSpecifikacijaVozila As SpecifikacijaVozilaDataTable

    ''' <summary>
    ''' The schema is built inside the constructor, between BeginInit and EndInit. A new instance
    ''' therefore already holds the SpecifikacijaVozila table with its five columns and no rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SpecifikacijaVozila() As SpecifikacijaVozilaDataTable
        Get
            Return Me.tableSpecifikacijaVozila
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema but no rows into a new instance of this class. InitVars
    ''' then points the cached field at the table the copy actually holds, so the clone's typed
    ''' property does not return a table outside its own Tables collection.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSSpecifikacijaVozila = CType(MyBase.Clone(), DSSpecifikacijaVozila)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup uses the table name string, so it must match the name set in the table
        ' constructor. A missing name makes CType give Nothing, and the If below then skips
        ' binding the columns instead of failing.
        Me.tableSpecifikacijaVozila = CType(MyBase.Tables("SpecifikacijaVozila"), SpecifikacijaVozilaDataTable)
        If Me.tableSpecifikacijaVozila IsNot Nothing Then Me.tableSpecifikacijaVozila.InitVars()
    End Sub

    ''' <summary>
    ''' Called only from the constructor. The name is set and the single table is added; no
    ''' relations or constraints are created here.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSSpecifikacijaVozila"
        Me.tableSpecifikacijaVozila = New SpecifikacijaVozilaDataTable()
        MyBase.Tables.Add(Me.tableSpecifikacijaVozila)
    End Sub

    Partial Public Class SpecifikacijaVozilaDataTable
        Inherits TypedTableBase(Of SpecifikacijaVozilaRow)

        ''' <summary>
        ''' Each column field is bound on two paths: InitClass creates it for a new table, and
        ''' InitVars looks it up by name for a clone. Both paths must use the same column name
        ''' strings.
        ''' </summary>
        Private columnRedniBroj As DataColumn
        Private columnBrojDeklaracije As DataColumn
        Private columnRegBroj As DataColumn
        Private columnRegBrojPrikolice As DataColumn
        Private columnZemlja As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "SpecifikacijaVozila"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property BrojDeklaracijeColumn() As DataColumn
            Get
                Return Me.columnBrojDeklaracije
            End Get
        End Property

        Public ReadOnly Property RegBrojColumn() As DataColumn
            Get
                Return Me.columnRegBroj
            End Get
        End Property

        Public ReadOnly Property RegBrojPrikoliceColumn() As DataColumn
            Get
                Return Me.columnRegBrojPrikolice
            End Get
        End Property

        Public ReadOnly Property ZemljaColumn() As DataColumn
            Get
                Return Me.columnZemlja
            End Get
        End Property

        ''' <summary>
        ''' Returns the live count of Rows. Rows marked Deleted are still counted until
        ''' AcceptChanges removes them.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is a position in Rows, not RedniBroj. For example, Item(0) is the first row
        ''' added, and an index equal to Count throws from the Rows indexer.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As SpecifikacijaVozilaRow
            Get
                Return CType(Me.Rows(index), SpecifikacijaVozilaRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must come from NewSpecifikacijaVozilaRow on this same table and still be
        ''' detached. Rows.Add rejects a row that already belongs to a table, including a second add
        ''' of the same row.
        ''' </summary>
        Public Sub AddSpecifikacijaVozilaRow(ByVal row As SpecifikacijaVozilaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Same rebinding as the set-level Clone. The base builds the copy through CreateInstance
        ''' and copies the columns, then InitVars re-reads the five column fields by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As SpecifikacijaVozilaDataTable = CType(MyBase.Clone(), SpecifikacijaVozilaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Needed so that base Clone and Copy create a SpecifikacijaVozilaDataTable rather than a
        ''' plain DataTable. Otherwise the CType in Clone would fail.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New SpecifikacijaVozilaDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnBrojDeklaracije = MyBase.Columns("BrojDeklaracije")
            Me.columnRegBroj = MyBase.Columns("RegBroj")
            Me.columnRegBrojPrikolice = MyBase.Columns("RegBrojPrikolice")
            Me.columnZemlja = MyBase.Columns("Zemlja")
        End Sub

        Private Sub InitClass()
            ' The add order fixes the ordinals: RedniBroj 0, BrojDeklaracije 1, RegBroj 2,
            ' RegBrojPrikolice 3, Zemlja 4, which is also the ItemArray order. No key or unique
            ' constraint is set, so two rows with the same RedniBroj are both accepted.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnBrojDeklaracije = New DataColumn("BrojDeklaracije", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDeklaracije)
            Me.columnRegBroj = New DataColumn("RegBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRegBroj)
            Me.columnRegBrojPrikolice = New DataColumn("RegBrojPrikolice", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRegBrojPrikolice)
            Me.columnZemlja = New DataColumn("Zemlja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZemlja)
            ' Only these three String columns get an empty-string default. A fresh row reads ""
            ' from them, while RedniBroj and BrojDeklaracije stay DBNull until assigned, and their
            ' getters throw until then.
            Me.columnRegBroj.DefaultValue = ""
            Me.columnRegBrojPrikolice.DefaultValue = ""
            Me.columnZemlja.DefaultValue = ""
        End Sub

        ''' <summary>
        ''' NewRow applies the column defaults and builds the row through NewRowFromBuilder, so this
        ''' cast holds. The row stays detached until AddSpecifikacijaVozilaRow is called.
        ''' </summary>
        Public Function NewSpecifikacijaVozilaRow() As SpecifikacijaVozilaRow
            Return CType(Me.NewRow(), SpecifikacijaVozilaRow)
        End Function

        ''' <summary>
        ''' Makes every row this table creates a SpecifikacijaVozilaRow. GetRowType below must name
        ''' the same type.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SpecifikacijaVozilaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SpecifikacijaVozilaRow)
        End Function
    End Class

    Partial Public Class SpecifikacijaVozilaRow
        Inherits DataRow

        Private tableSpecifikacijaVozila As SpecifikacijaVozilaDataTable

        ''' <summary>
        ''' Friend, so only the table's row builder creates rows. The owning table is cached once,
        ''' so each property reaches its DataColumn without a name lookup.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSpecifikacijaVozila = CType(Me.Table, SpecifikacijaVozilaDataTable)
        End Sub

        ''' <summary>
        ''' Converting DBNull to Integer raises InvalidCastException, which is rewrapped as
        ''' StrongTypingException with the original kept as the inner exception. The setter takes an
        ''' Integer, so it can never store DBNull.
        ''' </summary>
        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaVozila.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'SpecifikacijaVozila' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSpecifikacijaVozila.RedniBrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This column has no default, and converting DBNull to String also raises
        ''' InvalidCastException. An unassigned BrojDeklaracije therefore throws instead of
        ''' returning Nothing or "".
        ''' </summary>
        Public Property BrojDeklaracije() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaVozila.BrojDeklaracijeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDeklaracije' in table 'SpecifikacijaVozila' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaVozila.BrojDeklaracijeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' On a row from NewSpecifikacijaVozilaRow this reads "" because of the default set in
        ''' InitClass. A DBNull written later through the row indexer, or loaded from a source,
        ''' still throws.
        ''' </summary>
        Public Property RegBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaVozila.RegBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RegBroj' in table 'SpecifikacijaVozila' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaVozila.RegBrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 3, with the same empty-string default as RegBroj. Assigning it on an attached
        ''' row raises the column-change events and marks an unchanged row as Modified.
        ''' </summary>
        Public Property RegBrojPrikolice() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaVozila.RegBrojPrikoliceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RegBrojPrikolice' in table 'SpecifikacijaVozila' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaVozila.RegBrojPrikoliceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Last column, ordinal 4, with the same empty-string default and DBNull rule as the two
        ''' before it.
        ''' </summary>
        Public Property Zemlja() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaVozila.ZemljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Zemlja' in table 'SpecifikacijaVozila' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaVozila.ZemljaColumn) = value
            End Set
        End Property
    End Class
End Class
