' Typed DataSet DSERPPrimalac, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSERPPrimalac
    Inherits DataSet

    Private tablevERPPrimalac As vERPPrimalacDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so the table and its columns are built as one
        ' initialization step.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vERPPrimalac() As vERPPrimalacDataTable
        Get
            Return Me.tablevERPPrimalac
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Clone makes a new instance and copies the schema into it, so InitVars must re-read
    ''' the field from the clone's Tables; otherwise vERPPrimalac would return a table that is not
    ''' in the clone.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSERPPrimalac = CType(MyBase.Clone(), DSERPPrimalac)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' If no table carries this name, the field becomes Nothing and the guard skips column
        ' binding; a plain DataTable under the same name makes CType throw.
        Me.tablevERPPrimalac = CType(MyBase.Tables("vERPPrimalac"), vERPPrimalacDataTable)
        If Me.tablevERPPrimalac IsNot Nothing Then Me.tablevERPPrimalac.InitVars()
    End Sub

    Private Sub InitClass()
        ' The table name set in the table's constructor is the key InitVars uses to find the table
        ' again, so a rename must change both places.
        Me.DataSetName = "DSERPPrimalac"
        Me.tablevERPPrimalac = New vERPPrimalacDataTable()
        MyBase.Tables.Add(Me.tablevERPPrimalac)
    End Sub

    Partial Public Class vERPPrimalacDataTable
        Inherits TypedTableBase(Of vERPPrimalacRow)

        Private columnOrgJedID As DataColumn
        Private columnNaziv As DataColumn
        Private columnMesto As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "vERPPrimalac"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property OrgJedIDColumn() As DataColumn
            Get
                Return Me.columnOrgJedID
            End Get
        End Property

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property MestoColumn() As DataColumn
            Get
                Return Me.columnMesto
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count still counts rows marked Deleted until AcceptChanges runs.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index must be 0 to Count - 1; DataRowCollection throws for anything else.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As vERPPrimalacRow
            Get
                Return CType(Me.Rows(index), vERPPrimalacRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add throws if the row is already in Rows or was created by another table, so pass a
        ''' row from NewvERPPrimalacRow on this table.
        ''' </summary>
        Public Sub AddvERPPrimalacRow(ByVal row As vERPPrimalacRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            Dim cln As vERPPrimalacDataTable = CType(MyBase.Clone(), vERPPrimalacDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Base cloning and copying get their new table from CreateInstance, so returning the typed
        ''' class here is what lets Clone cast its result and rebind the columns.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New vERPPrimalacDataTable()
        End Function

        Friend Sub InitVars()
            ' Columns looks up by the names InitClass used; an absent name yields Nothing, and the
            ' matching row property can no longer read its column.
            Me.columnOrgJedID = MyBase.Columns("OrgJedID")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnMesto = MyBase.Columns("Mesto")
        End Sub

        Private Sub InitClass()
            ' None of the three columns has a default, so a new row holds DBNull in each until it
            ' is assigned.
            Me.columnOrgJedID = New DataColumn("OrgJedID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgJedID)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnMesto = New DataColumn("Mesto", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMesto)
        End Sub

        Public Function NewvERPPrimalacRow() As vERPPrimalacRow
            Return CType(Me.NewRow(), vERPPrimalacRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New vERPPrimalacRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(vERPPrimalacRow)
        End Function
    End Class

    Partial Public Class vERPPrimalacRow
        Inherits DataRow

        Private tablevERPPrimalac As vERPPrimalacDataTable

        ''' <summary>
        ''' The cast holds for rows made by the table's NewRowFromBuilder, whose Table is a
        ''' vERPPrimalacDataTable.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablevERPPrimalac = CType(Me.Table, vERPPrimalacDataTable)
        End Sub

        Public Property OrgJedID() As String
            Get
                Try
                    ' An unset column returns DBNull, and casting DBNull to String throws
                    ' InvalidCastException; it is rethrown as StrongTypingException with the cast
                    ' error as the inner exception, so use IsNull(column) first when the value may
                    ' be missing.
                    Return CType(Me(Me.tablevERPPrimalac.OrgJedIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrgJedID' in table 'vERPPrimalac' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevERPPrimalac.OrgJedIDColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tablevERPPrimalac.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'vERPPrimalac' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevERPPrimalac.NazivColumn) = value
            End Set
        End Property

        Public Property Mesto() As String
            Get
                Try
                    Return CType(Me(Me.tablevERPPrimalac.MestoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Mesto' in table 'vERPPrimalac' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevERPPrimalac.MestoColumn) = value
            End Set
        End Property
    End Class
End Class
