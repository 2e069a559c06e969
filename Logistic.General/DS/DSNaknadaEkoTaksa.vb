Partial Public Class DSNaknadaEkoTaksa
    Inherits DataSet

    ''' <summary>
    ''' Holds the NaknadaEkoTaksa table. InitClass sets it when the set is built, and InitVars sets
    ''' it again after a clone.
    ''' </summary>
    Private tableNaknadaEkoTaksa As NaknadaEkoTaksaDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so the set is marked as initializing while its
    ''' single table is created and added.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property NaknadaEkoTaksa() As NaknadaEkoTaksaDataTable
        Get
            Return Me.tableNaknadaEkoTaksa
        End Get
    End Property

    ''' <summary>
    ''' The base clone produces a new DSNaknadaEkoTaksa with the same schema and no rows. InitVars
    ''' then repoints the cached table and column fields to that clone's own objects.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSNaknadaEkoTaksa = CType(MyBase.Clone(), DSNaknadaEkoTaksa)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Finds the table by the name "NaknadaEkoTaksa". If it is absent, the field is Nothing and the
    ''' column refresh is skipped. If a table of that name has another type, the cast throws
    ''' InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableNaknadaEkoTaksa = CType(MyBase.Tables("NaknadaEkoTaksa"), NaknadaEkoTaksaDataTable)
        If Me.tableNaknadaEkoTaksa IsNot Nothing Then Me.tableNaknadaEkoTaksa.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSNaknadaEkoTaksa"
        Me.tableNaknadaEkoTaksa = New NaknadaEkoTaksaDataTable()
        MyBase.Tables.Add(Me.tableNaknadaEkoTaksa)
    End Sub

    Partial Public Class NaknadaEkoTaksaDataTable
        Inherits TypedTableBase(Of NaknadaEkoTaksaRow)

        ''' <summary>
        ''' InitClass sets these column fields on construction and InitVars refreshes them after a
        ''' clone, and the NaknadaEkoTaksaRow properties go through them.
        ''' </summary>
        Private columnTarifniBroj As DataColumn
        Private columnIznos As DataColumn
        Private columnJM As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "NaknadaEkoTaksa"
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

        ''' <summary>
        ''' Rows.Count counts deleted rows too, until AcceptChanges removes them. For example, two
        ''' rows with one deleted still give 2.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Takes a zero-based index into Rows, and an index outside the range throws. The cast is
        ''' valid because NewRowFromBuilder creates every row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As NaknadaEkoTaksaRow
            Get
                Return CType(Me.Rows(index), NaknadaEkoTaksaRow)
            End Get
        End Property

        ''' <summary>
        ''' Only a detached row made by NewNaknadaEkoTaksaRow of this table can be added. A repeated
        ''' add, or a row from another table, throws ArgumentException.
        ''' </summary>
        Public Sub AddNaknadaEkoTaksaRow(ByVal row As NaknadaEkoTaksaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The new row is bound to this table but detached, with all three values DBNull, until it
        ''' is passed to AddNaknadaEkoTaksaRow.
        ''' </summary>
        Public Function NewNaknadaEkoTaksaRow() As NaknadaEkoTaksaRow
            Return CType(Me.NewRow(), NaknadaEkoTaksaRow)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As NaknadaEkoTaksaDataTable = CType(MyBase.Clone(), NaknadaEkoTaksaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and Copy create their table here, so the cast in Clone gets a
        ''' NaknadaEkoTaksaDataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New NaknadaEkoTaksaDataTable()
        End Function

        ''' <summary>
        ''' A name that is missing from Columns gives Nothing, so that field would be left Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnIznos = MyBase.Columns("Iznos")
            Me.columnJM = MyBase.Columns("JM")
        End Sub

        ''' <summary>
        ''' The add order gives the ordinals TarifniBroj 0, Iznos 1 and JM 2. The columns have no
        ''' expressions and keep the default AllowDBNull of True.
        ''' </summary>
        Private Sub InitClass()
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NaknadaEkoTaksaRow(builder)
        End Function

        ''' <summary>
        ''' Together with NewRowFromBuilder, this makes the base table create and report
        ''' NaknadaEkoTaksaRow, which the casts in Item and NewNaknadaEkoTaksaRow depend on.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(NaknadaEkoTaksaRow)
        End Function
    End Class

    Partial Public Class NaknadaEkoTaksaRow
        Inherits DataRow

        ''' <summary>
        ''' The typed table is cached from Me.Table, which is already set by the base constructor.
        ''' </summary>
        Private tableNaknadaEkoTaksa As NaknadaEkoTaksaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableNaknadaEkoTaksa = CType(Me.Table, NaknadaEkoTaksaDataTable)
        End Sub

        ''' <summary>
        ''' A value still DBNull makes the conversion throw InvalidCastException, which is rethrown
        ''' as StrongTypingException naming the column. Iznos and JM behave the same way.
        ''' </summary>
        Public Property TarifniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableNaknadaEkoTaksa.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'NaknadaEkoTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNaknadaEkoTaksa.TarifniBrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A stored Decimal such as 3.75 comes back unchanged, while an unset Iznos throws
        ''' StrongTypingException.
        ''' </summary>
        Public Property Iznos() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableNaknadaEkoTaksa.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'NaknadaEkoTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNaknadaEkoTaksa.IznosColumn) = value
            End Set
        End Property

        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tableNaknadaEkoTaksa.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'NaknadaEkoTaksa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNaknadaEkoTaksa.JMColumn) = value
            End Set
        End Property
    End Class
End Class
