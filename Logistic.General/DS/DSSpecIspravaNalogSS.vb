' Typed DataSet DSSpecIspravaNalogSS, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSSpecIspravaNalogSS
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the one table this DataSet holds. The typed property returns it, and
    ''' Clone has to rebind it because the clone holds its own table object.
    ''' </summary>
    Private tableSpecIspravaNalogSS As SpecIspravaNalogSSDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit wrap InitClass, so the DataSet builds its table as one
        ' initialization step instead of a series of separate changes.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field, not a lookup in Tables. It is only correct while InitClass or
    ''' InitVars keeps the field in step with the Tables collection.
    ''' </summary>
    Public ReadOnly Property SpecIspravaNalogSS() As SpecIspravaNalogSSDataTable
        Get
            Return Me.tableSpecIspravaNalogSS
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base Clone copies the schema, meaning the tables and columns, but no rows. The cast
        ' holds because the copy is created as this same DataSet type.
        Dim cln As DSSpecIspravaNalogSS = CType(MyBase.Clone(), DSSpecIspravaNalogSS)
        ' Rebinds the cached table field to the table now held in the clone, so the copy's
        ' SpecIspravaNalogSS property returns the copy's table and not this one.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Finds the table by the exact name its constructor gives it. If no table has that name,
        ' the field becomes Nothing and the column rebinding is skipped.
        Me.tableSpecIspravaNalogSS = CType(MyBase.Tables("SpecIspravaNalogSS"), SpecIspravaNalogSSDataTable)
        If Me.tableSpecIspravaNalogSS IsNot Nothing Then Me.tableSpecIspravaNalogSS.InitVars()
    End Sub

    Private Sub InitClass()
        ' DataSetName is the root element name when the DataSet is written as XML.
        Me.DataSetName = "DSSpecIspravaNalogSS"
        Me.tableSpecIspravaNalogSS = New SpecIspravaNalogSSDataTable()
        ' Adding the table to Tables is what makes it part of the DataSet. A table kept only in
        ' the field would be left out of Clone and XML output.
        MyBase.Tables.Add(Me.tableSpecIspravaNalogSS)
    End Sub

    Partial Public Class SpecIspravaNalogSSDataTable
        Inherits TypedTableBase(Of SpecIspravaNalogSSRow)

        ''' <summary>
        ''' The columns are cached so each row accessor reaches its column directly, instead of
        ''' searching Columns by name on every read or write.
        ''' </summary>
        Private columnBrojNaloga As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnCarinskaIspostava As DataColumn
        Private columnVrstaIsprave As DataColumn
        Private columnBrojIsprave As DataColumn
        Private columnGodina As DataColumn
        Private columnBrutoMasa As DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName must stay "SpecIspravaNalogSS", because the DataSet's InitVars looks the
            ' table up by that name after cloning.
            Me.TableName = "SpecIspravaNalogSS"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BrojNalogaColumn() As DataColumn
            Get
                Return Me.columnBrojNaloga
            End Get
        End Property

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property CarinskaIspostavaColumn() As DataColumn
            Get
                Return Me.columnCarinskaIspostava
            End Get
        End Property

        Public ReadOnly Property VrstaIspraveColumn() As DataColumn
            Get
                Return Me.columnVrstaIsprave
            End Get
        End Property

        Public ReadOnly Property BrojIspraveColumn() As DataColumn
            Get
                Return Me.columnBrojIsprave
            End Get
        End Property

        Public ReadOnly Property GodinaColumn() As DataColumn
            Get
                Return Me.columnGodina
            End Get
        End Property

        Public ReadOnly Property BrutoMasaColumn() As DataColumn
            Get
                Return Me.columnBrutoMasa
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in Rows, including rows marked Deleted whose deletion has not
                ' yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SpecIspravaNalogSSRow
            Get
                ' Casts the row at a zero-based position. An index outside 0 to Count - 1 makes
                ' Rows throw instead of returning Nothing.
                Return CType(Me.Rows(index), SpecIspravaNalogSSRow)
            End Get
        End Property

        Public Sub AddSpecIspravaNalogSSRow(ByVal row As SpecIspravaNalogSSRow)
            ' The row should come from NewSpecIspravaNalogSSRow on this same table. Rows.Add
            ' throws if the row already belongs to a table.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The base Clone copies the columns but no rows. InitVars then points the column
            ' fields at the clone's own columns, so its accessors don't work through this table's
            ' columns.
            Dim cln As SpecIspravaNalogSSDataTable = CType(MyBase.Clone(), SpecIspravaNalogSSDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Gives the base class a new, empty table of this typed class whenever it needs a
            ' fresh instance, as during Clone.
            Return New SpecIspravaNalogSSDataTable()
        End Function

        Friend Sub InitVars()
            ' Each lookup uses the column name set in InitClass. If the names don't match, the
            ' field is left as Nothing and every row accessor for that column fails.
            Me.columnBrojNaloga = MyBase.Columns("BrojNaloga")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnCarinskaIspostava = MyBase.Columns("CarinskaIspostava")
            Me.columnVrstaIsprave = MyBase.Columns("VrstaIsprave")
            Me.columnBrojIsprave = MyBase.Columns("BrojIsprave")
            Me.columnGodina = MyBase.Columns("Godina")
            Me.columnBrutoMasa = MyBase.Columns("BrutoMasa")
        End Sub

        Private Sub InitClass()
            ' The order of the columns here sets their ordinals, so ItemArray and value arrays
            ' passed to Rows.Add follow it. Element mapping writes each column as a child element
            ' in XML.
            Me.columnBrojNaloga = New DataColumn("BrojNaloga", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojNaloga)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnCarinskaIspostava = New DataColumn("CarinskaIspostava", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCarinskaIspostava)
            Me.columnVrstaIsprave = New DataColumn("VrstaIsprave", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaIsprave)
            Me.columnBrojIsprave = New DataColumn("BrojIsprave", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojIsprave)
            Me.columnGodina = New DataColumn("Godina", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGodina)
            Me.columnBrutoMasa = New DataColumn("BrutoMasa", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrutoMasa)
            ' Defaults fill new rows. The four text columns start as "" and BrutoMasa as 0, while
            ' BrojNaloga and RedniBroj stay DBNull until they are assigned.
            Me.columnCarinskaIspostava.DefaultValue = ""
            Me.columnVrstaIsprave.DefaultValue = ""
            Me.columnBrojIsprave.DefaultValue = ""
            Me.columnGodina.DefaultValue = ""
            Me.columnBrutoMasa.DefaultValue = CDec(0)
        End Sub

        Public Function NewSpecIspravaNalogSSRow() As SpecIspravaNalogSSRow
            ' NewRow builds the row through NewRowFromBuilder, which is why the cast to the typed
            ' row holds. The row stays detached until it is added with AddSpecIspravaNalogSSRow.
            Return CType(Me.NewRow(), SpecIspravaNalogSSRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row this table creates goes through this override, so the rows it creates are
            ' SpecIspravaNalogSSRow instances.
            Return New SpecIspravaNalogSSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The table uses this type when it creates arrays of rows, so the arrays it returns
            ' hold this typed row.
            Return GetType(SpecIspravaNalogSSRow)
        End Function
    End Class

    Partial Public Class SpecIspravaNalogSSRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, cast once in the constructor so each property can reach the cached
        ''' column fields.
        ''' </summary>
        Private tableSpecIspravaNalogSS As SpecIspravaNalogSSDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSpecIspravaNalogSS = CType(Me.Table, SpecIspravaNalogSSDataTable)
        End Sub

        Public Property BrojNaloga() As String
            Get
                Try
                    ' A DBNull cell fails the cast with InvalidCastException, which is rethrown as
                    ' StrongTypingException. For example, reading BrojNaloga on a fresh row from
                    ' NewSpecIspravaNalogSSRow throws, because this column has no default.
                    Return CType(Me(Me.tableSpecIspravaNalogSS.BrojNalogaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojNaloga' in table 'SpecIspravaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecIspravaNalogSS.BrojNalogaColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' RedniBroj also has no default, so it must be set before it is read. Callers
                    ' that may meet DBNull can check with the base IsNull(column) first.
                    Return CType(Me(Me.tableSpecIspravaNalogSS.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'SpecIspravaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSpecIspravaNalogSS.RedniBrojColumn) = value
            End Set
        End Property

        Public Property CarinskaIspostava() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecIspravaNalogSS.CarinskaIspostavaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CarinskaIspostava' in table 'SpecIspravaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecIspravaNalogSS.CarinskaIspostavaColumn) = value
            End Set
        End Property

        Public Property VrstaIsprave() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecIspravaNalogSS.VrstaIspraveColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaIsprave' in table 'SpecIspravaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecIspravaNalogSS.VrstaIspraveColumn) = value
            End Set
        End Property

        Public Property BrojIsprave() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecIspravaNalogSS.BrojIspraveColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojIsprave' in table 'SpecIspravaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecIspravaNalogSS.BrojIspraveColumn) = value
            End Set
        End Property

        Public Property Godina() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecIspravaNalogSS.GodinaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Godina' in table 'SpecIspravaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecIspravaNalogSS.GodinaColumn) = value
            End Set
        End Property

        Public Property BrutoMasa() As Decimal
            Get
                Try
                    ' BrutoMasa defaults to 0, so on a new row this returns 0 instead of throwing.
                    ' It fails only if DBNull is written into the cell later.
                    Return CType(Me(Me.tableSpecIspravaNalogSS.BrutoMasaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrutoMasa' in table 'SpecIspravaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableSpecIspravaNalogSS.BrutoMasaColumn) = value
            End Set
        End Property
    End Class
End Class
