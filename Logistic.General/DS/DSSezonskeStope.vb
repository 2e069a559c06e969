''' <summary>
''' Sezonske stope; DatumOD/DatumDO su tekst (yyyy-MM-dd) koji clsSifarnik čita invarijantnom kulturom.
''' </summary>
Partial Public Class DSSezonskeStope
    Inherits DataSet

    ''' <summary>
    ''' Returned by the SezonskeStope property. InitClass sets it, and InitVars points it again at
    ''' the clone's table after Clone.
    ''' </summary>
    Private tableSezonskeStope As SezonskeStopeDataTable

    ''' <summary>
    ''' The schema is built between BeginInit and EndInit, so the SezonskeStope table is present as
    ''' soon as the constructor returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SezonskeStope() As SezonskeStopeDataTable
        Get
            Return Me.tableSezonskeStope
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema without rows. InitVars then re-binds the field to the
    ''' clone's own SezonskeStope table, found by name.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSSezonskeStope = CType(MyBase.Clone(), DSSezonskeStope)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' A missing table leaves the field Nothing and skips its InitVars. A table with this name that
    ''' is not of the typed class makes CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableSezonskeStope = CType(MyBase.Tables("SezonskeStope"), SezonskeStopeDataTable)
        If Me.tableSezonskeStope IsNot Nothing Then Me.tableSezonskeStope.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSSezonskeStope"
        Me.tableSezonskeStope = New SezonskeStopeDataTable()
        MyBase.Tables.Add(Me.tableSezonskeStope)
    End Sub

    Partial Public Class SezonskeStopeDataTable
        Inherits TypedTableBase(Of SezonskeStopeRow)

        ''' <summary>
        ''' The row properties go through these five column fields. InitClass creates them and
        ''' InitVars looks them up by the same names, so the names in both places must match.
        ''' </summary>
        Private columnTarifniBroj As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnDatumOD As DataColumn
        Private columnDatumDO As DataColumn
        Private columnStopa As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "SezonskeStope"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TarifniBrojColumn() As DataColumn
            Get
                Return Me.columnTarifniBroj
            End Get
        End Property

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property DatumODColumn() As DataColumn
            Get
                Return Me.columnDatumOD
            End Get
        End Property

        Public ReadOnly Property DatumDOColumn() As DataColumn
            Get
                Return Me.columnDatumDO
            End Get
        End Property

        Public ReadOnly Property StopaColumn() As DataColumn
            Get
                Return Me.columnStopa
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count still includes rows marked Deleted until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based; outside 0..Count-1, Rows throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As SezonskeStopeRow
            Get
                Return CType(Me.Rows(index), SezonskeStopeRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add throws ArgumentException if the row is already in this table or another one.
        ''' </summary>
        Public Sub AddSezonskeStopeRow(ByVal row As SezonskeStopeRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The returned row is detached, holds DBNull in every column, and is not in Rows until
        ''' AddSezonskeStopeRow.
        ''' </summary>
        Public Function NewSezonskeStopeRow() As SezonskeStopeRow
            Return CType(Me.NewRow(), SezonskeStopeRow)
        End Function

        ''' <summary>
        ''' The base Clone builds the new table through CreateInstance and copies the columns.
        ''' InitVars then re-binds all five column fields to the clone's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As SezonskeStopeDataTable = CType(MyBase.Clone(), SezonskeStopeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New SezonskeStopeDataTable()
        End Function

        ''' <summary>
        ''' A name that is not found sets its field to Nothing, and the matching row property then
        ''' fails on first use.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnDatumOD = MyBase.Columns("DatumOD")
            Me.columnDatumDO = MyBase.Columns("DatumDO")
            Me.columnStopa = MyBase.Columns("Stopa")
        End Sub

        ''' <summary>
        ''' DatumOD and DatumDO are String columns, so the table accepts any text in them and checks
        ''' neither a date format nor whether DatumOD comes before DatumDO. Stopa is Decimal and
        ''' RedniBroj is Integer. No key is declared, so rows that repeat a TarifniBroj and
        ''' RedniBroj pair are all kept.
        ''' </summary>
        Private Sub InitClass()
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnDatumOD = New DataColumn("DatumOD", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumOD)
            Me.columnDatumDO = New DataColumn("DatumDO", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumDO)
            Me.columnStopa = New DataColumn("Stopa", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStopa)
        End Sub

        ''' <summary>
        ''' The base NewRow calls this, so every row is a SezonskeStopeRow, and the CType in
        ''' NewSezonskeStopeRow succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SezonskeStopeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SezonskeStopeRow)
        End Function
    End Class

    Partial Public Class SezonskeStopeRow
        Inherits DataRow

        ''' <summary>
        ''' Cached from Me.Table in the Friend constructor, which only NewRowFromBuilder reaches.
        ''' </summary>
        Private tableSezonskeStope As SezonskeStopeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSezonskeStope = CType(Me.Table, SezonskeStopeDataTable)
        End Sub

        Public Property TarifniBroj() As String
            Get
                ' A DBNull TarifniBroj fails the CType and is rethrown as StrongTypingException
                ' with the original as its inner exception.
                Try
                    Return CType(Me(Me.tableSezonskeStope.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'SezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSezonskeStope.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSezonskeStope.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'SezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSezonskeStope.RedniBrojColumn) = value
            End Set
        End Property

        Public Property DatumOD() As String
            Get
                Try
                    ' Returns the stored text as it is, with no parsing. A row without DatumOD
                    ' throws StrongTypingException instead of returning Nothing.
                    Return CType(Me(Me.tableSezonskeStope.DatumODColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumOD' in table 'SezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSezonskeStope.DatumODColumn) = value
            End Set
        End Property

        Public Property DatumDO() As String
            Get
                Try
                    Return CType(Me(Me.tableSezonskeStope.DatumDOColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumDO' in table 'SezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSezonskeStope.DatumDOColumn) = value
            End Set
        End Property

        Public Property Stopa() As Decimal
            Get
                Try
                    ' Stopa on a new row throws StrongTypingException until it is set, because the
                    ' column has no default value.
                    Return CType(Me(Me.tableSezonskeStope.StopaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Stopa' in table 'SezonskeStope' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableSezonskeStope.StopaColumn) = value
            End Set
        End Property
    End Class
End Class
