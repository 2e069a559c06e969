Partial Public Class DSKodeksSifara
    Inherits DataSet

    ''' <summary>
    ''' Cached typed table. InitClass sets it and InitVars rebinds it by name, so after Clone it
    ''' points at the copy's own table.
    ''' </summary>
    Private tablevKodeksSifara As vKodeksSifaraDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vKodeksSifara() As vKodeksSifaraDataTable
        Get
            Return Me.tablevKodeksSifara
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' Schema-only copy: the result has the vKodeksSifara table and its three columns but none
        ' of the rows.
        Dim cln As DSKodeksSifara = CType(MyBase.Clone(), DSKodeksSifara)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup string must equal the TableName set in the vKodeksSifaraDataTable
        ' constructor; if the two differ, the field ends up Nothing after a clone.
        Me.tablevKodeksSifara = CType(MyBase.Tables("vKodeksSifara"), vKodeksSifaraDataTable)
        If Me.tablevKodeksSifara IsNot Nothing Then Me.tablevKodeksSifara.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSKodeksSifara"
        Me.tablevKodeksSifara = New vKodeksSifaraDataTable()
        MyBase.Tables.Add(Me.tablevKodeksSifara)
    End Sub

    Partial Public Class vKodeksSifaraDataTable
        Inherits TypedTableBase(Of vKodeksSifaraRow)

        ''' <summary>
        ''' RedniBroj is the only Integer column; Sifra and Vrednost hold strings.
        ''' </summary>
        Private columnSifra As DataColumn
        Private columnVrednost As DataColumn
        Private columnRedniBroj As DataColumn

        Public Sub New()
            MyBase.New()
            ' Lookups from the data set go by this name, so it must not change independently of
            ' InitVars.
            Me.TableName = "vKodeksSifara"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property SifraColumn() As DataColumn
            Get
                Return Me.columnSifra
            End Get
        End Property

        Public ReadOnly Property VrednostColumn() As DataColumn
            Get
                Return Me.columnVrednost
            End Get
        End Property

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As vKodeksSifaraRow
            Get
                ' Throws for an index outside 0 to Count - 1; with three rows, Item(3) fails.
                Return CType(Me.Rows(index), vKodeksSifaraRow)
            End Get
        End Property

        Public Sub AddvKodeksSifaraRow(ByVal row As vKodeksSifaraRow)
            ' A detached row from NewvKodeksSifaraRow can be added once; any second add of the
            ' same row throws.
            Me.Rows.Add(row)
        End Sub

        Public Function NewvKodeksSifaraRow() As vKodeksSifaraRow
            ' NewRow goes through NewRowFromBuilder below, so this cast to vKodeksSifaraRow holds.
            Return CType(Me.NewRow(), vKodeksSifaraRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' Copies columns but no rows; InitVars then rebinds the three column fields by name.
            Dim cln As vKodeksSifaraDataTable = CType(MyBase.Clone(), vKodeksSifaraDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Gives the base class a typed instance when it needs a new table, for example during
            ' Clone.
            Return New vKodeksSifaraDataTable()
        End Function

        Friend Sub InitVars()
            ' Must stay in step with InitClass; renaming a column in one place but not the other
            ' leaves its field Nothing.
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnVrednost = MyBase.Columns("Vrednost")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
        End Sub

        Private Sub InitClass()
            ' Ordinals follow add order: Sifra 0, Vrednost 1, RedniBroj 2. Positional access by
            ' column index relies on this order.
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnVrednost = New DataColumn("Vrednost", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrednost)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New vKodeksSifaraRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(vKodeksSifaraRow)
        End Function
    End Class

    Partial Public Class vKodeksSifaraRow
        Inherits DataRow

        Private tablevKodeksSifara As vKodeksSifaraDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' NewRowFromBuilder supplies the builder, so Me.Table is the typed table and the cast
            ' holds.
            Me.tablevKodeksSifara = CType(Me.Table, vKodeksSifaraDataTable)
        End Sub

        Public Property Sifra() As String
            Get
                Try
                    ' An unset Sifra is DBNull, so the String conversion throws; the Catch turns
                    ' that into a StrongTypingException naming the column.
                    Return CType(Me(Me.tablevKodeksSifara.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'vKodeksSifara' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKodeksSifara.SifraColumn) = value
            End Set
        End Property

        Public Property Vrednost() As String
            Get
                Try
                    Return CType(Me(Me.tablevKodeksSifara.VrednostColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Vrednost' in table 'vKodeksSifara' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKodeksSifara.VrednostColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' RedniBroj is an Integer column, so a stored 7 returns 7. A DBNull cell fails
                    ' the conversion and is reported as StrongTypingException instead.
                    Return CType(Me(Me.tablevKodeksSifara.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'vKodeksSifara' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Boxes the Integer into the cell, replacing any DBNull.
                Me(Me.tablevKodeksSifara.RedniBrojColumn) = value
            End Set
        End Property
    End Class
End Class
