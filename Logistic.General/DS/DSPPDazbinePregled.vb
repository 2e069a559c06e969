''' <summary>
''' Pregled PP dažbina; clsSifarnik briše redove sa Brisi = 1.
''' </summary>
Partial Public Class DSPPDazbinePregled
    Inherits DataSet

    ''' <summary>
    ''' Cached typed reference to the "vPPDazbine" table. InitClass sets it for a new set, and
    ''' InitVars re-binds it after Clone.
    ''' </summary>
    Private tablevPPDazbine As vPPDazbineDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so the set leaves initialization with its single
    ''' table already in Tables.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vPPDazbine() As vPPDazbineDataTable
        Get
            Return Me.tablevPPDazbine
        End Get
    End Property

    ''' <summary>
    ''' The base clone rebuilds the tables from the schema, so InitVars must re-point the cached
    ''' field. Otherwise the vPPDazbine property of the clone could return a table outside the
    ''' clone.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPPDazbinePregled = CType(MyBase.Clone(), DSPPDazbinePregled)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Tables(name) yields Nothing for a missing name, hence the guard. A table of that name
        ' but another class makes CType throw InvalidCastException.
        Me.tablevPPDazbine = CType(MyBase.Tables("vPPDazbine"), vPPDazbineDataTable)
        If Me.tablevPPDazbine IsNot Nothing Then Me.tablevPPDazbine.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPPDazbinePregled"
        Me.tablevPPDazbine = New vPPDazbineDataTable()
        MyBase.Tables.Add(Me.tablevPPDazbine)
    End Sub

    Partial Public Class vPPDazbineDataTable
        Inherits TypedTableBase(Of vPPDazbineRow)

        ''' <summary>
        ''' Eight cached column objects used by the row properties, filled by InitClass for a new
        ''' table and by InitVars after a clone.
        ''' </summary>
        Private columnTarifnaOznaka As DataColumn
        Private columnTarifniBroj As DataColumn
        Private columnExBroj As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnNaimenovanje As DataColumn
        Private columnPPDazbina As DataColumn
        Private columnPPJM As DataColumn
        Private columnBrisi As DataColumn

        Public Sub New()
            MyBase.New()
            ' The table name is set before the columns are added, and it must match the name
            ' DSPPDazbinePregled.InitVars looks up.
            Me.TableName = "vPPDazbine"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TarifnaOznakaColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznaka
            End Get
        End Property

        Public ReadOnly Property TarifniBrojColumn() As DataColumn
            Get
                Return Me.columnTarifniBroj
            End Get
        End Property

        Public ReadOnly Property ExBrojColumn() As DataColumn
            Get
                Return Me.columnExBroj
            End Get
        End Property

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property NaimenovanjeColumn() As DataColumn
            Get
                Return Me.columnNaimenovanje
            End Get
        End Property

        Public ReadOnly Property PPDazbinaColumn() As DataColumn
            Get
                Return Me.columnPPDazbina
            End Get
        End Property

        Public ReadOnly Property PPJMColumn() As DataColumn
            Get
                Return Me.columnPPJM
            End Get
        End Property

        Public ReadOnly Property BrisiColumn() As DataColumn
            Get
                Return Me.columnBrisi
            End Get
        End Property

        ''' <summary>
        ''' Returns Rows.Count, which includes rows marked Deleted until changes are accepted and
        ''' excludes detached rows from NewvPPDazbineRow.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is zero-based, and one outside 0 to Count - 1 throws from Rows. Every row is a
        ''' vPPDazbineRow because of NewRowFromBuilder, so the cast holds.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As vPPDazbineRow
            Get
                Return CType(Me.Rows(index), vPPDazbineRow)
            End Get
        End Property

        ''' <summary>
        ''' The row should come from NewvPPDazbineRow on this table; Rows.Add rejects a row that
        ''' already belongs to another table.
        ''' </summary>
        Public Sub AddvPPDazbineRow(ByVal row As vPPDazbineRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The returned row is detached until passed to AddvPPDazbineRow, and each of its eight
        ''' cells starts as DBNull because no column sets a default.
        ''' </summary>
        Public Function NewvPPDazbineRow() As vPPDazbineRow
            Return CType(Me.NewRow(), vPPDazbineRow)
        End Function

        ''' <summary>
        ''' The base clone builds the copy through CreateInstance, and InitVars then binds the
        ''' cached fields to the copy's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As vPPDazbineDataTable = CType(MyBase.Clone(), vPPDazbineDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' This gives cloning a vPPDazbineDataTable instead of a plain DataTable, which the cast in
        ''' Clone depends on.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New vPPDazbineDataTable()
        End Function

        ''' <summary>
        ''' Columns(name) returns Nothing for a missing name, which would leave that field Nothing
        ''' and make its row property fail.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnExBroj = MyBase.Columns("ExBroj")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnNaimenovanje = MyBase.Columns("Naimenovanje")
            Me.columnPPDazbina = MyBase.Columns("PPDazbina")
            Me.columnPPJM = MyBase.Columns("PPJM")
            Me.columnBrisi = MyBase.Columns("Brisi")
        End Sub

        Private Sub InitClass()
            ' Five columns are String, RedniBroj and Brisi are Integer, and PPDazbina is Decimal.
            ' AllowDBNull keeps its default, so every cell may hold DBNull.
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnExBroj = New DataColumn("ExBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnExBroj)
            ' RedniBroj is an Integer column, so assigning a value that cannot be converted to
            ' Integer is rejected by the column.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnNaimenovanje = New DataColumn("Naimenovanje", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimenovanje)
            Me.columnPPDazbina = New DataColumn("PPDazbina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPPDazbina)
            Me.columnPPJM = New DataColumn("PPJM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPPJM)
            ' Brisi is an Integer column rather than Boolean, so it is tested against numbers. Any
            ' value other than the one the deletion step looks for leaves the row in place.
            Me.columnBrisi = New DataColumn("Brisi", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrisi)
        End Sub

        ''' <summary>
        ''' NewRow calls this, and it is what makes every row of the table a vPPDazbineRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New vPPDazbineRow(builder)
        End Function

        ''' <summary>
        ''' Reports the typed row class to the base table, for example when it creates row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(vPPDazbineRow)
        End Function
    End Class

    Partial Public Class vPPDazbineRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table is cached at construction; rows are made only through
        ''' NewRowFromBuilder, so Me.Table is a vPPDazbineDataTable.
        ''' </summary>
        Private tablevPPDazbine As vPPDazbineDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablevPPDazbine = CType(Me.Table, vPPDazbineDataTable)
        End Sub

        Public Property TarifnaOznaka() As String
            Get
                Try
                    ' A DBNull cell fails the String conversion, and the InvalidCastException is
                    ' rethrown as a StrongTypingException naming the column and table.
                    Return CType(Me(Me.tablevPPDazbine.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevPPDazbine.TarifnaOznakaColumn) = value
            End Set
        End Property

        Public Property TarifniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tablevPPDazbine.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevPPDazbine.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property ExBroj() As String
            Get
                Try
                    ' ExBroj is kept as a String, not a number, so values with leading zeros or
                    ' letters survive unchanged.
                    Return CType(Me(Me.tablevPPDazbine.ExBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExBroj' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevPPDazbine.ExBrojColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' An unset RedniBroj throws StrongTypingException instead of reading as 0.
                    Return CType(Me(Me.tablevPPDazbine.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevPPDazbine.RedniBrojColumn) = value
            End Set
        End Property

        Public Property Naimenovanje() As String
            Get
                Try
                    Return CType(Me(Me.tablevPPDazbine.NaimenovanjeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naimenovanje' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevPPDazbine.NaimenovanjeColumn) = value
            End Set
        End Property

        Public Property PPDazbina() As Decimal
            Get
                Try
                    ' An unset PPDazbina throws instead of reading as 0, so a missing amount
                    ' cannot pass for a zero charge.
                    Return CType(Me(Me.tablevPPDazbine.PPDazbinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PPDazbina' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevPPDazbine.PPDazbinaColumn) = value
            End Set
        End Property

        Public Property PPJM() As String
            Get
                Try
                    Return CType(Me(Me.tablevPPDazbine.PPJMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PPJM' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevPPDazbine.PPJMColumn) = value
            End Set
        End Property

        Public Property Brisi() As Integer
            Get
                Try
                    ' Reading Brisi on a row where it was never set throws StrongTypingException
                    ' rather than yielding 0. A test of Brisi against 1 through this property
                    ' therefore needs the cell to hold a value first.
                    Return CType(Me(Me.tablevPPDazbine.BrisiColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Brisi' in table 'vPPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' The Integer is stored as given; this setter does not restrict Brisi to
                ' particular values.
                Me(Me.tablevPPDazbine.BrisiColumn) = value
            End Set
        End Property
    End Class
End Class
