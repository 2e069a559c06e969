Partial Public Class DSSifarnikRobeKomintent
    Inherits DataSet

    Private tableSifarnikRobe As SifarnikRobeDataTable

    Public Sub New()
        ' Same pattern as DSSifarnikKC. InitClass runs between BeginInit and EndInit, so
        ' SifarnikRobe is ready once the constructor returns.
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SifarnikRobe() As SifarnikRobeDataTable
        Get
            Return Me.tableSifarnikRobe
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base clone creates a new instance of this type, whose Tables holds schema copies
        ' without rows.
        Dim cln As DSSifarnikRobeKomintent = CType(MyBase.Clone(), DSSifarnikRobeKomintent)
        ' Re-binds the clone's cached table field and its column fields. Without this,
        ' SifarnikRobe on the clone would not give the table in the clone's Tables.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup uses the table name "SifarnikRobe", not DataSetName. It yields Nothing when
        ' that table is absent and throws InvalidCastException when the table is of another type.
        Me.tableSifarnikRobe = CType(MyBase.Tables("SifarnikRobe"), SifarnikRobeDataTable)
        If Me.tableSifarnikRobe IsNot Nothing Then Me.tableSifarnikRobe.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSSifarnikRobeKomintent"
        ' The table constructor adds its seven columns, so the set's schema is complete before
        ' EndInit runs.
        Me.tableSifarnikRobe = New SifarnikRobeDataTable()
        MyBase.Tables.Add(Me.tableSifarnikRobe)
    End Sub

    Partial Public Class SifarnikRobeDataTable
        Inherits TypedTableBase(Of SifarnikRobeRow)

        ''' <summary>
        ''' Cached column objects, set in InitClass and refreshed by InitVars after Clone. Each
        ''' SifarnikRobeRow property reads through them.
        ''' </summary>
        Private columnRobaID As DataColumn
        Private columnPIB As DataColumn
        Private columnSifraRobe As DataColumn
        Private columnNazivRobe As DataColumn
        Private columnTarifnaOznaka As DataColumn
        Private columnJM As DataColumn
        Private columnZemljaPorekla As DataColumn

        Public Sub New()
            MyBase.New()
            ' DSSifarnikRobeKomintent.InitVars finds the table by this exact name.
            Me.TableName = "SifarnikRobe"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RobaIDColumn() As DataColumn
            Get
                Return Me.columnRobaID
            End Get
        End Property

        Public ReadOnly Property PIBColumn() As DataColumn
            Get
                Return Me.columnPIB
            End Get
        End Property

        Public ReadOnly Property SifraRobeColumn() As DataColumn
            Get
                Return Me.columnSifraRobe
            End Get
        End Property

        Public ReadOnly Property NazivRobeColumn() As DataColumn
            Get
                Return Me.columnNazivRobe
            End Get
        End Property

        Public ReadOnly Property TarifnaOznakaColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznaka
            End Get
        End Property

        Public ReadOnly Property JMColumn() As DataColumn
            Get
                Return Me.columnJM
            End Get
        End Property

        Public ReadOnly Property ZemljaPoreklaColumn() As DataColumn
            Get
                Return Me.columnZemljaPorekla
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Deleted rows still count until changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SifarnikRobeRow
            Get
                ' A zero-based index. The cast holds because NewRowFromBuilder only makes
                ' SifarnikRobeRow instances.
                Return CType(Me.Rows(index), SifarnikRobeRow)
            End Get
        End Property

        Public Sub AddSifarnikRobeRow(ByVal row As SifarnikRobeRow)
            ' Accepts only a detached row created by this table. ADO.NET throws ArgumentException
            ' for a row owned by another table or already added.
            Me.Rows.Add(row)
        End Sub

        Public Function NewSifarnikRobeRow() As SifarnikRobeRow
            ' The new row is detached and every column holds DBNull until set.
            Return CType(Me.NewRow(), SifarnikRobeRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' InitVars is needed because the cloned table's columns are new objects, not the ones
            ' this table's fields point to.
            Dim cln As SifarnikRobeDataTable = CType(MyBase.Clone(), SifarnikRobeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Called by the base class for Clone and copies, so those yield a
            ' SifarnikRobeDataTable.
            Return New SifarnikRobeDataTable()
        End Function

        Friend Sub InitVars()
            ' A column name missing from the schema leaves its field Nothing, and the row property
            ' using it then fails.
            Me.columnRobaID = MyBase.Columns("RobaID")
            Me.columnPIB = MyBase.Columns("PIB")
            Me.columnSifraRobe = MyBase.Columns("SifraRobe")
            Me.columnNazivRobe = MyBase.Columns("NazivRobe")
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnJM = MyBase.Columns("JM")
            Me.columnZemljaPorekla = MyBase.Columns("ZemljaPorekla")
        End Sub

        Private Sub InitClass()
            ' Column order sets ordinals: RobaID is 0 and ZemljaPorekla is 6. RobaID is the only
            ' Integer column. No key, uniqueness or non-null rule is declared, so duplicate RobaID
            ' or PIB values are accepted.
            Me.columnRobaID = New DataColumn("RobaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRobaID)
            Me.columnPIB = New DataColumn("PIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIB)
            Me.columnSifraRobe = New DataColumn("SifraRobe", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraRobe)
            Me.columnNazivRobe = New DataColumn("NazivRobe", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivRobe)
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
            Me.columnZemljaPorekla = New DataColumn("ZemljaPorekla", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZemljaPorekla)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes NewRow return SifarnikRobeRow, which the typed casts in Item and
            ' NewSifarnikRobeRow rely on.
            Return New SifarnikRobeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SifarnikRobeRow)
        End Function
    End Class

    Partial Public Class SifarnikRobeRow
        Inherits DataRow

        Private tableSifarnikRobe As SifarnikRobeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Table is already set by the builder, so this cast yields the table that created the
            ' row.
            Me.tableSifarnikRobe = CType(Me.Table, SifarnikRobeDataTable)
        End Sub

        Public Property RobaID() As Integer
            Get
                Try
                    ' Reading RobaID before it is set hits DBNull, and the InvalidCastException is
                    ' rethrown as StrongTypingException with the original as the inner exception.
                    Return CType(Me(Me.tableSifarnikRobe.RobaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RobaID' in table 'SifarnikRobe' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSifarnikRobe.RobaIDColumn) = value
            End Set
        End Property

        Public Property PIB() As String
            Get
                Try
                    ' The string getters behave the same way. DBNull makes the Visual Basic String
                    ' conversion throw, so an unset column raises StrongTypingException instead of
                    ' returning Nothing.
                    Return CType(Me(Me.tableSifarnikRobe.PIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIB' in table 'SifarnikRobe' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' No length or format check is applied to PIB or any other string column. Any
                ' string, including an empty one, is stored as given.
                Me(Me.tableSifarnikRobe.PIBColumn) = value
            End Set
        End Property

        Public Property SifraRobe() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikRobe.SifraRobeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraRobe' in table 'SifarnikRobe' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikRobe.SifraRobeColumn) = value
            End Set
        End Property

        Public Property NazivRobe() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikRobe.NazivRobeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivRobe' in table 'SifarnikRobe' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikRobe.NazivRobeColumn) = value
            End Set
        End Property

        Public Property TarifnaOznaka() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikRobe.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'SifarnikRobe' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikRobe.TarifnaOznakaColumn) = value
            End Set
        End Property

        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikRobe.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'SifarnikRobe' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikRobe.JMColumn) = value
            End Set
        End Property

        Public Property ZemljaPorekla() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikRobe.ZemljaPoreklaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ZemljaPorekla' in table 'SifarnikRobe' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikRobe.ZemljaPoreklaColumn) = value
            End Set
        End Property
    End Class
End Class
