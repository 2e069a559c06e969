Partial Public Class DSZemljeEU
    Inherits DataSet

    ''' <summary>
    ''' This is the only table of this set, created in InitClass and rebound by name in InitVars
    ''' after a clone.
    ''' </summary>
    Private tablevZemljeEU As vZemljeEUDataTable

    Public Sub New()
        MyBase.New()
        ' InitClass runs between BeginInit and EndInit, so the table is added as part of one
        ' initialization.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vZemljeEU() As vZemljeEUDataTable
        Get
            Return Me.tablevZemljeEU
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        Dim cln As DSZemljeEU = CType(MyBase.Clone(), DSZemljeEU)
        ' The clone is a new set whose field must be rebound to its own table before it is
        ' returned.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' This is a lookup by the name "vZemljeEU"; when it is absent, the field is Nothing and
        ' the table's InitVars is not called.
        Me.tablevZemljeEU = CType(MyBase.Tables("vZemljeEU"), vZemljeEUDataTable)
        If Me.tablevZemljeEU IsNot Nothing Then Me.tablevZemljeEU.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSZemljeEU"
        Me.tablevZemljeEU = New vZemljeEUDataTable()
        MyBase.Tables.Add(Me.tablevZemljeEU)
    End Sub

    Partial Public Class vZemljeEUDataTable
        Inherits TypedTableBase(Of vZemljeEURow)

        ''' <summary>
        ''' These two cached columns are what the row accessors read, so they must match the table's
        ''' Columns after each clone.
        ''' </summary>
        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn

        Public Sub New()
            MyBase.New()
            ' This name must match the string that DSZemljeEU.InitVars looks up.
            Me.TableName = "vZemljeEU"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property SifraColumn() As DataColumn
            Get
                Return Me.columnSifra
            End Get
        End Property

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As vZemljeEURow
            Get
                ' Valid indexes run from 0 to Count minus 1; the cast holds because every row
                ' comes from NewRowFromBuilder.
                Return CType(Me.Rows(index), vZemljeEURow)
            End Get
        End Property

        Public Sub AddvZemljeEURow(ByVal row As vZemljeEURow)
            ' The row must come from NewvZemljeEURow on this table and must not already be
            ' attached.
            Me.Rows.Add(row)
        End Sub

        Public Function NewvZemljeEURow() As vZemljeEURow
            ' The new row is detached, with Sifra and Naziv both DBNull, until it is added.
            Return CType(Me.NewRow(), vZemljeEURow)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As vZemljeEUDataTable = CType(MyBase.Clone(), vZemljeEUDataTable)
            ' This refreshes the column fields of the copy so they point at its own columns, not
            ' at those of this table.
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Base Clone uses this to create the copy as the typed table.
            Return New vZemljeEUDataTable()
        End Function

        Friend Sub InitVars()
            ' A missing column name leaves the field as Nothing.
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
        End Sub

        Private Sub InitClass()
            ' Sifra gets ordinal 0 and Naziv ordinal 1, both String.
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New vZemljeEURow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(vZemljeEURow)
        End Function
    End Class

    Partial Public Class vZemljeEURow
        Inherits DataRow

        Private tablevZemljeEU As vZemljeEUDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The typed parent table is cached from Table so that the accessors can use its column
            ' fields.
            Me.tablevZemljeEU = CType(Me.Table, vZemljeEUDataTable)
        End Sub

        Public Property Sifra() As String
            Get
                Try
                    ' DBNull in Sifra makes the String cast fail, and the failure is rethrown as
                    ' StrongTypingException naming the column and table.
                    Return CType(Me(Me.tablevZemljeEU.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'vZemljeEU' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevZemljeEU.SifraColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    ' Naziv has the same rule: DBNull is not returned as Nothing but raises
                    ' StrongTypingException.
                    Return CType(Me(Me.tablevZemljeEU.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'vZemljeEU' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Assignment goes through the base DataRow indexer, which checks the value against
                ' the String column.
                Me(Me.tablevZemljeEU.NazivColumn) = value
            End Set
        End Property
    End Class
End Class
