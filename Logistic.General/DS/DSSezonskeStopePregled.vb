''' <summary>
''' Pregled sezonskih stopa; clsSifarnik briše redove sa Brisi = 1.
''' </summary>
Partial Public Class DSSezonskeStopePregled
    Inherits DataSet

    ''' <summary>
    ''' Returned by the vSezonskeStope property. InitClass sets it, and InitVars points it again
    ''' after Clone.
    ''' </summary>
    Private tablevSezonskeStope As vSezonskeStopeDataTable

    ''' <summary>
    ''' The only table is built between BeginInit and EndInit, so it exists as soon as the
    ''' constructor returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vSezonskeStope() As vSezonskeStopeDataTable
        Get
            Return Me.tablevSezonskeStope
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema without rows. InitVars then makes the field refer to the
    ''' clone's own vSezonskeStope table instead of any other instance.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSSezonskeStopePregled = CType(MyBase.Clone(), DSSezonskeStopePregled)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks the table up by the name its constructor sets. If no table has that name, the field
    ''' becomes Nothing and the table's InitVars is skipped. If the table has that name but another
    ''' type, CType throws InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablevSezonskeStope = CType(MyBase.Tables("vSezonskeStope"), vSezonskeStopeDataTable)
        If Me.tablevSezonskeStope IsNot Nothing Then Me.tablevSezonskeStope.InitVars()
    End Sub

    ''' <summary>
    ''' The single table is added as Tables(0). No key or constraint is declared on it.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSSezonskeStopePregled"
        Me.tablevSezonskeStope = New vSezonskeStopeDataTable()
        MyBase.Tables.Add(Me.tablevSezonskeStope)
    End Sub

    Partial Public Class vSezonskeStopeDataTable
        Inherits TypedTableBase(Of vSezonskeStopeRow)

        ''' <summary>
        ''' The eight column fields behind the row properties. InitClass creates them and InitVars
        ''' re-reads them by name, so a column renamed in one place must be renamed in the other.
        ''' </summary>
        Private columnTarifnaOznaka As DataColumn
        Private columnTB As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnNaimenovanje As DataColumn
        Private columnSezonskaStopa As DataColumn
        Private columnDatumOD As DataColumn
        Private columnDatumDO As DataColumn
        Private columnBrisi As DataColumn

        ''' <summary>
        ''' TableName must equal the name the DataSet's InitVars looks up, or a cloned DataSet
        ''' leaves its field Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "vSezonskeStope"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TarifnaOznakaColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznaka
            End Get
        End Property

        Public ReadOnly Property TBColumn() As DataColumn
            Get
                Return Me.columnTB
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

        Public ReadOnly Property SezonskaStopaColumn() As DataColumn
            Get
                Return Me.columnSezonskaStopa
            End Get
        End Property

        Public ReadOnly Property DatumODColumn() As DataColumn
            Get
                Return Me.columnDatumOD
            End Get
        End Property

        Public ReadOnly Property DatumDOColumn() As DataColumn
            Get
                Return Me.columnDatumDO
            End Get
        End Property

        Public ReadOnly Property BrisiColumn() As DataColumn
            Get
                Return Me.columnBrisi
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until AcceptChanges, so a count taken after
        ''' deleting rows, and before AcceptChanges, still counts them.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based; outside 0..Count-1, Rows throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As vSezonskeStopeRow
            Get
                Return CType(Me.Rows(index), vSezonskeStopeRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add throws ArgumentException when the row already belongs to this table or another
        ''' one.
        ''' </summary>
        Public Sub AddvSezonskeStopeRow(ByVal row As vSezonskeStopeRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The new row is detached and holds DBNull in all eight columns. It joins Rows only
        ''' through AddvSezonskeStopeRow.
        ''' </summary>
        Public Function NewvSezonskeStopeRow() As vSezonskeStopeRow
            Return CType(Me.NewRow(), vSezonskeStopeRow)
        End Function

        ''' <summary>
        ''' The base Clone gets a fresh table from CreateInstance and copies the columns. InitVars
        ''' then re-binds all eight fields to the clone's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As vSezonskeStopeDataTable = CType(MyBase.Clone(), vSezonskeStopeDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes the base build a vSezonskeStopeDataTable when it needs a new instance, so the
        ''' CType in Clone holds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New vSezonskeStopeDataTable()
        End Function

        ''' <summary>
        ''' Each field is read by name. A name that is missing gives Nothing, and the matching row
        ''' property then fails when first used.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnTB = MyBase.Columns("TB")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnNaimenovanje = MyBase.Columns("Naimenovanje")
            Me.columnSezonskaStopa = MyBase.Columns("SezonskaStopa")
            Me.columnDatumOD = MyBase.Columns("DatumOD")
            Me.columnDatumDO = MyBase.Columns("DatumDO")
            Me.columnBrisi = MyBase.Columns("Brisi")
        End Sub

        ''' <summary>
        ''' Every column is element-mapped, with no expression or default. RedniBroj and Brisi are
        ''' Integer and all other columns are String. SezonskaStopa is therefore text here, unlike
        ''' the Decimal Stopa column of DSSezonskeStope, so any numeric conversion happens outside
        ''' this table.
        ''' </summary>
        Private Sub InitClass()
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnTB = New DataColumn("TB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTB)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnNaimenovanje = New DataColumn("Naimenovanje", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimenovanje)
            Me.columnSezonskaStopa = New DataColumn("SezonskaStopa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSezonskaStopa)
            Me.columnDatumOD = New DataColumn("DatumOD", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumOD)
            Me.columnDatumDO = New DataColumn("DatumDO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumDO)
            Me.columnBrisi = New DataColumn("Brisi", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrisi)
        End Sub

        ''' <summary>
        ''' The base NewRow calls this, so each row of the table is a vSezonskeStopeRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New vSezonskeStopeRow(builder)
        End Function

        ''' <summary>
        ''' Reports the row class to the base, so the row arrays it builds, such as the ones Select
        ''' returns, are typed vSezonskeStopeRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(vSezonskeStopeRow)
        End Function
    End Class

    Partial Public Class vSezonskeStopeRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, cast once in the constructor. Every property reaches its column
        ''' through this field.
        ''' </summary>
        Private tablevSezonskeStope As vSezonskeStopeDataTable

        ''' <summary>
        ''' This constructor is Friend, so rows come only from NewRowFromBuilder, where Me.Table
        ''' already has the typed class.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablevSezonskeStope = CType(Me.Table, vSezonskeStopeDataTable)
        End Sub

        Public Property TarifnaOznaka() As String
            Get
                Try
                    ' A DBNull value fails the CType with InvalidCastException, which is rethrown
                    ' as StrongTypingException wrapping the original. Any InvalidCastException
                    ' here gets the same DBNull message.
                    Return CType(Me(Me.tablevSezonskeStope.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevSezonskeStope.TarifnaOznakaColumn) = value
            End Set
        End Property

        Public Property TB() As String
            Get
                Try
                    Return CType(Me(Me.tablevSezonskeStope.TBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TB' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevSezonskeStope.TBColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevSezonskeStope.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevSezonskeStope.RedniBrojColumn) = value
            End Set
        End Property

        Public Property Naimenovanje() As String
            Get
                Try
                    Return CType(Me(Me.tablevSezonskeStope.NaimenovanjeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naimenovanje' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevSezonskeStope.NaimenovanjeColumn) = value
            End Set
        End Property

        Public Property SezonskaStopa() As String
            Get
                Try
                    ' Returns the rate as the stored text, without parsing it. A DBNull rate
                    ' throws StrongTypingException instead of returning Nothing.
                    Return CType(Me(Me.tablevSezonskeStope.SezonskaStopaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SezonskaStopa' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevSezonskeStope.SezonskaStopaColumn) = value
            End Set
        End Property

        Public Property DatumOD() As String
            Get
                Try
                    ' The date is returned as the stored text, with no parsing and no format
                    ' check.
                    Return CType(Me(Me.tablevSezonskeStope.DatumODColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumOD' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevSezonskeStope.DatumODColumn) = value
            End Set
        End Property

        Public Property DatumDO() As String
            Get
                Try
                    Return CType(Me(Me.tablevSezonskeStope.DatumDOColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumDO' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevSezonskeStope.DatumDOColumn) = value
            End Set
        End Property

        Public Property Brisi() As Integer
            Get
                Try
                    ' An unset Brisi is DBNull, which cannot be cast to Integer, so reading it
                    ' throws StrongTypingException instead of returning 0.
                    Return CType(Me(Me.tablevSezonskeStope.BrisiColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Brisi' in table 'vSezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevSezonskeStope.BrisiColumn) = value
            End Set
        End Property
    End Class
End Class
