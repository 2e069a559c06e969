Partial Public Class DSInterniSifarnik
    Inherits DataSet

    ''' <summary>
    ''' Typed reference to the one table this data set builds. InitClass sets it on construction and
    ''' InitVars re-reads it by name after a clone, so it points at the instance held in Tables.
    ''' </summary>
    Private tableInterniSifarnikRoba As InterniSifarnikRobaDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property InterniSifarnikRoba() As InterniSifarnikRobaDataTable
        Get
            Return Me.tableInterniSifarnikRoba
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base clone builds a new instance of this same runtime type and copies the schema but
        ' not the rows, which is why this cast holds.
        Dim cln As DSInterniSifarnik = CType(MyBase.Clone(), DSInterniSifarnik)
        ' Rebinds the copy's field to the table held under that name in its own Tables, so the
        ' property returns what the copy contains.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Looks the table up by the name set in the table constructor. A missing name gives
        ' Nothing, while a table of that name that is not the typed class makes the cast throw.
        Me.tableInterniSifarnikRoba = CType(MyBase.Tables("InterniSifarnikRoba"), InterniSifarnikRobaDataTable)
        ' Column fields are rebound only when the table was found; otherwise the field stays
        ' Nothing and nothing throws here.
        If Me.tableInterniSifarnikRoba IsNot Nothing Then Me.tableInterniSifarnikRoba.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSInterniSifarnik"
        Me.tableInterniSifarnikRoba = New InterniSifarnikRobaDataTable()
        MyBase.Tables.Add(Me.tableInterniSifarnikRoba)
    End Sub

    Partial Public Class InterniSifarnikRobaDataTable
        Inherits TypedTableBase(Of InterniSifarnikRobaRow)

        ''' <summary>
        ''' Column fields are set by InitClass when the table is built and again by InitVars after a
        ''' clone; the row properties reach them through the public Column properties below.
        ''' </summary>
        Private columnISID As DataColumn
        Private columnTarifnaOznaka As DataColumn
        Private columnNaimenovanje As DataColumn
        Private columnTrgovackiNaziv As DataColumn
        Private columnGrupa As DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName is set before the columns are built, and the data set's InitVars finds
            ' this table by this exact string.
            Me.TableName = "InterniSifarnikRoba"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ISIDColumn() As DataColumn
            Get
                Return Me.columnISID
            End Get
        End Property

        Public ReadOnly Property TarifnaOznakaColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznaka
            End Get
        End Property

        Public ReadOnly Property NaimenovanjeColumn() As DataColumn
            Get
                Return Me.columnNaimenovanje
            End Get
        End Property

        Public ReadOnly Property TrgovackiNazivColumn() As DataColumn
            Get
                Return Me.columnTrgovackiNaziv
            End Get
        End Property

        Public ReadOnly Property GrupaColumn() As DataColumn
            Get
                Return Me.columnGrupa
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As InterniSifarnikRobaRow
            Get
                ' Positional, zero-based lookup, and an index outside 0 to Count - 1 throws from
                ' the rows collection. The cast holds because rows here are created through
                ' NewRowFromBuilder.
                Return CType(Me.Rows(index), InterniSifarnikRobaRow)
            End Get
        End Property

        Public Sub AddInterniSifarnikRobaRow(ByVal row As InterniSifarnikRobaRow)
            ' The row should come from NewInterniSifarnikRobaRow on this table; Rows.Add throws
            ' for a row that already belongs to a table.
            Me.Rows.Add(row)
        End Sub

        Public Function NewInterniSifarnikRobaRow() As InterniSifarnikRobaRow
            ' Returns a detached row whose cells start as DBNull because no column has a default
            ' value, so its getters throw until each cell is set. The row joins the table only
            ' when it is added.
            Return CType(Me.NewRow(), InterniSifarnikRobaRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' The base clone copies the columns but no rows; InitVars then rebinds this copy's
            ' column fields by name.
            Dim cln As InterniSifarnikRobaDataTable = CType(MyBase.Clone(), InterniSifarnikRobaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base calls this when it needs a fresh instance, as in Clone, so copies stay this
            ' typed class rather than a plain DataTable.
            Return New InterniSifarnikRobaDataTable()
        End Function

        Friend Sub InitVars()
            ' Each name must match one used in InitClass. A mismatch leaves that field Nothing,
            ' and the matching row property then fails when it indexes the row with it.
            Me.columnISID = MyBase.Columns("ISID")
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnNaimenovanje = MyBase.Columns("Naimenovanje")
            Me.columnTrgovackiNaziv = MyBase.Columns("TrgovackiNaziv")
            Me.columnGrupa = MyBase.Columns("Grupa")
        End Sub

        Private Sub InitClass()
            ' Add order fixes the ordinals, from ISID at 0 through Grupa at 4. No column has an
            ' expression, all of them accept DBNull, and MappingType.Element writes each one as a
            ' child element in XML.
            Me.columnISID = New DataColumn("ISID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnISID)
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnNaimenovanje = New DataColumn("Naimenovanje", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimenovanje)
            Me.columnTrgovackiNaziv = New DataColumn("TrgovackiNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTrgovackiNaziv)
            Me.columnGrupa = New DataColumn("Grupa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupa)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InterniSifarnikRobaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(InterniSifarnikRobaRow)
        End Function
    End Class

    Partial Public Class InterniSifarnikRobaRow
        Inherits DataRow

        Private tableInterniSifarnikRoba As InterniSifarnikRobaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder comes through the owning table's NewRowFromBuilder, so Me.Table is
            ' already that typed table and the cast holds.
            Me.tableInterniSifarnikRoba = CType(Me.Table, InterniSifarnikRobaDataTable)
        End Sub

        Public Property ISID() As Integer
            Get
                Try
                    ' A cell that was never set, as in a fresh row from NewInterniSifarnikRobaRow,
                    ' holds DBNull. Converting it to Integer throws InvalidCastException into the
                    ' Catch below.
                    Return CType(Me(Me.tableInterniSifarnikRoba.ISIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ISID' in table 'InterniSifarnikRoba' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableInterniSifarnikRoba.ISIDColumn) = value
            End Set
        End Property

        Public Property TarifnaOznaka() As String
            Get
                Try
                    ' The same rule applies to the String columns: DBNull does not convert to
                    ' String here, so an unset cell throws rather than returning Nothing.
                    Return CType(Me(Me.tableInterniSifarnikRoba.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'InterniSifarnikRoba' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableInterniSifarnikRoba.TarifnaOznakaColumn) = value
            End Set
        End Property

        Public Property Naimenovanje() As String
            Get
                Try
                    Return CType(Me(Me.tableInterniSifarnikRoba.NaimenovanjeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naimenovanje' in table 'InterniSifarnikRoba' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableInterniSifarnikRoba.NaimenovanjeColumn) = value
            End Set
        End Property

        Public Property TrgovackiNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableInterniSifarnikRoba.TrgovackiNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TrgovackiNaziv' in table 'InterniSifarnikRoba' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableInterniSifarnikRoba.TrgovackiNazivColumn) = value
            End Set
        End Property

        Public Property Grupa() As String
            Get
                Try
                    Return CType(Me(Me.tableInterniSifarnikRoba.GrupaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Grupa' in table 'InterniSifarnikRoba' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableInterniSifarnikRoba.GrupaColumn) = value
            End Set
        End Property
    End Class
End Class
