''' <summary>
''' Pregled akciza po tarifi (vAkcize) i tarifne oznake sa akcizom (AkcizeTB); clsSifarnik briše redove sa Brisi = 1.
''' </summary>
Partial Public Class DSAkcizePregled
    Inherits DataSet

    ''' <summary>
    ''' The AkcizeTB table. InitClass sets it, InitVars rebinds it after cloning, and the AkcizeTB
    ''' property returns it.
    ''' </summary>
    Private tableAkcizeTB As AkcizeTBDataTable
    ''' <summary>
    ''' The vAkcize table, handled the same way. No relation or constraint links the two tables, so
    ''' each one loads and changes on its own.
    ''' </summary>
    Private tablevAkcize As vAkcizeDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so both tables are created and registered
        ' before the constructor returns.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property AkcizeTB() As AkcizeTBDataTable
        Get
            Return Me.tableAkcizeTB
        End Get
    End Property

    Public ReadOnly Property vAkcize() As vAkcizeDataTable
        Get
            Return Me.tablevAkcize
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base clone yields a new DSAkcizePregled whose typed fields must still be tied to the
        ' tables in its own Tables collection.
        Dim cln As DSAkcizePregled = CType(MyBase.Clone(), DSAkcizePregled)
        ' Skipping this call would leave the clone's AkcizeTB and vAkcize properties tied to
        ' tables it does not hold.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Each table is found by the name set in its constructor. A missing table leaves its field
        ' Nothing and skips its column rebinding, while the other table is still handled.
        Me.tableAkcizeTB = CType(MyBase.Tables("AkcizeTB"), AkcizeTBDataTable)
        If Me.tableAkcizeTB IsNot Nothing Then Me.tableAkcizeTB.InitVars()
        Me.tablevAkcize = CType(MyBase.Tables("vAkcize"), vAkcizeDataTable)
        If Me.tablevAkcize IsNot Nothing Then Me.tablevAkcize.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSAkcizePregled"
        ' The tables are added in this order, so Tables(0) is AkcizeTB and Tables(1) is vAkcize.
        Me.tableAkcizeTB = New AkcizeTBDataTable()
        MyBase.Tables.Add(Me.tableAkcizeTB)
        Me.tablevAkcize = New vAkcizeDataTable()
        MyBase.Tables.Add(Me.tablevAkcize)
    End Sub

    Partial Public Class AkcizeTBDataTable
        Inherits TypedTableBase(Of AkcizeTBRow)

        ''' <summary>
        ''' The table's only column. InitClass binds it and InitVars rebinds it.
        ''' </summary>
        Private columnTB As DataColumn

        Public Sub New()
            MyBase.New()
            ' Must equal the name that the data set's InitVars looks up.
            Me.TableName = "AkcizeTB"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TBColumn() As DataColumn
            Get
                Return Me.columnTB
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As AkcizeTBRow
            Get
                ' Rows throws IndexOutOfRangeException outside 0 to Count - 1. The cast holds
                ' because NewRowFromBuilder creates every row as an AkcizeTBRow.
                Return CType(Me.Rows(index), AkcizeTBRow)
            End Get
        End Property

        Public Sub AddAkcizeTBRow(ByVal row As AkcizeTBRow)
            ' Accepts a row from NewAkcizeTBRow on this table. The base collection throws if the
            ' row belongs to another table or was already added.
            Me.Rows.Add(row)
        End Sub

        Public Function NewAkcizeTBRow() As AkcizeTBRow
            ' NewRow goes through NewRowFromBuilder, so the cast succeeds. The row stays detached
            ' until it is added.
            Return CType(Me.NewRow(), AkcizeTBRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' The base clone builds the copy through CreateInstance, which makes this cast valid.
            Dim cln As AkcizeTBDataTable = CType(MyBase.Clone(), AkcizeTBDataTable)
            ' Ties columnTB to the clone's own TB column.
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Returns a new typed table that already has its TB column from the constructor.
            Return New AkcizeTBDataTable()
        End Function

        Friend Sub InitVars()
            ' The lookup is by name; if TB is missing, the field is Nothing and the TB property
            ' fails.
            Me.columnTB = MyBase.Columns("TB")
        End Sub

        Private Sub InitClass()
            ' A single String column with no expression, written as an XML element. AllowDBNull
            ' keeps its default, so an empty TB is stored and only fails when read through the TB
            ' property.
            Me.columnTB = New DataColumn("TB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTB)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow calls this, so every row of this table is an AkcizeTBRow.
            Return New AkcizeTBRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Tells the base class the row type for any row arrays it builds.
            Return GetType(AkcizeTBRow)
        End Function
    End Class

    Partial Public Class AkcizeTBRow
        Inherits DataRow

        ''' <summary>
        ''' Cached from Me.Table at construction and used to reach TBColumn.
        ''' </summary>
        Private tableAkcizeTB As AkcizeTBDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableAkcizeTB = CType(Me.Table, AkcizeTBDataTable)
        End Sub

        Public Property TB() As String
            Get
                Try
                    ' An unset TB reads as DBNull.Value, and the String cast throws
                    ' InvalidCastException. That exception is rethrown as StrongTypingException,
                    ' keeping the original as the inner exception.
                    Return CType(Me(Me.tableAkcizeTB.TBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TB' in table 'AkcizeTB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAkcizeTB.TBColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class vAkcizeDataTable
        Inherits TypedTableBase(Of vAkcizeRow)

        ''' <summary>
        ''' Ten column fields. InitClass binds them in the same order the columns are added, and
        ''' InitVars rebinds them by name.
        ''' </summary>
        Private columnTarifnaOznaka As DataColumn
        Private columnTarifniBroj As DataColumn
        Private columnExBroj As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnNaimenovanje As DataColumn
        Private columnSifra As DataColumn
        Private columnAkcizaIznos As DataColumn
        Private columnAkcizaProcenat As DataColumn
        Private columnAkcizaJM As DataColumn
        Private columnBrisi As DataColumn

        Public Sub New()
            MyBase.New()
            ' This is the name the data set's InitVars searches for, so the two must stay equal.
            Me.TableName = "vAkcize"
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

        Public ReadOnly Property SifraColumn() As DataColumn
            Get
                Return Me.columnSifra
            End Get
        End Property

        Public ReadOnly Property AkcizaIznosColumn() As DataColumn
            Get
                Return Me.columnAkcizaIznos
            End Get
        End Property

        Public ReadOnly Property AkcizaProcenatColumn() As DataColumn
            Get
                Return Me.columnAkcizaProcenat
            End Get
        End Property

        Public ReadOnly Property AkcizaJMColumn() As DataColumn
            Get
                Return Me.columnAkcizaJM
            End Get
        End Property

        Public ReadOnly Property BrisiColumn() As DataColumn
            Get
                Return Me.columnBrisi
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As vAkcizeRow
            Get
                ' Follows the same index rules as Rows: 0 to Count - 1, or
                ' IndexOutOfRangeException.
                Return CType(Me.Rows(index), vAkcizeRow)
            End Get
        End Property

        Public Sub AddvAkcizeRow(ByVal row As vAkcizeRow)
            ' The row must be a new one from NewvAkcizeRow on this table that has not yet been
            ' added.
            Me.Rows.Add(row)
        End Sub

        Public Function NewvAkcizeRow() As vAkcizeRow
            ' NewRowFromBuilder makes the created row a vAkcizeRow, so the cast succeeds.
            Return CType(Me.NewRow(), vAkcizeRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' CreateInstance supplies the new table, so the clone is a vAkcizeDataTable.
            Dim cln As vAkcizeDataTable = CType(MyBase.Clone(), vAkcizeDataTable)
            ' Rebinds all ten column fields to the clone's own columns.
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Returns a new typed table that already holds all ten columns from its constructor.
            Return New vAkcizeDataTable()
        End Function

        Friend Sub InitVars()
            ' Each lookup is by name. A column missing from the table leaves its field Nothing,
            ' and the matching row property then fails when used.
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnExBroj = MyBase.Columns("ExBroj")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnNaimenovanje = MyBase.Columns("Naimenovanje")
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnAkcizaIznos = MyBase.Columns("AkcizaIznos")
            Me.columnAkcizaProcenat = MyBase.Columns("AkcizaProcenat")
            Me.columnAkcizaJM = MyBase.Columns("AkcizaJM")
            Me.columnBrisi = MyBase.Columns("Brisi")
        End Sub

        Private Sub InitClass()
            ' Ordinals follow the add order: TarifnaOznaka 0, TarifniBroj 1, ExBroj 2, RedniBroj
            ' 3, Naimenovanje 4, Sifra 5, AkcizaIznos 6, AkcizaProcenat 7, AkcizaJM 8, Brisi 9.
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            ' TarifniBroj and ExBroj are kept as String, so leading zeros and non-digit characters
            ' survive and the values sort as text.
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnExBroj = New DataColumn("ExBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnExBroj)
            ' RedniBroj is an Integer column; a DBNull here makes the typed getter throw rather
            ' than return 0.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnNaimenovanje = New DataColumn("Naimenovanje", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimenovanje)
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            ' AkcizaIznos and AkcizaProcenat are Decimal, the same type as Iznos and Procenat in
            ' DSAkcize, so values copy between them without conversion.
            Me.columnAkcizaIznos = New DataColumn("AkcizaIznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAkcizaIznos)
            Me.columnAkcizaProcenat = New DataColumn("AkcizaProcenat", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAkcizaProcenat)
            Me.columnAkcizaJM = New DataColumn("AkcizaJM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAkcizaJM)
            ' Brisi is an Integer column with no default value set, so a new row holds DBNull here
            ' until it is assigned.
            Me.columnBrisi = New DataColumn("Brisi", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrisi)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow calls this, so every row in this table is a vAkcizeRow.
            Return New vAkcizeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Reports the row type to the base class for any row arrays it builds.
            Return GetType(vAkcizeRow)
        End Function
    End Class

    Partial Public Class vAkcizeRow
        Inherits DataRow

        ''' <summary>
        ''' Cached from Me.Table in the constructor; every property uses it to find its column.
        ''' </summary>
        Private tablevAkcize As vAkcizeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablevAkcize = CType(Me.Table, vAkcizeDataTable)
        End Sub

        Public Property TarifnaOznaka() As String
            Get
                Try
                    ' An unset cell reads as DBNull.Value, and the cast throws
                    ' InvalidCastException. That exception is rethrown as StrongTypingException
                    ' naming the column, with the original as the inner exception.
                    Return CType(Me(Me.tablevAkcize.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevAkcize.TarifnaOznakaColumn) = value
            End Set
        End Property

        Public Property TarifniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tablevAkcize.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevAkcize.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property ExBroj() As String
            Get
                Try
                    Return CType(Me(Me.tablevAkcize.ExBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExBroj' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevAkcize.ExBrojColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' CType of DBNull to Integer throws, so an unset RedniBroj surfaces as
                    ' StrongTypingException, not 0.
                    Return CType(Me(Me.tablevAkcize.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' The Integer setter cannot store DBNull; clearing this cell needs the untyped
                ' indexer.
                Me(Me.tablevAkcize.RedniBrojColumn) = value
            End Set
        End Property

        Public Property Naimenovanje() As String
            Get
                Try
                    Return CType(Me(Me.tablevAkcize.NaimenovanjeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naimenovanje' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevAkcize.NaimenovanjeColumn) = value
            End Set
        End Property

        Public Property Sifra() As String
            Get
                Try
                    Return CType(Me(Me.tablevAkcize.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevAkcize.SifraColumn) = value
            End Set
        End Property

        Public Property AkcizaIznos() As Decimal
            Get
                Try
                    ' The Decimal getter has no 0 fallback, so an empty AkcizaIznos throws.
                    Return CType(Me(Me.tablevAkcize.AkcizaIznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AkcizaIznos' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevAkcize.AkcizaIznosColumn) = value
            End Set
        End Property

        Public Property AkcizaProcenat() As Decimal
            Get
                Try
                    ' As with AkcizaIznos, an unset AkcizaProcenat throws instead of reading as 0.
                    Return CType(Me(Me.tablevAkcize.AkcizaProcenatColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AkcizaProcenat' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablevAkcize.AkcizaProcenatColumn) = value
            End Set
        End Property

        Public Property AkcizaJM() As String
            Get
                Try
                    Return CType(Me(Me.tablevAkcize.AkcizaJMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AkcizaJM' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevAkcize.AkcizaJMColumn) = value
            End Set
        End Property

        Public Property Brisi() As Integer
            Get
                Try
                    ' Brisi is read as an Integer. A row without a Brisi value throws here, so
                    ' code that tests the flag on such rows has to check for DBNull first.
                    Return CType(Me(Me.tablevAkcize.BrisiColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Brisi' in table 'vAkcize' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is written to Brisi; no range check is made.
                Me(Me.tablevAkcize.BrisiColumn) = value
            End Set
        End Property
    End Class
End Class
