''' <summary>
''' PP dažbine po tarifnom broju.
''' </summary>
Partial Public Class DSPPDazbine
    Inherits DataSet

    ''' <summary>
    ''' Cached typed reference to the single "PPDazbine" table. InitClass sets it for a new set and
    ''' InitVars re-binds it after Clone.
    ''' </summary>
    Private tablePPDazbine As PPDazbineDataTable

    ''' <summary>
    ''' InitClass runs between BeginInit and EndInit, so the set leaves initialization already
    ''' holding its one table.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property PPDazbine() As PPDazbineDataTable
        Get
            Return Me.tablePPDazbine
        End Get
    End Property

    ''' <summary>
    ''' The base clone fills the new set's Tables from the schema, and InitVars then re-points the
    ''' cached field at the clone's own table.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPPDazbine = CType(MyBase.Clone(), DSPPDazbine)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The name lookup yields Nothing when no such table exists, hence the guard. A table of
        ' that name of another class makes the cast throw.
        Me.tablePPDazbine = CType(MyBase.Tables("PPDazbine"), PPDazbineDataTable)
        If Me.tablePPDazbine IsNot Nothing Then Me.tablePPDazbine.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPPDazbine"
        Me.tablePPDazbine = New PPDazbineDataTable()
        MyBase.Tables.Add(Me.tablePPDazbine)
    End Sub

    Partial Public Class PPDazbineDataTable
        Inherits TypedTableBase(Of PPDazbineRow)

        ''' <summary>
        ''' Column objects used by the row properties, refreshed by InitVars whenever the table is
        ''' cloned.
        ''' </summary>
        Private columnTarifniBroj As DataColumn
        Private columnIznos As DataColumn
        Private columnJM As DataColumn

        Public Sub New()
            MyBase.New()
            ' The name must match the one DSPPDazbine.InitVars searches for in Tables.
            Me.TableName = "PPDazbine"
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
        ''' This is Rows.Count, so deleted but not yet accepted rows are counted and detached new
        ''' rows are not.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is zero-based, and out-of-range values throw from Rows. The cast works because
        ''' NewRowFromBuilder creates only PPDazbineRow objects.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PPDazbineRow
            Get
                Return CType(Me.Rows(index), PPDazbineRow)
            End Get
        End Property

        Public Sub AddPPDazbineRow(ByVal row As PPDazbineRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The new row stays detached until AddPPDazbineRow, and all three cells start as DBNull.
        ''' </summary>
        Public Function NewPPDazbineRow() As PPDazbineRow
            Return CType(Me.NewRow(), PPDazbineRow)
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As PPDazbineDataTable = CType(MyBase.Clone(), PPDazbineDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base clone uses this so the copy is a PPDazbineDataTable, which the cast in Clone
        ''' requires.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PPDazbineDataTable()
        End Function

        Friend Sub InitVars()
            ' Each lookup returns Nothing if the schema has no column of that name.
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnIznos = MyBase.Columns("Iznos")
            Me.columnJM = MyBase.Columns("JM")
        End Sub

        Private Sub InitClass()
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            ' Iznos is the only numeric column, typed Decimal. Like TarifniBroj and JM, it accepts
            ' DBNull because AllowDBNull is left at its default.
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
        End Sub

        ''' <summary>
        ''' NewRow reaches this, so every row of the table is a PPDazbineRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PPDazbineRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PPDazbineRow)
        End Function
    End Class

    Partial Public Class PPDazbineRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table is cached once so the properties reach their columns without a lookup.
        ''' </summary>
        Private tablePPDazbine As PPDazbineDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePPDazbine = CType(Me.Table, PPDazbineDataTable)
        End Sub

        Public Property TarifniBroj() As String
            Get
                Try
                    ' Reading a DBNull cell fails the String conversion, and the
                    ' InvalidCastException is rethrown as a StrongTypingException naming the
                    ' column.
                    Return CType(Me(Me.tablePPDazbine.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'PPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePPDazbine.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property Iznos() As Decimal
            Get
                Try
                    ' An unset amount does not read as 0. The DBNull cell fails the Decimal
                    ' conversion and a StrongTypingException is thrown instead.
                    Return CType(Me(Me.tablePPDazbine.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'PPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                ' The Decimal value is stored unchanged, with no rounding or range check in this
                ' setter.
                Me(Me.tablePPDazbine.IznosColumn) = value
            End Set
        End Property

        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tablePPDazbine.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'PPDazbine' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePPDazbine.JMColumn) = value
            End Set
        End Property
    End Class
End Class
