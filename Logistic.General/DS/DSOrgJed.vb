Partial Public Class DSOrgJed
    Inherits DataSet

    ''' <summary>
    ''' Cached typed reference to the one table this DataSet holds. InitClass sets it for a new
    ''' instance and InitVars re-reads it after a clone, so the OrgJed property returns it without a
    ''' lookup by name.
    ''' </summary>
    Private tableOrgJed As OrgJedDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass so the table is added while the DataSet is in
    ''' initialization mode. The set leaves that mode already holding one table named "OrgJed".
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property OrgJed() As OrgJedDataTable
        Get
            Return Me.tableOrgJed
        End Get
    End Property

    ''' <summary>
    ''' The base clone copies the schema into a new DSOrgJed, and then the cached field must be
    ''' re-bound to the table that now sits in the clone's Tables. Without InitVars, the clone's
    ''' OrgJed property could return a table that is not part of the clone.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSOrgJed = CType(MyBase.Clone(), DSOrgJed)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Tables("OrgJed") gives Nothing when no table has that name, which is why the guard is
        ' needed. A table of that name that is not an OrgJedDataTable makes CType throw
        ' InvalidCastException.
        Me.tableOrgJed = CType(MyBase.Tables("OrgJed"), OrgJedDataTable)
        If Me.tableOrgJed IsNot Nothing Then Me.tableOrgJed.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSOrgJed"
        Me.tableOrgJed = New OrgJedDataTable()
        MyBase.Tables.Add(Me.tableOrgJed)
    End Sub

    Partial Public Class OrgJedDataTable
        Inherits TypedTableBase(Of OrgJedRow)

        ''' <summary>
        ''' Cached column objects, filled by InitClass for a new table and by InitVars after a
        ''' clone. The row properties read cells through them instead of looking columns up by name.
        ''' </summary>
        Private columnOrgJedID As DataColumn
        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn
        Private columnMesto As DataColumn
        Private columnOJNAPID As DataColumn
        Private columnIsCurrent As DataColumn

        ''' <summary>
        ''' TableName is set before InitClass so the table already carries the name "OrgJed" that
        ''' DSOrgJed.InitVars looks up in Tables.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "OrgJed"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property OrgJedIDColumn() As DataColumn
            Get
                Return Me.columnOrgJedID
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

        Public ReadOnly Property MestoColumn() As DataColumn
            Get
                Return Me.columnMesto
            End Get
        End Property

        Public ReadOnly Property OJNAPIDColumn() As DataColumn
            Get
                Return Me.columnOJNAPID
            End Get
        End Property

        Public ReadOnly Property IsCurrentColumn() As DataColumn
            Get
                Return Me.columnIsCurrent
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, so rows marked Deleted but not yet accepted are included,
        ''' while detached rows from NewOrgJedRow are not.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is zero-based, and one outside 0 to Count - 1 makes Rows throw
        ''' IndexOutOfRangeException. The cast holds because NewRowFromBuilder makes each row of
        ''' this table an OrgJedRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OrgJedRow
            Get
                Return CType(Me.Rows(index), OrgJedRow)
            End Get
        End Property

        ''' <summary>
        ''' The row should come from NewOrgJedRow on this table; a row that already belongs to
        ''' another table makes Rows.Add throw.
        ''' </summary>
        Public Sub AddOrgJedRow(ByVal row As OrgJedRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the result is an OrgJedRow. It stays detached
        ''' until passed to AddOrgJedRow, and its cells start as DBNull because no column sets a
        ''' default value.
        ''' </summary>
        Public Function NewOrgJedRow() As OrgJedRow
            Return CType(Me.NewRow(), OrgJedRow)
        End Function

        ''' <summary>
        ''' Same re-binding as DSOrgJed.Clone: the base clone builds the copy through
        ''' CreateInstance, then InitVars points the cached column fields at the copy's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OrgJedDataTable = CType(MyBase.Clone(), OrgJedDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Base DataTable cloning calls CreateInstance, which is how the copy becomes an
        ''' OrgJedDataTable rather than a plain DataTable; the cast in Clone depends on it.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New OrgJedDataTable()
        End Function

        Friend Sub InitVars()
            ' Columns(name) returns Nothing for a name the schema lacks, which would leave that
            ' field Nothing and make the matching row property fail.
            Me.columnOrgJedID = MyBase.Columns("OrgJedID")
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnMesto = MyBase.Columns("Mesto")
            Me.columnOJNAPID = MyBase.Columns("OJNAPID")
            Me.columnIsCurrent = MyBase.Columns("IsCurrent")
        End Sub

        Private Sub InitClass()
            ' Five String columns and one Boolean column are created, and AllowDBNull keeps its
            ' default, so any cell may hold DBNull. Element mapping writes each column as a child
            ' element when the set is serialized to XML.
            Me.columnOrgJedID = New DataColumn("OrgJedID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgJedID)
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnMesto = New DataColumn("Mesto", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMesto)
            Me.columnOJNAPID = New DataColumn("OJNAPID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOJNAPID)
            Me.columnIsCurrent = New DataColumn("IsCurrent", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIsCurrent)
        End Sub

        ''' <summary>
        ''' NewRow calls this override, and it is what gives every row of the table the typed
        ''' OrgJedRow class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OrgJedRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row class it uses, for example when it builds arrays of rows.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(OrgJedRow)
        End Function
    End Class

    Partial Public Class OrgJedRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table is cached at construction so each property reaches its column directly.
        ''' Rows are built only by NewRowFromBuilder, so Me.Table is already an OrgJedDataTable
        ''' here.
        ''' </summary>
        Private tableOrgJed As OrgJedDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrgJed = CType(Me.Table, OrgJedDataTable)
        End Sub

        Public Property OrgJedID() As String
            Get
                Try
                    ' A DBNull cell cannot be converted to String, so CType throws
                    ' InvalidCastException and the catch turns it into a StrongTypingException
                    ' naming the column. A new row read before OrgJedID is set fails this way.
                    Return CType(Me(Me.tableOrgJed.OrgJedIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrgJedID' in table 'OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOrgJed.OrgJedIDColumn) = value
            End Set
        End Property

        Public Property Sifra() As String
            Get
                Try
                    Return CType(Me(Me.tableOrgJed.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOrgJed.SifraColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tableOrgJed.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOrgJed.NazivColumn) = value
            End Set
        End Property

        Public Property Mesto() As String
            Get
                Try
                    Return CType(Me(Me.tableOrgJed.MestoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Mesto' in table 'OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOrgJed.MestoColumn) = value
            End Set
        End Property

        Public Property OJNAPID() As String
            Get
                Try
                    Return CType(Me(Me.tableOrgJed.OJNAPIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OJNAPID' in table 'OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableOrgJed.OJNAPIDColumn) = value
            End Set
        End Property

        Public Property IsCurrent() As Boolean
            Get
                Try
                    ' An unset IsCurrent does not read as False. Converting DBNull to Boolean
                    ' fails and a StrongTypingException is thrown, so an unset flag cannot be
                    ' mistaken for "not current".
                    Return CType(Me(Me.tableOrgJed.IsCurrentColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'IsCurrent' in table 'OrgJed' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableOrgJed.IsCurrentColumn) = value
            End Set
        End Property
    End Class
End Class
