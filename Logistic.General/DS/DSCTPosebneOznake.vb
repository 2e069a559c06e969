Partial Public Class DSCTPosebneOznake
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the one table this set owns. InitClass fills it during construction, and
    ''' InitVars reads it again by name after Clone.
    ''' </summary>
    Private tableCTPosebneOznake As CTPosebneOznakeDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit put the set in initialization mode while InitClass adds its table.
        ' The typed table is ready once the constructor returns.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property CTPosebneOznake() As CTPosebneOznakeDataTable
        Get
            Return Me.tableCTPosebneOznake
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base Clone copies the schema (tables and columns) but not the rows. InitVars must
        ' then re-read the copy's cached field from the copy's own Tables collection, or the
        ' CTPosebneOznake property could return a table that the copy does not hold.
        Dim cln As DSCTPosebneOznake = CType(MyBase.Clone(), DSCTPosebneOznake)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The table is found only by the name "CTPosebneOznake". If no table has that name, the
        ' field becomes Nothing and the property returns Nothing. If a table of that name exists
        ' but is not a CTPosebneOznakeDataTable, CType throws InvalidCastException.
        Me.tableCTPosebneOznake = CType(MyBase.Tables("CTPosebneOznake"), CTPosebneOznakeDataTable)
        If Me.tableCTPosebneOznake IsNot Nothing Then Me.tableCTPosebneOznake.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSCTPosebneOznake"
        Me.tableCTPosebneOznake = New CTPosebneOznakeDataTable()
        MyBase.Tables.Add(Me.tableCTPosebneOznake)
    End Sub

    Partial Public Class CTPosebneOznakeDataTable
        Inherits TypedTableBase(Of CTPosebneOznakeRow)

        Private columnTarifniBroj As DataColumn
        Private columnOznaka As DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName is set before the columns are added. The dataset's InitVars looks the
            ' table up by this exact name, so the two strings must stay equal.
            Me.TableName = "CTPosebneOznake"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TarifniBrojColumn() As DataColumn
            Get
                Return Me.columnTarifniBroj
            End Get
        End Property

        Public ReadOnly Property OznakaColumn() As DataColumn
            Get
                Return Me.columnOznaka
            End Get
        End Property

        ''' <summary>
        ''' This is Rows.Count, so it includes rows marked Deleted that have not yet been accepted.
        ''' An empty table gives 0, and two AddCTPosebneOznakeRow calls give 2.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As CTPosebneOznakeRow
            Get
                ' The cast succeeds because NewRowFromBuilder builds every row of this table as a
                ' CTPosebneOznakeRow. An index below 0, or at or above Count, throws
                ' IndexOutOfRangeException.
                Return CType(Me.Rows(index), CTPosebneOznakeRow)
            End Get
        End Property

        Public Sub AddCTPosebneOznakeRow(ByVal row As CTPosebneOznakeRow)
            ' Pass a row made by NewCTPosebneOznakeRow on this same table. Rows.Add rejects a row
            ' that already belongs to a table.
            Me.Rows.Add(row)
        End Sub

        Public Function NewCTPosebneOznakeRow() As CTPosebneOznakeRow
            ' The new row is detached and both columns hold DBNull, since no defaults are set. It
            ' becomes part of the table only after AddCTPosebneOznakeRow.
            Return CType(Me.NewRow(), CTPosebneOznakeRow)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As CTPosebneOznakeDataTable = CType(MyBase.Clone(), CTPosebneOznakeDataTable)
            ' The base Clone builds the copy through CreateInstance and copies the columns.
            ' InitVars then points the column fields at the copy's own columns instead of this
            ' table's.
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New CTPosebneOznakeDataTable()
        End Function

        Friend Sub InitVars()
            ' Columns are matched by name, so a column under any other name leaves its field
            ' Nothing.
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnOznaka = MyBase.Columns("Oznaka")
        End Sub

        Private Sub InitClass()
            ' A Nothing expression makes this a stored column rather than a computed one, and
            ' MappingType.Element writes it as an XML element. No key or uniqueness is set, so
            ' duplicate and DBNull values are accepted.
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnOznaka = New DataColumn("Oznaka", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOznaka)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CTPosebneOznakeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(CTPosebneOznakeRow)
        End Function
    End Class

    Partial Public Class CTPosebneOznakeRow
        Inherits DataRow

        Private tableCTPosebneOznake As CTPosebneOznakeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is cached once, because the column accessors below read their
            ' DataColumn objects through it.
            Me.tableCTPosebneOznake = CType(Me.Table, CTPosebneOznakeDataTable)
        End Sub

        Public Property TarifniBroj() As String
            Get
                Try
                    ' An unset column holds DBNull.Value, which CType cannot turn into a String.
                    ' The resulting InvalidCastException is rethrown as StrongTypingException.
                    ' Call IsNull with TarifniBrojColumn first when the value may be missing.
                    Return CType(Me(Me.tableCTPosebneOznake.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'CTPosebneOznake' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCTPosebneOznake.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property Oznaka() As Integer
            Get
                Try
                    ' Reading Oznaka on a fresh row throws StrongTypingException instead of
                    ' returning 0, because DBNull is not converted to an Integer.
                    Return CType(Me(Me.tableCTPosebneOznake.OznakaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Oznaka' in table 'CTPosebneOznake' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Assigning Nothing in VB passes 0 for an Integer, so row.Oznaka = Nothing stores
                ' 0, not DBNull.
                Me(Me.tableCTPosebneOznake.OznakaColumn) = value
            End Set
        End Property
    End Class
End Class
