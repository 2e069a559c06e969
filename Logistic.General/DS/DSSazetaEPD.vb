' Typed DataSet DSSazetaEPD, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSSazetaEPD
    Inherits DataSet

    ''' <summary>
    ''' Each table field is set twice. InitClass sets it when the DataSet is built, and InitVars
    ''' sets it again when a clone needs to point at its own tables. The typed properties return
    ''' these fields and never look in Tables.
    ''' </summary>
    Private tableSazetaDeklaracija As SazetaDeklaracijaDataTable
    Private tableSazetaNaimenovanje As SazetaNaimenovanjeDataTable

    ''' <summary>
    ''' The schema is built between BeginInit and EndInit, the DataSet's ISupportInitialize pair, so
    ''' both typed tables are already in Tables when the constructor returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than Tables("SazetaDeklaracija"), so removing that table
    ''' from Tables does not change what this property returns.
    ''' </summary>
    Public ReadOnly Property SazetaDeklaracija() As SazetaDeklaracijaDataTable
        Get
            Return Me.tableSazetaDeklaracija
        End Get
    End Property

    Public ReadOnly Property SazetaNaimenovanje() As SazetaNaimenovanjeDataTable
        Get
            Return Me.tableSazetaNaimenovanje
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema, without rows, into a new DSSazetaEPD. InitVars then
    ''' re-reads both fields from the copy's own Tables by name, so the copy's typed properties
    ''' return the copy's tables.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSSazetaEPD = CType(MyBase.Clone(), DSSazetaEPD)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks up each table by the name InitClass gives it, so renaming a table means changing both
    ''' places. A missing name leaves the field Nothing and skips that table's InitVars. A table
    ''' with the right name that is not of the typed class makes CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableSazetaDeklaracija = CType(MyBase.Tables("SazetaDeklaracija"), SazetaDeklaracijaDataTable)
        If Me.tableSazetaDeklaracija IsNot Nothing Then Me.tableSazetaDeklaracija.InitVars()
        Me.tableSazetaNaimenovanje = CType(MyBase.Tables("SazetaNaimenovanje"), SazetaNaimenovanjeDataTable)
        If Me.tableSazetaNaimenovanje IsNot Nothing Then Me.tableSazetaNaimenovanje.InitVars()
    End Sub

    ''' <summary>
    ''' The tables are added in a fixed order, so Tables(0) is SazetaDeklaracija and Tables(1) is
    ''' SazetaNaimenovanje. No relation or key is declared, so the BrojDokumenta column that both
    ''' tables share is neither linked nor checked by the DataSet.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSSazetaEPD"
        Me.tableSazetaDeklaracija = New SazetaDeklaracijaDataTable()
        MyBase.Tables.Add(Me.tableSazetaDeklaracija)
        Me.tableSazetaNaimenovanje = New SazetaNaimenovanjeDataTable()
        MyBase.Tables.Add(Me.tableSazetaNaimenovanje)
    End Sub

    Partial Public Class SazetaDeklaracijaDataTable
        Inherits TypedTableBase(Of SazetaDeklaracijaRow)

        ''' <summary>
        ''' The typed row properties read and write through these column fields. InitClass creates
        ''' them and InitVars re-reads them by name.
        ''' </summary>
        Private columnBrojDokumenta As DataColumn
        Private columnEPDStatus As DataColumn

        ''' <summary>
        ''' TableName is the exact name the DataSet's InitVars looks up. The two columns are then
        ''' built between BeginInit and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "SazetaDeklaracija"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BrojDokumentaColumn() As DataColumn
            Get
                Return Me.columnBrojDokumenta
            End Get
        End Property

        Public ReadOnly Property EPDStatusColumn() As DataColumn
            Get
                Return Me.columnEPDStatus
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until AcceptChanges. A row from
        ''' NewSazetaDeklaracijaRow counts only once it has been added.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is zero-based, and Rows throws IndexOutOfRangeException outside 0..Count-1;
        ''' with Count 3, Item(3) throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As SazetaDeklaracijaRow
            Get
                Return CType(Me.Rows(index), SazetaDeklaracijaRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add throws ArgumentException if the row already belongs to this table or to another
        ''' one.
        ''' </summary>
        Public Sub AddSazetaDeklaracijaRow(ByVal row As SazetaDeklaracijaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The base Clone gets a new typed table from CreateInstance and copies the columns into
        ''' it. InitVars then points the column fields at the columns the clone actually holds.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As SazetaDeklaracijaDataTable = CType(MyBase.Clone(), SazetaDeklaracijaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes the base class create a SazetaDeklaracijaDataTable whenever it needs a new
        ''' instance, as in Clone. The CType in Clone depends on this.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New SazetaDeklaracijaDataTable()
        End Function

        ''' <summary>
        ''' A name missing from Columns sets its field to Nothing, and the row properties that use
        ''' that field then fail on first access.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnBrojDokumenta = MyBase.Columns("BrojDokumenta")
            Me.columnEPDStatus = MyBase.Columns("EPDStatus")
        End Sub

        ''' <summary>
        ''' Neither column has an expression or a default value, and AllowDBNull is left on, so a
        ''' new row holds DBNull in both until they are set. BrojDokumenta is String and EPDStatus
        ''' is Integer.
        ''' </summary>
        Private Sub InitClass()
            Me.columnBrojDokumenta = New DataColumn("BrojDokumenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDokumenta)
            Me.columnEPDStatus = New DataColumn("EPDStatus", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEPDStatus)
        End Sub

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder builds SazetaDeklaracijaRow. The row stays
        ''' detached and is not in Rows until it is passed to AddSazetaDeklaracijaRow.
        ''' </summary>
        Public Function NewSazetaDeklaracijaRow() As SazetaDeklaracijaRow
            Return CType(Me.NewRow(), SazetaDeklaracijaRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this, so every row of this table is a SazetaDeklaracijaRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SazetaDeklaracijaRow(builder)
        End Function

        ''' <summary>
        ''' Reports the row class to the base, so arrays of rows it builds, such as the ones Select
        ''' returns, are typed as SazetaDeklaracijaRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(SazetaDeklaracijaRow)
        End Function
    End Class

    Partial Public Class SazetaNaimenovanjeDataTable
        Inherits TypedTableBase(Of SazetaNaimenovanjeRow)

        ''' <summary>
        ''' Column fields for BrojDokumenta (String) and RedniBroj (Integer). They are set in
        ''' InitClass and re-read by name in InitVars.
        ''' </summary>
        Private columnBrojDokumenta As DataColumn
        Private columnRedniBroj As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "SazetaNaimenovanje"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BrojDokumentaColumn() As DataColumn
            Get
                Return Me.columnBrojDokumenta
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

        ''' <summary>
        ''' Zero-based; outside 0..Count-1, Rows throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As SazetaNaimenovanjeRow
            Get
                Return CType(Me.Rows(index), SazetaNaimenovanjeRow)
            End Get
        End Property

        Public Sub AddSazetaNaimenovanjeRow(ByVal row As SazetaNaimenovanjeRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Same pattern as the other table: the base copies the columns into a table from
        ''' CreateInstance, and InitVars re-binds both fields to them.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As SazetaNaimenovanjeDataTable = CType(MyBase.Clone(), SazetaNaimenovanjeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New SazetaNaimenovanjeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBrojDokumenta = MyBase.Columns("BrojDokumenta")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
        End Sub

        ''' <summary>
        ''' No key is declared, so two rows with the same BrojDokumenta and RedniBroj are both
        ''' accepted.
        ''' </summary>
        Private Sub InitClass()
            Me.columnBrojDokumenta = New DataColumn("BrojDokumenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDokumenta)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
        End Sub

        ''' <summary>
        ''' The new row is detached, holds DBNull in both columns, and is not in Rows until
        ''' AddSazetaNaimenovanjeRow.
        ''' </summary>
        Public Function NewSazetaNaimenovanjeRow() As SazetaNaimenovanjeRow
            Return CType(Me.NewRow(), SazetaNaimenovanjeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SazetaNaimenovanjeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SazetaNaimenovanjeRow)
        End Function
    End Class

    Partial Public Class SazetaDeklaracijaRow
        Inherits DataRow

        ''' <summary>
        ''' The row's typed table is cached once in the constructor, and each property reaches its
        ''' column through it.
        ''' </summary>
        Private tableSazetaDeklaracija As SazetaDeklaracijaDataTable

        ''' <summary>
        ''' This constructor is Friend, so rows come only from the table's NewRowFromBuilder, where
        ''' Me.Table is already a SazetaDeklaracijaDataTable.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSazetaDeklaracija = CType(Me.Table, SazetaDeklaracijaDataTable)
        End Sub

        Public Property BrojDokumenta() As String
            Get
                ' A DBNull value fails the CType with InvalidCastException, which is rethrown as
                ' StrongTypingException with the original as its inner exception. Any other
                ' InvalidCastException here gets the same DBNull message.
                Try
                    Return CType(Me(Me.tableSazetaDeklaracija.BrojDokumentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDokumenta' in table 'SazetaDeklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSazetaDeklaracija.BrojDokumentaColumn) = value
            End Set
        End Property

        Public Property EPDStatus() As Integer
            Get
                ' Reading EPDStatus on a row where it was never set, for example one fresh from
                ' NewSazetaDeklaracijaRow, throws StrongTypingException, because the column has no
                ' default value.
                Try
                    Return CType(Me(Me.tableSazetaDeklaracija.EPDStatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EPDStatus' in table 'SazetaDeklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSazetaDeklaracija.EPDStatusColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class SazetaNaimenovanjeRow
        Inherits DataRow

        Private tableSazetaNaimenovanje As SazetaNaimenovanjeDataTable

        ''' <summary>
        ''' Caches Me.Table as the typed table; this works because only NewRowFromBuilder of
        ''' SazetaNaimenovanjeDataTable calls this constructor.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSazetaNaimenovanje = CType(Me.Table, SazetaNaimenovanjeDataTable)
        End Sub

        Public Property BrojDokumenta() As String
            Get
                Try
                    Return CType(Me(Me.tableSazetaNaimenovanje.BrojDokumentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDokumenta' in table 'SazetaNaimenovanje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSazetaNaimenovanje.BrojDokumentaColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                ' A DBNull RedniBroj cannot be cast to Integer, so the read throws
                ' StrongTypingException instead of returning 0.
                Try
                    Return CType(Me(Me.tableSazetaNaimenovanje.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'SazetaNaimenovanje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSazetaNaimenovanje.RedniBrojColumn) = value
            End Set
        End Property
    End Class
End Class
