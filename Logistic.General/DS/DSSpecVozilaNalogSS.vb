' Typed DataSet DSSpecVozilaNalogSS, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSSpecVozilaNalogSS
    Inherits DataSet

    ''' <summary>
    ''' The DataSet's only table. InitClass sets it at construction and InitVars resets it after
    ''' cloning.
    ''' </summary>
    Private tableSpecVozilaNalogSS As SpecVozilaNalogSSDataTable

    Public Sub New()
        MyBase.New()
        ' Same BeginInit, InitClass, EndInit order as the table constructor, so the table exists
        ' before any caller can read the property.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SpecVozilaNalogSS() As SpecVozilaNalogSSDataTable
        Get
            Return Me.tableSpecVozilaNalogSS
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The clone carries the table and column structure but no rows. The cast is valid because
        ' the copy is created as DSSpecVozilaNalogSS.
        Dim cln As DSSpecVozilaNalogSS = CType(MyBase.Clone(), DSSpecVozilaNalogSS)
        ' Without this call, the clone's SpecVozilaNalogSS property could return a table that is
        ' not in the clone's Tables collection.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The name must match the TableName set in the table constructor. If the table is absent,
        ' the field is left Nothing and the column rebinding is skipped.
        Me.tableSpecVozilaNalogSS = CType(MyBase.Tables("SpecVozilaNalogSS"), SpecVozilaNalogSSDataTable)
        If Me.tableSpecVozilaNalogSS IsNot Nothing Then Me.tableSpecVozilaNalogSS.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSSpecVozilaNalogSS"
        Me.tableSpecVozilaNalogSS = New SpecVozilaNalogSSDataTable()
        MyBase.Tables.Add(Me.tableSpecVozilaNalogSS)
    End Sub

    Partial Public Class SpecVozilaNalogSSDataTable
        Inherits TypedTableBase(Of SpecVozilaNalogSSRow)

        ''' <summary>
        ''' Column fields filled by InitClass and rebound by InitVars. The row properties read and
        ''' write only through these fields.
        ''' </summary>
        Private columnBrojNaloga As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnRegBroj As DataColumn
        Private columnRegBrojPrikolice As DataColumn
        Private columnZemlja As DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName is set before InitClass runs, and it is the key the DataSet's InitVars
            ' uses to find this table.
            Me.TableName = "SpecVozilaNalogSS"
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

        Public ReadOnly Property RegBrojColumn() As DataColumn
            Get
                Return Me.columnRegBroj
            End Get
        End Property

        Public ReadOnly Property RegBrojPrikoliceColumn() As DataColumn
            Get
                Return Me.columnRegBrojPrikolice
            End Get
        End Property

        Public ReadOnly Property ZemljaColumn() As DataColumn
            Get
                Return Me.columnZemlja
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Deleted rows whose deletion hasn't been accepted are still counted here.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SpecVozilaNalogSSRow
            Get
                ' Zero-based. A position past the last row makes Rows throw.
                Return CType(Me.Rows(index), SpecVozilaNalogSSRow)
            End Get
        End Property

        Public Sub AddSpecVozilaNalogSSRow(ByVal row As SpecVozilaNalogSSRow)
            ' Pass a detached row from NewSpecVozilaNalogSSRow. Rows.Add refuses a row that is
            ' already in a table.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            Dim cln As SpecVozilaNalogSSDataTable = CType(MyBase.Clone(), SpecVozilaNalogSSDataTable)
            ' The base Clone makes a structure-only copy. Rebinding keeps the copy's column fields
            ' on the copy's own columns.
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base class calls this to make a fresh, empty instance of this typed table.
            Return New SpecVozilaNalogSSDataTable()
        End Function

        Friend Sub InitVars()
            ' Because rebinding is by name, renaming a column in InitClass means changing the same
            ' name here. Otherwise that column's field becomes Nothing.
            Me.columnBrojNaloga = MyBase.Columns("BrojNaloga")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnRegBroj = MyBase.Columns("RegBroj")
            Me.columnRegBrojPrikolice = MyBase.Columns("RegBrojPrikolice")
            Me.columnZemlja = MyBase.Columns("Zemlja")
        End Sub

        Private Sub InitClass()
            ' Columns are added in ordinal order: BrojNaloga, RedniBroj, RegBroj,
            ' RegBrojPrikolice, Zemlja. Positional arrays such as ItemArray use this order.
            Me.columnBrojNaloga = New DataColumn("BrojNaloga", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojNaloga)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnRegBroj = New DataColumn("RegBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRegBroj)
            Me.columnRegBrojPrikolice = New DataColumn("RegBrojPrikolice", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRegBrojPrikolice)
            Me.columnZemlja = New DataColumn("Zemlja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZemlja)
            ' Only the three text columns get "" as a default. On a new row, BrojNaloga and
            ' RedniBroj stay DBNull until set.
            Me.columnRegBroj.DefaultValue = ""
            Me.columnRegBrojPrikolice.DefaultValue = ""
            Me.columnZemlja.DefaultValue = ""
        End Sub

        Public Function NewSpecVozilaNalogSSRow() As SpecVozilaNalogSSRow
            ' The cast is sound because NewRow creates its rows through NewRowFromBuilder.
            Return CType(Me.NewRow(), SpecVozilaNalogSSRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes every row built by this table a SpecVozilaNalogSSRow.
            Return New SpecVozilaNalogSSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SpecVozilaNalogSSRow)
        End Function
    End Class

    Partial Public Class SpecVozilaNalogSSRow
        Inherits DataRow

        Private tableSpecVozilaNalogSS As SpecVozilaNalogSSDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Cast once here so the property accessors can use the table's cached column fields.
            Me.tableSpecVozilaNalogSS = CType(Me.Table, SpecVozilaNalogSSDataTable)
        End Sub

        Public Property BrojNaloga() As String
            Get
                Try
                    ' A DBNull cell makes the cast throw InvalidCastException. It is rethrown as
                    ' StrongTypingException, naming the column and the table.
                    Return CType(Me(Me.tableSpecVozilaNalogSS.BrojNalogaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojNaloga' in table 'SpecVozilaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecVozilaNalogSS.BrojNalogaColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' For example, after NewSpecVozilaNalogSSRow with no assignment to RedniBroj,
                    ' this getter throws, while RegBroj returns "" from its default.
                    Return CType(Me(Me.tableSpecVozilaNalogSS.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'SpecVozilaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSpecVozilaNalogSS.RedniBrojColumn) = value
            End Set
        End Property

        Public Property RegBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecVozilaNalogSS.RegBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RegBroj' in table 'SpecVozilaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecVozilaNalogSS.RegBrojColumn) = value
            End Set
        End Property

        Public Property RegBrojPrikolice() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecVozilaNalogSS.RegBrojPrikoliceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RegBrojPrikolice' in table 'SpecVozilaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecVozilaNalogSS.RegBrojPrikoliceColumn) = value
            End Set
        End Property

        Public Property Zemlja() As String
            Get
                Try
                    ' Zemlja starts as "" on new rows, so this getter only throws once DBNull is
                    ' written into the cell.
                    Return CType(Me(Me.tableSpecVozilaNalogSS.ZemljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Zemlja' in table 'SpecVozilaNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecVozilaNalogSS.ZemljaColumn) = value
            End Set
        End Property
    End Class
End Class
