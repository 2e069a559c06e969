' Typed DataSet DSSpecifikacijaIsprava, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSSpecifikacijaIsprava
    Inherits DataSet

    ''' <summary>
    ''' The single table of this DataSet. InitClass keeps it in step with Tables, and InitVars does
    ''' so again after Clone.
    ''' </summary>
    Private tableSpecifikacijaIsprava As SpecifikacijaIspravaDataTable

    Public Sub New()
        MyBase.New()
        ' Initialization is bracketed so the table is built and added as one step before the
        ' constructor returns.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SpecifikacijaIsprava() As SpecifikacijaIspravaDataTable
        Get
            Return Me.tableSpecifikacijaIsprava
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' Copies the eleven columns and their defaults but no rows. The result is cast back to
        ' this typed DataSet.
        Dim cln As DSSpecifikacijaIsprava = CType(MyBase.Clone(), DSSpecifikacijaIsprava)
        ' Points the clone's field at the clone's own table and rebinds that table's column
        ' fields, so typed access on the copy never touches this instance.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' A lookup by name that depends on the table keeping the name "SpecifikacijaIsprava". A
        ' missing table leaves the field Nothing.
        Me.tableSpecifikacijaIsprava = CType(MyBase.Tables("SpecifikacijaIsprava"), SpecifikacijaIspravaDataTable)
        If Me.tableSpecifikacijaIsprava IsNot Nothing Then Me.tableSpecifikacijaIsprava.InitVars()
    End Sub

    Private Sub InitClass()
        ' The DataSet's name, which becomes the root element when the data is written as XML.
        Me.DataSetName = "DSSpecifikacijaIsprava"
        Me.tableSpecifikacijaIsprava = New SpecifikacijaIspravaDataTable()
        ' Only a table added to Tables takes part in cloning and serialization of the DataSet.
        MyBase.Tables.Add(Me.tableSpecifikacijaIsprava)
    End Sub

    Partial Public Class SpecifikacijaIspravaDataTable
        Inherits TypedTableBase(Of SpecifikacijaIspravaRow)

        ''' <summary>
        ''' Eleven cached columns, so the row properties avoid a name lookup on each access.
        ''' </summary>
        Private columnRedniBroj As DataColumn
        Private columnBrojDeklaracije As DataColumn
        Private columnRBNaimenovanje As DataColumn
        Private columnNaimenovanje As DataColumn
        Private columnCarinskaIspostava As DataColumn
        Private columnVrstaIsprave As DataColumn
        Private columnBrojIsprave As DataColumn
        Private columnGodina As DataColumn
        Private columnBrutoMasa As DataColumn
        Private columnBrojKoleta As DataColumn
        Private columnMRN As DataColumn

        Public Sub New()
            MyBase.New()
            ' Set before InitClass so the table carries the name that the DataSet's InitVars
            ' searches for.
            Me.TableName = "SpecifikacijaIsprava"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property BrojDeklaracijeColumn() As DataColumn
            Get
                Return Me.columnBrojDeklaracije
            End Get
        End Property

        Public ReadOnly Property RBNaimenovanjeColumn() As DataColumn
            Get
                Return Me.columnRBNaimenovanje
            End Get
        End Property

        Public ReadOnly Property NaimenovanjeColumn() As DataColumn
            Get
                Return Me.columnNaimenovanje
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

        Public ReadOnly Property BrojKoletaColumn() As DataColumn
            Get
                Return Me.columnBrojKoleta
            End Get
        End Property

        Public ReadOnly Property MRNColumn() As DataColumn
            Get
                Return Me.columnMRN
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Includes rows marked Deleted until their deletion is accepted, so it can be
                ' larger than the number of live rows.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SpecifikacijaIspravaRow
            Get
                ' Zero-based position in Rows. An index equal to Count or more throws.
                Return CType(Me.Rows(index), SpecifikacijaIspravaRow)
            End Get
        End Property

        Public Sub AddSpecifikacijaIspravaRow(ByVal row As SpecifikacijaIspravaRow)
            ' Expects a detached row made by NewSpecifikacijaIspravaRow. Adding a row that already
            ' belongs to a table throws.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The copy has the same columns and no rows. InitVars makes its column fields refer to
            ' the copy's columns rather than to this table's.
            Dim cln As SpecifikacijaIspravaDataTable = CType(MyBase.Clone(), SpecifikacijaIspravaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Supplies the base class with an empty instance of this typed table when it needs
            ' one, as during Clone.
            Return New SpecifikacijaIspravaDataTable()
        End Function

        Friend Sub InitVars()
            ' Each name must match the one used in InitClass exactly. A mismatch leaves that field
            ' Nothing, and the row property for it fails.
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnBrojDeklaracije = MyBase.Columns("BrojDeklaracije")
            Me.columnRBNaimenovanje = MyBase.Columns("RBNaimenovanje")
            Me.columnNaimenovanje = MyBase.Columns("Naimenovanje")
            Me.columnCarinskaIspostava = MyBase.Columns("CarinskaIspostava")
            Me.columnVrstaIsprave = MyBase.Columns("VrstaIsprave")
            Me.columnBrojIsprave = MyBase.Columns("BrojIsprave")
            Me.columnGodina = MyBase.Columns("Godina")
            Me.columnBrutoMasa = MyBase.Columns("BrutoMasa")
            Me.columnBrojKoleta = MyBase.Columns("BrojKoleta")
            Me.columnMRN = MyBase.Columns("MRN")
        End Sub

        Private Sub InitClass()
            ' Columns are created and added one at a time, and the order fixes their ordinals,
            ' from RedniBroj at 0 to MRN at 10, for ItemArray and positional value arrays.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnBrojDeklaracije = New DataColumn("BrojDeklaracije", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDeklaracije)
            Me.columnRBNaimenovanje = New DataColumn("RBNaimenovanje", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRBNaimenovanje)
            ' Naimenovanje holds an Integer, like RBNaimenovanje, so its property reads and writes
            ' whole numbers and not text.
            Me.columnNaimenovanje = New DataColumn("Naimenovanje", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimenovanje)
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
            ' BrojKoleta is an Integer column and BrutoMasa a Decimal one. Assigning a value that
            ' can't be converted to the column type throws when it is set.
            Me.columnBrojKoleta = New DataColumn("BrojKoleta", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojKoleta)
            Me.columnMRN = New DataColumn("MRN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMRN)
            ' Defaults are typed literals, so each default matches its column's type. A new row
            ' starts with RBNaimenovanje = 1, Naimenovanje = 1, BrutoMasa = 0, BrojKoleta = 0, and
            ' "" in the text columns.
            Me.columnRBNaimenovanje.DefaultValue = CType(1, Integer)
            Me.columnNaimenovanje.DefaultValue = CType(1, Integer)
            Me.columnCarinskaIspostava.DefaultValue = ""
            Me.columnVrstaIsprave.DefaultValue = ""
            Me.columnBrojIsprave.DefaultValue = ""
            Me.columnGodina.DefaultValue = ""
            ' With no default, RedniBroj and BrojDeklaracije are the only columns still DBNull on
            ' a fresh row.
            Me.columnBrutoMasa.DefaultValue = CDec(0)
            Me.columnBrojKoleta.DefaultValue = CType(0, Integer)
            Me.columnMRN.DefaultValue = ""
        End Sub

        Public Function NewSpecifikacijaIspravaRow() As SpecifikacijaIspravaRow
            ' The cast holds because NewRow builds rows through NewRowFromBuilder. The row must
            ' then be added with AddSpecifikacijaIspravaRow to appear in Rows.
            Return CType(Me.NewRow(), SpecifikacijaIspravaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row the table creates is built here, which keeps all of its rows of the typed
            ' class.
            Return New SpecifikacijaIspravaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Tells the table which type to use when it builds arrays of rows.
            Return GetType(SpecifikacijaIspravaRow)
        End Function
    End Class

    Partial Public Class SpecifikacijaIspravaRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, whose cached column fields every property below goes through.
        ''' </summary>
        Private tableSpecifikacijaIsprava As SpecifikacijaIspravaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is set by the base constructor from the builder, so this cast gives the
            ' table that created the row.
            Me.tableSpecifikacijaIsprava = CType(Me.Table, SpecifikacijaIspravaDataTable)
        End Sub

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' DBNull fails the cast and comes back as StrongTypingException. On a new row
                    ' this happens here, since RedniBroj has no default and must be set before it
                    ' is read.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSpecifikacijaIsprava.RedniBrojColumn) = value
            End Set
        End Property

        Public Property BrojDeklaracije() As String
            Get
                Try
                    ' Also undefaulted. Check with the base IsNull(column) first where the value
                    ' may be missing.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.BrojDeklaracijeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDeklaracije' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaIsprava.BrojDeklaracijeColumn) = value
            End Set
        End Property

        Public Property RBNaimenovanje() As Integer
            Get
                Try
                    ' Returns 1 on a new row from its default, unless another value is set.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.RBNaimenovanjeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RBNaimenovanje' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSpecifikacijaIsprava.RBNaimenovanjeColumn) = value
            End Set
        End Property

        Public Property Naimenovanje() As Integer
            Get
                Try
                    ' Same default of 1 as RBNaimenovanje. It throws only if DBNull is written
                    ' into the cell.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.NaimenovanjeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naimenovanje' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSpecifikacijaIsprava.NaimenovanjeColumn) = value
            End Set
        End Property

        Public Property CarinskaIspostava() As String
            Get
                Try
                    ' Returns "" on a new row. Each text property from here to MRN follows the
                    ' same rule.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.CarinskaIspostavaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CarinskaIspostava' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaIsprava.CarinskaIspostavaColumn) = value
            End Set
        End Property

        Public Property VrstaIsprave() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaIsprava.VrstaIspraveColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaIsprave' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaIsprava.VrstaIspraveColumn) = value
            End Set
        End Property

        Public Property BrojIsprave() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaIsprava.BrojIspraveColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojIsprave' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaIsprava.BrojIspraveColumn) = value
            End Set
        End Property

        Public Property Godina() As String
            Get
                Try
                    Return CType(Me(Me.tableSpecifikacijaIsprava.GodinaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Godina' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSpecifikacijaIsprava.GodinaColumn) = value
            End Set
        End Property

        Public Property BrutoMasa() As Decimal
            Get
                Try
                    ' A fresh row gives 0D from the default, so summing BrutoMasa over new rows
                    ' doesn't throw.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.BrutoMasaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrutoMasa' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableSpecifikacijaIsprava.BrutoMasaColumn) = value
            End Set
        End Property

        Public Property BrojKoleta() As Integer
            Get
                Try
                    ' Starts at 0 on new rows. The setter stores the Integer as it is, with no
                    ' range check.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.BrojKoletaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojKoleta' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSpecifikacijaIsprava.BrojKoletaColumn) = value
            End Set
        End Property

        Public Property MRN() As String
            Get
                Try
                    ' MRN starts as ""; only DBNull written into the cell makes this getter throw.
                    Return CType(Me(Me.tableSpecifikacijaIsprava.MRNColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MRN' in table 'SpecifikacijaIsprava' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writes through the cached MRN column, so the field must already be bound by
                ' InitClass or InitVars.
                Me(Me.tableSpecifikacijaIsprava.MRNColumn) = value
            End Set
        End Property
    End Class
End Class
