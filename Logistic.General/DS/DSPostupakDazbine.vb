' Typed DataSet DSPostupakDazbine, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSPostupakDazbine
    Inherits DataSet

    ''' <summary>
    ''' InitClass sets this at construction and InitVars re-points it after Clone. The
    ''' PostupakDazbine property returns it directly.
    ''' </summary>
    Private tablePostupakDazbine As PostupakDazbineDataTable

    ''' <summary>
    ''' A new instance already holds one empty PostupakDazbine table, so the property below is never
    ''' Nothing on a fresh set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property PostupakDazbine() As PostupakDazbineDataTable
        Get
            Return Me.tablePostupakDazbine
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema but not the rows into a new DSPostupakDazbine. InitVars
    ''' then re-binds the table field by name so that it points at the clone's own table.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPostupakDazbine = CType(MyBase.Clone(), DSPostupakDazbine)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' If no table is named PostupakDazbine, the field becomes Nothing and no columns are re-bound.
    ''' If a table has that name but another class, CType throws.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablePostupakDazbine = CType(MyBase.Tables("PostupakDazbine"), PostupakDazbineDataTable)
        If Me.tablePostupakDazbine IsNot Nothing Then Me.tablePostupakDazbine.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPostupakDazbine"
        Me.tablePostupakDazbine = New PostupakDazbineDataTable()
        MyBase.Tables.Add(Me.tablePostupakDazbine)
    End Sub

    Partial Public Class PostupakDazbineDataTable
        Inherits TypedTableBase(Of PostupakDazbineRow)

        ''' <summary>
        ''' Six columns hold Boolean flags, PostupakID is Integer, SifraDazbine and NazivDazbine are
        ''' String, and IznosDazbina is Decimal. All columns except PostupakID and SifraDazbine get
        ''' a DefaultValue in InitClass.
        ''' </summary>
        Private columnPostupakID As DataColumn
        Private columnSifraDazbine As DataColumn
        Private columnNazivDazbine As DataColumn
        Private columnObracunavaSe As DataColumn
        Private columnVrsta As DataColumn
        Private columnOsnovica As DataColumn
        Private columnStopa As DataColumn
        Private columnIznos As DataColumn
        Private columnSamoPrvoNaim As DataColumn
        Private columnIznosDazbina As DataColumn

        Public Sub New()
            MyBase.New()
            ' Must stay "PostupakDazbine", the name DSPostupakDazbine.InitVars looks up.
            Me.TableName = "PostupakDazbine"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property PostupakIDColumn() As DataColumn
            Get
                Return Me.columnPostupakID
            End Get
        End Property

        Public ReadOnly Property SifraDazbineColumn() As DataColumn
            Get
                Return Me.columnSifraDazbine
            End Get
        End Property

        Public ReadOnly Property NazivDazbineColumn() As DataColumn
            Get
                Return Me.columnNazivDazbine
            End Get
        End Property

        Public ReadOnly Property ObracunavaSeColumn() As DataColumn
            Get
                Return Me.columnObracunavaSe
            End Get
        End Property

        Public ReadOnly Property VrstaColumn() As DataColumn
            Get
                Return Me.columnVrsta
            End Get
        End Property

        Public ReadOnly Property OsnovicaColumn() As DataColumn
            Get
                Return Me.columnOsnovica
            End Get
        End Property

        Public ReadOnly Property StopaColumn() As DataColumn
            Get
                Return Me.columnStopa
            End Get
        End Property

        Public ReadOnly Property IznosColumn() As DataColumn
            Get
                Return Me.columnIznos
            End Get
        End Property

        Public ReadOnly Property SamoPrvoNaimColumn() As DataColumn
            Get
                Return Me.columnSamoPrvoNaim
            End Get
        End Property

        Public ReadOnly Property IznosDazbinaColumn() As DataColumn
            Get
                Return Me.columnIznosDazbina
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted until changes are accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' An index below 0, or equal to or greater than Count, throws from Rows(index).
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PostupakDazbineRow
            Get
                Return CType(Me.Rows(index), PostupakDazbineRow)
            End Get
        End Property

        ''' <summary>
        ''' Takes a detached row made by NewPostupakDazbineRow. No key or unique constraint is
        ''' declared, so several rows may share the same PostupakID and SifraDazbine pair.
        ''' </summary>
        Public Sub AddPostupakDazbineRow(ByVal row As PostupakDazbineRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Re-binds the column fields on the copy. CreateInstance makes the copy a
        ''' PostupakDazbineDataTable, so the CType holds.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PostupakDazbineDataTable = CType(MyBase.Clone(), PostupakDazbineDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base DataTable calls this for a fresh instance when cloning, which keeps clones of
        ''' the typed class.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PostupakDazbineDataTable()
        End Function

        ''' <summary>
        ''' The names must match InitClass exactly. A missing name leaves its field Nothing, and the
        ''' row property that uses that field then fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnPostupakID = MyBase.Columns("PostupakID")
            Me.columnSifraDazbine = MyBase.Columns("SifraDazbine")
            Me.columnNazivDazbine = MyBase.Columns("NazivDazbine")
            Me.columnObracunavaSe = MyBase.Columns("ObracunavaSe")
            Me.columnVrsta = MyBase.Columns("Vrsta")
            Me.columnOsnovica = MyBase.Columns("Osnovica")
            Me.columnStopa = MyBase.Columns("Stopa")
            Me.columnIznos = MyBase.Columns("Iznos")
            Me.columnSamoPrvoNaim = MyBase.Columns("SamoPrvoNaim")
            Me.columnIznosDazbina = MyBase.Columns("IznosDazbina")
        End Sub

        ''' <summary>
        ''' Columns are added from PostupakID through IznosDazbina. That is also their index order
        ''' in Columns and their element order when written as XML.
        ''' </summary>
        Private Sub InitClass()
            Me.columnPostupakID = New DataColumn("PostupakID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostupakID)
            Me.columnSifraDazbine = New DataColumn("SifraDazbine", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraDazbine)
            Me.columnNazivDazbine = New DataColumn("NazivDazbine", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivDazbine)
            Me.columnObracunavaSe = New DataColumn("ObracunavaSe", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnObracunavaSe)
            Me.columnVrsta = New DataColumn("Vrsta", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrsta)
            Me.columnOsnovica = New DataColumn("Osnovica", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOsnovica)
            Me.columnStopa = New DataColumn("Stopa", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStopa)
            Me.columnIznos = New DataColumn("Iznos", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
            Me.columnSamoPrvoNaim = New DataColumn("SamoPrvoNaim", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSamoPrvoNaim)
            Me.columnIznosDazbina = New DataColumn("IznosDazbina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznosDazbina)
            ' The defaults are set after all columns exist, and they fill rows that NewRow creates
            ' afterwards. A fresh row therefore reads NazivDazbine as empty, each flag as False
            ' and IznosDazbina as 0. PostupakID and SifraDazbine stay DBNull, and their getters
            ' throw until those columns are assigned.
            Me.columnNazivDazbine.DefaultValue = ""
            Me.columnObracunavaSe.DefaultValue = False
            Me.columnVrsta.DefaultValue = False
            Me.columnOsnovica.DefaultValue = False
            Me.columnStopa.DefaultValue = False
            Me.columnIznos.DefaultValue = False
            Me.columnSamoPrvoNaim.DefaultValue = False
            ' CDec gives the default the column's own Decimal type, so a new row's IznosDazbina
            ' reads back as Decimal 0.
            Me.columnIznosDazbina.DefaultValue = CDec(0)
        End Sub

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, so this cast succeeds. The row stays
        ''' detached until it is passed to AddPostupakDazbineRow.
        ''' </summary>
        Public Function NewPostupakDazbineRow() As PostupakDazbineRow
            Return CType(Me.NewRow(), PostupakDazbineRow)
        End Function

        ''' <summary>
        ''' Must build the same class that GetRowType names, or the typed casts elsewhere fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PostupakDazbineRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PostupakDazbineRow)
        End Function
    End Class

    Partial Public Class PostupakDazbineRow
        Inherits DataRow

        ''' <summary>
        ''' Cached from Me.Table so each property reaches the column objects without a lookup by
        ''' name.
        ''' </summary>
        Private tablePostupakDazbine As PostupakDazbineDataTable

        ''' <summary>
        ''' Friend: rows come only from the table through NewPostupakDazbineRow.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePostupakDazbine = CType(Me.Table, PostupakDazbineDataTable)
        End Sub

        ''' <summary>
        ''' PostupakID has no default, so on a new row the Integer CType of DBNull throws
        ''' InvalidCastException. That exception is rethrown here as StrongTypingException, with the
        ''' cause kept as the inner exception.
        ''' </summary>
        Public Property PostupakID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.PostupakIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PostupakID' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePostupakDazbine.PostupakIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Like PostupakID, this column has no default, so it must be assigned before it is read.
        ''' </summary>
        Public Property SifraDazbine() As String
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.SifraDazbineColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraDazbine' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePostupakDazbine.SifraDazbineColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as an empty string on a new row, so reading it only throws if the cell is later
        ''' set to DBNull.
        ''' </summary>
        Public Property NazivDazbine() As String
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.NazivDazbineColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivDazbine' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePostupakDazbine.NazivDazbineColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each of the six Boolean flags starts at False, so its getter throws only when the cell
        ''' holds DBNull, such as after an explicit DBNull assignment.
        ''' </summary>
        Public Property ObracunavaSe() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.ObracunavaSeColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ObracunavaSe' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablePostupakDazbine.ObracunavaSeColumn) = value
            End Set
        End Property

        Public Property Vrsta() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.VrstaColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Vrsta' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablePostupakDazbine.VrstaColumn) = value
            End Set
        End Property

        Public Property Osnovica() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.OsnovicaColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Osnovica' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablePostupakDazbine.OsnovicaColumn) = value
            End Set
        End Property

        Public Property Stopa() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.StopaColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Stopa' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablePostupakDazbine.StopaColumn) = value
            End Set
        End Property

        Public Property Iznos() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.IznosColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablePostupakDazbine.IznosColumn) = value
            End Set
        End Property

        Public Property SamoPrvoNaim() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.SamoPrvoNaimColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SamoPrvoNaim' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablePostupakDazbine.SamoPrvoNaimColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Starts at 0 on a new row. Reading it as Decimal fails only when the cell holds DBNull.
        ''' </summary>
        Public Property IznosDazbina() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablePostupakDazbine.IznosDazbinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'IznosDazbina' in table 'PostupakDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablePostupakDazbine.IznosDazbinaColumn) = value
            End Set
        End Property
    End Class
End Class
