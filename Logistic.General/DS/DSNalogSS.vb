' Typed DataSet DSNalogSS, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSNalogSS
    Inherits DataSet

    ''' <summary>
    ''' Holds the NalogSS table. InitClass sets it at construction and InitVars re-reads it by name,
    ''' so the NalogSS property hands out the table of that name that this DataSet holds.
    ''' </summary>
    Private tableNalogSS As NalogSSDataTable
    ''' <summary>
    ''' Same role for the NalogSSIsprave table. No relation, key or constraint between the two
    ''' tables is set up in this class, so any link through their BrojNaloga columns has to be kept
    ''' by the caller.
    ''' </summary>
    Private tableNalogSSIsprave As NalogSSIspraveDataTable

    ''' <summary>
    ''' Builds the whole schema at construction: both tables, with all their columns and default
    ''' values, exist as soon as the DataSet is created and before any data is loaded. Callers
    ''' therefore never need to add tables or columns themselves.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit put the DataSet in initialization mode while InitClass adds the
        ' tables. InitClass must run between the two calls, and EndInit completes the
        ' initialization.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking the name up in Tables. It stays correct only
    ''' while the field matches the table in Tables, and InitVars is what keeps them in step after a
    ''' clone.
    ''' </summary>
    Public ReadOnly Property NalogSS() As NalogSSDataTable
        Get
            Return Me.tableNalogSS
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the NalogSSIsprave table, cached the same way as NalogSS. It returns Nothing
    ''' if InitVars found no table of that name in the Tables collection.
    ''' </summary>
    Public ReadOnly Property NalogSSIsprave() As NalogSSIspraveDataTable
        Get
            Return Me.tableNalogSSIsprave
        End Get
    End Property

    ''' <summary>
    ''' Overridden so that a clone is again a DSNalogSS whose typed properties work. Like any
    ''' DataSet clone, it copies the structure of the tables but none of their rows.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        ' Relies on the base Clone creating an instance of the same runtime type, which here is
        ' DSNalogSS. If it did not, this CType would throw InvalidCastException.
        Dim cln As DSNalogSS = CType(MyBase.Clone(), DSNalogSS)
        ' Without this call, the clone's tableNalogSS and tableNalogSSIsprave fields could point
        ' at table objects other than those in the clone's Tables collection. The typed properties
        ' would then hand out the wrong objects.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Re-binds both table fields, and through them every column field, by name from the
    ''' collections the base classes actually hold. It is Friend so that Clone can call it. Table
    ''' and column names must match those used in InitClass exactly, otherwise the lookups come back
    ''' Nothing.
    ''' </summary>
    Friend Sub InitVars()
        ' If no table has this name, the lookup yields Nothing and CType passes Nothing through. A
        ' table with this name but of a different class would make the cast throw
        ' InvalidCastException.
        Me.tableNalogSS = CType(MyBase.Tables("NalogSS"), NalogSSDataTable)
        ' The Nothing check skips column re-binding when the table is absent, so InitVars itself
        ' does not fail. Afterwards the NalogSS property returns Nothing.
        If Me.tableNalogSS IsNot Nothing Then Me.tableNalogSS.InitVars()
        Me.tableNalogSSIsprave = CType(MyBase.Tables("NalogSSIsprave"), NalogSSIspraveDataTable)
        ' Same guard for the second table. Each table's own InitVars re-reads its column fields,
        ' so row accessors address the columns of the cloned table.
        If Me.tableNalogSSIsprave IsNot Nothing Then Me.tableNalogSSIsprave.InitVars()
    End Sub

    ''' <summary>
    ''' Called only from the constructor. It creates the tables in a fixed order, NalogSS first and
    ''' NalogSSIsprave second, which also gives their index positions 0 and 1 in Tables.
    ''' </summary>
    Private Sub InitClass()
        ' DataSetName is the name the DataSet reports for itself, for example as the root element
        ' name when the DataSet is written as XML.
        Me.DataSetName = "DSNalogSS"
        ' The table's constructor has already built its 71 columns and their defaults, so the
        ' table is complete before it is added.
        Me.tableNalogSS = New NalogSSDataTable()
        ' Adding the table to Tables makes this DataSet its owner. A DataTable can belong to only
        ' one DataSet at a time, so this instance cannot also be added to another DataSet.
        MyBase.Tables.Add(Me.tableNalogSS)
        ' This table's constructor builds its five columns and the two defaults, for BrojIsprave
        ' and Napomena.
        Me.tableNalogSSIsprave = New NalogSSIspraveDataTable()
        MyBase.Tables.Add(Me.tableNalogSSIsprave)
    End Sub

    Partial Public Class NalogSSDataTable
        Inherits TypedTableBase(Of NalogSSRow)

        ''' <summary>
        ''' One cached DataColumn for each column of the NalogSS table, 71 in all. Each field is set
        ''' by InitClass when the table is built and re-read by name in InitVars after a clone. The
        ''' row class reaches columns only through the matching public Column properties, which
        ''' return these fields.
        ''' </summary>
        Private columnBrojNaloga As DataColumn
        Private columnTipNaloga As DataColumn
        ''' <summary>
        ''' VrstaNalogaID and TipNaloga are Integer columns that both default to 1. They are the
        ''' only columns in this table with a non-zero default.
        ''' </summary>
        Private columnVrstaNalogaID As DataColumn
        Private columnStatusNaloga As DataColumn
        Private columnOpis As DataColumn
        Private columnPozicija As DataColumn
        Private columnOJKom As DataColumn
        Private columnOJCar As DataColumn
        Private columnOJIzvrs As DataColumn
        Private columnReferentKomID As DataColumn
        Private columnReferentKomIme As DataColumn
        ''' <summary>
        ''' DatumKreiranja is the only DateTime column. It is one of just two columns in this table
        ''' that InitClass gives no default, so new rows start with DBNull here.
        ''' </summary>
        Private columnDatumKreiranja As DataColumn
        Private columnPostupak As DataColumn
        Private columnBrojJCI As DataColumn
        Private columnBrojSpecifikacije As DataColumn
        Private columnERPStatus As DataColumn
        ''' <summary>
        ''' AzuriranERP is typed Integer, not Boolean, and defaults to 0, the same as ERPStatus.
        ''' </summary>
        Private columnAzuriranERP As DataColumn
        Private columnSpecIsprava As DataColumn
        Private columnSpecVozila As DataColumn
        Private columnNaTockovima As DataColumn
        ''' <summary>
        ''' BrojPrijaveVozila is the other column without a default. It is also the only column that
        ''' gets the IsBrojPrijaveVozilaNull and SetBrojPrijaveVozilaNull helpers on the row class.
        ''' </summary>
        Private columnBrojPrijaveVozila As DataColumn
        Private columnPrimedbaCR As DataColumn
        Private columnPrimedbaIzvrsilac As DataColumn
        Private columnNapomena As DataColumn
        Private columnProdavacPIB As DataColumn
        Private columnProdavacNaziv As DataColumn
        Private columnProdavacAdresa As DataColumn
        Private columnProdavacZemlja As DataColumn
        Private columnKorisnikPIB As DataColumn
        Private columnKorisnikNaziv As DataColumn
        Private columnKorisnikAdresa As DataColumn
        Private columnKorisnikZemlja As DataColumn
        Private columnUvoznikPIB As DataColumn
        Private columnUvoznikNaziv As DataColumn
        Private columnUvoznikAdresa As DataColumn
        Private columnUvoznikZemlja As DataColumn
        Private columnZemljaOtpreme As DataColumn
        Private columnZemljaPorekla As DataColumn
        Private columnPSredstvo As DataColumn
        Private columnPSPrikolica As DataColumn
        Private columnPSZemlja As DataColumn
        Private columnPSVrsta As DataColumn
        Private columnParitetSifra As DataColumn
        Private columnParitetMesto As DataColumn
        Private columnVrednostValuta As DataColumn
        Private columnVrednostIznos As DataColumn
        Private columnPakovanjeBroj As DataColumn
        Private columnPakovanjeVrsta As DataColumn
        Private columnVrstaRobe As DataColumn
        Private columnTarifnaOznaka As DataColumn
        Private columnJM As DataColumn
        Private columnKolicina As DataColumn
        Private columnBrutoTezina As DataColumn
        Private columnNetoTezina As DataColumn
        Private columnKontrolnik As DataColumn
        Private columnNamenaUvoza As DataColumn
        Private columnVrstaSTP As DataColumn
        Private columnSifraGaran As DataColumn
        Private columnPIBGaran As DataColumn
        Private columnCIGaran As DataColumn
        Private columnBrojGaran As DataColumn
        Private columnGodinaGaran As DataColumn
        Private columnPrethIsprava1 As DataColumn
        Private columnPrethIsprava2 As DataColumn
        Private columnPrethIsprava3 As DataColumn
        Private columnPrethIsprava4 As DataColumn
        Private columnPrethIsprava5 As DataColumn
        Private columnSkladiste1 As DataColumn
        Private columnSkladiste2 As DataColumn
        Private columnSkladiste3 As DataColumn
        Private columnSkladiste4 As DataColumn

        ''' <summary>
        ''' Sets TableName before building the columns. The name must stay "NalogSS", because the
        ''' DataSet's InitVars finds this table by that exact string.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "NalogSS"
            ' The columns are added while the table is in initialization mode. EndInit completes
            ' it once InitClass has finished.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each of the 71 Column properties below only returns its cached field. The row class uses
        ''' them as indexers into the row, so renaming or removing one breaks the matching row
        ''' property.
        ''' </summary>
        Public ReadOnly Property BrojNalogaColumn() As DataColumn
            Get
                Return Me.columnBrojNaloga
            End Get
        End Property

        ''' <summary>
        ''' TipNaloga, VrstaNalogaID and StatusNaloga are Integer columns. InitClass gives them
        ''' defaults of 1, 1 and 0.
        ''' </summary>
        Public ReadOnly Property TipNalogaColumn() As DataColumn
            Get
                Return Me.columnTipNaloga
            End Get
        End Property

        Public ReadOnly Property VrstaNalogaIDColumn() As DataColumn
            Get
                Return Me.columnVrstaNalogaID
            End Get
        End Property

        Public ReadOnly Property StatusNalogaColumn() As DataColumn
            Get
                Return Me.columnStatusNaloga
            End Get
        End Property

        Public ReadOnly Property OpisColumn() As DataColumn
            Get
                Return Me.columnOpis
            End Get
        End Property

        Public ReadOnly Property PozicijaColumn() As DataColumn
            Get
                Return Me.columnPozicija
            End Get
        End Property

        Public ReadOnly Property OJKomColumn() As DataColumn
            Get
                Return Me.columnOJKom
            End Get
        End Property

        Public ReadOnly Property OJCarColumn() As DataColumn
            Get
                Return Me.columnOJCar
            End Get
        End Property

        Public ReadOnly Property OJIzvrsColumn() As DataColumn
            Get
                Return Me.columnOJIzvrs
            End Get
        End Property

        Public ReadOnly Property ReferentKomIDColumn() As DataColumn
            Get
                Return Me.columnReferentKomID
            End Get
        End Property

        Public ReadOnly Property ReferentKomImeColumn() As DataColumn
            Get
                Return Me.columnReferentKomIme
            End Get
        End Property

        ''' <summary>
        ''' Returns the DateTime column. It has no DefaultValue, so each new row's DatumKreiranja
        ''' must be assigned before the row's getter can be read.
        ''' </summary>
        Public ReadOnly Property DatumKreiranjaColumn() As DataColumn
            Get
                Return Me.columnDatumKreiranja
            End Get
        End Property

        Public ReadOnly Property PostupakColumn() As DataColumn
            Get
                Return Me.columnPostupak
            End Get
        End Property

        Public ReadOnly Property BrojJCIColumn() As DataColumn
            Get
                Return Me.columnBrojJCI
            End Get
        End Property

        Public ReadOnly Property BrojSpecifikacijeColumn() As DataColumn
            Get
                Return Me.columnBrojSpecifikacije
            End Get
        End Property

        ''' <summary>
        ''' ERPStatus is an Integer column with default 0. No range of allowed values is enforced
        ''' here.
        ''' </summary>
        Public ReadOnly Property ERPStatusColumn() As DataColumn
            Get
                Return Me.columnERPStatus
            End Get
        End Property

        Public ReadOnly Property AzuriranERPColumn() As DataColumn
            Get
                Return Me.columnAzuriranERP
            End Get
        End Property

        ''' <summary>
        ''' SpecIsprava, SpecVozila and NaTockovima are the only Boolean columns in the table, and
        ''' all three default to False.
        ''' </summary>
        Public ReadOnly Property SpecIspravaColumn() As DataColumn
            Get
                Return Me.columnSpecIsprava
            End Get
        End Property

        Public ReadOnly Property SpecVozilaColumn() As DataColumn
            Get
                Return Me.columnSpecVozila
            End Get
        End Property

        Public ReadOnly Property NaTockovimaColumn() As DataColumn
            Get
                Return Me.columnNaTockovima
            End Get
        End Property

        ''' <summary>
        ''' The column behind IsBrojPrijaveVozilaNull and SetBrojPrijaveVozilaNull. It has no
        ''' DefaultValue, so it starts as DBNull.
        ''' </summary>
        Public ReadOnly Property BrojPrijaveVozilaColumn() As DataColumn
            Get
                Return Me.columnBrojPrijaveVozila
            End Get
        End Property

        Public ReadOnly Property PrimedbaCRColumn() As DataColumn
            Get
                Return Me.columnPrimedbaCR
            End Get
        End Property

        Public ReadOnly Property PrimedbaIzvrsilacColumn() As DataColumn
            Get
                Return Me.columnPrimedbaIzvrsilac
            End Get
        End Property

        Public ReadOnly Property NapomenaColumn() As DataColumn
            Get
                Return Me.columnNapomena
            End Get
        End Property

        Public ReadOnly Property ProdavacPIBColumn() As DataColumn
            Get
                Return Me.columnProdavacPIB
            End Get
        End Property

        Public ReadOnly Property ProdavacNazivColumn() As DataColumn
            Get
                Return Me.columnProdavacNaziv
            End Get
        End Property

        Public ReadOnly Property ProdavacAdresaColumn() As DataColumn
            Get
                Return Me.columnProdavacAdresa
            End Get
        End Property

        Public ReadOnly Property ProdavacZemljaColumn() As DataColumn
            Get
                Return Me.columnProdavacZemlja
            End Get
        End Property

        Public ReadOnly Property KorisnikPIBColumn() As DataColumn
            Get
                Return Me.columnKorisnikPIB
            End Get
        End Property

        Public ReadOnly Property KorisnikNazivColumn() As DataColumn
            Get
                Return Me.columnKorisnikNaziv
            End Get
        End Property

        Public ReadOnly Property KorisnikAdresaColumn() As DataColumn
            Get
                Return Me.columnKorisnikAdresa
            End Get
        End Property

        Public ReadOnly Property KorisnikZemljaColumn() As DataColumn
            Get
                Return Me.columnKorisnikZemlja
            End Get
        End Property

        Public ReadOnly Property UvoznikPIBColumn() As DataColumn
            Get
                Return Me.columnUvoznikPIB
            End Get
        End Property

        Public ReadOnly Property UvoznikNazivColumn() As DataColumn
            Get
                Return Me.columnUvoznikNaziv
            End Get
        End Property

        Public ReadOnly Property UvoznikAdresaColumn() As DataColumn
            Get
                Return Me.columnUvoznikAdresa
            End Get
        End Property

        Public ReadOnly Property UvoznikZemljaColumn() As DataColumn
            Get
                Return Me.columnUvoznikZemlja
            End Get
        End Property

        Public ReadOnly Property ZemljaOtpremeColumn() As DataColumn
            Get
                Return Me.columnZemljaOtpreme
            End Get
        End Property

        Public ReadOnly Property ZemljaPoreklaColumn() As DataColumn
            Get
                Return Me.columnZemljaPorekla
            End Get
        End Property

        Public ReadOnly Property PSredstvoColumn() As DataColumn
            Get
                Return Me.columnPSredstvo
            End Get
        End Property

        Public ReadOnly Property PSPrikolicaColumn() As DataColumn
            Get
                Return Me.columnPSPrikolica
            End Get
        End Property

        Public ReadOnly Property PSZemljaColumn() As DataColumn
            Get
                Return Me.columnPSZemlja
            End Get
        End Property

        Public ReadOnly Property PSVrstaColumn() As DataColumn
            Get
                Return Me.columnPSVrsta
            End Get
        End Property

        Public ReadOnly Property ParitetSifraColumn() As DataColumn
            Get
                Return Me.columnParitetSifra
            End Get
        End Property

        Public ReadOnly Property ParitetMestoColumn() As DataColumn
            Get
                Return Me.columnParitetMesto
            End Get
        End Property

        Public ReadOnly Property VrednostValutaColumn() As DataColumn
            Get
                Return Me.columnVrednostValuta
            End Get
        End Property

        ''' <summary>
        ''' One of the four Decimal columns. It defaults to 0 and keeps exact decimal digits rather
        ''' than binary floating-point values.
        ''' </summary>
        Public ReadOnly Property VrednostIznosColumn() As DataColumn
            Get
                Return Me.columnVrednostIznos
            End Get
        End Property

        Public ReadOnly Property PakovanjeBrojColumn() As DataColumn
            Get
                Return Me.columnPakovanjeBroj
            End Get
        End Property

        Public ReadOnly Property PakovanjeVrstaColumn() As DataColumn
            Get
                Return Me.columnPakovanjeVrsta
            End Get
        End Property

        Public ReadOnly Property VrstaRobeColumn() As DataColumn
            Get
                Return Me.columnVrstaRobe
            End Get
        End Property

        Public ReadOnly Property TarifnaOznakaColumn() As DataColumn
            Get
                Return Me.columnTarifnaOznaka
            End Get
        End Property

        ''' <summary>
        ''' JM is a String column with default "".
        ''' </summary>
        Public ReadOnly Property JMColumn() As DataColumn
            Get
                Return Me.columnJM
            End Get
        End Property

        Public ReadOnly Property KolicinaColumn() As DataColumn
            Get
                Return Me.columnKolicina
            End Get
        End Property

        Public ReadOnly Property BrutoTezinaColumn() As DataColumn
            Get
                Return Me.columnBrutoTezina
            End Get
        End Property

        Public ReadOnly Property NetoTezinaColumn() As DataColumn
            Get
                Return Me.columnNetoTezina
            End Get
        End Property

        Public ReadOnly Property KontrolnikColumn() As DataColumn
            Get
                Return Me.columnKontrolnik
            End Get
        End Property

        Public ReadOnly Property NamenaUvozaColumn() As DataColumn
            Get
                Return Me.columnNamenaUvoza
            End Get
        End Property

        Public ReadOnly Property VrstaSTPColumn() As DataColumn
            Get
                Return Me.columnVrstaSTP
            End Get
        End Property

        Public ReadOnly Property SifraGaranColumn() As DataColumn
            Get
                Return Me.columnSifraGaran
            End Get
        End Property

        Public ReadOnly Property PIBGaranColumn() As DataColumn
            Get
                Return Me.columnPIBGaran
            End Get
        End Property

        Public ReadOnly Property CIGaranColumn() As DataColumn
            Get
                Return Me.columnCIGaran
            End Get
        End Property

        Public ReadOnly Property BrojGaranColumn() As DataColumn
            Get
                Return Me.columnBrojGaran
            End Get
        End Property

        Public ReadOnly Property GodinaGaranColumn() As DataColumn
            Get
                Return Me.columnGodinaGaran
            End Get
        End Property

        Public ReadOnly Property PrethIsprava1Column() As DataColumn
            Get
                Return Me.columnPrethIsprava1
            End Get
        End Property

        Public ReadOnly Property PrethIsprava2Column() As DataColumn
            Get
                Return Me.columnPrethIsprava2
            End Get
        End Property

        Public ReadOnly Property PrethIsprava3Column() As DataColumn
            Get
                Return Me.columnPrethIsprava3
            End Get
        End Property

        Public ReadOnly Property PrethIsprava4Column() As DataColumn
            Get
                Return Me.columnPrethIsprava4
            End Get
        End Property

        Public ReadOnly Property PrethIsprava5Column() As DataColumn
            Get
                Return Me.columnPrethIsprava5
            End Get
        End Property

        Public ReadOnly Property Skladiste1Column() As DataColumn
            Get
                Return Me.columnSkladiste1
            End Get
        End Property

        Public ReadOnly Property Skladiste2Column() As DataColumn
            Get
                Return Me.columnSkladiste2
            End Get
        End Property

        Public ReadOnly Property Skladiste3Column() As DataColumn
            Get
                Return Me.columnSkladiste3
            End Get
        End Property

        Public ReadOnly Property Skladiste4Column() As DataColumn
            Get
                Return Me.columnSkladiste4
            End Get
        End Property

        ''' <summary>
        ''' Reads the count live from Rows. Rows marked Deleted are included until AcceptChanges
        ''' removes them. Detached rows made by NewNalogSSRow but not yet added are not counted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default property, so the table can be indexed directly, as in table(0). Valid indexes
        ''' run from 0 to Count - 1; with three rows these are 0, 1 and 2, and any other index fails
        ''' inside Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As NalogSSRow
            Get
                ' The cast to NalogSSRow always holds, because NewRowFromBuilder creates every row
                ' of this table as a NalogSSRow.
                Return CType(Me.Rows(index), NalogSSRow)
            End Get
        End Property

        ''' <summary>
        ''' Expects a detached row made by NewNalogSSRow of this same table. Rows.Add throws
        ''' ArgumentException for a row that already belongs to a table, including this one, so the
        ''' same row cannot be added twice.
        ''' </summary>
        Public Sub AddNalogSSRow(ByVal row As NalogSSRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Typed override so a cloned table keeps working column fields. Like the DataSet clone, it
        ''' copies the structure without the rows.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' The base Clone creates the new table through CreateInstance, which returns a
            ' NalogSSDataTable, so this cast succeeds.
            Dim cln As NalogSSDataTable = CType(MyBase.Clone(), NalogSSDataTable)
            ' Re-reads every column field by name from the clone's own Columns, so row accessors
            ' on the clone address the clone's columns rather than this table's.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base class calls this whenever it needs a fresh table of the same kind, for example
        ''' during Clone. Returning the typed class means the new instance has already run
        ''' InitClass.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New NalogSSDataTable()
        End Function

        ''' <summary>
        ''' Friend so that the DataSet's InitVars and this table's Clone can call it. Each string
        ''' must match a name used in InitClass: a name that is not found leaves its field Nothing,
        ''' and the row property for that column then fails when used.
        ''' </summary>
        Friend Sub InitVars()
            ' The lookups follow the order of InitClass, but only the names matter here; the order
            ' of these lines has no effect.
            Me.columnBrojNaloga = MyBase.Columns("BrojNaloga")
            Me.columnTipNaloga = MyBase.Columns("TipNaloga")
            Me.columnVrstaNalogaID = MyBase.Columns("VrstaNalogaID")
            Me.columnStatusNaloga = MyBase.Columns("StatusNaloga")
            Me.columnOpis = MyBase.Columns("Opis")
            Me.columnPozicija = MyBase.Columns("Pozicija")
            Me.columnOJKom = MyBase.Columns("OJKom")
            Me.columnOJCar = MyBase.Columns("OJCar")
            Me.columnOJIzvrs = MyBase.Columns("OJIzvrs")
            Me.columnReferentKomID = MyBase.Columns("ReferentKomID")
            Me.columnReferentKomIme = MyBase.Columns("ReferentKomIme")
            Me.columnDatumKreiranja = MyBase.Columns("DatumKreiranja")
            Me.columnPostupak = MyBase.Columns("Postupak")
            Me.columnBrojJCI = MyBase.Columns("BrojJCI")
            Me.columnBrojSpecifikacije = MyBase.Columns("BrojSpecifikacije")
            Me.columnERPStatus = MyBase.Columns("ERPStatus")
            Me.columnAzuriranERP = MyBase.Columns("AzuriranERP")
            Me.columnSpecIsprava = MyBase.Columns("SpecIsprava")
            Me.columnSpecVozila = MyBase.Columns("SpecVozila")
            Me.columnNaTockovima = MyBase.Columns("NaTockovima")
            Me.columnBrojPrijaveVozila = MyBase.Columns("BrojPrijaveVozila")
            Me.columnPrimedbaCR = MyBase.Columns("PrimedbaCR")
            Me.columnPrimedbaIzvrsilac = MyBase.Columns("PrimedbaIzvrsilac")
            Me.columnNapomena = MyBase.Columns("Napomena")
            Me.columnProdavacPIB = MyBase.Columns("ProdavacPIB")
            Me.columnProdavacNaziv = MyBase.Columns("ProdavacNaziv")
            Me.columnProdavacAdresa = MyBase.Columns("ProdavacAdresa")
            Me.columnProdavacZemlja = MyBase.Columns("ProdavacZemlja")
            Me.columnKorisnikPIB = MyBase.Columns("KorisnikPIB")
            Me.columnKorisnikNaziv = MyBase.Columns("KorisnikNaziv")
            Me.columnKorisnikAdresa = MyBase.Columns("KorisnikAdresa")
            Me.columnKorisnikZemlja = MyBase.Columns("KorisnikZemlja")
            Me.columnUvoznikPIB = MyBase.Columns("UvoznikPIB")
            Me.columnUvoznikNaziv = MyBase.Columns("UvoznikNaziv")
            Me.columnUvoznikAdresa = MyBase.Columns("UvoznikAdresa")
            Me.columnUvoznikZemlja = MyBase.Columns("UvoznikZemlja")
            Me.columnZemljaOtpreme = MyBase.Columns("ZemljaOtpreme")
            Me.columnZemljaPorekla = MyBase.Columns("ZemljaPorekla")
            Me.columnPSredstvo = MyBase.Columns("PSredstvo")
            Me.columnPSPrikolica = MyBase.Columns("PSPrikolica")
            Me.columnPSZemlja = MyBase.Columns("PSZemlja")
            Me.columnPSVrsta = MyBase.Columns("PSVrsta")
            Me.columnParitetSifra = MyBase.Columns("ParitetSifra")
            Me.columnParitetMesto = MyBase.Columns("ParitetMesto")
            Me.columnVrednostValuta = MyBase.Columns("VrednostValuta")
            Me.columnVrednostIznos = MyBase.Columns("VrednostIznos")
            Me.columnPakovanjeBroj = MyBase.Columns("PakovanjeBroj")
            Me.columnPakovanjeVrsta = MyBase.Columns("PakovanjeVrsta")
            Me.columnVrstaRobe = MyBase.Columns("VrstaRobe")
            Me.columnTarifnaOznaka = MyBase.Columns("TarifnaOznaka")
            Me.columnJM = MyBase.Columns("JM")
            Me.columnKolicina = MyBase.Columns("Kolicina")
            Me.columnBrutoTezina = MyBase.Columns("BrutoTezina")
            Me.columnNetoTezina = MyBase.Columns("NetoTezina")
            Me.columnKontrolnik = MyBase.Columns("Kontrolnik")
            Me.columnNamenaUvoza = MyBase.Columns("NamenaUvoza")
            Me.columnVrstaSTP = MyBase.Columns("VrstaSTP")
            Me.columnSifraGaran = MyBase.Columns("SifraGaran")
            Me.columnPIBGaran = MyBase.Columns("PIBGaran")
            Me.columnCIGaran = MyBase.Columns("CIGaran")
            Me.columnBrojGaran = MyBase.Columns("BrojGaran")
            Me.columnGodinaGaran = MyBase.Columns("GodinaGaran")
            Me.columnPrethIsprava1 = MyBase.Columns("PrethIsprava1")
            Me.columnPrethIsprava2 = MyBase.Columns("PrethIsprava2")
            Me.columnPrethIsprava3 = MyBase.Columns("PrethIsprava3")
            Me.columnPrethIsprava4 = MyBase.Columns("PrethIsprava4")
            Me.columnPrethIsprava5 = MyBase.Columns("PrethIsprava5")
            Me.columnSkladiste1 = MyBase.Columns("Skladiste1")
            Me.columnSkladiste2 = MyBase.Columns("Skladiste2")
            Me.columnSkladiste3 = MyBase.Columns("Skladiste3")
            Me.columnSkladiste4 = MyBase.Columns("Skladiste4")
        End Sub

        ''' <summary>
        ''' Builds the full schema: 71 columns added in a fixed order, which is also their ordinal
        ''' order in Columns (BrojNaloga at 0, Skladiste4 at 70), followed by default values for 69
        ''' of them.
        ''' </summary>
        Private Sub InitClass()
            ' Each column is created with no expression (Nothing) and with MappingType.Element, so
            ' when written as XML each value becomes a child element named after the column.
            Me.columnBrojNaloga = New DataColumn("BrojNaloga", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojNaloga)
            Me.columnTipNaloga = New DataColumn("TipNaloga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipNaloga)
            Me.columnVrstaNalogaID = New DataColumn("VrstaNalogaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaNalogaID)
            Me.columnStatusNaloga = New DataColumn("StatusNaloga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusNaloga)
            Me.columnOpis = New DataColumn("Opis", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOpis)
            Me.columnPozicija = New DataColumn("Pozicija", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPozicija)
            Me.columnOJKom = New DataColumn("OJKom", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOJKom)
            Me.columnOJCar = New DataColumn("OJCar", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOJCar)
            Me.columnOJIzvrs = New DataColumn("OJIzvrs", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOJIzvrs)
            Me.columnReferentKomID = New DataColumn("ReferentKomID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReferentKomID)
            Me.columnReferentKomIme = New DataColumn("ReferentKomIme", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReferentKomIme)
            ' The only DateTime column. It is created here but gets no DefaultValue further down,
            ' unlike almost every other column.
            Me.columnDatumKreiranja = New DataColumn("DatumKreiranja", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumKreiranja)
            Me.columnPostupak = New DataColumn("Postupak", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostupak)
            Me.columnBrojJCI = New DataColumn("BrojJCI", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojJCI)
            Me.columnBrojSpecifikacije = New DataColumn("BrojSpecifikacije", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojSpecifikacije)
            Me.columnERPStatus = New DataColumn("ERPStatus", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnERPStatus)
            Me.columnAzuriranERP = New DataColumn("AzuriranERP", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAzuriranERP)
            Me.columnSpecIsprava = New DataColumn("SpecIsprava", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecIsprava)
            Me.columnSpecVozila = New DataColumn("SpecVozila", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecVozila)
            Me.columnNaTockovima = New DataColumn("NaTockovima", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaTockovima)
            ' BrojPrijaveVozila is created like the other String columns but is skipped in the
            ' list of defaults below.
            Me.columnBrojPrijaveVozila = New DataColumn("BrojPrijaveVozila", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojPrijaveVozila)
            Me.columnPrimedbaCR = New DataColumn("PrimedbaCR", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimedbaCR)
            Me.columnPrimedbaIzvrsilac = New DataColumn("PrimedbaIzvrsilac", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimedbaIzvrsilac)
            Me.columnNapomena = New DataColumn("Napomena", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNapomena)
            Me.columnProdavacPIB = New DataColumn("ProdavacPIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnProdavacPIB)
            Me.columnProdavacNaziv = New DataColumn("ProdavacNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnProdavacNaziv)
            Me.columnProdavacAdresa = New DataColumn("ProdavacAdresa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnProdavacAdresa)
            Me.columnProdavacZemlja = New DataColumn("ProdavacZemlja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnProdavacZemlja)
            Me.columnKorisnikPIB = New DataColumn("KorisnikPIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKorisnikPIB)
            Me.columnKorisnikNaziv = New DataColumn("KorisnikNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKorisnikNaziv)
            Me.columnKorisnikAdresa = New DataColumn("KorisnikAdresa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKorisnikAdresa)
            Me.columnKorisnikZemlja = New DataColumn("KorisnikZemlja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKorisnikZemlja)
            Me.columnUvoznikPIB = New DataColumn("UvoznikPIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUvoznikPIB)
            Me.columnUvoznikNaziv = New DataColumn("UvoznikNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUvoznikNaziv)
            Me.columnUvoznikAdresa = New DataColumn("UvoznikAdresa", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUvoznikAdresa)
            Me.columnUvoznikZemlja = New DataColumn("UvoznikZemlja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUvoznikZemlja)
            Me.columnZemljaOtpreme = New DataColumn("ZemljaOtpreme", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZemljaOtpreme)
            Me.columnZemljaPorekla = New DataColumn("ZemljaPorekla", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZemljaPorekla)
            Me.columnPSredstvo = New DataColumn("PSredstvo", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPSredstvo)
            Me.columnPSPrikolica = New DataColumn("PSPrikolica", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPSPrikolica)
            Me.columnPSZemlja = New DataColumn("PSZemlja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPSZemlja)
            Me.columnPSVrsta = New DataColumn("PSVrsta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPSVrsta)
            Me.columnParitetSifra = New DataColumn("ParitetSifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnParitetSifra)
            Me.columnParitetMesto = New DataColumn("ParitetMesto", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnParitetMesto)
            Me.columnVrednostValuta = New DataColumn("VrednostValuta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrednostValuta)
            ' VrednostIznos, Kolicina, BrutoTezina and NetoTezina are the four Decimal columns in
            ' this table.
            Me.columnVrednostIznos = New DataColumn("VrednostIznos", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrednostIznos)
            ' PakovanjeBroj is an Integer column among mostly String neighbours. Its default, set
            ' below, is 0.
            Me.columnPakovanjeBroj = New DataColumn("PakovanjeBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPakovanjeBroj)
            Me.columnPakovanjeVrsta = New DataColumn("PakovanjeVrsta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPakovanjeVrsta)
            Me.columnVrstaRobe = New DataColumn("VrstaRobe", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaRobe)
            Me.columnTarifnaOznaka = New DataColumn("TarifnaOznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifnaOznaka)
            Me.columnJM = New DataColumn("JM", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJM)
            Me.columnKolicina = New DataColumn("Kolicina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKolicina)
            Me.columnBrutoTezina = New DataColumn("BrutoTezina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrutoTezina)
            Me.columnNetoTezina = New DataColumn("NetoTezina", GetType(Decimal), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNetoTezina)
            Me.columnKontrolnik = New DataColumn("Kontrolnik", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKontrolnik)
            Me.columnNamenaUvoza = New DataColumn("NamenaUvoza", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNamenaUvoza)
            Me.columnVrstaSTP = New DataColumn("VrstaSTP", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaSTP)
            Me.columnSifraGaran = New DataColumn("SifraGaran", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraGaran)
            Me.columnPIBGaran = New DataColumn("PIBGaran", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIBGaran)
            Me.columnCIGaran = New DataColumn("CIGaran", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCIGaran)
            Me.columnBrojGaran = New DataColumn("BrojGaran", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojGaran)
            Me.columnGodinaGaran = New DataColumn("GodinaGaran", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGodinaGaran)
            Me.columnPrethIsprava1 = New DataColumn("PrethIsprava1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrethIsprava1)
            Me.columnPrethIsprava2 = New DataColumn("PrethIsprava2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrethIsprava2)
            Me.columnPrethIsprava3 = New DataColumn("PrethIsprava3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrethIsprava3)
            Me.columnPrethIsprava4 = New DataColumn("PrethIsprava4", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrethIsprava4)
            Me.columnPrethIsprava5 = New DataColumn("PrethIsprava5", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrethIsprava5)
            Me.columnSkladiste1 = New DataColumn("Skladiste1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSkladiste1)
            Me.columnSkladiste2 = New DataColumn("Skladiste2", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSkladiste2)
            Me.columnSkladiste3 = New DataColumn("Skladiste3", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSkladiste3)
            Me.columnSkladiste4 = New DataColumn("Skladiste4", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSkladiste4)
            ' Defaults are applied after all columns exist. DataTable.NewRow copies them into
            ' every new row, so a fresh row reads TipNaloga = 1, StatusNaloga = 0, Opis = "" and
            ' SpecIsprava = False without any assignment.
            Me.columnBrojNaloga.DefaultValue = ""
            ' TipNaloga and VrstaNalogaID both default to 1, unlike the other five Integer
            ' columns, which default to 0.
            Me.columnTipNaloga.DefaultValue = CType(1, Integer)
            Me.columnVrstaNalogaID.DefaultValue = CType(1, Integer)
            ' StatusNaloga starts at 0 on every new row until a caller assigns another value.
            Me.columnStatusNaloga.DefaultValue = CType(0, Integer)
            Me.columnOpis.DefaultValue = ""
            Me.columnPozicija.DefaultValue = ""
            Me.columnOJKom.DefaultValue = ""
            Me.columnOJCar.DefaultValue = ""
            Me.columnOJIzvrs.DefaultValue = ""
            Me.columnReferentKomID.DefaultValue = ""
            Me.columnReferentKomIme.DefaultValue = ""
            ' Postupak, ERPStatus, AzuriranERP and PakovanjeBroj also default to 0, so none of the
            ' seven Integer columns starts as DBNull.
            Me.columnPostupak.DefaultValue = CType(0, Integer)
            Me.columnBrojJCI.DefaultValue = ""
            Me.columnBrojSpecifikacije.DefaultValue = ""
            Me.columnERPStatus.DefaultValue = CType(0, Integer)
            Me.columnAzuriranERP.DefaultValue = CType(0, Integer)
            ' All three Boolean columns default to False, so their getters do not throw on a fresh
            ' row.
            Me.columnSpecIsprava.DefaultValue = False
            Me.columnSpecVozila.DefaultValue = False
            Me.columnNaTockovima.DefaultValue = False
            Me.columnPrimedbaCR.DefaultValue = ""
            Me.columnPrimedbaIzvrsilac.DefaultValue = ""
            Me.columnNapomena.DefaultValue = ""
            Me.columnProdavacPIB.DefaultValue = ""
            Me.columnProdavacNaziv.DefaultValue = ""
            Me.columnProdavacAdresa.DefaultValue = ""
            Me.columnProdavacZemlja.DefaultValue = ""
            Me.columnKorisnikPIB.DefaultValue = ""
            Me.columnKorisnikNaziv.DefaultValue = ""
            Me.columnKorisnikAdresa.DefaultValue = ""
            Me.columnKorisnikZemlja.DefaultValue = ""
            Me.columnUvoznikPIB.DefaultValue = ""
            Me.columnUvoznikNaziv.DefaultValue = ""
            Me.columnUvoznikAdresa.DefaultValue = ""
            Me.columnUvoznikZemlja.DefaultValue = ""
            Me.columnZemljaOtpreme.DefaultValue = ""
            Me.columnZemljaPorekla.DefaultValue = ""
            Me.columnPSredstvo.DefaultValue = ""
            Me.columnPSPrikolica.DefaultValue = ""
            Me.columnPSZemlja.DefaultValue = ""
            Me.columnPSVrsta.DefaultValue = ""
            Me.columnParitetSifra.DefaultValue = ""
            Me.columnParitetMesto.DefaultValue = ""
            Me.columnVrednostValuta.DefaultValue = ""
            ' CDec gives the default the column's Decimal type. VrednostIznos, Kolicina,
            ' BrutoTezina and NetoTezina all start at 0.
            Me.columnVrednostIznos.DefaultValue = CDec(0)
            Me.columnPakovanjeBroj.DefaultValue = CType(0, Integer)
            Me.columnPakovanjeVrsta.DefaultValue = ""
            Me.columnVrstaRobe.DefaultValue = ""
            Me.columnTarifnaOznaka.DefaultValue = ""
            Me.columnJM.DefaultValue = ""
            Me.columnKolicina.DefaultValue = CDec(0)
            Me.columnBrutoTezina.DefaultValue = CDec(0)
            Me.columnNetoTezina.DefaultValue = CDec(0)
            Me.columnKontrolnik.DefaultValue = ""
            Me.columnNamenaUvoza.DefaultValue = ""
            Me.columnVrstaSTP.DefaultValue = ""
            Me.columnSifraGaran.DefaultValue = ""
            Me.columnPIBGaran.DefaultValue = ""
            Me.columnCIGaran.DefaultValue = ""
            Me.columnBrojGaran.DefaultValue = ""
            Me.columnGodinaGaran.DefaultValue = ""
            Me.columnPrethIsprava1.DefaultValue = ""
            Me.columnPrethIsprava2.DefaultValue = ""
            Me.columnPrethIsprava3.DefaultValue = ""
            Me.columnPrethIsprava4.DefaultValue = ""
            Me.columnPrethIsprava5.DefaultValue = ""
            Me.columnSkladiste1.DefaultValue = ""
            Me.columnSkladiste2.DefaultValue = ""
            Me.columnSkladiste3.DefaultValue = ""
            Me.columnSkladiste4.DefaultValue = ""
        End Sub

        ''' <summary>
        ''' Returns a detached row filled with the defaults set in InitClass. It is not in Rows
        ''' until it is passed to AddNalogSSRow, so Count is unchanged until then.
        ''' </summary>
        Public Function NewNalogSSRow() As NalogSSRow
            ' NewRow creates the row through NewRowFromBuilder below, which is why this cast to
            ' NalogSSRow succeeds.
            Return CType(Me.NewRow(), NalogSSRow)
        End Function

        ''' <summary>
        ''' The base class calls this each time it creates a row, including rows made while loading
        ''' data, so every row of this table is a NalogSSRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NalogSSRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type this table produces. It must agree with the class
        ''' constructed in NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(NalogSSRow)
        End Function
    End Class

    Partial Public Class NalogSSIspraveDataTable
        Inherits TypedTableBase(Of NalogSSIspraveRow)

        ''' <summary>
        ''' Five cached columns of the NalogSSIsprave table, set in InitClass and re-read by name in
        ''' InitVars. Only BrojIsprave and Napomena receive default values.
        ''' </summary>
        Private columnBrojNaloga As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnSifraIsprave As DataColumn
        Private columnBrojIsprave As DataColumn
        Private columnNapomena As DataColumn

        ''' <summary>
        ''' Follows the same construction pattern as NalogSSDataTable: set the name first, then
        ''' build the columns inside BeginInit and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' The name must stay "NalogSSIsprave" to match the lookup in the DataSet's InitVars.
            Me.TableName = "NalogSSIsprave"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Has the same name as a NalogSS column, but it is a separate DataColumn in a separate
        ''' table. Nothing in this class keeps values in the two tables matching.
        ''' </summary>
        Public ReadOnly Property BrojNalogaColumn() As DataColumn
            Get
                Return Me.columnBrojNaloga
            End Get
        End Property

        ''' <summary>
        ''' RedniBroj is this table's only Integer column and has no default. On a new row its
        ''' getter throws StrongTypingException until a number is assigned.
        ''' </summary>
        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property SifraIspraveColumn() As DataColumn
            Get
                Return Me.columnSifraIsprave
            End Get
        End Property

        Public ReadOnly Property BrojIspraveColumn() As DataColumn
            Get
                Return Me.columnBrojIsprave
            End Get
        End Property

        Public ReadOnly Property NapomenaColumn() As DataColumn
            Get
                Return Me.columnNapomena
            End Get
        End Property

        ''' <summary>
        ''' Live count of this table's Rows, including rows marked Deleted that have not been
        ''' accepted yet.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes rows from 0 to Count - 1. The cast holds because NewRowFromBuilder creates every
        ''' row as a NalogSSIspraveRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As NalogSSIspraveRow
            Get
                Return CType(Me.Rows(index), NalogSSIspraveRow)
            End Get
        End Property

        ''' <summary>
        ''' Attaches a row made by NewNalogSSIspraveRow. Rows.Add throws ArgumentException for a row
        ''' that is already attached to a table.
        ''' </summary>
        Public Sub AddNalogSSIspraveRow(ByVal row As NalogSSIspraveRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Keeps the clone's column fields bound to the clone's own Columns by calling InitVars
        ''' after the base Clone.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' The base Clone goes through CreateInstance below, so the result is a
            ' NalogSSIspraveDataTable and the cast succeeds.
            Dim cln As NalogSSIspraveDataTable = CType(MyBase.Clone(), NalogSSIspraveDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets the base class create another typed instance, which already carries the five
        ''' columns and their defaults.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New NalogSSIspraveDataTable()
        End Function

        ''' <summary>
        ''' Lookups by name. Any name that does not match InitClass leaves that field Nothing, and
        ''' the matching row property then fails when used.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnBrojNaloga = MyBase.Columns("BrojNaloga")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnSifraIsprave = MyBase.Columns("SifraIsprave")
            Me.columnBrojIsprave = MyBase.Columns("BrojIsprave")
            Me.columnNapomena = MyBase.Columns("Napomena")
        End Sub

        ''' <summary>
        ''' Builds five columns in order, BrojNaloga at ordinal 0 through Napomena at 4, and then
        ''' sets defaults for the last two only.
        ''' </summary>
        Private Sub InitClass()
            ' Unlike the NalogSS column of the same name, this BrojNaloga has no DefaultValue, so
            ' new rows here start with DBNull in it.
            Me.columnBrojNaloga = New DataColumn("BrojNaloga", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojNaloga)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            ' SifraIsprave also gets no default. BrojNaloga, RedniBroj and SifraIsprave therefore
            ' all start as DBNull and need values before their getters can be read.
            Me.columnSifraIsprave = New DataColumn("SifraIsprave", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraIsprave)
            Me.columnBrojIsprave = New DataColumn("BrojIsprave", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojIsprave)
            Me.columnNapomena = New DataColumn("Napomena", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNapomena)
            ' Only BrojIsprave and Napomena default to the empty string.
            Me.columnBrojIsprave.DefaultValue = ""
            Me.columnNapomena.DefaultValue = ""
        End Sub

        ''' <summary>
        ''' Returns a detached row with BrojIsprave and Napomena set to "" and the other three
        ''' columns DBNull. Attach it with AddNalogSSIspraveRow.
        ''' </summary>
        Public Function NewNalogSSIspraveRow() As NalogSSIspraveRow
            Return CType(Me.NewRow(), NalogSSIspraveRow)
        End Function

        ''' <summary>
        ''' Every row this table creates, including loaded ones, is a NalogSSIspraveRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NalogSSIspraveRow(builder)
        End Function

        ''' <summary>
        ''' Must agree with the row type constructed in NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(NalogSSIspraveRow)
        End Function
    End Class

    Partial Public Class NalogSSRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, cast once in the constructor, so each accessor can reach its Column
        ''' property without casting Me.Table again.
        ''' </summary>
        Private tableNalogSS As NalogSSDataTable

        ''' <summary>
        ''' Friend, so code in other assemblies cannot create rows directly; rows come from the
        ''' table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is already set by the base constructor. It is a NalogSSDataTable because
            ' only that table's NewRowFromBuilder calls this constructor.
            Me.tableNalogSS = CType(Me.Table, NalogSSDataTable)
        End Sub

        ''' <summary>
        ''' Every getter in this class follows one pattern: read the value through the column
        ''' object, convert it with CType, and turn the InvalidCastException raised for DBNull into
        ''' a StrongTypingException naming the column and table. BrojNaloga defaults to "", so a new
        ''' row reads "".
        ''' </summary>
        Public Property BrojNaloga() As String
            Get
                Try
                    ' The column is typed String, so the stored value is either a String or
                    ' DBNull, and only DBNull fails this cast.
                    Return CType(Me(Me.tableNalogSS.BrojNalogaColumn), String)
                Catch e As InvalidCastException
                    ' Keeps the original InvalidCastException as the inner exception, so the cause
                    ' survives in the StrongTypingException.
                    Throw New StrongTypingException("The value for column 'BrojNaloga' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Every setter writes through the DataRow indexer. That records the change in the
                ' row's current version and raises the table's ColumnChanging and ColumnChanged
                ' events.
                Me(Me.tableNalogSS.BrojNalogaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' TipNaloga reads 1 on a new row because of its DefaultValue. It throws only after DBNull
        ''' has been stored, for example when a null is loaded from a data source.
        ''' </summary>
        Public Property TipNaloga() As Integer
            Get
                Try
                    ' CType unboxes the Integer stored in the column. DBNull is the case that
                    ' raises InvalidCastException here.
                    Return CType(Me(Me.tableNalogSS.TipNalogaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipNaloga' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' The setter takes an Integer. No range of allowed values is checked in this
                ' class, so callers decide which numbers are valid.
                Me(Me.tableNalogSS.TipNalogaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' VrstaNalogaID also defaults to 1, so on a fresh row this getter returns 1.
        ''' </summary>
        Public Property VrstaNalogaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.VrstaNalogaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaNalogaID' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogSS.VrstaNalogaIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' StatusNaloga defaults to 0. Like the other Integer getters, it does not return a special
        ''' value for DBNull but throws StrongTypingException instead.
        ''' </summary>
        Public Property StatusNaloga() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.StatusNalogaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'StatusNaloga' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogSS.StatusNalogaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Opis defaults to "", so on a new row callers see an empty string, not an exception.
        ''' </summary>
        Public Property Opis() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.OpisColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Opis' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.OpisColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Pozicija is a String column with default "". The getter throws only when the stored
        ''' value is DBNull.
        ''' </summary>
        Public Property Pozicija() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PozicijaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Pozicija' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PozicijaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OJKom, OJCar and OJIzvrs are three separate String columns, each defaulting to "".
        ''' </summary>
        Public Property OJKom() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.OJKomColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OJKom' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.OJKomColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OJCar behaves like OJKom: a String with default "", and changing one does not affect the
        ''' other.
        ''' </summary>
        Public Property OJCar() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.OJCarColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OJCar' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.OJCarColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OJIzvrs is a String with default "". It throws only after DBNull has been stored.
        ''' </summary>
        Public Property OJIzvrs() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.OJIzvrsColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OJIzvrs' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.OJIzvrsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ReferentKomID is typed String, not Integer, so both the getter and the setter work with
        ''' text.
        ''' </summary>
        Public Property ReferentKomID() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ReferentKomIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ReferentKomID' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ReferentKomIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ReferentKomIme is a separate String column from ReferentKomID. Setting one never changes
        ''' the other.
        ''' </summary>
        Public Property ReferentKomIme() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ReferentKomImeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ReferentKomIme' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ReferentKomImeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date is the Visual Basic name for DateTime, matching the column type. The column has no
        ''' default, so reading it on a new row before assignment throws StrongTypingException.
        ''' </summary>
        Public Property DatumKreiranja() As Date
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.DatumKreiranjaColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumKreiranja' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Once a Date is stored, the getter returns it unchanged. Reading it before any
                ' value is stored, or after DBNull is stored, throws instead.
                Me(Me.tableNalogSS.DatumKreiranjaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Postupak defaults to 0 and reads 0 on a fresh row.
        ''' </summary>
        Public Property Postupak() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PostupakColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Postupak' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogSS.PostupakColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BrojJCI is a String with default "".
        ''' </summary>
        Public Property BrojJCI() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.BrojJCIColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojJCI' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.BrojJCIColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BrojSpecifikacije is a String with default "".
        ''' </summary>
        Public Property BrojSpecifikacije() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.BrojSpecifikacijeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojSpecifikacije' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.BrojSpecifikacijeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ERPStatus defaults to 0 and is stored as an Integer.
        ''' </summary>
        Public Property ERPStatus() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ERPStatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ERPStatus' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogSS.ERPStatusColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' AzuriranERP is an Integer column, not Boolean, so it is read and set as a number, with
        ''' default 0.
        ''' </summary>
        Public Property AzuriranERP() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.AzuriranERPColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AzuriranERP' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogSS.AzuriranERPColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' SpecIsprava defaults to False. The Boolean getters throw only after DBNull has been
        ''' stored.
        ''' </summary>
        Public Property SpecIsprava() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.SpecIspravaColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SpecIsprava' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNalogSS.SpecIspravaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' SpecVozila is Boolean with default False.
        ''' </summary>
        Public Property SpecVozila() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.SpecVozilaColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SpecVozila' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNalogSS.SpecVozilaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' NaTockovima is the third Boolean column and also defaults to False.
        ''' </summary>
        Public Property NaTockovima() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.NaTockovimaColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NaTockovima' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNalogSS.NaTockovimaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BrojPrijaveVozila has no default, so on a new row this getter throws. Check first, as in
        ''' If Not row.IsBrojPrijaveVozilaNull() Then, before reading it.
        ''' </summary>
        Public Property BrojPrijaveVozila() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.BrojPrijaveVozilaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojPrijaveVozila' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.BrojPrijaveVozilaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PrimedbaCR is a String with default "".
        ''' </summary>
        Public Property PrimedbaCR() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PrimedbaCRColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrimedbaCR' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PrimedbaCRColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PrimedbaIzvrsilac is a String with default "", independent of PrimedbaCR.
        ''' </summary>
        Public Property PrimedbaIzvrsilac() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PrimedbaIzvrsilacColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrimedbaIzvrsilac' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PrimedbaIzvrsilacColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This Napomena belongs to NalogSS and is a different column from the Napomena of
        ''' NalogSSIsprave. Both default to "".
        ''' </summary>
        Public Property Napomena() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.NapomenaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Napomena' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.NapomenaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The four Prodavac properties are independent String columns, each defaulting to "", with
        ''' no MaxLength or format rule set in this class.
        ''' </summary>
        Public Property ProdavacPIB() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ProdavacPIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ProdavacPIB' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ProdavacPIBColumn) = value
            End Set
        End Property

        Public Property ProdavacNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ProdavacNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ProdavacNaziv' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ProdavacNazivColumn) = value
            End Set
        End Property

        Public Property ProdavacAdresa() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ProdavacAdresaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ProdavacAdresa' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ProdavacAdresaColumn) = value
            End Set
        End Property

        Public Property ProdavacZemlja() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ProdavacZemljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ProdavacZemlja' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ProdavacZemljaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Korisnik properties have the same four-column shape: each is a String defaulting to
        ''' "".
        ''' </summary>
        Public Property KorisnikPIB() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.KorisnikPIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KorisnikPIB' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.KorisnikPIBColumn) = value
            End Set
        End Property

        Public Property KorisnikNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.KorisnikNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KorisnikNaziv' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.KorisnikNazivColumn) = value
            End Set
        End Property

        Public Property KorisnikAdresa() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.KorisnikAdresaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KorisnikAdresa' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.KorisnikAdresaColumn) = value
            End Set
        End Property

        Public Property KorisnikZemlja() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.KorisnikZemljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KorisnikZemlja' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.KorisnikZemljaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Uvoznik properties have the same shape again: four separate String columns with
        ''' default "".
        ''' </summary>
        Public Property UvoznikPIB() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.UvoznikPIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UvoznikPIB' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.UvoznikPIBColumn) = value
            End Set
        End Property

        Public Property UvoznikNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.UvoznikNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UvoznikNaziv' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.UvoznikNazivColumn) = value
            End Set
        End Property

        Public Property UvoznikAdresa() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.UvoznikAdresaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UvoznikAdresa' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.UvoznikAdresaColumn) = value
            End Set
        End Property

        Public Property UvoznikZemlja() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.UvoznikZemljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UvoznikZemlja' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.UvoznikZemljaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ZemljaOtpreme and ZemljaPorekla are Strings defaulting to "".
        ''' </summary>
        Public Property ZemljaOtpreme() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ZemljaOtpremeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ZemljaOtpreme' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ZemljaOtpremeColumn) = value
            End Set
        End Property

        Public Property ZemljaPorekla() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ZemljaPoreklaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ZemljaPorekla' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ZemljaPoreklaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The four PS columns are Strings with default "".
        ''' </summary>
        Public Property PSredstvo() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PSredstvoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PSredstvo' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PSredstvoColumn) = value
            End Set
        End Property

        Public Property PSPrikolica() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PSPrikolicaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PSPrikolica' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PSPrikolicaColumn) = value
            End Set
        End Property

        Public Property PSZemlja() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PSZemljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PSZemlja' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PSZemljaColumn) = value
            End Set
        End Property

        Public Property PSVrsta() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PSVrstaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PSVrsta' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PSVrstaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ParitetSifra and ParitetMesto are Strings defaulting to "".
        ''' </summary>
        Public Property ParitetSifra() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ParitetSifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ParitetSifra' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ParitetSifraColumn) = value
            End Set
        End Property

        Public Property ParitetMesto() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.ParitetMestoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ParitetMesto' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.ParitetMestoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' VrednostValuta is a String column, separate from the Decimal VrednostIznos below.
        ''' Nothing in this class ties one to the other.
        ''' </summary>
        Public Property VrednostValuta() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.VrednostValutaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrednostValuta' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.VrednostValutaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal with default 0, so a fresh row returns 0D. Values keep exact decimal digits:
        ''' 1234.56 is stored and read back as 1234.56.
        ''' </summary>
        Public Property VrednostIznos() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.VrednostIznosColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrednostIznos' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogSS.VrednostIznosColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PakovanjeBroj is an Integer with default 0, and the setter takes an Integer.
        ''' </summary>
        Public Property PakovanjeBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PakovanjeBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PakovanjeBroj' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogSS.PakovanjeBrojColumn) = value
            End Set
        End Property

        Public Property PakovanjeVrsta() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PakovanjeVrstaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PakovanjeVrsta' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PakovanjeVrstaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' VrstaRobe and TarifnaOznaka are Strings defaulting to "".
        ''' </summary>
        Public Property VrstaRobe() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.VrstaRobeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaRobe' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.VrstaRobeColumn) = value
            End Set
        End Property

        Public Property TarifnaOznaka() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.TarifnaOznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifnaOznaka' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.TarifnaOznakaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' JM is a String with default "".
        ''' </summary>
        Public Property JM() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.JMColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'JM' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.JMColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Kolicina is a Decimal with default 0.
        ''' </summary>
        Public Property Kolicina() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.KolicinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Kolicina' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogSS.KolicinaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BrutoTezina and NetoTezina are separate Decimal columns, both defaulting to 0. Nothing
        ''' in this class compares one with the other or computes one from the other.
        ''' </summary>
        Public Property BrutoTezina() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.BrutoTezinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrutoTezina' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogSS.BrutoTezinaColumn) = value
            End Set
        End Property

        Public Property NetoTezina() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.NetoTezinaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NetoTezina' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableNalogSS.NetoTezinaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Kontrolnik is a String with default "".
        ''' </summary>
        Public Property Kontrolnik() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.KontrolnikColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Kontrolnik' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.KontrolnikColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' NamenaUvoza and VrstaSTP are Strings defaulting to "".
        ''' </summary>
        Public Property NamenaUvoza() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.NamenaUvozaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NamenaUvoza' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.NamenaUvozaColumn) = value
            End Set
        End Property

        Public Property VrstaSTP() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.VrstaSTPColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaSTP' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.VrstaSTPColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The five Garan columns, GodinaGaran included, are all Strings defaulting to "", so any
        ''' number stored in them is held as text.
        ''' </summary>
        Public Property SifraGaran() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.SifraGaranColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraGaran' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.SifraGaranColumn) = value
            End Set
        End Property

        Public Property PIBGaran() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PIBGaranColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIBGaran' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PIBGaranColumn) = value
            End Set
        End Property

        Public Property CIGaran() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.CIGaranColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CIGaran' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.CIGaranColumn) = value
            End Set
        End Property

        Public Property BrojGaran() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.BrojGaranColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojGaran' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.BrojGaranColumn) = value
            End Set
        End Property

        Public Property GodinaGaran() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.GodinaGaranColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'GodinaGaran' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.GodinaGaranColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PrethIsprava1 to PrethIsprava5 are five fixed String columns, each defaulting to "".
        ''' </summary>
        Public Property PrethIsprava1() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PrethIsprava1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrethIsprava1' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PrethIsprava1Column) = value
            End Set
        End Property

        Public Property PrethIsprava2() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PrethIsprava2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrethIsprava2' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PrethIsprava2Column) = value
            End Set
        End Property

        Public Property PrethIsprava3() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PrethIsprava3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrethIsprava3' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PrethIsprava3Column) = value
            End Set
        End Property

        Public Property PrethIsprava4() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PrethIsprava4Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrethIsprava4' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PrethIsprava4Column) = value
            End Set
        End Property

        Public Property PrethIsprava5() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.PrethIsprava5Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PrethIsprava5' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.PrethIsprava5Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Skladiste1 to Skladiste4 are four fixed String columns, each defaulting to "".
        ''' </summary>
        Public Property Skladiste1() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.Skladiste1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Skladiste1' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.Skladiste1Column) = value
            End Set
        End Property

        Public Property Skladiste2() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.Skladiste2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Skladiste2' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.Skladiste2Column) = value
            End Set
        End Property

        Public Property Skladiste3() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.Skladiste3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Skladiste3' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.Skladiste3Column) = value
            End Set
        End Property

        Public Property Skladiste4() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSS.Skladiste4Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Skladiste4' in table 'NalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSS.Skladiste4Column) = value
            End Set
        End Property

        ''' <summary>
        ''' DBNull test for BrojPrijaveVozila. Call it before reading the property, which would
        ''' otherwise throw on DBNull. Other columns are tested the same way with
        ''' row.IsNull(table.XColumn).
        ''' </summary>
        Public Function IsBrojPrijaveVozilaNull() As Boolean
            Return Me.IsNull(Me.tableNalogSS.BrojPrijaveVozilaColumn)
        End Function

        ''' <summary>
        ''' Stores Convert.DBNull, which is DBNull.Value. Afterwards IsBrojPrijaveVozilaNull returns
        ''' True, and reading BrojPrijaveVozila throws StrongTypingException until a String is set
        ''' again.
        ''' </summary>
        Public Sub SetBrojPrijaveVozilaNull()
            Me(Me.tableNalogSS.BrojPrijaveVozilaColumn) = Convert.DBNull
        End Sub
    End Class

    Partial Public Class NalogSSIspraveRow
        Inherits DataRow

        ''' <summary>
        ''' The owning NalogSSIsprave table, cast once so the accessors avoid repeated casts.
        ''' </summary>
        Private tableNalogSSIsprave As NalogSSIspraveDataTable

        ''' <summary>
        ''' Friend, so rows are created through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because only NalogSSIspraveDataTable's NewRowFromBuilder calls this
            ' constructor.
            Me.tableNalogSSIsprave = CType(Me.Table, NalogSSIspraveDataTable)
        End Sub

        ''' <summary>
        ''' This column has no default, so on a new NalogSSIsprave row the getter throws
        ''' StrongTypingException until BrojNaloga is set.
        ''' </summary>
        Public Property BrojNaloga() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSSIsprave.BrojNalogaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojNaloga' in table 'NalogSSIsprave' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSSIsprave.BrojNalogaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' RedniBroj also starts as DBNull. CType to Integer fails on DBNull, and the failure
        ''' surfaces as StrongTypingException.
        ''' </summary>
        Public Property RedniBroj() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNalogSSIsprave.RedniBrojColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'NalogSSIsprave' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNalogSSIsprave.RedniBrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' SifraIsprave also starts as DBNull and must be assigned before it is read.
        ''' </summary>
        Public Property SifraIsprave() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSSIsprave.SifraIspraveColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraIsprave' in table 'NalogSSIsprave' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSSIsprave.SifraIspraveColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BrojIsprave defaults to "", so this getter reads "" on a new row.
        ''' </summary>
        Public Property BrojIsprave() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSSIsprave.BrojIspraveColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojIsprave' in table 'NalogSSIsprave' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSSIsprave.BrojIspraveColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Napomena in this table also defaults to "". It is a different column from the NalogSS
        ''' Napomena.
        ''' </summary>
        Public Property Napomena() As String
            Get
                Try
                    Return CType(Me(Me.tableNalogSSIsprave.NapomenaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Napomena' in table 'NalogSSIsprave' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNalogSSIsprave.NapomenaColumn) = value
            End Set
        End Property
    End Class
End Class
