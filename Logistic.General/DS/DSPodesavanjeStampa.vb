' Typed DataSet DSPodesavanjeStampa, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSPodesavanjeStampa
    Inherits DataSet

    ''' <summary>
    ''' Cached table reference. InitClass sets it, and InitVars re-reads it by name after Clone so
    ''' the PodesavanjeStampa property serves the right table.
    ''' </summary>
    Private tablePodesavanjeStampa As PodesavanjeStampaDataTable

    ''' <summary>
    ''' Builds the table and columns between BeginInit and EndInit, before any caller can use the
    ''' DataSet.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property PodesavanjeStampa() As PodesavanjeStampaDataTable
        Get
            Return Me.tablePodesavanjeStampa
        End Get
    End Property

    ''' <summary>
    ''' The base Clone returns a new DSPodesavanjeStampa with schema but no rows. InitVars then
    ''' rebinds its cached field to the table named "PodesavanjeStampa" in its own Tables.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSPodesavanjeStampa = CType(MyBase.Clone(), DSPodesavanjeStampa)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' If no table has that name, the field stays Nothing and the column rebinding is skipped. A
    ''' plain DataTable under that name makes the CType throw.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablePodesavanjeStampa = CType(MyBase.Tables("PodesavanjeStampa"), PodesavanjeStampaDataTable)
        If Me.tablePodesavanjeStampa IsNot Nothing Then Me.tablePodesavanjeStampa.InitVars()
    End Sub

    ''' <summary>
    ''' The table builds its own columns in its constructor before it is added to Tables.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSPodesavanjeStampa"
        Me.tablePodesavanjeStampa = New PodesavanjeStampaDataTable()
        MyBase.Tables.Add(Me.tablePodesavanjeStampa)
    End Sub

    Partial Public Class PodesavanjeStampaDataTable
        Inherits TypedTableBase(Of PodesavanjeStampaRow)

        ''' <summary>
        ''' Column references shared by the Column properties and the row accessors. InitClass
        ''' creates them and InitVars rebinds them after a clone.
        ''' </summary>
        Private columnPodesavanjeID As DataColumn
        Private columnObrazacID As DataColumn
        Private columnNaziv As DataColumn
        Private columnStandard As DataColumn
        Private columnKorisnik As DataColumn
        Private columnStampac As DataColumn

        ''' <summary>
        ''' TableName is set first, so the DataSet's InitVars can find this table by name.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "PodesavanjeStampa"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property PodesavanjeIDColumn() As DataColumn
            Get
                Return Me.columnPodesavanjeID
            End Get
        End Property

        Public ReadOnly Property ObrazacIDColumn() As DataColumn
            Get
                Return Me.columnObrazacID
            End Get
        End Property

        Public ReadOnly Property NazivColumn() As DataColumn
            Get
                Return Me.columnNaziv
            End Get
        End Property

        Public ReadOnly Property StandardColumn() As DataColumn
            Get
                Return Me.columnStandard
            End Get
        End Property

        Public ReadOnly Property KorisnikColumn() As DataColumn
            Get
                Return Me.columnKorisnik
            End Get
        End Property

        Public ReadOnly Property StampacColumn() As DataColumn
            Get
                Return Me.columnStampac
            End Get
        End Property

        ''' <summary>
        ''' Forwards Rows.Count, which still includes rows marked deleted until changes are
        ''' accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Index runs from 0 to Count - 1. The cast holds because NewRowFromBuilder is the only row
        ''' factory for this table.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PodesavanjeStampaRow
            Get
                Return CType(Me.Rows(index), PodesavanjeStampaRow)
            End Get
        End Property

        ''' <summary>
        ''' Takes a row from NewPodesavanjeStampaRow on this table. A row that already belongs to a
        ''' table makes Rows.Add throw.
        ''' </summary>
        Public Sub AddPodesavanjeStampaRow(ByVal row As PodesavanjeStampaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The copy comes from CreateInstance, and InitVars rebinds the six column fields to the
        ''' copy's columns by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As PodesavanjeStampaDataTable = CType(MyBase.Clone(), PodesavanjeStampaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes base copy routines produce a PodesavanjeStampaDataTable instead of a plain
        ''' DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New PodesavanjeStampaDataTable()
        End Function

        ''' <summary>
        ''' A name that does not match InitClass returns Nothing from the Columns lookup and leaves
        ''' that field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnPodesavanjeID = MyBase.Columns("PodesavanjeID")
            Me.columnObrazacID = MyBase.Columns("ObrazacID")
            Me.columnNaziv = MyBase.Columns("Naziv")
            Me.columnStandard = MyBase.Columns("Standard")
            Me.columnKorisnik = MyBase.Columns("Korisnik")
            Me.columnStampac = MyBase.Columns("Stampac")
        End Sub

        ''' <summary>
        ''' Add order sets the ordinals, from PodesavanjeID at 0 to Stampac at 5. No column changes
        ''' AllowDBNull, so all of them accept DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me.columnPodesavanjeID = New DataColumn("PodesavanjeID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPodesavanjeID)
            Me.columnObrazacID = New DataColumn("ObrazacID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnObrazacID)
            Me.columnNaziv = New DataColumn("Naziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnStandard = New DataColumn("Standard", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStandard)
            Me.columnKorisnik = New DataColumn("Korisnik", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKorisnik)
            Me.columnStampac = New DataColumn("Stampac", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStampac)
            ' Rows created here get IDs counting down from -1, for example -1, -2, -3 for three
            ' rows made in turn, so they never equal a zero or positive ID in the column.
            Me.columnPodesavanjeID.AutoIncrement = True
            Me.columnPodesavanjeID.AutoIncrementSeed = -1
            Me.columnPodesavanjeID.AutoIncrementStep = -1
            ' Only Standard and Stampac get defaults. ObrazacID, Naziv and Korisnik stay DBNull on
            ' a new row until they are assigned.
            Me.columnStandard.DefaultValue = CType(0, Integer)
            Me.columnStampac.DefaultValue = ""
        End Sub

        ''' <summary>
        ''' The cast always holds because NewRow builds rows through NewRowFromBuilder. The row
        ''' stays detached until AddPodesavanjeStampaRow.
        ''' </summary>
        Public Function NewPodesavanjeStampaRow() As PodesavanjeStampaRow
            Return CType(Me.NewRow(), PodesavanjeStampaRow)
        End Function

        ''' <summary>
        ''' Factory the base table uses for every row it creates, so every row here is a
        ''' PodesavanjeStampaRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PodesavanjeStampaRow(builder)
        End Function

        ''' <summary>
        ''' Lets the base class build arrays of the typed row class, as in Select results.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(PodesavanjeStampaRow)
        End Function
    End Class

    Partial Public Class PodesavanjeStampaRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cast once so the properties can reach the cached column fields.
        ''' </summary>
        Private tablePodesavanjeStampa As PodesavanjeStampaDataTable

        ''' <summary>
        ''' Only NewRowFromBuilder can call this. Me.Table is already bound by the builder when the
        ''' cast runs.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePodesavanjeStampa = CType(Me.Table, PodesavanjeStampaDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull value fails the CType with InvalidCastException, which is rethrown as
        ''' StrongTypingException. Each property below follows the same pattern.
        ''' </summary>
        Public Property PodesavanjeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeStampa.PodesavanjeIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PodesavanjeID' in table 'PodesavanjeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeStampa.PodesavanjeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' No default is set, so this getter throws on a new row until ObrazacID is assigned.
        ''' </summary>
        Public Property ObrazacID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeStampa.ObrazacIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ObrazacID' in table 'PodesavanjeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeStampa.ObrazacIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' No default is set, so a fresh row throws here until Naziv is set.
        ''' </summary>
        Public Property Naziv() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeStampa.NazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Naziv' in table 'PodesavanjeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeStampa.NazivColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0, so a new row reads 0.
        ''' </summary>
        Public Property Standard() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeStampa.StandardColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Standard' in table 'PodesavanjeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePodesavanjeStampa.StandardColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' No default is set, so callers can test IsKorisnikNull first to avoid the
        ''' StrongTypingException this getter throws on DBNull.
        ''' </summary>
        Public Property Korisnik() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeStampa.KorisnikColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Korisnik' in table 'PodesavanjeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeStampa.KorisnikColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to an empty string, so reading a fresh row does not throw.
        ''' </summary>
        Public Property Stampac() As String
            Get
                Try
                    Return CType(Me(Me.tablePodesavanjeStampa.StampacColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Stampac' in table 'PodesavanjeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePodesavanjeStampa.StampacColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Checks for DBNull without the cast, so it never throws for an empty Korisnik.
        ''' </summary>
        Public Function IsKorisnikNull() As Boolean
            Return Me.IsNull(Me.tablePodesavanjeStampa.KorisnikColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull, after which IsKorisnikNull returns True and the Korisnik getter throws.
        ''' </summary>
        Public Sub SetKorisnikNull()
            Me(Me.tablePodesavanjeStampa.KorisnikColumn) = Convert.DBNull
        End Sub
    End Class
End Class
