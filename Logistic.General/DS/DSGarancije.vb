' Typed DataSet DSGarancije, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSGarancije
    Inherits DataSet

    ''' <summary>
    ''' Holds the one Garancija table; InitClass creates it and InitVars re-reads it from Tables
    ''' after Clone.
    ''' </summary>
    Private tableGarancija As GarancijaDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        ' The table's constructor builds its eight columns and their defaults before InitClass
        ' adds it, all inside BeginInit and EndInit.
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Garancija() As GarancijaDataTable
        Get
            Return Me.tableGarancija
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' Only the schema is copied, column defaults included; InitVars then makes Garancija
        ' return the copied table.
        Dim cln As DSGarancije = CType(MyBase.Clone(), DSGarancije)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup uses the exact table name; when that name is missing, the field is Nothing
        ' and no column binding happens.
        Me.tableGarancija = CType(MyBase.Tables("Garancija"), GarancijaDataTable)
        If Me.tableGarancija IsNot Nothing Then Me.tableGarancija.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSGarancije"
        Me.tableGarancija = New GarancijaDataTable()
        MyBase.Tables.Add(Me.tableGarancija)
    End Sub

    Partial Public Class GarancijaDataTable
        Inherits TypedTableBase(Of GarancijaRow)

        ''' <summary>
        ''' Cached columns reached by GarancijaRow's properties; InitClass sets them for a new table
        ''' and InitVars sets them for a clone.
        ''' </summary>
        Private columnGarancijaID As DataColumn
        Private columnTipGarancije As DataColumn
        Private columnPIB As DataColumn
        Private columnSifraCO As DataColumn
        Private columnBrojGarancije As DataColumn
        Private columnGodina As DataColumn
        Private columnOpis As DataColumn
        Private columnSvrha As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Garancija"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property GarancijaIDColumn() As DataColumn
            Get
                Return Me.columnGarancijaID
            End Get
        End Property

        Public ReadOnly Property TipGarancijeColumn() As DataColumn
            Get
                Return Me.columnTipGarancije
            End Get
        End Property

        Public ReadOnly Property PIBColumn() As DataColumn
            Get
                Return Me.columnPIB
            End Get
        End Property

        Public ReadOnly Property SifraCOColumn() As DataColumn
            Get
                Return Me.columnSifraCO
            End Get
        End Property

        Public ReadOnly Property BrojGarancijeColumn() As DataColumn
            Get
                Return Me.columnBrojGarancije
            End Get
        End Property

        Public ReadOnly Property GodinaColumn() As DataColumn
            Get
                Return Me.columnGodina
            End Get
        End Property

        Public ReadOnly Property OpisColumn() As DataColumn
            Get
                Return Me.columnOpis
            End Get
        End Property

        Public ReadOnly Property SvrhaColumn() As DataColumn
            Get
                Return Me.columnSvrha
            End Get
        End Property

        ''' <summary>
        ''' Counts Rows, which keeps rows marked Deleted until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Takes indexes 0 to Count - 1; the cast holds because rows are built by
        ''' NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As GarancijaRow
            Get
                Return CType(Me.Rows(index), GarancijaRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must come from NewGarancijaRow on this table and must not have been added yet;
        ''' Rows.Add throws otherwise.
        ''' </summary>
        Public Sub AddGarancijaRow(ByVal row As GarancijaRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The base clone copies the columns, defaults included, into a table from
            ' CreateInstance; InitVars then rebinds the eight fields by name.
            Dim cln As GarancijaDataTable = CType(MyBase.Clone(), GarancijaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Base cloning and copying get their new table here, so the cast to GarancijaDataTable
            ' in Clone holds.
            Return New GarancijaDataTable()
        End Function

        Friend Sub InitVars()
            ' A name that no longer matches InitClass leaves the field Nothing, and the matching
            ' GarancijaRow property then has no column to use.
            Me.columnGarancijaID = MyBase.Columns("GarancijaID")
            Me.columnTipGarancije = MyBase.Columns("TipGarancije")
            Me.columnPIB = MyBase.Columns("PIB")
            Me.columnSifraCO = MyBase.Columns("SifraCO")
            Me.columnBrojGarancije = MyBase.Columns("BrojGarancije")
            Me.columnGodina = MyBase.Columns("Godina")
            Me.columnOpis = MyBase.Columns("Opis")
            Me.columnSvrha = MyBase.Columns("Svrha")
        End Sub

        Private Sub InitClass()
            ' GarancijaID and TipGarancije are Integer columns with no default, so they stay
            ' DBNull in a new row until they are assigned.
            Me.columnGarancijaID = New DataColumn("GarancijaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGarancijaID)
            Me.columnTipGarancije = New DataColumn("TipGarancije", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipGarancije)
            Me.columnPIB = New DataColumn("PIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIB)
            Me.columnSifraCO = New DataColumn("SifraCO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraCO)
            Me.columnBrojGarancije = New DataColumn("BrojGarancije", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojGarancije)
            ' Godina is String, not Integer, so its values are stored and read as text.
            Me.columnGodina = New DataColumn("Godina", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGodina)
            Me.columnOpis = New DataColumn("Opis", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOpis)
            Me.columnSvrha = New DataColumn("Svrha", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSvrha)
            ' The "" defaults apply when a row is created, so the six text columns read as empty
            ' strings on a fresh row instead of throwing; for example, NewGarancijaRow().PIB
            ' returns "" while NewGarancijaRow().GarancijaID throws StrongTypingException.
            Me.columnPIB.DefaultValue = ""
            Me.columnSifraCO.DefaultValue = ""
            Me.columnBrojGarancije.DefaultValue = ""
            Me.columnGodina.DefaultValue = ""
            Me.columnOpis.DefaultValue = ""
            Me.columnSvrha.DefaultValue = ""
        End Sub

        ''' <summary>
        ''' The detached row already carries "" in its six text columns and DBNull in GarancijaID
        ''' and TipGarancije.
        ''' </summary>
        Public Function NewGarancijaRow() As GarancijaRow
            Return CType(Me.NewRow(), GarancijaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Called by the base for each new row, so the cast in NewGarancijaRow holds.
            Return New GarancijaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Must name the same class that NewRowFromBuilder returns.
            Return GetType(GarancijaRow)
        End Function
    End Class

    Partial Public Class GarancijaRow
        Inherits DataRow

        Private tableGarancija As GarancijaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the typed table for the column lookups below.
            Me.tableGarancija = CType(Me.Table, GarancijaDataTable)
        End Sub

        Public Property GarancijaID() As Integer
            Get
                Try
                    ' GarancijaID has no default, so a row that never had it set throws
                    ' StrongTypingException here; only InvalidCastException is translated, and
                    ' other errors pass through.
                    Return CType(Me(Me.tableGarancija.GarancijaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'GarancijaID' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableGarancija.GarancijaIDColumn) = value
            End Set
        End Property

        Public Property TipGarancije() As Integer
            Get
                Try
                    ' The same holds for TipGarancije, an Integer without a default; a new row
                    ' with only its text fields filled throws on this read.
                    Return CType(Me(Me.tableGarancija.TipGarancijeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipGarancije' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableGarancija.TipGarancijeColumn) = value
            End Set
        End Property

        Public Property PIB() As String
            Get
                Try
                    ' PIB starts as "", so this cast fails only when DBNull was stored explicitly,
                    ' for instance by assigning DBNull.Value through the row indexer or by loading
                    ' a null value.
                    Return CType(Me(Me.tableGarancija.PIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIB' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Any String is stored as given; the "" default is used only at row creation, so
                ' assigning a value later replaces it.
                Me(Me.tableGarancija.PIBColumn) = value
            End Set
        End Property

        Public Property SifraCO() As String
            Get
                Try
                    Return CType(Me(Me.tableGarancija.SifraCOColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraCO' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableGarancija.SifraCOColumn) = value
            End Set
        End Property

        Public Property BrojGarancije() As String
            Get
                Try
                    Return CType(Me(Me.tableGarancija.BrojGarancijeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojGarancije' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableGarancija.BrojGarancijeColumn) = value
            End Set
        End Property

        Public Property Godina() As String
            Get
                Try
                    ' Godina also defaults to "", so reading it on a fresh row gives "" rather
                    ' than an exception.
                    Return CType(Me(Me.tableGarancija.GodinaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Godina' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableGarancija.GodinaColumn) = value
            End Set
        End Property

        Public Property Opis() As String
            Get
                Try
                    ' Opis starts as "" and throws only when DBNull was stored over the default.
                    Return CType(Me(Me.tableGarancija.OpisColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Opis' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableGarancija.OpisColumn) = value
            End Set
        End Property

        Public Property Svrha() As String
            Get
                Try
                    ' Svrha has the same "" default, so a caller cannot tell an empty Svrha from
                    ' one that was never assigned.
                    Return CType(Me(Me.tableGarancija.SvrhaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Svrha' in table 'Garancija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableGarancija.SvrhaColumn) = value
            End Set
        End Property
    End Class
End Class
