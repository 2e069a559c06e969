Partial Public Class DSKoletarnaTaksa
    Inherits DataSet

    ''' <summary>
    ''' Typed reference to KoletarnaTaksa, rebound by name in InitVars so that clones point at their
    ''' own copy of the table.
    ''' </summary>
    Private tableKoletarnaTaksa As KoletarnaTaksaDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property KoletarnaTaksa() As KoletarnaTaksaDataTable
        Get
            Return Me.tableKoletarnaTaksa
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' Returns an empty copy with the same table and its five columns and their Decimal and
        ' Integer types, but no rows.
        Dim cln As DSKoletarnaTaksa = CType(MyBase.Clone(), DSKoletarnaTaksa)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Direct cast by table name; a table named KoletarnaTaksa that is not the typed class
        ' makes this throw InvalidCastException.
        Me.tableKoletarnaTaksa = CType(MyBase.Tables("KoletarnaTaksa"), KoletarnaTaksaDataTable)
        ' Skipped when the table is missing, which leaves the field Nothing.
        If Me.tableKoletarnaTaksa IsNot Nothing Then Me.tableKoletarnaTaksa.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSKoletarnaTaksa"
        Me.tableKoletarnaTaksa = New KoletarnaTaksaDataTable()
        MyBase.Tables.Add(Me.tableKoletarnaTaksa)
    End Sub

    Partial Public Class KoletarnaTaksaDataTable
        Inherits TypedTableBase(Of KoletarnaTaksaRow)

        ''' <summary>
        ''' These column fields are shared by InitClass, InitVars and the Column properties, and the
        ''' row class reads and writes cells only through them.
        ''' </summary>
        Private columnRedniBroj As DataColumn
        Private columnOD As DataColumn
        Private columnDO As DataColumn
        Private columnNaSvakih As DataColumn
        Private columnIznos As DataColumn

        Public Sub New()
            MyBase.New()
            ' The data set's InitVars relies on this exact name to find the table.
            Me.TableName = "KoletarnaTaksa"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property ODColumn() As DataColumn
            Get
                Return Me.columnOD
            End Get
        End Property

        Public ReadOnly Property DOColumn() As DataColumn
            Get
                Return Me.columnDO
            End Get
        End Property

        Public ReadOnly Property NaSvakihColumn() As DataColumn
            Get
                Return Me.columnNaSvakih
            End Get
        End Property

        Public ReadOnly Property IznosColumn() As DataColumn
            Get
                Return Me.columnIznos
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As KoletarnaTaksaRow
            Get
                ' Zero-based, so Item(0) is the first row in Rows. Out-of-range indexes throw from
                ' the rows collection.
                Return CType(Me.Rows(index), KoletarnaTaksaRow)
            End Get
        End Property

        Public Sub AddKoletarnaTaksaRow(ByVal row As KoletarnaTaksaRow)
            ' Only rows from NewKoletarnaTaksaRow on this table fit, and adding a row that is
            ' already in a table throws.
            Me.Rows.Add(row)
        End Sub

        Public Function NewKoletarnaTaksaRow() As KoletarnaTaksaRow
            ' The new row is detached and all five of its cells are DBNull until set, so reading
            ' OD or Iznos on it throws StrongTypingException.
            Return CType(Me.NewRow(), KoletarnaTaksaRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' Copies the column structure only; InitVars then rebinds the five fields.
            Dim cln As KoletarnaTaksaDataTable = CType(MyBase.Clone(), KoletarnaTaksaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Lets base operations such as Clone create the typed table.
            Return New KoletarnaTaksaDataTable()
        End Function

        Friend Sub InitVars()
            ' Names must match InitClass; an unknown name leaves the field Nothing.
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnOD = MyBase.Columns("OD")
            Me.columnDO = MyBase.Columns("DO")
            Me.columnNaSvakih = MyBase.Columns("NaSvakih")
            Me.columnIznos = MyBase.Columns("Iznos")
        End Sub

        Private Sub InitClass()
            ' RedniBroj is the only Integer column. OD, DO, NaSvakih and Iznos are Decimal, so
            ' values such as 0.5 or 1250.75 keep exact decimal digits rather than binary
            ' floating-point rounding.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnOD = New DataColumn("OD", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOD)
            Me.columnDO = New DataColumn("DO", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDO)
            Me.columnNaSvakih = New DataColumn("NaSvakih", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaSvakih)
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every KoletarnaTaksaRow this table creates comes from here.
            Return New KoletarnaTaksaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(KoletarnaTaksaRow)
        End Function
    End Class

    Partial Public Class KoletarnaTaksaRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cached from Me.Table at construction.
        ''' </summary>
        Private tableKoletarnaTaksa As KoletarnaTaksaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableKoletarnaTaksa = CType(Me.Table, KoletarnaTaksaDataTable)
        End Sub

        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tableKoletarnaTaksa.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'KoletarnaTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableKoletarnaTaksa.RedniBrojColumn) = value
            End Set
        End Property

        Public Property OD() As Decimal
            Get
                Try
                    ' A stored 10.5 comes back as 10.5D. A DBNull cell fails the Decimal
                    ' conversion and is reported as a StrongTypingException naming OD.
                    Return CType(Me(Me.tableKoletarnaTaksa.ODColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OD' in table 'KoletarnaTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableKoletarnaTaksa.ODColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape the Visual Basic keyword Do, so the property can share the name of
        ''' the column DO.
        ''' </summary>
        Public Property [DO]() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableKoletarnaTaksa.DOColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DO' in table 'KoletarnaTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                ' Stores the Decimal as given, replacing any DBNull.
                Me(Me.tableKoletarnaTaksa.DOColumn) = value
            End Set
        End Property

        Public Property NaSvakih() As Decimal
            Get
                Try
                    ' Same DBNull handling as OD and DO.
                    Return CType(Me(Me.tableKoletarnaTaksa.NaSvakihColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NaSvakih' in table 'KoletarnaTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableKoletarnaTaksa.NaSvakihColumn) = value
            End Set
        End Property

        Public Property Iznos() As Decimal
            Get
                Try
                    ' Iznos reads like the other Decimal columns: an unset cell means
                    ' StrongTypingException.
                    Return CType(Me(Me.tableKoletarnaTaksa.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'KoletarnaTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableKoletarnaTaksa.IznosColumn) = value
            End Set
        End Property
    End Class
End Class
