Partial Public Class DSAkcize
    Inherits DataSet

    ''' <summary>
    ''' Holds the typed table. InitClass sets it at construction and InitVars resets it after
    ''' cloning, and the Akciza property returns it. After a clone it is Nothing if the set holds no
    ''' table named "Akciza".
    ''' </summary>
    Private tableAkciza As AkcizaDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so the table is created and added as one
        ' initialization step before any caller can reach Akciza.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Akciza() As AkcizaDataTable
        Get
            Return Me.tableAkciza
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base clone copies the schema into a new DSAkcize. The typed field of that new object
        ' still has to be tied to the table its own Tables collection holds.
        Dim cln As DSAkcize = CType(MyBase.Clone(), DSAkcize)
        ' Without this call, the clone's Akciza property would not be tied to the table the clone
        ' actually contains.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup is by name, so it must match the TableName set in the AkcizaDataTable
        ' constructor. If no such table exists, the field becomes Nothing and the column rebinding
        ' is skipped.
        Me.tableAkciza = CType(MyBase.Tables("Akciza"), AkcizaDataTable)
        If Me.tableAkciza IsNot Nothing Then Me.tableAkciza.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSAkcize"
        Me.tableAkciza = New AkcizaDataTable()
        ' Adding the table to Tables makes it part of the set, so dataset-level operations such as
        ' Clone, XML output and Merge include it.
        MyBase.Tables.Add(Me.tableAkciza)
    End Sub

    Partial Public Class AkcizaDataTable
        Inherits TypedTableBase(Of AkcizaRow)

        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn
        Private columnIznos As DataColumn
        Private columnProcenat As DataColumn
        Private columnJM As DataColumn

        Public Sub New()
            MyBase.New()
            ' "Akciza" is the name that the data set's InitVars searches for; changing one without
            ' the other breaks cloning.
            Me.TableName = "Akciza"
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

        Public ReadOnly Property ProcenatColumn() As DataColumn
            Get
                Return Me.columnProcenat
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As AkcizaRow
            Get
                ' Rows throws IndexOutOfRangeException for an index below zero or at least Count.
                ' The cast holds because NewRowFromBuilder creates every row of this table as an
                ' AkcizaRow.
                Return CType(Me.Rows(index), AkcizaRow)
            End Get
        End Property

        Public Sub AddAkcizaRow(ByVal row As AkcizaRow)
            ' The row should come from NewAkcizaRow on this same table. The base collection
            ' rejects a row that belongs to another table or is already added.
            Me.Rows.Add(row)
        End Sub

        Public Function NewAkcizaRow() As AkcizaRow
            ' NewRow builds the row through NewRowFromBuilder, so the cast to AkcizaRow succeeds.
            ' The row stays detached until AddAkcizaRow adds it.
            Return CType(Me.NewRow(), AkcizaRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' The base clone creates the new table through CreateInstance and copies the schema,
            ' which is why the result can be cast to AkcizaDataTable.
            Dim cln As AkcizaDataTable = CType(MyBase.Clone(), AkcizaDataTable)
            ' Rebinds the column fields by name, so the clone's typed column properties refer to
            ' its own columns and not to this table's.
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Returns a new typed table that already holds all five columns from its constructor.
            Return New AkcizaDataTable()
        End Function

        Friend Sub InitVars()
            ' Each lookup is by column name. A missing name leaves the matching field Nothing, and
            ' the row property that uses it then fails.
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnIznos = MyBase.Columns("Iznos")
            Me.columnProcenat = MyBase.Columns("Procenat")
            Me.columnJM = MyBase.Columns("JM")
        End Sub

        Private Sub InitClass()
            ' Columns are added in this order, so the ordinals are Sifra 0, Naziv 1, Iznos 2,
            ' Procenat 3 and JM 4. Nothing means no expression, and MappingType.Element writes
            ' each value as an XML element. AllowDBNull is left at its default, so every column
            ' accepts DBNull.
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnIznos = New DataColumn("Iznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
            Me.columnProcenat = New DataColumn("Procenat", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnProcenat)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow calls this, and it is the one place where rows of the typed class are
            ' created.
            Return New AkcizaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Tells the base table which row type it holds, for example when it builds arrays of
            ' rows.
            Return GetType(AkcizaRow)
        End Function
    End Class

    Partial Public Class AkcizaRow
        Inherits DataRow

        ''' <summary>
        ''' Cached in the constructor from Me.Table, so each property can reach its typed column
        ''' without casting again.
        ''' </summary>
        Private tableAkciza As AkcizaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableAkciza = CType(Me.Table, AkcizaDataTable)
        End Sub

        Public Property Sifra() As String
            Get
                Try
                    ' An unset cell reads back as DBNull.Value, and the cast to String then raises
                    ' InvalidCastException. That exception is rethrown as StrongTypingException,
                    ' with the original kept as the inner exception.
                    Return CType(Me(Me.tableAkciza.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'Akciza' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAkciza.SifraColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tableAkciza.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'Akciza' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAkciza.NazivColumn) = value
            End Set
        End Property

        Public Property Iznos() As Decimal
            Get
                Try
                    ' DBNull cannot become a Decimal, so reading an unset Iznos throws here
                    ' instead of returning 0.
                    Return CType(Me(Me.tableAkciza.IznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'Akciza' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                ' The setter takes a Decimal, so it cannot store DBNull; clearing this cell needs
                ' the untyped indexer.
                Me(Me.tableAkciza.IznosColumn) = value
            End Set
        End Property

        Public Property Procenat() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableAkciza.ProcenatColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Procenat' in table 'Akciza' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableAkciza.ProcenatColumn) = value
            End Set
        End Property

        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tableAkciza.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'Akciza' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' JM is stored as free text with no length or value check.
                Me(Me.tableAkciza.JMColumn) = value
            End Set
        End Property
    End Class
End Class
