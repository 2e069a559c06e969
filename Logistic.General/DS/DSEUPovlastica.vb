''' <summary>
''' Jedan aneks EU povlastica: svi redovi tarife, EUPovlastica popunjena samo za redove aneksa; clsSifarnik ga skraćuje.
''' </summary>
Partial Public Class DSEUPovlastica
    Inherits DataSet

    ''' <summary>
    ''' Holds the set's one table; the EUPovlastica property returns it, and InitVars replaces it
    ''' after a clone.
    ''' </summary>
    Private tableEUPovlastica As EUPovlasticaDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        ' InitClass runs between BeginInit and EndInit, so the table and its nine columns are
        ' added as a single initialization.
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property EUPovlastica() As EUPovlasticaDataTable
        Get
            Return Me.tableEUPovlastica
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base Clone copies only the schema, not the rows, into a new DSEUPovlastica; InitVars
        ' then points the cached field at the copied table.
        Dim cln As DSEUPovlastica = CType(MyBase.Clone(), DSEUPovlastica)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup uses the name set in EUPovlasticaDataTable's constructor; it gives Nothing
        ' when the name is absent, and CType throws if a table of another class has that name.
        Me.tableEUPovlastica = CType(MyBase.Tables("EUPovlastica"), EUPovlasticaDataTable)
        If Me.tableEUPovlastica IsNot Nothing Then Me.tableEUPovlastica.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSEUPovlastica"
        Me.tableEUPovlastica = New EUPovlasticaDataTable()
        MyBase.Tables.Add(Me.tableEUPovlastica)
    End Sub

    Partial Public Class EUPovlasticaDataTable
        Inherits TypedTableBase(Of EUPovlasticaRow)

        ''' <summary>
        ''' Cached columns, set by InitClass for a new table and by InitVars on a clone; each row
        ''' property reaches its value through one of them.
        ''' </summary>
        Private columnCTID As DataColumn
        Private columnTB As DataColumn
        Private columnExBroj As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnTarifnaOznaka As DataColumn
        Private columnNaimenovanje As DataColumn
        Private columnEUPovlastica As DataColumn
        Private columnEUPovlasticaIznos As DataColumn
        Private columnBrisi As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "EUPovlastica"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property CTIDColumn() As DataColumn
            Get
                Return Me.columnCTID
            End Get
        End Property

        Public ReadOnly Property TBColumn() As DataColumn
            Get
                Return Me.columnTB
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

        Public ReadOnly Property EUPovlasticaColumn() As DataColumn
            Get
                Return Me.columnEUPovlastica
            End Get
        End Property

        Public ReadOnly Property EUPovlasticaIznosColumn() As DataColumn
            Get
                Return Me.columnEUPovlasticaIznos
            End Get
        End Property

        Public ReadOnly Property BrisiColumn() As DataColumn
            Get
                Return Me.columnBrisi
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted, which stay until
        ''' AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast holds because rows of this table are created through NewRowFromBuilder; an
        ''' index outside 0 to Count - 1 throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As EUPovlasticaRow
            Get
                Return CType(Me.Rows(index), EUPovlasticaRow)
            End Get
        End Property

        ''' <summary>
        ''' A row created by another table, or one already added, makes Rows.Add throw.
        ''' </summary>
        Public Sub AddEUPovlasticaRow(ByVal row As EUPovlasticaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The returned row is detached; none of its nine columns has a default, so each holds
        ''' DBNull until it is set, and the row is not in Rows until it is passed to
        ''' AddEUPovlasticaRow.
        ''' </summary>
        Public Function NewEUPovlasticaRow() As EUPovlasticaRow
            Return CType(Me.NewRow(), EUPovlasticaRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' MyBase.Clone creates the new table through CreateInstance and copies the columns
            ' into it, so the column fields must be rebound with InitVars before the clone is
            ' used.
            Dim cln As EUPovlasticaDataTable = CType(MyBase.Clone(), EUPovlasticaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Base cloning and copying get their new table here, so the clone is an
            ' EUPovlasticaDataTable and the cast in Clone holds.
            Return New EUPovlasticaDataTable()
        End Function

        Friend Sub InitVars()
            ' Each lookup uses the name InitClass gave the column; a missing name leaves that
            ' field Nothing, and the row property that uses it can no longer read or write its
            ' value.
            Me.columnCTID = MyBase.Columns("CTID")
            Me.columnTB = MyBase.Columns("TB")
            Me.columnExBroj = MyBase.Columns("ExBroj")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnNaimenovanje = MyBase.Columns("Naimenovanje")
            Me.columnEUPovlastica = MyBase.Columns("EUPovlastica")
            Me.columnEUPovlasticaIznos = MyBase.Columns("EUPovlasticaIznos")
            Me.columnBrisi = MyBase.Columns("Brisi")
        End Sub

        Private Sub InitClass()
            ' CTID, RedniBroj and Brisi are Integer and EUPovlasticaIznos is Decimal, so their
            ' getters throw on DBNull just as the String ones do.
            Me.columnCTID = New DataColumn("CTID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCTID)
            Me.columnTB = New DataColumn("TB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTB)
            Me.columnExBroj = New DataColumn("ExBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnExBroj)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnNaimenovanje = New DataColumn("Naimenovanje", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimenovanje)
            Me.columnEUPovlastica = New DataColumn("EUPovlastica", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEUPovlastica)
            Me.columnEUPovlasticaIznos = New DataColumn("EUPovlasticaIznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEUPovlasticaIznos)
            ' Brisi is an Integer column, not a Boolean, and it has no default: on a new row it
            ' throws when read until a number is assigned, and after Brisi = 1 it returns 1.
            Me.columnBrisi = New DataColumn("Brisi", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrisi)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Called by the base table for each row it creates, including the rows made by
            ' NewEUPovlasticaRow, so the cast there holds.
            Return New EUPovlasticaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Reports the same row class that NewRowFromBuilder builds; the two must be kept in
            ' step.
            Return GetType(EUPovlasticaRow)
        End Function
    End Class

    Partial Public Class EUPovlasticaRow
        Inherits DataRow

        Private tableEUPovlastica As EUPovlasticaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the typed table once, so every property below reaches its column object
            ' without casting Me.Table again.
            Me.tableEUPovlastica = CType(Me.Table, EUPovlasticaDataTable)
        End Sub

        Public Property CTID() As Integer
            Get
                Try
                    ' DBNull in CTID cannot be cast to Integer, so the InvalidCastException
                    ' becomes a StrongTypingException that names the column and keeps the original
                    ' as the inner exception; other errors, such as reading a deleted row, pass
                    ' through unchanged.
                    Return CType(Me(Me.tableEUPovlastica.CTIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CTID' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' The assignment goes through the DataRow indexer, which stores the value and
                ' raises the table's column change events.
                Me(Me.tableEUPovlastica.CTIDColumn) = value
            End Set
        End Property

        Public Property TB() As String
            Get
                Try
                    Return CType(Me(Me.tableEUPovlastica.TBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TB' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEUPovlastica.TBColumn) = value
            End Set
        End Property

        Public Property ExBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableEUPovlastica.ExBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExBroj' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEUPovlastica.ExBrojColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tableEUPovlastica.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableEUPovlastica.RedniBrojColumn) = value
            End Set
        End Property

        Public Property TarifnaOznaka() As String
            Get
                Try
                    Return CType(Me(Me.tableEUPovlastica.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEUPovlastica.TarifnaOznakaColumn) = value
            End Set
        End Property

        Public Property Naimenovanje() As String
            Get
                Try
                    Return CType(Me(Me.tableEUPovlastica.NaimenovanjeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naimenovanje' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEUPovlastica.NaimenovanjeColumn) = value
            End Set
        End Property

        Public Property EUPovlastica() As String
            Get
                Try
                    ' This String column shares its name with the table and with the DataSet
                    ' property, but it yields one row's value; a row whose EUPovlastica was never
                    ' set throws here rather than returning Nothing.
                    Return CType(Me(Me.tableEUPovlastica.EUPovlasticaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EUPovlastica' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEUPovlastica.EUPovlasticaColumn) = value
            End Set
        End Property

        Public Property EUPovlasticaIznos() As Decimal
            Get
                Try
                    ' A Decimal read of DBNull throws like the others, so code that sums
                    ' EUPovlasticaIznos over rows must skip unset rows, for instance by checking
                    ' IsNull on EUPovlasticaIznosColumn.
                    Return CType(Me(Me.tableEUPovlastica.EUPovlasticaIznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EUPovlasticaIznos' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableEUPovlastica.EUPovlasticaIznosColumn) = value
            End Set
        End Property

        Public Property Brisi() As Integer
            Get
                Try
                    ' Brisi is read as an Integer, so a caller comparing it with 1 or 0 must first
                    ' make sure it was assigned; for example, a new row that only had CTID set
                    ' throws here.
                    Return CType(Me(Me.tableEUPovlastica.BrisiColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Brisi' in table 'EUPovlastica' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableEUPovlastica.BrisiColumn) = value
            End Set
        End Property
    End Class
End Class
