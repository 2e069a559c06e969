' Typed DataSet DSPodesavanjeRubrika, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSPodesavanjeRubrika
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the one table. InitClass sets it at construction, and InitVars re-reads
    ''' it by name after Clone. The PodesavanjeRubrika property reads only this field and never
    ''' looks in Tables.
    ''' </summary>
    Private tablePodesavanjeRubrika As PodesavanjeRubrikaDataTable

    ''' <summary>
    ''' The schema is built between BeginInit and EndInit, so the table and all its columns are in
    ''' place before the constructor returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field instead of looking the table up in Tables, which is why Clone must
    ''' call InitVars before handing out the copy.
    ''' </summary>
    Public ReadOnly Property PodesavanjeRubrika() As PodesavanjeRubrikaDataTable
        Get
            Return Me.tablePodesavanjeRubrika
        End Get
    End Property

    ''' <summary>
    ''' The base Clone creates a new DSPodesavanjeRubrika with the same schema but no rows, so the
    ''' cast holds. InitVars then points the copy's cached field at the table named
    ''' "PodesavanjeRubrika" in the copy's own Tables, so its property returns the table it actually
    ''' holds.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPodesavanjeRubrika = CType(MyBase.Clone(), DSPodesavanjeRubrika)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks the table up by name. If no table has that name, the field becomes Nothing and column
    ''' rebinding is skipped. If a table of that name exists but is not a
    ''' PodesavanjeRubrikaDataTable, the CType throws InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablePodesavanjeRubrika = CType(MyBase.Tables("PodesavanjeRubrika"), PodesavanjeRubrikaDataTable)
        If Me.tablePodesavanjeRubrika IsNot Nothing Then Me.tablePodesavanjeRubrika.InitVars()
    End Sub

    ''' <summary>
    ''' DataSetName is set before the table is added. The table builds its own columns in its
    ''' constructor, and the same reference is both stored in the field and added to Tables.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSPodesavanjeRubrika"
        Me.tablePodesavanjeRubrika = New PodesavanjeRubrikaDataTable()
        MyBase.Tables.Add(Me.tablePodesavanjeRubrika)
    End Sub

    Partial Public Class PodesavanjeRubrikaDataTable
        Inherits TypedTableBase(Of PodesavanjeRubrikaRow)

        ''' <summary>
        ''' One cached DataColumn per column. InitClass creates them, InitVars rebinds them by name
        ''' after a clone, and both the Column properties and every row property read through these
        ''' fields.
        ''' </summary>
        Private columnPodesavanjeRubrikaID As DataColumn
        Private columnPostupakID As DataColumn
        Private columnOznaka As DataColumn
        Private columnBlokirana As DataColumn
        Private columnDuzinaTeksta As DataColumn
        Private columnTekst As DataColumn
        Private columnSifarnikTip As DataColumn
        Private columnSifra As DataColumn
        Private columnNaziv As DataColumn
        Private columnKalkulator As DataColumn
        Private columnPravilnik As DataColumn

        ''' <summary>
        ''' TableName is set before InitClass so the table already carries the name that the
        ''' DataSet's InitVars searches for.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "PodesavanjeRubrika"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property PodesavanjeRubrikaIDColumn() As DataColumn
            Get
                Return Me.columnPodesavanjeRubrikaID
            End Get
        End Property

        Public ReadOnly Property PostupakIDColumn() As DataColumn
            Get
                Return Me.columnPostupakID
            End Get
        End Property

        Public ReadOnly Property OznakaColumn() As DataColumn
            Get
                Return Me.columnOznaka
            End Get
        End Property

        Public ReadOnly Property BlokiranaColumn() As DataColumn
            Get
                Return Me.columnBlokirana
            End Get
        End Property

        Public ReadOnly Property DuzinaTekstaColumn() As DataColumn
            Get
                Return Me.columnDuzinaTeksta
            End Get
        End Property

        Public ReadOnly Property TekstColumn() As DataColumn
            Get
                Return Me.columnTekst
            End Get
        End Property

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

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property KalkulatorColumn() As DataColumn
            Get
                Return Me.columnKalkulator
            End Get
        End Property

        Public ReadOnly Property PravilnikColumn() As DataColumn
            Get
                Return Me.columnPravilnik
            End Get
        End Property

        ''' <summary>
        ''' Forwards Rows.Count, so rows marked deleted but not yet accepted are still counted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Index must run from 0 to Count - 1, or DataRowCollection throws. The cast holds because
        ''' NewRowFromBuilder makes every row of this table a PodesavanjeRubrikaRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PodesavanjeRubrikaRow
            Get
                Return CType(Me.Rows(index), PodesavanjeRubrikaRow)
            End Get
        End Property

        ''' <summary>
        ''' The row must come from NewPodesavanjeRubrikaRow on this same table. A row already
        ''' belonging to a table cannot be added again, and Rows.Add throws for it.
        ''' </summary>
        Public Sub AddPodesavanjeRubrikaRow(ByVal row As PodesavanjeRubrikaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The base Clone builds the copy through CreateInstance. InitVars then rebinds the column
        ''' fields by name, so the copy's Column properties and row accessors use the copy's own
        ''' columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PodesavanjeRubrikaDataTable = CType(MyBase.Clone(), PodesavanjeRubrikaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Base copy routines call this so that a copy is a PodesavanjeRubrikaDataTable rather than
        ''' a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PodesavanjeRubrikaDataTable()
        End Function

        ''' <summary>
        ''' The names must match those given in InitClass exactly. The Columns lookup by name
        ''' returns Nothing for an unknown name, leaving that field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnPodesavanjeRubrikaID = MyBase.Columns("PodesavanjeRubrikaID")
            Me.columnPostupakID = MyBase.Columns("PostupakID")
            Me.columnOznaka = MyBase.Columns("Oznaka")
            Me.columnBlokirana = MyBase.Columns("Blokirana")
            Me.columnDuzinaTeksta = MyBase.Columns("DuzinaTeksta")
            Me.columnTekst = MyBase.Columns("Tekst")
            Me.columnSifarnikTip = MyBase.Columns("SifarnikTip")
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnKalkulator = MyBase.Columns("Kalkulator")
            Me.columnPravilnik = MyBase.Columns("Pravilnik")
        End Sub

        ''' <summary>
        ''' The order of the Add calls fixes each column's ordinal, from PodesavanjeRubrikaID at 0
        ''' to Pravilnik at 10. AllowDBNull is left at its default, so every column accepts DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me.columnPodesavanjeRubrikaID = New DataColumn("PodesavanjeRubrikaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPodesavanjeRubrikaID)
            Me.columnPostupakID = New DataColumn("PostupakID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostupakID)
            Me.columnOznaka = New DataColumn("Oznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOznaka)
            Me.columnBlokirana = New DataColumn("Blokirana", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBlokirana)
            Me.columnDuzinaTeksta = New DataColumn("DuzinaTeksta", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDuzinaTeksta)
            Me.columnTekst = New DataColumn("Tekst", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTekst)
            Me.columnSifarnikTip = New DataColumn("SifarnikTip", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifarnikTip)
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnKalkulator = New DataColumn("Kalkulator", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKalkulator)
            Me.columnPravilnik = New DataColumn("Pravilnik", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPravilnik)
            ' With seed -1 and step -1, rows created in this table get negative IDs: three rows
            ' made in turn receive -1, -2 and -3. These can never equal a zero or positive ID
            ' already held in the column.
            Me.columnPodesavanjeRubrikaID.AutoIncrement = True
            Me.columnPodesavanjeRubrikaID.AutoIncrementSeed = -1
            Me.columnPodesavanjeRubrikaID.AutoIncrementStep = -1
            ' NewRow writes these defaults into each new row, so these eight columns read as 0 or
            ' an empty string on a fresh row. PostupakID and Oznaka have no default and stay
            ' DBNull until they are set.
            Me.columnBlokirana.DefaultValue = CType(0, Integer)
            Me.columnDuzinaTeksta.DefaultValue = CType(0, Integer)
            Me.columnTekst.DefaultValue = ""
            Me.columnSifarnikTip.DefaultValue = CType(0, Integer)
            Me.columnSifra.DefaultValue = ""
            Me.columnNaziv.DefaultValue = ""
            Me.columnKalkulator.DefaultValue = CType(0, Integer)
            Me.columnPravilnik.DefaultValue = ""
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row is detached,
        ''' with defaults filled in, until it is passed to AddPodesavanjeRubrikaRow.
        ''' </summary>
        Public Function NewPodesavanjeRubrikaRow() As PodesavanjeRubrikaRow
            Return CType(Me.NewRow(), PodesavanjeRubrikaRow)
        End Function

        ''' <summary>
        ''' The base DataTable calls this factory whenever it creates a row for this table, which
        ''' keeps the cast in the Item property and NewPodesavanjeRubrikaRow valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PodesavanjeRubrikaRow(builder)
        End Function

        ''' <summary>
        ''' Gives the base class the typed row class, which it uses when it builds arrays of rows,
        ''' such as those returned by Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(PodesavanjeRubrikaRow)
        End Function
    End Class

    Partial Public Class PodesavanjeRubrikaRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cast once in the constructor. Each property reaches its DataColumn through
        ''' this table's cached column fields.
        ''' </summary>
        Private tablePodesavanjeRubrika As PodesavanjeRubrikaDataTable

        ''' <summary>
        ''' Friend, so rows are created only through the table's NewRowFromBuilder. The builder has
        ''' already tied the row to its table, so Me.Table is set when the cast runs.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePodesavanjeRubrika = CType(Me.Table, PodesavanjeRubrikaDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull value makes the CType throw InvalidCastException, which is rethrown as
        ''' StrongTypingException with the original as its inner exception. The same read and write
        ''' pattern repeats in every property below.
        ''' </summary>
        Public Property PodesavanjeRubrikaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.PodesavanjeRubrikaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PodesavanjeRubrikaID' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeRubrika.PodesavanjeRubrikaIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PostupakID has no default value, so on a row fresh from NewPodesavanjeRubrikaRow this
        ''' getter throws StrongTypingException until a value is assigned.
        ''' </summary>
        Public Property PostupakID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.PostupakIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PostupakID' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeRubrika.PostupakIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Oznaka also has no default, and CType of DBNull to String throws as well, so a fresh row
        ''' fails here until Oznaka is set.
        ''' </summary>
        Public Property Oznaka() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.OznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Oznaka' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeRubrika.OznakaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The column defaults to 0, so a new row returns 0 here. It throws only if DBNull is
        ''' stored in the column explicitly.
        ''' </summary>
        Public Property Blokirana() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.BlokiranaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Blokirana' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeRubrika.BlokiranaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads 0 on a new row because of the column default.
        ''' </summary>
        Public Property DuzinaTeksta() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.DuzinaTekstaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DuzinaTeksta' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeRubrika.DuzinaTekstaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads an empty string rather than throwing on a new row, because of the column default.
        ''' </summary>
        Public Property Tekst() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.TekstColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Tekst' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeRubrika.TekstColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0, so this getter succeeds on a fresh row.
        ''' </summary>
        Public Property SifarnikTip() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.SifarnikTipColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifarnikTip' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeRubrika.SifarnikTipColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to an empty string; DBNull reaches here only if it is written in explicitly.
        ''' </summary>
        Public Property Sifra() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeRubrika.SifraColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same default of an empty string as Sifra and Tekst.
        ''' </summary>
        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeRubrika.NazivColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0 on a new row.
        ''' </summary>
        Public Property Kalkulator() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.KalkulatorColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Kalkulator' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeRubrika.KalkulatorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to an empty string, and it is the last column, at ordinal 10.
        ''' </summary>
        Public Property Pravilnik() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeRubrika.PravilnikColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Pravilnik' in table 'PodesavanjeRubrika' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeRubrika.PravilnikColumn) = value
            End Set
        End Property
    End Class
End Class
