Partial Public Class DSSifarnik
    Inherits DataSet

    ''' <summary>
    ''' Returned by the Sifarnik property. InitClass sets it, and InitVars points it again after
    ''' Clone.
    ''' </summary>
    Private tableSifarnik As SifarnikDataTable
    ''' <summary>
    ''' Returned by the SifarnikTip property, with the same two points of assignment as
    ''' tableSifarnik.
    ''' </summary>
    Private tableSifarnikTip As SifarnikTipDataTable

    ''' <summary>
    ''' Both tables are built between BeginInit and EndInit, so they exist as soon as the
    ''' constructor returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Sifarnik() As SifarnikDataTable
        Get
            Return Me.tableSifarnik
        End Get
    End Property

    Public ReadOnly Property SifarnikTip() As SifarnikTipDataTable
        Get
            Return Me.tableSifarnikTip
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema without rows. InitVars then re-binds both fields to the
    ''' tables the clone holds, found by name.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSSifarnik = CType(MyBase.Clone(), DSSifarnik)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' A table name that is missing leaves its field Nothing and skips that table's InitVars. A
    ''' table with the right name that is not of the typed class makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableSifarnik = CType(MyBase.Tables("Sifarnik"), SifarnikDataTable)
        If Me.tableSifarnik IsNot Nothing Then Me.tableSifarnik.InitVars()
        Me.tableSifarnikTip = CType(MyBase.Tables("SifarnikTip"), SifarnikTipDataTable)
        If Me.tableSifarnikTip IsNot Nothing Then Me.tableSifarnikTip.InitVars()
    End Sub

    ''' <summary>
    ''' Sifarnik becomes Tables(0) and SifarnikTip becomes Tables(1). No DataRelation or key is
    ''' declared, so a Sifarnik row whose SifarnikTip has no matching SifarnikTip row is still
    ''' accepted.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSSifarnik"
        Me.tableSifarnik = New SifarnikDataTable()
        MyBase.Tables.Add(Me.tableSifarnik)
        Me.tableSifarnikTip = New SifarnikTipDataTable()
        MyBase.Tables.Add(Me.tableSifarnikTip)
    End Sub

    Partial Public Class SifarnikDataTable
        Inherits TypedTableBase(Of SifarnikRow)

        ''' <summary>
        ''' The four column fields behind SifarnikRow's properties. InitClass creates them and
        ''' InitVars looks them up by the same names.
        ''' </summary>
        Private columnSifarnikTip As DataColumn
        Private columnSifra As DataColumn
        Private columnVrednost As DataColumn
        Private columnNapomena As DataColumn

        ''' <summary>
        ''' TableName is the name the DataSet's InitVars looks up, so the two must match.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "Sifarnik"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property SifarnikTipColumn() As DataColumn
            Get
                Return Me.columnSifarnikTip
            End Get
        End Property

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

        Public ReadOnly Property NapomenaColumn() As DataColumn
            Get
                Return Me.columnNapomena
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based; outside 0..Count-1, Rows throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As SifarnikRow
            Get
                Return CType(Me.Rows(index), SifarnikRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add throws ArgumentException if the row is already in this table or another one.
        ''' </summary>
        Public Sub AddSifarnikRow(ByVal row As SifarnikRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The new row is detached, holds DBNull in all four columns, and is not in Rows until
        ''' AddSifarnikRow.
        ''' </summary>
        Public Function NewSifarnikRow() As SifarnikRow
            Return CType(Me.NewRow(), SifarnikRow)
        End Function

        ''' <summary>
        ''' The base Clone builds the copy through CreateInstance and copies the columns. InitVars
        ''' then re-binds the four column fields to them.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As SifarnikDataTable = CType(MyBase.Clone(), SifarnikDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New SifarnikDataTable()
        End Function

        ''' <summary>
        ''' A column name that is missing sets its field to Nothing, and the matching row property
        ''' then fails on first use.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnSifarnikTip = MyBase.Columns("SifarnikTip")
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnVrednost = MyBase.Columns("Vrednost")
            Me.columnNapomena = MyBase.Columns("Napomena")
        End Sub

        ''' <summary>
        ''' SifarnikTip is Integer and the other three columns are String, so Vrednost keeps any
        ''' value as text. No key is declared, so rows repeating a SifarnikTip and Sifra pair are
        ''' all kept.
        ''' </summary>
        Private Sub InitClass()
            Me.columnSifarnikTip = New DataColumn("SifarnikTip", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifarnikTip)
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnVrednost = New DataColumn("Vrednost", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrednost)
            Me.columnNapomena = New DataColumn("Napomena", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNapomena)
        End Sub

        ''' <summary>
        ''' The base NewRow calls this, which is why the CType in NewSifarnikRow succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SifarnikRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SifarnikRow)
        End Function
    End Class

    Partial Public Class SifarnikRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, cast once in the Friend constructor that only NewRowFromBuilder
        ''' reaches.
        ''' </summary>
        Private tableSifarnik As SifarnikDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSifarnik = CType(Me.Table, SifarnikDataTable)
        End Sub

        Public Property SifarnikTip() As Integer
            Get
                Try
                    ' A DBNull SifarnikTip cannot be cast to Integer, so the read throws
                    ' StrongTypingException with the InvalidCastException as its inner exception.
                    Return CType(Me(Me.tableSifarnik.SifarnikTipColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifarnikTip' in table 'Sifarnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSifarnik.SifarnikTipColumn) = value
            End Set
        End Property

        Public Property Sifra() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnik.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'Sifarnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnik.SifraColumn) = value
            End Set
        End Property

        Public Property Vrednost() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnik.VrednostColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Vrednost' in table 'Sifarnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnik.VrednostColumn) = value
            End Set
        End Property

        Public Property Napomena() As String
            Get
                Try
                    ' Napomena has no default either, so it must be set before it is read, or the
                    ' read throws StrongTypingException instead of returning Nothing.
                    Return CType(Me(Me.tableSifarnik.NapomenaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Napomena' in table 'Sifarnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnik.NapomenaColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class SifarnikTipDataTable
        Inherits TypedTableBase(Of SifarnikTipRow)

        ''' <summary>
        ''' The SifarnikTip and Naziv column fields. InitClass creates them and InitVars re-reads
        ''' them by name.
        ''' </summary>
        Private columnSifarnikTip As DataColumn
        Private columnNaziv As DataColumn

        ''' <summary>
        ''' TableName matches the name DSSifarnik.InitVars looks up for this table.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "SifarnikTip"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property SifarnikTipColumn() As DataColumn
            Get
                Return Me.columnSifarnikTip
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

        ''' <summary>
        ''' Zero-based; outside 0..Count-1, Rows throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As SifarnikTipRow
            Get
                Return CType(Me.Rows(index), SifarnikTipRow)
            End Get
        End Property

        Public Sub AddSifarnikTipRow(ByVal row As SifarnikTipRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The new row is detached and holds DBNull in both columns until they are set and the row
        ''' is added with AddSifarnikTipRow.
        ''' </summary>
        Public Function NewSifarnikTipRow() As SifarnikTipRow
            Return CType(Me.NewRow(), SifarnikTipRow)
        End Function

        ''' <summary>
        ''' As with Sifarnik, the base copies the columns into a table from CreateInstance, and
        ''' InitVars re-binds both fields to them.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As SifarnikTipDataTable = CType(MyBase.Clone(), SifarnikTipDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New SifarnikTipDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnSifarnikTip = MyBase.Columns("SifarnikTip")
            Me.columnNaziv = MyBase.Columns("Naziv")
        End Sub

        ''' <summary>
        ''' SifarnikTip is Integer and Naziv is String. No key is set, so the same SifarnikTip value
        ''' may appear on several rows.
        ''' </summary>
        Private Sub InitClass()
            Me.columnSifarnikTip = New DataColumn("SifarnikTip", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifarnikTip)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
        End Sub

        ''' <summary>
        ''' The base NewRow calls this, so every row is a SifarnikTipRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SifarnikTipRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SifarnikTipRow)
        End Function
    End Class

    Partial Public Class SifarnikTipRow
        Inherits DataRow

        Private tableSifarnikTip As SifarnikTipDataTable

        ''' <summary>
        ''' This constructor is Friend, so only NewRowFromBuilder creates rows, and there Me.Table
        ''' is a SifarnikTipDataTable.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSifarnikTip = CType(Me.Table, SifarnikTipDataTable)
        End Sub

        Public Property SifarnikTip() As Integer
            Get
                Try
                    ' A DBNull value fails the Integer CType and is rethrown as
                    ' StrongTypingException wrapping the InvalidCastException.
                    Return CType(Me(Me.tableSifarnikTip.SifarnikTipColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifarnikTip' in table 'SifarnikTip' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSifarnikTip.SifarnikTipColumn) = value
            End Set
        End Property

        Public Property Naziv() As String
            Get
                Try
                    ' An unset Naziv throws StrongTypingException rather than returning Nothing.
                    Return CType(Me(Me.tableSifarnikTip.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'SifarnikTip' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikTip.NazivColumn) = value
            End Set
        End Property
    End Class
End Class
