Partial Public Class DSNaknadaRezerve
    Inherits DataSet

    ''' <summary>
    ''' Field behind the NaknadaRezerve property. InitClass sets it on construction and InitVars
    ''' resets it after cloning, so it names the table held in this instance's Tables collection.
    ''' </summary>
    Private tableNaknadaRezerve As NaknadaRezerveDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit wrap InitClass so that adding the table counts as one
        ' initialization step of the DataSet.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property NaknadaRezerve() As NaknadaRezerveDataTable
        Get
            Return Me.tableNaknadaRezerve
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base Clone builds a new DSNaknadaRezerve and copies the table schema into it without
        ' rows. InitVars then rebinds the typed field to the table the clone really holds, so
        ' cln.NaknadaRezerve and cln.Tables("NaknadaRezerve") are the same object.
        Dim cln As DSNaknadaRezerve = CType(MyBase.Clone(), DSNaknadaRezerve)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The table is looked up by name. If no table has that name, the field becomes Nothing and
        ' the table's InitVars is skipped. If a table of that name is not a
        ' NaknadaRezerveDataTable, the CType throws InvalidCastException.
        Me.tableNaknadaRezerve = CType(MyBase.Tables("NaknadaRezerve"), NaknadaRezerveDataTable)
        If Me.tableNaknadaRezerve IsNot Nothing Then Me.tableNaknadaRezerve.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSNaknadaRezerve"
        Me.tableNaknadaRezerve = New NaknadaRezerveDataTable()
        MyBase.Tables.Add(Me.tableNaknadaRezerve)
    End Sub

    Partial Public Class NaknadaRezerveDataTable
        Inherits TypedTableBase(Of NaknadaRezerveRow)

        Private columnTarifniBroj As DataColumn
        Private columnIznos As DataColumn
        Private columnJM As DataColumn

        Public Sub New()
            MyBase.New()
            ' The table name is set before InitClass and must equal the name the DataSet's
            ' InitVars uses to find this table.
            Me.TableName = "NaknadaRezerve"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TarifniBrojColumn() As DataColumn
            Get
                Return Me.columnTarifniBroj
            End Get
        End Property

        Public ReadOnly Property IznosColumn() As DataColumn
            Get
                Return Me.columnIznos
            End Get
        End Property

        Public ReadOnly Property JMColumn() As DataColumn
            Get
                Return Me.columnJM
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NaknadaRezerveRow
            Get
                Return CType(Me.Rows(index), NaknadaRezerveRow)
            End Get
        End Property

        Public Sub AddNaknadaRezerveRow(ByVal row As NaknadaRezerveRow)
            ' Rows.Add throws ArgumentException if the row is already in a table, so pass only a
            ' new row from NewNaknadaRezerveRow on this table.
            Me.Rows.Add(row)
        End Sub

        Public Function NewNaknadaRezerveRow() As NaknadaRezerveRow
            Return CType(Me.NewRow(), NaknadaRezerveRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' This rebinds the same way as the DataSet's Clone. The base Clone creates an instance
            ' through CreateInstance and copies the columns, and InitVars then points the three
            ' fields at the clone's own columns by name.
            Dim cln As NaknadaRezerveDataTable = CType(MyBase.Clone(), NaknadaRezerveDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New NaknadaRezerveDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnIznos = MyBase.Columns("Iznos")
            Me.columnJM = MyBase.Columns("JM")
        End Sub

        Private Sub InitClass()
            ' None of the three columns gets a DefaultValue. A row from NewNaknadaRezerveRow holds
            ' DBNull in each one, so reading TarifniBroj, Iznos or JM before setting it throws
            ' StrongTypingException.
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' DataTable.NewRow calls this override, which is why NewNaknadaRezerveRow can cast its
            ' result to NaknadaRezerveRow.
            Return New NaknadaRezerveRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(NaknadaRezerveRow)
        End Function
    End Class

    Partial Public Class NaknadaRezerveRow
        Inherits DataRow

        Private tableNaknadaRezerve As NaknadaRezerveDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The row keeps its typed table so the properties reach the column objects directly
            ' instead of looking them up by name on each access.
            Me.tableNaknadaRezerve = CType(Me.Table, NaknadaRezerveDataTable)
        End Sub

        Public Property TarifniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableNaknadaRezerve.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    ' CType from DBNull to String throws InvalidCastException, which is rethrown
                    ' as StrongTypingException with the original as inner exception. Test the
                    ' value for DBNull first when a row may be unset.
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'NaknadaRezerve' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNaknadaRezerve.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property Iznos() As Decimal
            Get
                Try
                    ' Iznos is a Decimal column with no zero default, so an unset value fails here
                    ' just as the string columns do.
                    Return CType(Me(Me.tableNaknadaRezerve.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'NaknadaRezerve' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNaknadaRezerve.IznosColumn) = value
            End Set
        End Property

        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tableNaknadaRezerve.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'NaknadaRezerve' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNaknadaRezerve.JMColumn) = value
            End Set
        End Property
    End Class
End Class
