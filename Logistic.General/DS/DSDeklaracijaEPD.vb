' Typed DataSet DSDeklaracijaEPD, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSDeklaracijaEPD
    Inherits DataSet

    ''' <summary>
    ''' There is one cached field per table. InitClass fills all four during construction, and
    ''' InitVars re-reads each by its table name after Clone. Each field has to match the table of
    ''' the same name in Tables, or its property returns a stale or Nothing table.
    ''' </summary>
    Private tableDeklaracija As DeklaracijaDataTable
    Private tableDeklaracijaNaimenovanje As DeklaracijaNaimenovanjeDataTable
    Private tableDeklaracijaObracun As DeklaracijaObracunDataTable
    Private tableNAPPoruka As NAPPorukaDataTable

    ''' <summary>
    ''' The four tables and their columns all exist once the constructor returns, but every table
    ''' starts with no rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' These four properties only return the cached fields and do no lookup. They are only as
    ''' current as the last InitClass or InitVars run.
    ''' </summary>
    Public ReadOnly Property Deklaracija() As DeklaracijaDataTable
        Get
            Return Me.tableDeklaracija
        End Get
    End Property

    Public ReadOnly Property DeklaracijaNaimenovanje() As DeklaracijaNaimenovanjeDataTable
        Get
            Return Me.tableDeklaracijaNaimenovanje
        End Get
    End Property

    Public ReadOnly Property DeklaracijaObracun() As DeklaracijaObracunDataTable
        Get
            Return Me.tableDeklaracijaObracun
        End Get
    End Property

    Public ReadOnly Property NAPPoruka() As NAPPorukaDataTable
        Get
            Return Me.tableNAPPoruka
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base Clone copies the schema of all four tables without their rows. InitVars
        ' re-reads every cached table field from the copy, and each table's InitVars re-reads its
        ' column fields. Without this step, the copy's properties would not point at the tables
        ' the copy actually holds.
        Dim cln As DSDeklaracijaEPD = CType(MyBase.Clone(), DSDeklaracijaEPD)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Each table is looked up by name, and its InitVars runs only when the lookup found it. A
        ' missing table leaves its field Nothing rather than throwing. A table of the right name
        ' but the wrong class makes CType throw InvalidCastException.
        Me.tableDeklaracija = CType(MyBase.Tables("Deklaracija"), DeklaracijaDataTable)
        If Me.tableDeklaracija IsNot Nothing Then Me.tableDeklaracija.InitVars()
        Me.tableDeklaracijaNaimenovanje = CType(MyBase.Tables("DeklaracijaNaimenovanje"), DeklaracijaNaimenovanjeDataTable)
        If Me.tableDeklaracijaNaimenovanje IsNot Nothing Then Me.tableDeklaracijaNaimenovanje.InitVars()
        Me.tableDeklaracijaObracun = CType(MyBase.Tables("DeklaracijaObracun"), DeklaracijaObracunDataTable)
        If Me.tableDeklaracijaObracun IsNot Nothing Then Me.tableDeklaracijaObracun.InitVars()
        Me.tableNAPPoruka = CType(MyBase.Tables("NAPPoruka"), NAPPorukaDataTable)
        If Me.tableNAPPoruka IsNot Nothing Then Me.tableNAPPoruka.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSDeklaracijaEPD"
        ' Tables are added in the order Deklaracija, DeklaracijaNaimenovanje, DeklaracijaObracun,
        ' NAPPoruka, so Tables(0) through Tables(3) follow that order. No relations, keys or
        ' constraints are declared. The BrojDokumenta column that all four tables share links rows
        ' only by equal values, which this set neither checks nor enforces.
        Me.tableDeklaracija = New DeklaracijaDataTable()
        MyBase.Tables.Add(Me.tableDeklaracija)
        Me.tableDeklaracijaNaimenovanje = New DeklaracijaNaimenovanjeDataTable()
        MyBase.Tables.Add(Me.tableDeklaracijaNaimenovanje)
        Me.tableDeklaracijaObracun = New DeklaracijaObracunDataTable()
        MyBase.Tables.Add(Me.tableDeklaracijaObracun)
        Me.tableNAPPoruka = New NAPPorukaDataTable()
        MyBase.Tables.Add(Me.tableNAPPoruka)
    End Sub

    Partial Public Class DeklaracijaDataTable
        Inherits TypedTableBase(Of DeklaracijaRow)

        ''' <summary>
        ''' The table has fourteen columns. Postupak and EPDStatus are Integer and the other twelve
        ''' are String, including all ten RUB columns.
        ''' </summary>
        Private columnBrojDokumenta As DataColumn
        Private columnPostupak As DataColumn
        Private columnEPDStatus As DataColumn
        Private columnNacinPlacanja As DataColumn
        Private columnRUB2P1 As DataColumn
        Private columnRUB2P2 As DataColumn
        Private columnRUB2P3 As DataColumn
        Private columnRUB8P1 As DataColumn
        Private columnRUB8P2 As DataColumn
        Private columnRUB8P3 As DataColumn
        Private columnRUB14P1 As DataColumn
        Private columnRUB14P2 As DataColumn
        Private columnRUB14P3 As DataColumn
        Private columnRUB54P3 As DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName is set before InitClass adds the columns. The dataset's InitVars finds
            ' this table by the exact string "Deklaracija".
            Me.TableName = "Deklaracija"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' The row class reads and writes its values through these column properties, so the fields
        ''' behind them must never be Nothing on a table whose rows are used.
        ''' </summary>
        Public ReadOnly Property BrojDokumentaColumn() As DataColumn
            Get
                Return Me.columnBrojDokumenta
            End Get
        End Property

        Public ReadOnly Property PostupakColumn() As DataColumn
            Get
                Return Me.columnPostupak
            End Get
        End Property

        Public ReadOnly Property EPDStatusColumn() As DataColumn
            Get
                Return Me.columnEPDStatus
            End Get
        End Property

        Public ReadOnly Property NacinPlacanjaColumn() As DataColumn
            Get
                Return Me.columnNacinPlacanja
            End Get
        End Property

        Public ReadOnly Property RUB2P1Column() As DataColumn
            Get
                Return Me.columnRUB2P1
            End Get
        End Property

        Public ReadOnly Property RUB2P2Column() As DataColumn
            Get
                Return Me.columnRUB2P2
            End Get
        End Property

        Public ReadOnly Property RUB2P3Column() As DataColumn
            Get
                Return Me.columnRUB2P3
            End Get
        End Property

        Public ReadOnly Property RUB8P1Column() As DataColumn
            Get
                Return Me.columnRUB8P1
            End Get
        End Property

        Public ReadOnly Property RUB8P2Column() As DataColumn
            Get
                Return Me.columnRUB8P2
            End Get
        End Property

        Public ReadOnly Property RUB8P3Column() As DataColumn
            Get
                Return Me.columnRUB8P3
            End Get
        End Property

        Public ReadOnly Property RUB14P1Column() As DataColumn
            Get
                Return Me.columnRUB14P1
            End Get
        End Property

        Public ReadOnly Property RUB14P2Column() As DataColumn
            Get
                Return Me.columnRUB14P2
            End Get
        End Property

        Public ReadOnly Property RUB14P3Column() As DataColumn
            Get
                Return Me.columnRUB14P3
            End Get
        End Property

        Public ReadOnly Property RUB54P3Column() As DataColumn
            Get
                Return Me.columnRUB54P3
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted but not yet accepted. A new
        ''' table gives 0.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DeklaracijaRow
            Get
                ' The cast holds because NewRowFromBuilder creates every row here as a
                ' DeklaracijaRow. An index outside 0 to Count - 1 throws IndexOutOfRangeException.
                Return CType(Me.Rows(index), DeklaracijaRow)
            End Get
        End Property

        Public Sub AddDeklaracijaRow(ByVal row As DeklaracijaRow)
            ' Use a row from NewDeklaracijaRow on this table. Rows.Add rejects a row that already
            ' belongs to a table. Two rows with the same BrojDokumenta are both accepted, since no
            ' key exists.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The base Clone makes the new instance through CreateInstance and copies the columns
            ' but not the rows. InitVars then rebinds the fourteen column fields to the copy's
            ' columns.
            Dim cln As DeklaracijaDataTable = CType(MyBase.Clone(), DeklaracijaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Returning the typed class here is what lets the base Clone produce a
            ' DeklaracijaDataTable that the cast above accepts.
            Return New DeklaracijaDataTable()
        End Function

        Friend Sub InitVars()
            ' Every field is matched by column name. If a name is missing, that field becomes
            ' Nothing, and the matching row property throws when it is used.
            Me.columnBrojDokumenta = MyBase.Columns("BrojDokumenta")
            Me.columnPostupak = MyBase.Columns("Postupak")
            Me.columnEPDStatus = MyBase.Columns("EPDStatus")
            Me.columnNacinPlacanja = MyBase.Columns("NacinPlacanja")
            Me.columnRUB2P1 = MyBase.Columns("RUB2P1")
            Me.columnRUB2P2 = MyBase.Columns("RUB2P2")
            Me.columnRUB2P3 = MyBase.Columns("RUB2P3")
            Me.columnRUB8P1 = MyBase.Columns("RUB8P1")
            Me.columnRUB8P2 = MyBase.Columns("RUB8P2")
            Me.columnRUB8P3 = MyBase.Columns("RUB8P3")
            Me.columnRUB14P1 = MyBase.Columns("RUB14P1")
            Me.columnRUB14P2 = MyBase.Columns("RUB14P2")
            Me.columnRUB14P3 = MyBase.Columns("RUB14P3")
            Me.columnRUB54P3 = MyBase.Columns("RUB54P3")
        End Sub

        Private Sub InitClass()
            ' A Nothing expression makes each column a stored value, not a computed one.
            ' MappingType.Element writes it as an XML element. No defaults are given, so every
            ' column of a new row is DBNull.
            Me.columnBrojDokumenta = New DataColumn("BrojDokumenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDokumenta)
            ' Postupak and EPDStatus are the only Integer columns here. Reading either before it
            ' is set throws StrongTypingException, not 0.
            Me.columnPostupak = New DataColumn("Postupak", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostupak)
            Me.columnEPDStatus = New DataColumn("EPDStatus", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEPDStatus)
            Me.columnNacinPlacanja = New DataColumn("NacinPlacanja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNacinPlacanja)
            ' The RUB columns store text, so values keep their exact form. For example, "007"
            ' stays "007" rather than becoming 7.
            Me.columnRUB2P1 = New DataColumn("RUB2P1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB2P1)
            Me.columnRUB2P2 = New DataColumn("RUB2P2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB2P2)
            Me.columnRUB2P3 = New DataColumn("RUB2P3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB2P3)
            Me.columnRUB8P1 = New DataColumn("RUB8P1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB8P1)
            Me.columnRUB8P2 = New DataColumn("RUB8P2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB8P2)
            Me.columnRUB8P3 = New DataColumn("RUB8P3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB8P3)
            Me.columnRUB14P1 = New DataColumn("RUB14P1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB14P1)
            Me.columnRUB14P2 = New DataColumn("RUB14P2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB14P2)
            Me.columnRUB14P3 = New DataColumn("RUB14P3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB14P3)
            Me.columnRUB54P3 = New DataColumn("RUB54P3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRUB54P3)
        End Sub

        Public Function NewDeklaracijaRow() As DeklaracijaRow
            ' The row comes back detached, with all fourteen columns DBNull, until
            ' AddDeklaracijaRow attaches it.
            Return CType(Me.NewRow(), DeklaracijaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow reaches this override, which is why every row of this table is a
            ' DeklaracijaRow.
            Return New DeklaracijaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Tells the base table which row class it holds.
            Return GetType(DeklaracijaRow)
        End Function
    End Class

    Partial Public Class DeklaracijaNaimenovanjeDataTable
        Inherits TypedTableBase(Of DeklaracijaNaimenovanjeRow)

        ''' <summary>
        ''' BrojDokumenta here is a plain String column. Nothing ties its values to rows of the
        ''' Deklaracija table.
        ''' </summary>
        Private columnBrojDokumenta As DataColumn
        Private columnRedniBroj As DataColumn

        Public Sub New()
            MyBase.New()
            ' DeklaracijaNaimenovanje is the name the dataset's InitVars searches for, so it must
            ' not change on its own.
            Me.TableName = "DeklaracijaNaimenovanje"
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

        ''' <summary>
        ''' Rows.Count, so deleted but unaccepted rows are included. An empty table gives 0.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DeklaracijaNaimenovanjeRow
            Get
                ' The cast relies on NewRowFromBuilder below. An index out of range throws
                ' IndexOutOfRangeException.
                Return CType(Me.Rows(index), DeklaracijaNaimenovanjeRow)
            End Get
        End Property

        Public Sub AddDeklaracijaNaimenovanjeRow(ByVal row As DeklaracijaNaimenovanjeRow)
            ' No key covers BrojDokumenta and RedniBroj, so two rows with the same pair are both
            ' accepted.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' Copies the two columns without rows, then rebinds the column fields to the copy.
            Dim cln As DeklaracijaNaimenovanjeDataTable = CType(MyBase.Clone(), DeklaracijaNaimenovanjeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New DeklaracijaNaimenovanjeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBrojDokumenta = MyBase.Columns("BrojDokumenta")
            ' A missing column name leaves the field Nothing. Reading RedniBroj then fails on the
            ' Nothing column.
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
        End Sub

        Private Sub InitClass()
            Me.columnBrojDokumenta = New DataColumn("BrojDokumenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDokumenta)
            ' RedniBroj is Integer. A new row holds DBNull here until it is assigned.
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
        End Sub

        Public Function NewDeklaracijaNaimenovanjeRow() As DeklaracijaNaimenovanjeRow
            ' The row starts detached with both columns DBNull.
            Return CType(Me.NewRow(), DeklaracijaNaimenovanjeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row this table creates goes through here, which keeps the Item cast valid.
            Return New DeklaracijaNaimenovanjeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DeklaracijaNaimenovanjeRow)
        End Function
    End Class

    Partial Public Class DeklaracijaObracunDataTable
        Inherits TypedTableBase(Of DeklaracijaObracunRow)

        ''' <summary>
        ''' There are seven columns. NaimRBr and RedniBroj are Integer, and the other five are
        ''' String.
        ''' </summary>
        Private columnBrojDokumenta As DataColumn
        Private columnNaimRBr As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnVrsta As DataColumn
        Private columnOsnovica As DataColumn
        Private columnIznos As DataColumn
        Private columnNacinPlacanja As DataColumn

        Public Sub New()
            MyBase.New()
            ' Must match the name "DeklaracijaObracun" that the dataset's InitVars looks up.
            Me.TableName = "DeklaracijaObracun"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BrojDokumentaColumn() As DataColumn
            Get
                Return Me.columnBrojDokumenta
            End Get
        End Property

        Public ReadOnly Property NaimRBrColumn() As DataColumn
            Get
                Return Me.columnNaimRBr
            End Get
        End Property

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property VrstaColumn() As DataColumn
            Get
                Return Me.columnVrsta
            End Get
        End Property

        Public ReadOnly Property OsnovicaColumn() As DataColumn
            Get
                Return Me.columnOsnovica
            End Get
        End Property

        Public ReadOnly Property IznosColumn() As DataColumn
            Get
                Return Me.columnIznos
            End Get
        End Property

        Public ReadOnly Property NacinPlacanjaColumn() As DataColumn
            Get
                Return Me.columnNacinPlacanja
            End Get
        End Property

        ''' <summary>
        ''' Includes rows marked Deleted but not yet accepted, because it is Rows.Count.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DeklaracijaObracunRow
            Get
                ' An index below 0 or at or above Count throws IndexOutOfRangeException.
                Return CType(Me.Rows(index), DeklaracijaObracunRow)
            End Get
        End Property

        Public Sub AddDeklaracijaObracunRow(ByVal row As DeklaracijaObracunRow)
            ' Rows with repeated BrojDokumenta, NaimRBr and RedniBroj values are all accepted,
            ' since no constraint exists.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The copy gets the seven columns with no rows, and InitVars repoints the fields to
            ' the copy's columns.
            Dim cln As DeklaracijaObracunDataTable = CType(MyBase.Clone(), DeklaracijaObracunDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New DeklaracijaObracunDataTable()
        End Function

        Friend Sub InitVars()
            ' Each field is bound by column name. A missing column leaves its field Nothing.
            Me.columnBrojDokumenta = MyBase.Columns("BrojDokumenta")
            Me.columnNaimRBr = MyBase.Columns("NaimRBr")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnVrsta = MyBase.Columns("Vrsta")
            Me.columnOsnovica = MyBase.Columns("Osnovica")
            Me.columnIznos = MyBase.Columns("Iznos")
            Me.columnNacinPlacanja = MyBase.Columns("NacinPlacanja")
        End Sub

        Private Sub InitClass()
            Me.columnBrojDokumenta = New DataColumn("BrojDokumenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDokumenta)
            ' NaimRBr and RedniBroj are both Integer. A fresh row holds DBNull in each, and
            ' reading either throws StrongTypingException.
            Me.columnNaimRBr = New DataColumn("NaimRBr", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaimRBr)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnVrsta = New DataColumn("Vrsta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrsta)
            ' Osnovica and Iznos hold text, not numbers, so arithmetic needs parsing first. In VB,
            ' "100.50" + "20" on two Strings gives "100.5020", not 120.5.
            Me.columnOsnovica = New DataColumn("Osnovica", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOsnovica)
            Me.columnIznos = New DataColumn("Iznos", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIznos)
            ' NacinPlacanja also exists on the Deklaracija table. Nothing in this set keeps the
            ' two values in step.
            Me.columnNacinPlacanja = New DataColumn("NacinPlacanja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNacinPlacanja)
        End Sub

        Public Function NewDeklaracijaObracunRow() As DeklaracijaObracunRow
            ' The row is detached and all seven columns are DBNull until AddDeklaracijaObracunRow
            ' is called.
            Return CType(Me.NewRow(), DeklaracijaObracunRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' This override makes NewRow return DeklaracijaObracunRow objects.
            Return New DeklaracijaObracunRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DeklaracijaObracunRow)
        End Function
    End Class

    Partial Public Class NAPPorukaDataTable
        Inherits TypedTableBase(Of NAPPorukaRow)

        ''' <summary>
        ''' There are eight columns: six String, and DatumKreiranja and DatumPreuzimanja, which are
        ''' DateTime.
        ''' </summary>
        Private columnIDPoruke As DataColumn
        Private columnBrojDokumenta As DataColumn
        Private columnSifraPoruke As DataColumn
        Private columnOperacija As DataColumn
        Private columnRezultat As DataColumn
        Private columnOpis As DataColumn
        Private columnDatumKreiranja As DataColumn
        Private columnDatumPreuzimanja As DataColumn

        Public Sub New()
            MyBase.New()
            ' The name "NAPPoruka" is what the dataset's InitVars searches for.
            Me.TableName = "NAPPoruka"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property IDPorukeColumn() As DataColumn
            Get
                Return Me.columnIDPoruke
            End Get
        End Property

        Public ReadOnly Property BrojDokumentaColumn() As DataColumn
            Get
                Return Me.columnBrojDokumenta
            End Get
        End Property

        Public ReadOnly Property SifraPorukeColumn() As DataColumn
            Get
                Return Me.columnSifraPoruke
            End Get
        End Property

        Public ReadOnly Property OperacijaColumn() As DataColumn
            Get
                Return Me.columnOperacija
            End Get
        End Property

        Public ReadOnly Property RezultatColumn() As DataColumn
            Get
                Return Me.columnRezultat
            End Get
        End Property

        Public ReadOnly Property OpisColumn() As DataColumn
            Get
                Return Me.columnOpis
            End Get
        End Property

        Public ReadOnly Property DatumKreiranjaColumn() As DataColumn
            Get
                Return Me.columnDatumKreiranja
            End Get
        End Property

        Public ReadOnly Property DatumPreuzimanjaColumn() As DataColumn
            Get
                Return Me.columnDatumPreuzimanja
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count, so rows marked Deleted and not yet accepted still count.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NAPPorukaRow
            Get
                ' The cast holds because NewRowFromBuilder makes NAPPorukaRow objects. An
                ' out-of-range index throws IndexOutOfRangeException.
                Return CType(Me.Rows(index), NAPPorukaRow)
            End Get
        End Property

        Public Sub AddNAPPorukaRow(ByVal row As NAPPorukaRow)
            ' IDPoruke carries no uniqueness, so two rows with the same IDPoruke are both
            ' accepted.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' Copies the eight columns without rows and rebinds the column fields to the copy.
            Dim cln As NAPPorukaDataTable = CType(MyBase.Clone(), NAPPorukaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New NAPPorukaDataTable()
        End Function

        Friend Sub InitVars()
            ' All eight fields are bound by name. A missing column leaves its field Nothing.
            Me.columnIDPoruke = MyBase.Columns("IDPoruke")
            Me.columnBrojDokumenta = MyBase.Columns("BrojDokumenta")
            Me.columnSifraPoruke = MyBase.Columns("SifraPoruke")
            Me.columnOperacija = MyBase.Columns("Operacija")
            Me.columnRezultat = MyBase.Columns("Rezultat")
            Me.columnOpis = MyBase.Columns("Opis")
            Me.columnDatumKreiranja = MyBase.Columns("DatumKreiranja")
            Me.columnDatumPreuzimanja = MyBase.Columns("DatumPreuzimanja")
        End Sub

        Private Sub InitClass()
            ' IDPoruke and SifraPoruke are String columns, so a value keeps its exact text,
            ' leading zeros included.
            Me.columnIDPoruke = New DataColumn("IDPoruke", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPoruke)
            Me.columnBrojDokumenta = New DataColumn("BrojDokumenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDokumenta)
            Me.columnSifraPoruke = New DataColumn("SifraPoruke", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraPoruke)
            Me.columnOperacija = New DataColumn("Operacija", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOperacija)
            Me.columnRezultat = New DataColumn("Rezultat", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRezultat)
            Me.columnOpis = New DataColumn("Opis", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOpis)
            ' The two date columns are typed DateTime. Assigning a value of another type through
            ' the row's indexer is converted or rejected by the column.
            Me.columnDatumKreiranja = New DataColumn("DatumKreiranja", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumKreiranja)
            Me.columnDatumPreuzimanja = New DataColumn("DatumPreuzimanja", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumPreuzimanja)
        End Sub

        Public Function NewNAPPorukaRow() As NAPPorukaRow
            ' The row starts detached with both dates DBNull. Reading either date before it is set
            ' throws StrongTypingException.
            Return CType(Me.NewRow(), NAPPorukaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row built by NewRow passes through here, so it is a NAPPorukaRow.
            Return New NAPPorukaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(NAPPorukaRow)
        End Function
    End Class

    Partial Public Class DeklaracijaRow
        Inherits DataRow

        Private tableDeklaracija As DeklaracijaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is cached once, and each property below reaches its column through
            ' it.
            Me.tableDeklaracija = CType(Me.Table, DeklaracijaDataTable)
        End Sub

        Public Property BrojDokumenta() As String
            Get
                Try
                    ' An unset column is DBNull.Value, which CType cannot turn into a String. The
                    ' InvalidCastException is rethrown as StrongTypingException. Check IsNull with
                    ' BrojDokumentaColumn first if the value can be missing.
                    Return CType(Me(Me.tableDeklaracija.BrojDokumentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDokumenta' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.BrojDokumentaColumn) = value
            End Set
        End Property

        Public Property Postupak() As Integer
            Get
                Try
                    ' An Integer cannot hold DBNull, so an unset Postupak throws here instead of
                    ' returning 0.
                    Return CType(Me(Me.tableDeklaracija.PostupakColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Postupak' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Assigning Nothing passes 0 for an Integer in VB, so this stores 0, not DBNull.
                Me(Me.tableDeklaracija.PostupakColumn) = value
            End Set
        End Property

        Public Property EPDStatus() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.EPDStatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EPDStatus' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' As with Postupak, EPDStatus = Nothing stores 0.
                Me(Me.tableDeklaracija.EPDStatusColumn) = value
            End Set
        End Property

        Public Property NacinPlacanja() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.NacinPlacanjaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NacinPlacanja' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.NacinPlacanjaColumn) = value
            End Set
        End Property

        Public Property RUB2P1() As String
            Get
                Try
                    ' RUB2P1 through RUB54P3 all follow this pattern. The text is returned
                    ' unchanged, and DBNull becomes StrongTypingException.
                    Return CType(Me(Me.tableDeklaracija.RUB2P1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB2P1' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB2P1Column) = value
            End Set
        End Property

        Public Property RUB2P2() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB2P2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB2P2' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB2P2Column) = value
            End Set
        End Property

        Public Property RUB2P3() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB2P3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB2P3' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB2P3Column) = value
            End Set
        End Property

        Public Property RUB8P1() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB8P1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB8P1' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB8P1Column) = value
            End Set
        End Property

        Public Property RUB8P2() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB8P2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB8P2' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB8P2Column) = value
            End Set
        End Property

        Public Property RUB8P3() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB8P3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB8P3' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB8P3Column) = value
            End Set
        End Property

        Public Property RUB14P1() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB14P1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB14P1' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB14P1Column) = value
            End Set
        End Property

        Public Property RUB14P2() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB14P2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB14P2' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB14P2Column) = value
            End Set
        End Property

        Public Property RUB14P3() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracija.RUB14P3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB14P3' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB14P3Column) = value
            End Set
        End Property

        Public Property RUB54P3() As String
            Get
                Try
                    ' RUB54P3 is the last of the ten String RUB columns and reads the same way as
                    ' the others.
                    Return CType(Me(Me.tableDeklaracija.RUB54P3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RUB54P3' in table 'Deklaracija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracija.RUB54P3Column) = value
            End Set
        End Property
    End Class

    Partial Public Class DeklaracijaNaimenovanjeRow
        Inherits DataRow

        Private tableDeklaracijaNaimenovanje As DeklaracijaNaimenovanjeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Cached so the two properties below can reach this table's columns.
            Me.tableDeklaracijaNaimenovanje = CType(Me.Table, DeklaracijaNaimenovanjeDataTable)
        End Sub

        Public Property BrojDokumenta() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracijaNaimenovanje.BrojDokumentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDokumenta' in table 'DeklaracijaNaimenovanje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracijaNaimenovanje.BrojDokumentaColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    ' A new DeklaracijaNaimenovanje row throws here until RedniBroj is assigned.
                    Return CType(Me(Me.tableDeklaracijaNaimenovanje.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'DeklaracijaNaimenovanje' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDeklaracijaNaimenovanje.RedniBrojColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class DeklaracijaObracunRow
        Inherits DataRow

        Private tableDeklaracijaObracun As DeklaracijaObracunDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is cached once for the seven accessors below.
            Me.tableDeklaracijaObracun = CType(Me.Table, DeklaracijaObracunDataTable)
        End Sub

        Public Property BrojDokumenta() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracijaObracun.BrojDokumentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDokumenta' in table 'DeklaracijaObracun' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracijaObracun.BrojDokumentaColumn) = value
            End Set
        End Property

        Public Property NaimRBr() As Integer
            Get
                Try
                    ' NaimRBr is Integer, so DBNull throws StrongTypingException rather than
                    ' giving 0.
                    Return CType(Me(Me.tableDeklaracijaObracun.NaimRBrColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NaimRBr' in table 'DeklaracijaObracun' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDeklaracijaObracun.NaimRBrColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDeklaracijaObracun.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'DeklaracijaObracun' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' RedniBroj = Nothing stores 0, because VB turns Nothing into 0 for an Integer.
                Me(Me.tableDeklaracijaObracun.RedniBrojColumn) = value
            End Set
        End Property

        Public Property Vrsta() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracijaObracun.VrstaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Vrsta' in table 'DeklaracijaObracun' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracijaObracun.VrstaColumn) = value
            End Set
        End Property

        Public Property Osnovica() As String
            Get
                Try
                    ' The text is returned as stored. For example, "1.500,00" stays that exact
                    ' string and is not parsed.
                    Return CType(Me(Me.tableDeklaracijaObracun.OsnovicaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Osnovica' in table 'DeklaracijaObracun' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracijaObracun.OsnovicaColumn) = value
            End Set
        End Property

        Public Property Iznos() As String
            Get
                Try
                    ' Iznos is read as text just like Osnovica. Callers convert it themselves
                    ' before any sum.
                    Return CType(Me(Me.tableDeklaracijaObracun.IznosColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Iznos' in table 'DeklaracijaObracun' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeklaracijaObracun.IznosColumn) = value
            End Set
        End Property

        Public Property NacinPlacanja() As String
            Get
                Try
                    Return CType(Me(Me.tableDeklaracijaObracun.NacinPlacanjaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NacinPlacanja' in table 'DeklaracijaObracun' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' This writes only this DeklaracijaObracun row. The NacinPlacanja column of
                ' Deklaracija is not touched.
                Me(Me.tableDeklaracijaObracun.NacinPlacanjaColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class NAPPorukaRow
        Inherits DataRow

        Private tableNAPPoruka As NAPPorukaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Cached once, so the eight accessors below reach the NAPPoruka columns through it.
            Me.tableNAPPoruka = CType(Me.Table, NAPPorukaDataTable)
        End Sub

        Public Property IDPoruke() As String
            Get
                Try
                    ' An unset IDPoruke throws StrongTypingException. Use IsNull with
                    ' IDPorukeColumn to test it first.
                    Return CType(Me(Me.tableNAPPoruka.IDPorukeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'IDPoruke' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNAPPoruka.IDPorukeColumn) = value
            End Set
        End Property

        Public Property BrojDokumenta() As String
            Get
                Try
                    Return CType(Me(Me.tableNAPPoruka.BrojDokumentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDokumenta' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNAPPoruka.BrojDokumentaColumn) = value
            End Set
        End Property

        Public Property SifraPoruke() As String
            Get
                Try
                    Return CType(Me(Me.tableNAPPoruka.SifraPorukeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraPoruke' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNAPPoruka.SifraPorukeColumn) = value
            End Set
        End Property

        Public Property Operacija() As String
            Get
                Try
                    Return CType(Me(Me.tableNAPPoruka.OperacijaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Operacija' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNAPPoruka.OperacijaColumn) = value
            End Set
        End Property

        Public Property Rezultat() As String
            Get
                Try
                    Return CType(Me(Me.tableNAPPoruka.RezultatColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Rezultat' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNAPPoruka.RezultatColumn) = value
            End Set
        End Property

        Public Property Opis() As String
            Get
                Try
                    Return CType(Me(Me.tableNAPPoruka.OpisColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Opis' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNAPPoruka.OpisColumn) = value
            End Set
        End Property

        Public Property DatumKreiranja() As Date
            Get
                Try
                    ' Date cannot hold DBNull, so an unset DatumKreiranja throws here.
                    Return CType(Me(Me.tableNAPPoruka.DatumKreiranjaColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumKreiranja' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Assigning Nothing passes Date.MinValue in VB, so this stores that date, not
                ' DBNull.
                Me(Me.tableNAPPoruka.DatumKreiranjaColumn) = value
            End Set
        End Property

        Public Property DatumPreuzimanja() As Date
            Get
                Try
                    ' DatumPreuzimanja is read like DatumKreiranja, and DBNull becomes
                    ' StrongTypingException.
                    Return CType(Me(Me.tableNAPPoruka.DatumPreuzimanjaColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumPreuzimanja' in table 'NAPPoruka' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' As with DatumKreiranja, DatumPreuzimanja = Nothing stores Date.MinValue rather
                ' than clearing the value.
                Me(Me.tableNAPPoruka.DatumPreuzimanjaColumn) = value
            End Set
        End Property
    End Class
End Class
