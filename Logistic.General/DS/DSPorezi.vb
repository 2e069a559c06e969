Partial Public Class DSPorezi
    Inherits DataSet

    ''' <summary>
    ''' Cached table reference. It is set in InitClass and re-read by name in InitVars after Clone.
    ''' </summary>
    Private tablePorez As PorezDataTable

    ''' <summary>
    ''' Creates the single table and its columns between BeginInit and EndInit.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Porez() As PorezDataTable
        Get
            Return Me.tablePorez
        End Get
    End Property

    ''' <summary>
    ''' The base Clone gives a DSPorezi with schema but no rows. InitVars points its field at the
    ''' copy's own "Porez" table.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPorezi = CType(MyBase.Clone(), DSPorezi)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' If the lookup finds no table, the field is Nothing and column rebinding is skipped.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablePorez = CType(MyBase.Tables("Porez"), PorezDataTable)
        If Me.tablePorez IsNot Nothing Then Me.tablePorez.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPorezi"
        Me.tablePorez = New PorezDataTable()
        MyBase.Tables.Add(Me.tablePorez)
    End Sub

    Partial Public Class PorezDataTable
        Inherits TypedTableBase(Of PorezRow)

        ''' <summary>
        ''' Column references read by the Column properties and the row accessors. InitVars rebinds
        ''' them after a clone.
        ''' </summary>
        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn
        Private columnIznos As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Porez"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As PorezRow
            Get
                Return CType(Me.Rows(index), PorezRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must come from NewPorezRow on this table. A row that already belongs to a table
        ''' makes Rows.Add throw.
        ''' </summary>
        Public Sub AddPorezRow(ByVal row As PorezRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder creates every row. The new row stays detached
        ''' until AddPorezRow.
        ''' </summary>
        Public Function NewPorezRow() As PorezRow
            Return CType(Me.NewRow(), PorezRow)
        End Function

        ''' <summary>
        ''' CreateInstance supplies the typed copy, and InitVars rebinds its three column fields by
        ''' name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PorezDataTable = CType(MyBase.Clone(), PorezDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base copy routines produce a PorezDataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PorezDataTable()
        End Function

        ''' <summary>
        ''' Names must match InitClass, because the Columns lookup returns Nothing for an unknown
        ''' name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnIznos = MyBase.Columns("Iznos")
        End Sub

        ''' <summary>
        ''' Ordinals follow the Add order: Sifra 0, Naziv 1, Iznos 2. No defaults are set, so every
        ''' column is DBNull on a new row until assigned.
        ''' </summary>
        Private Sub InitClass()
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
        End Sub

        ''' <summary>
        ''' Factory the base table calls for every row it creates, keeping the PorezRow casts valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PorezRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PorezRow)
        End Function
    End Class

    Partial Public Class PorezRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cast once so the properties reach the cached columns.
        ''' </summary>
        Private tablePorez As PorezDataTable

        ''' <summary>
        ''' Only NewRowFromBuilder calls this, with the row already bound to its table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePorez = CType(Me.Table, PorezDataTable)
        End Sub

        ''' <summary>
        ''' With no default, a fresh row holds DBNull here, so CType throws InvalidCastException,
        ''' which is rethrown as StrongTypingException until Sifra is set.
        ''' </summary>
        Public Property Sifra() As String
            Get
                Try
                    Return CType(Me(Me.tablePorez.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'Porez' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePorez.SifraColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tablePorez.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'Porez' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePorez.NazivColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Iznos has no default either, so a fresh row holds DBNull here and reading it throws
        ''' StrongTypingException until a Decimal value is stored.
        ''' </summary>
        Public Property Iznos() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablePorez.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'Porez' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablePorez.IznosColumn) = value
            End Set
        End Property
    End Class
End Class
