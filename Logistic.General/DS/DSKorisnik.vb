Partial Public Class DSKorisnik
    Inherits DataSet

    ''' <summary>
    ''' Typed reference to vKorisnik. InitClass sets it and InitVars rebinds it after Clone, so it
    ''' refers to the copy's table.
    ''' </summary>
    Private tablevKorisnik As vKorisnikDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field without searching Tables; it is valid on a copy because Clone calls
    ''' InitVars.
    ''' </summary>
    Public ReadOnly Property vKorisnik() As vKorisnikDataTable
        Get
            Return Me.tablevKorisnik
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' Copies the schema into a new DSKorisnik that has the vKorisnik table and its eleven
        ' columns but no rows.
        Dim cln As DSKorisnik = CType(MyBase.Clone(), DSKorisnik)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Looks up vKorisnik by name. The result is Nothing if the table is absent, and the cast
        ' throws InvalidCastException if a table with that name is a plain DataTable rather than
        ' vKorisnikDataTable.
        Me.tablevKorisnik = CType(MyBase.Tables("vKorisnik"), vKorisnikDataTable)
        ' Column rebinding happens only when the table exists.
        If Me.tablevKorisnik IsNot Nothing Then Me.tablevKorisnik.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSKorisnik"
        Me.tablevKorisnik = New vKorisnikDataTable()
        MyBase.Tables.Add(Me.tablevKorisnik)
    End Sub

    Partial Public Class vKorisnikDataTable
        Inherits TypedTableBase(Of vKorisnikRow)

        ''' <summary>
        ''' Eleven column fields. Uloga is the only Integer column; every other column, KorisnikID
        ''' included, is String, unlike ISID in DSInterniSifarnik, which is Integer.
        ''' </summary>
        Private columnKorisnikID As DataColumn
        Private columnIme As DataColumn
        Private columnPrezime As DataColumn
        Private columnImePrezime As DataColumn
        Private columnKorisnickoIme As DataColumn
        Private columnLozinka As DataColumn
        Private columnUloga As DataColumn
        Private columnOrgJedID As DataColumn
        Private columnBrojAgenta As DataColumn
        Private columnPristupniKod As DataColumn
        Private columnSNSertifikat As DataColumn

        Public Sub New()
            MyBase.New()
            ' The data set's InitVars looks the table up by this name, so both must change
            ' together.
            Me.TableName = "vKorisnik"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KorisnikIDColumn() As DataColumn
            Get
                Return Me.columnKorisnikID
            End Get
        End Property

        Public ReadOnly Property ImeColumn() As DataColumn
            Get
                Return Me.columnIme
            End Get
        End Property

        Public ReadOnly Property PrezimeColumn() As DataColumn
            Get
                Return Me.columnPrezime
            End Get
        End Property

        Public ReadOnly Property ImePrezimeColumn() As DataColumn
            Get
                Return Me.columnImePrezime
            End Get
        End Property

        Public ReadOnly Property KorisnickoImeColumn() As DataColumn
            Get
                Return Me.columnKorisnickoIme
            End Get
        End Property

        Public ReadOnly Property LozinkaColumn() As DataColumn
            Get
                Return Me.columnLozinka
            End Get
        End Property

        Public ReadOnly Property UlogaColumn() As DataColumn
            Get
                Return Me.columnUloga
            End Get
        End Property

        Public ReadOnly Property OrgJedIDColumn() As DataColumn
            Get
                Return Me.columnOrgJedID
            End Get
        End Property

        Public ReadOnly Property BrojAgentaColumn() As DataColumn
            Get
                Return Me.columnBrojAgenta
            End Get
        End Property

        Public ReadOnly Property PristupniKodColumn() As DataColumn
            Get
                Return Me.columnPristupniKod
            End Get
        End Property

        Public ReadOnly Property SNSertifikatColumn() As DataColumn
            Get
                Return Me.columnSNSertifikat
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As vKorisnikRow
            Get
                ' Zero-based position in Rows; with one row loaded, Item(0) is valid and Item(1)
                ' throws.
                Return CType(Me.Rows(index), vKorisnikRow)
            End Get
        End Property

        Public Sub AddvKorisnikRow(ByVal row As vKorisnikRow)
            ' Adds a row created by NewvKorisnikRow on this table; adding a row that already
            ' belongs to a table throws ArgumentException.
            Me.Rows.Add(row)
        End Sub

        Public Function NewvKorisnikRow() As vKorisnikRow
            ' The detached row has DBNull in all eleven cells, and its getters throw
            ' StrongTypingException until each is assigned. Set every column that a caller will
            ' read.
            Return CType(Me.NewRow(), vKorisnikRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' Clones the columns only; InitVars then rebinds all eleven fields.
            Dim cln As vKorisnikDataTable = CType(MyBase.Clone(), vKorisnikDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base class uses this whenever it needs a new table of this type, as in Clone.
            Return New vKorisnikDataTable()
        End Function

        Friend Sub InitVars()
            ' These eleven lookups must mirror InitClass name for name. A misspelled name leaves
            ' its field Nothing, and the matching row property fails when it indexes with it.
            Me.columnKorisnikID = MyBase.Columns("KorisnikID")
            Me.columnIme = MyBase.Columns("Ime")
            Me.columnPrezime = MyBase.Columns("Prezime")
            Me.columnImePrezime = MyBase.Columns("ImePrezime")
            Me.columnKorisnickoIme = MyBase.Columns("KorisnickoIme")
            Me.columnLozinka = MyBase.Columns("Lozinka")
            Me.columnUloga = MyBase.Columns("Uloga")
            Me.columnOrgJedID = MyBase.Columns("OrgJedID")
            Me.columnBrojAgenta = MyBase.Columns("BrojAgenta")
            Me.columnPristupniKod = MyBase.Columns("PristupniKod")
            Me.columnSNSertifikat = MyBase.Columns("SNSertifikat")
        End Sub

        Private Sub InitClass()
            ' Add order sets the ordinals: KorisnikID 0, Ime 1, Prezime 2, ImePrezime 3,
            ' KorisnickoIme 4, Lozinka 5, Uloga 6, OrgJedID 7, BrojAgenta 8, PristupniKod 9,
            ' SNSertifikat 10.
            Me.columnKorisnikID = New DataColumn("KorisnikID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKorisnikID)
            Me.columnIme = New DataColumn("Ime", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIme)
            Me.columnPrezime = New DataColumn("Prezime", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezime)
            ' ImePrezime is a separate stored String column with no expression. It is not derived
            ' from Ime and Prezime, and changing either of them leaves it as it was.
            Me.columnImePrezime = New DataColumn("ImePrezime", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnImePrezime)
            Me.columnKorisnickoIme = New DataColumn("KorisnickoIme", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnKorisnickoIme)
            Me.columnLozinka = New DataColumn("Lozinka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLozinka)
            ' Uloga holds Integer values, so callers read it as a number, not as text.
            Me.columnUloga = New DataColumn("Uloga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUloga)
            Me.columnOrgJedID = New DataColumn("OrgJedID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgJedID)
            Me.columnBrojAgenta = New DataColumn("BrojAgenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojAgenta)
            Me.columnPristupniKod = New DataColumn("PristupniKod", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPristupniKod)
            Me.columnSNSertifikat = New DataColumn("SNSertifikat", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSNSertifikat)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every vKorisnikRow the table makes is built here.
            Return New vKorisnikRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(vKorisnikRow)
        End Function
    End Class

    Partial Public Class vKorisnikRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cached at construction and used by all eleven properties to reach their
        ''' columns.
        ''' </summary>
        Private tablevKorisnik As vKorisnikDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder comes from the table's NewRowFromBuilder, so this cast to
            ' vKorisnikDataTable holds.
            Me.tablevKorisnik = CType(Me.Table, vKorisnikDataTable)
        End Sub

        Public Property KorisnikID() As String
            Get
                Try
                    ' KorisnikID is text, so a stored 15 comes back as the String 15. A DBNull
                    ' cell fails the conversion and is rethrown as a StrongTypingException naming
                    ' the column.
                    Return CType(Me(Me.tablevKorisnik.KorisnikIDColumn), String)
                Catch e As InvalidCastException
                    ' The original InvalidCastException stays available as the inner exception.
                    Throw New StrongTypingException("The value for column 'KorisnikID' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.KorisnikIDColumn) = value
            End Set
        End Property

        Public Property Ime() As String
            Get
                Try
                    Return CType(Me(Me.tablevKorisnik.ImeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Ime' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.ImeColumn) = value
            End Set
        End Property

        Public Property Prezime() As String
            Get
                Try
                    Return CType(Me(Me.tablevKorisnik.PrezimeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Prezime' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.PrezimeColumn) = value
            End Set
        End Property

        Public Property ImePrezime() As String
            Get
                Try
                    ' Reads only the stored ImePrezime value; nothing here combines Ime and
                    ' Prezime.
                    Return CType(Me(Me.tablevKorisnik.ImePrezimeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImePrezime' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Setting Ime or Prezime does not update this column, and setting this column does
                ' not change them, so keep the three in step where they must agree.
                Me(Me.tablevKorisnik.ImePrezimeColumn) = value
            End Set
        End Property

        Public Property KorisnickoIme() As String
            Get
                Try
                    Return CType(Me(Me.tablevKorisnik.KorisnickoImeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'KorisnickoIme' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.KorisnickoImeColumn) = value
            End Set
        End Property

        Public Property Lozinka() As String
            Get
                Try
                    Return CType(Me(Me.tablevKorisnik.LozinkaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Lozinka' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.LozinkaColumn) = value
            End Set
        End Property

        Public Property Uloga() As Integer
            Get
                Try
                    ' Uloga is the one Integer getter: a stored 2 returns 2, while DBNull fails
                    ' the Integer conversion and surfaces as StrongTypingException.
                    Return CType(Me(Me.tablevKorisnik.UlogaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Uloga' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Boxes the Integer into the cell, replacing any DBNull.
                Me(Me.tablevKorisnik.UlogaColumn) = value
            End Set
        End Property

        Public Property OrgJedID() As String
            Get
                Try
                    ' OrgJedID is a String column, so a value such as 007 keeps its leading zeros.
                    Return CType(Me(Me.tablevKorisnik.OrgJedIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrgJedID' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.OrgJedIDColumn) = value
            End Set
        End Property

        Public Property BrojAgenta() As String
            Get
                Try
                    ' BrojAgenta is String too, so its digits stay text and are not converted to a
                    ' number.
                    Return CType(Me(Me.tablevKorisnik.BrojAgentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojAgenta' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.BrojAgentaColumn) = value
            End Set
        End Property

        Public Property PristupniKod() As String
            Get
                Try
                    ' Same DBNull handling as the other String properties.
                    Return CType(Me(Me.tablevKorisnik.PristupniKodColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PristupniKod' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevKorisnik.PristupniKodColumn) = value
            End Set
        End Property

        Public Property SNSertifikat() As String
            Get
                Try
                    ' Last column, at ordinal 10, with the same DBNull rule as the others.
                    Return CType(Me(Me.tablevKorisnik.SNSertifikatColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SNSertifikat' in table 'vKorisnik' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Stores the string as given.
                Me(Me.tablevKorisnik.SNSertifikatColumn) = value
            End Set
        End Property
    End Class
End Class
