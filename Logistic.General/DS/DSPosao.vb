Partial Public Class DSPosao
    Inherits DataSet

    ''' <summary>
    ''' Each table field is set once by InitClass in the constructor and re-pointed by InitVars
    ''' after cloning. The public properties return these fields directly and never look anything up
    ''' in Tables.
    ''' </summary>
    Private tablePosaoVrsta As PosaoVrstaDataTable
    Private tablePosaoPodvrsta As PosaoPodvrstaDataTable
    Private tablePosaoPostupak As PosaoPostupakDataTable

    ''' <summary>
    ''' A new DSPosao already holds three empty tables, PosaoVrsta, PosaoPodvrsta and PosaoPostupak,
    ''' so the three properties below never return Nothing on a fresh instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' InitClass runs between BeginInit and EndInit, so the tables and columns it adds are set
        ' up as one initialisation step of the DataSet.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than Tables("PosaoVrsta"). The field is only current as long
    ''' as InitVars has run after any step that replaces the tables, as Clone does.
    ''' </summary>
    Public ReadOnly Property PosaoVrsta() As PosaoVrstaDataTable
        Get
            Return Me.tablePosaoVrsta
        End Get
    End Property

    Public ReadOnly Property PosaoPodvrsta() As PosaoPodvrstaDataTable
        Get
            Return Me.tablePosaoPodvrsta
        End Get
    End Property

    Public ReadOnly Property PosaoPostupak() As PosaoPostupakDataTable
        Get
            Return Me.tablePosaoPostupak
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema but no rows into a new DSPosao, and the new set's private
    ''' fields may not point at the tables it actually holds. InitVars reads them again by name so
    ''' the clone's properties return its own tables.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPosao = CType(MyBase.Clone(), DSPosao)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks up each table by the exact name its DataTable constructor sets. If no table has that
    ''' name, the field becomes Nothing and that table's columns are not re-bound. If a table has
    ''' that name but another class, CType throws.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablePosaoVrsta = CType(MyBase.Tables("PosaoVrsta"), PosaoVrstaDataTable)
        ' Each table also re-binds its own column fields, because cloning the set copies the
        ' tables as well.
        If Me.tablePosaoVrsta IsNot Nothing Then Me.tablePosaoVrsta.InitVars()
        Me.tablePosaoPodvrsta = CType(MyBase.Tables("PosaoPodvrsta"), PosaoPodvrstaDataTable)
        If Me.tablePosaoPodvrsta IsNot Nothing Then Me.tablePosaoPodvrsta.InitVars()
        Me.tablePosaoPostupak = CType(MyBase.Tables("PosaoPostupak"), PosaoPostupakDataTable)
        If Me.tablePosaoPostupak IsNot Nothing Then Me.tablePosaoPostupak.InitVars()
    End Sub

    ''' <summary>
    ''' The order here sets each table's index in Tables: PosaoVrsta is 0, PosaoPodvrsta is 1 and
    ''' PosaoPostupak is 2. No relations or constraints are added between them, so matching
    ''' PosaoVrstaID and PodvrstaID values across tables is left to the callers.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSPosao"
        Me.tablePosaoVrsta = New PosaoVrstaDataTable()
        MyBase.Tables.Add(Me.tablePosaoVrsta)
        Me.tablePosaoPodvrsta = New PosaoPodvrstaDataTable()
        MyBase.Tables.Add(Me.tablePosaoPodvrsta)
        Me.tablePosaoPostupak = New PosaoPostupakDataTable()
        MyBase.Tables.Add(Me.tablePosaoPostupak)
    End Sub

    Partial Public Class PosaoVrstaDataTable
        Inherits TypedTableBase(Of PosaoVrstaRow)

        ''' <summary>
        ''' InitClass fills these column fields for a new table and InitVars fills them for a clone.
        ''' The typed row properties read and write through them.
        ''' </summary>
        Private columnPosaoVrstaID As DataColumn
        Private columnNaziv As DataColumn
        Private columnVrstaDokumentaID As DataColumn

        ''' <summary>
        ''' TableName is set before the columns are built and must stay "PosaoVrsta", since
        ''' DSPosao.InitVars finds this table by that name.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "PosaoVrsta"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property PosaoVrstaIDColumn() As DataColumn
            Get
                Return Me.columnPosaoVrstaID
            End Get
        End Property

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property VrstaDokumentaIDColumn() As DataColumn
            Get
                Return Me.columnVrstaDokumentaID
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted that stay there until changes
        ''' are accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the base row to the typed row. An index below 0, or equal to or greater than
        ''' Count, throws from Rows(index).
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PosaoVrstaRow
            Get
                Return CType(Me.Rows(index), PosaoVrstaRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must be detached and made by NewPosaoVrstaRow on this table, because Rows.Add
        ''' throws for a row that already belongs to a table. Duplicate PosaoVrstaID values are
        ''' accepted, since no key or unique constraint is declared.
        ''' </summary>
        Public Sub AddPosaoVrstaRow(ByVal row As PosaoVrstaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder below, which builds a PosaoVrstaRow, so this cast
        ''' succeeds. The new row is detached, and every column holds DBNull until it is set,
        ''' because no column here has a DefaultValue.
        ''' </summary>
        Public Function NewPosaoVrstaRow() As PosaoVrstaRow
            Return CType(Me.NewRow(), PosaoVrstaRow)
        End Function

        ''' <summary>
        ''' Follows the same pattern as DSPosao.Clone: the copied table has its column fields
        ''' re-bound by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PosaoVrstaDataTable = CType(MyBase.Clone(), PosaoVrstaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base DataTable calls this when it needs a fresh instance, as when cloning. Clones
        ''' are therefore PosaoVrstaDataTable, and the CType in Clone succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PosaoVrstaDataTable()
        End Function

        ''' <summary>
        ''' Column names must match those in InitClass. A missing name leaves its field Nothing, and
        ''' the row property that uses that field then fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnPosaoVrstaID = MyBase.Columns("PosaoVrstaID")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnVrstaDokumentaID = MyBase.Columns("VrstaDokumentaID")
        End Sub

        ''' <summary>
        ''' The order of adding sets each column's index in Columns: PosaoVrstaID is 0, Naziv is 1
        ''' and VrstaDokumentaID is 2. MappingType.Element writes each column as a child element
        ''' when the table is saved as XML.
        ''' </summary>
        Private Sub InitClass()
            Me.columnPosaoVrstaID = New DataColumn("PosaoVrstaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPosaoVrstaID)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnVrstaDokumentaID = New DataColumn("VrstaDokumentaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaDokumentaID)
        End Sub

        ''' <summary>
        ''' Ties NewRow to the typed row class. GetRowType below must name the same class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PosaoVrstaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PosaoVrstaRow)
        End Function
    End Class

    Partial Public Class PosaoVrstaRow
        Inherits DataRow

        ''' <summary>
        ''' Cached from Me.Table at construction so each property can reach the table's column
        ''' objects without a lookup by name.
        ''' </summary>
        Private tablePosaoVrsta As PosaoVrstaDataTable

        ''' <summary>
        ''' Friend, so outside code gets rows only through NewPosaoVrstaRow, which goes through
        ''' NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePosaoVrsta = CType(Me.Table, PosaoVrstaDataTable)
        End Sub

        ''' <summary>
        ''' Reading a DBNull cell makes the Integer CType throw InvalidCastException, which is
        ''' rethrown as StrongTypingException with the original as the inner exception. For example,
        ''' reading PosaoVrstaID on a fresh NewPosaoVrstaRow throws until a value is assigned.
        ''' </summary>
        Public Property PosaoVrstaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePosaoVrsta.PosaoVrstaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PosaoVrstaID' in table 'PosaoVrsta' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePosaoVrsta.PosaoVrstaIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same DBNull rule as PosaoVrstaID: the String conversion of DBNull throws, so
        ''' an unset Naziv is never read as Nothing.
        ''' </summary>
        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tablePosaoVrsta.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'PosaoVrsta' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePosaoVrsta.NazivColumn) = value
            End Set
        End Property

        Public Property VrstaDokumentaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePosaoVrsta.VrstaDokumentaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaDokumentaID' in table 'PosaoVrsta' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePosaoVrsta.VrstaDokumentaIDColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class PosaoPodvrstaDataTable
        Inherits TypedTableBase(Of PosaoPodvrstaRow)

        ''' <summary>
        ''' PosaoVrstaID here carries the same kind of value as the key of the PosaoVrsta table, but
        ''' nothing in this set ties the two together.
        ''' </summary>
        Private columnPodvrstaID As DataColumn
        Private columnPosaoVrstaID As DataColumn
        Private columnNaziv As DataColumn
        Private columnNazivID As DataColumn

        Public Sub New()
            MyBase.New()
            ' Must stay "PosaoPodvrsta" so that DSPosao.InitVars can find this table by name.
            Me.TableName = "PosaoPodvrsta"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property PodvrstaIDColumn() As DataColumn
            Get
                Return Me.columnPodvrstaID
            End Get
        End Property

        Public ReadOnly Property PosaoVrstaIDColumn() As DataColumn
            Get
                Return Me.columnPosaoVrstaID
            End Get
        End Property

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property NazivIDColumn() As DataColumn
            Get
                Return Me.columnNazivID
            End Get
        End Property

        ''' <summary>
        ''' Includes rows marked Deleted until changes are accepted, just like the other tables'
        ''' Count.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As PosaoPodvrstaRow
            Get
                Return CType(Me.Rows(index), PosaoPodvrstaRow)
            End Get
        End Property

        ''' <summary>
        ''' Has the same preconditions as AddPosaoVrstaRow: the row must be detached and made by
        ''' this table. Duplicate PodvrstaID values are accepted.
        ''' </summary>
        Public Sub AddPosaoPodvrstaRow(ByVal row As PosaoPodvrstaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder builds a PosaoPodvrstaRow. All four cells start
        ''' as DBNull.
        ''' </summary>
        Public Function NewPosaoPodvrstaRow() As PosaoPodvrstaRow
            Return CType(Me.NewRow(), PosaoPodvrstaRow)
        End Function

        ''' <summary>
        ''' Re-binds the column fields on the copy, which CreateInstance makes a
        ''' PosaoPodvrstaDataTable.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PosaoPodvrstaDataTable = CType(MyBase.Clone(), PosaoPodvrstaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New PosaoPodvrstaDataTable()
        End Function

        ''' <summary>
        ''' Re-binds the four column fields after cloning. The names must match InitClass exactly.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnPodvrstaID = MyBase.Columns("PodvrstaID")
            Me.columnPosaoVrstaID = MyBase.Columns("PosaoVrstaID")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnNazivID = MyBase.Columns("NazivID")
        End Sub

        ''' <summary>
        ''' The columns take indexes 0 to 3 in the order they are added.
        ''' </summary>
        Private Sub InitClass()
            Me.columnPodvrstaID = New DataColumn("PodvrstaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPodvrstaID)
            Me.columnPosaoVrstaID = New DataColumn("PosaoVrstaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPosaoVrstaID)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            ' NazivID is typed String, unlike the Integer ID columns, so its row property returns
            ' and accepts text.
            Me.columnNazivID = New DataColumn("NazivID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivID)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PosaoPodvrstaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PosaoPodvrstaRow)
        End Function
    End Class

    Partial Public Class PosaoPodvrstaRow
        Inherits DataRow

        Private tablePosaoPodvrsta As PosaoPodvrstaDataTable

        ''' <summary>
        ''' Friend: rows come only through NewPosaoPodvrstaRow and NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePosaoPodvrsta = CType(Me.Table, PosaoPodvrstaDataTable)
        End Sub

        ''' <summary>
        ''' Every getter in this row keeps one rule: DBNull in a cell becomes a
        ''' StrongTypingException. Nothing fills in defaults, so each property must be set before it
        ''' is read.
        ''' </summary>
        Public Property PodvrstaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePosaoPodvrsta.PodvrstaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PodvrstaID' in table 'PosaoPodvrsta' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePosaoPodvrsta.PodvrstaIDColumn) = value
            End Set
        End Property

        Public Property PosaoVrstaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePosaoPodvrsta.PosaoVrstaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PosaoVrstaID' in table 'PosaoPodvrsta' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePosaoPodvrsta.PosaoVrstaIDColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tablePosaoPodvrsta.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'PosaoPodvrsta' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePosaoPodvrsta.NazivColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns text, because NazivID is a String column in this table.
        ''' </summary>
        Public Property NazivID() As String
            Get
                Try
                    Return CType(Me(Me.tablePosaoPodvrsta.NazivIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivID' in table 'PosaoPodvrsta' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePosaoPodvrsta.NazivIDColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class PosaoPostupakDataTable
        Inherits TypedTableBase(Of PosaoPostupakRow)

        ''' <summary>
        ''' PodvrstaID and NazivID share their names with columns of PosaoPodvrsta, but nothing in
        ''' this set links them.
        ''' </summary>
        Private columnPostupakID As DataColumn
        Private columnPodvrstaID As DataColumn
        Private columnSifra As DataColumn
        Private columnPostupakNaziv As DataColumn
        Private columnNazivID As DataColumn

        Public Sub New()
            MyBase.New()
            ' Must stay "PosaoPostupak", the name DSPosao.InitVars looks up.
            Me.TableName = "PosaoPostupak"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property PostupakIDColumn() As DataColumn
            Get
                Return Me.columnPostupakID
            End Get
        End Property

        Public ReadOnly Property PodvrstaIDColumn() As DataColumn
            Get
                Return Me.columnPodvrstaID
            End Get
        End Property

        Public ReadOnly Property SifraColumn() As DataColumn
            Get
                Return Me.columnSifra
            End Get
        End Property

        Public ReadOnly Property PostupakNazivColumn() As DataColumn
            Get
                Return Me.columnPostupakNaziv
            End Get
        End Property

        Public ReadOnly Property NazivIDColumn() As DataColumn
            Get
                Return Me.columnNazivID
            End Get
        End Property

        ''' <summary>
        ''' Counts all entries in Rows, including rows marked Deleted that have not been accepted
        ''' yet.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As PosaoPostupakRow
            Get
                Return CType(Me.Rows(index), PosaoPostupakRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must be detached and come from NewPosaoPostupakRow. Since no constraint is
        ''' declared, rows may share a PostupakID or a Sifra.
        ''' </summary>
        Public Sub AddPosaoPostupakRow(ByVal row As PosaoPostupakRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NewRowFromBuilder makes this cast succeed. All five cells start as DBNull.
        ''' </summary>
        Public Function NewPosaoPostupakRow() As PosaoPostupakRow
            Return CType(Me.NewRow(), PosaoPostupakRow)
        End Function

        ''' <summary>
        ''' The copy's column fields are re-bound by name, as in the other tables.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PosaoPostupakDataTable = CType(MyBase.Clone(), PosaoPostupakDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New PosaoPostupakDataTable()
        End Function

        ''' <summary>
        ''' The names must match InitClass. A missing name leaves its field Nothing, and the
        ''' matching row property then fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnPostupakID = MyBase.Columns("PostupakID")
            Me.columnPodvrstaID = MyBase.Columns("PodvrstaID")
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnPostupakNaziv = MyBase.Columns("PostupakNaziv")
            Me.columnNazivID = MyBase.Columns("NazivID")
        End Sub

        ''' <summary>
        ''' The columns take indexes 0 to 4 in this order. Sifra, PostupakNaziv and NazivID are
        ''' String, and the two IDs are Integer.
        ''' </summary>
        Private Sub InitClass()
            Me.columnPostupakID = New DataColumn("PostupakID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostupakID)
            Me.columnPodvrstaID = New DataColumn("PodvrstaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPodvrstaID)
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnPostupakNaziv = New DataColumn("PostupakNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostupakNaziv)
            Me.columnNazivID = New DataColumn("NazivID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivID)
        End Sub

        ''' <summary>
        ''' Must build the same class that GetRowType names.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PosaoPostupakRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PosaoPostupakRow)
        End Function
    End Class

    Partial Public Class PosaoPostupakRow
        Inherits DataRow

        Private tablePosaoPostupak As PosaoPostupakDataTable

        ''' <summary>
        ''' Friend: rows come only from this table's NewPosaoPostupakRow.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePosaoPostupak = CType(Me.Table, PosaoPostupakDataTable)
        End Sub

        ''' <summary>
        ''' As in the other row classes, reading any column that is still DBNull throws
        ''' StrongTypingException. PostupakID, PodvrstaID, Sifra, PostupakNaziv and NazivID must all
        ''' be assigned before they are read.
        ''' </summary>
        Public Property PostupakID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePosaoPostupak.PostupakIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PostupakID' in table 'PosaoPostupak' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePosaoPostupak.PostupakIDColumn) = value
            End Set
        End Property

        Public Property PodvrstaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePosaoPostupak.PodvrstaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PodvrstaID' in table 'PosaoPostupak' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePosaoPostupak.PodvrstaIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Sifra is a String column, and reading it while unset throws instead of returning
        ''' Nothing.
        ''' </summary>
        Public Property Sifra() As String
            Get
                Try
                    Return CType(Me(Me.tablePosaoPostupak.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'PosaoPostupak' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePosaoPostupak.SifraColumn) = value
            End Set
        End Property

        Public Property PostupakNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tablePosaoPostupak.PostupakNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PostupakNaziv' in table 'PosaoPostupak' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePosaoPostupak.PostupakNazivColumn) = value
            End Set
        End Property

        Public Property NazivID() As String
            Get
                Try
                    Return CType(Me(Me.tablePosaoPostupak.NazivIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivID' in table 'PosaoPostupak' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePosaoPostupak.NazivIDColumn) = value
            End Set
        End Property
    End Class
End Class
