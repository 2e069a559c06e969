' Typed DataSet DSNaloziSS, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSNaloziSS
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the vNalogSS table. InitClass sets it during construction and InitVars
    ''' re-points it after Clone, and the vNalogSS property returns only this field.
    ''' </summary>
    Private tablevNalogSS As vNalogSSDataTable

    Public Sub New()
        MyBase.New()
        ' The schema is built between BeginInit and EndInit, so the table that InitClass adds
        ' counts as part of initialisation and not as a live change.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property vNalogSS() As vNalogSSDataTable
        Get
            ' No lookup in Tables happens here. If InitVars runs while no table of that name is
            ' present, this returns Nothing.
            Return Me.tablevNalogSS
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The clone's field is refreshed by name from the clone's own Tables, so its vNalogSS
        ' property never hands back the source DataSet's table.
        Dim cln As DSNaloziSS = CType(MyBase.Clone(), DSNaloziSS)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' A missing vNalogSS table leaves the field Nothing and skips column re-binding instead of
        ' throwing.
        Me.tablevNalogSS = CType(MyBase.Tables("vNalogSS"), vNalogSSDataTable)
        If Me.tablevNalogSS IsNot Nothing Then Me.tablevNalogSS.InitVars()
    End Sub

    Private Sub InitClass()
        ' Used as the root element name when this DataSet is read from or written to XML.
        Me.DataSetName = "DSNaloziSS"
        Me.tablevNalogSS = New vNalogSSDataTable()
        ' Registering the table in Tables is what lets InitVars, and so Clone, find it by name
        ' later.
        MyBase.Tables.Add(Me.tablevNalogSS)
    End Sub

    Partial Public Class vNalogSSDataTable
        Inherits TypedTableBase(Of vNalogSSRow)

        ''' <summary>
        ''' There are fifteen cached column fields, and each row property reads and writes through
        ''' one of them. The column names used in InitClass and InitVars must match, or a field ends
        ''' up Nothing after cloning.
        ''' </summary>
        Private columnBrojNaloga As DataColumn
        Private columnTipNaloga As DataColumn
        Private columnVrstaNalogaID As DataColumn
        Private columnVrsta As DataColumn
        Private columnStatusNaloga As DataColumn
        Private columnERPStatus As DataColumn
        Private columnAzuriranERP As DataColumn
        Private columnOJKom As DataColumn
        Private columnOpis As DataColumn
        Private columnPozicija As DataColumn
        Private columnImaPrimedbuCar As DataColumn
        Private columnImaPrimedbuIzvr As DataColumn
        Private columnImaSpec As DataColumn
        Private columnDatumKreiranja As DataColumn
        Private columnReferentKomIme As DataColumn

        Public Sub New()
            MyBase.New()
            ' Must equal the name looked up in DSNaloziSS.InitVars, or the DataSet's field becomes
            ' Nothing after cloning.
            Me.TableName = "vNalogSS"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Column properties give callers the cached DataColumn for sorting, filtering, binding or
        ''' IsNull checks without repeating string names.
        ''' </summary>
        Public ReadOnly Property BrojNalogaColumn() As DataColumn
            Get
                Return Me.columnBrojNaloga
            End Get
        End Property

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

        Public ReadOnly Property VrstaColumn() As DataColumn
            Get
                Return Me.columnVrsta
            End Get
        End Property

        Public ReadOnly Property StatusNalogaColumn() As DataColumn
            Get
                Return Me.columnStatusNaloga
            End Get
        End Property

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

        Public ReadOnly Property OJKomColumn() As DataColumn
            Get
                Return Me.columnOJKom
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

        Public ReadOnly Property ImaPrimedbuCarColumn() As DataColumn
            Get
                Return Me.columnImaPrimedbuCar
            End Get
        End Property

        Public ReadOnly Property ImaPrimedbuIzvrColumn() As DataColumn
            Get
                Return Me.columnImaPrimedbuIzvr
            End Get
        End Property

        Public ReadOnly Property ImaSpecColumn() As DataColumn
            Get
                Return Me.columnImaSpec
            End Get
        End Property

        Public ReadOnly Property DatumKreiranjaColumn() As DataColumn
            Get
                Return Me.columnDatumKreiranja
            End Get
        End Property

        Public ReadOnly Property ReferentKomImeColumn() As DataColumn
            Get
                Return Me.columnReferentKomIme
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked Deleted, until AcceptChanges
                ' removes them.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As vNalogSSRow
            Get
                ' The index must be 0 to Count-1, or Rows throws. The cast holds because
                ' NewRowFromBuilder builds every row of this table as a vNalogSSRow.
                Return CType(Me.Rows(index), vNalogSSRow)
            End Get
        End Property

        Public Sub AddvNalogSSRow(ByVal row As vNalogSSRow)
            ' Only a detached row made by this table's NewvNalogSSRow belongs here. A row that is
            ' already in a table makes Rows.Add throw ArgumentException.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As DataTable
            ' The cloned table's column fields are read again from its own Columns, so its rows
            ' use its columns and not the source table's.
            Dim cln As vNalogSSDataTable = CType(MyBase.Clone(), vNalogSSDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base DataTable calls this when it needs a new empty table of the same type. The
            ' constructor adds all fifteen columns, so the instance starts with the full schema.
            Return New vNalogSSDataTable()
        End Function

        Friend Sub InitVars()
            ' A lookup by name returns Nothing for an absent column. A name changed here but not
            ' in InitClass leaves the matching property without a column.
            Me.columnBrojNaloga = MyBase.Columns("BrojNaloga")
            Me.columnTipNaloga = MyBase.Columns("TipNaloga")
            Me.columnVrstaNalogaID = MyBase.Columns("VrstaNalogaID")
            Me.columnVrsta = MyBase.Columns("Vrsta")
            Me.columnStatusNaloga = MyBase.Columns("StatusNaloga")
            Me.columnERPStatus = MyBase.Columns("ERPStatus")
            Me.columnAzuriranERP = MyBase.Columns("AzuriranERP")
            Me.columnOJKom = MyBase.Columns("OJKom")
            Me.columnOpis = MyBase.Columns("Opis")
            Me.columnPozicija = MyBase.Columns("Pozicija")
            Me.columnImaPrimedbuCar = MyBase.Columns("ImaPrimedbuCar")
            Me.columnImaPrimedbuIzvr = MyBase.Columns("ImaPrimedbuIzvr")
            Me.columnImaSpec = MyBase.Columns("ImaSpec")
            Me.columnDatumKreiranja = MyBase.Columns("DatumKreiranja")
            Me.columnReferentKomIme = MyBase.Columns("ReferentKomIme")
        End Sub

        Private Sub InitClass()
            ' Columns are added in this order, which fixes their ordinal positions: BrojNaloga is
            ' ordinal 0 and ReferentKomIme is ordinal 14. Each is a stored column mapped as an XML
            ' element, with AllowDBNull left at its default, so any of them can be DBNull.
            Me.columnBrojNaloga = New DataColumn("BrojNaloga", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojNaloga)
            Me.columnTipNaloga = New DataColumn("TipNaloga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipNaloga)
            Me.columnVrstaNalogaID = New DataColumn("VrstaNalogaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaNalogaID)
            Me.columnVrsta = New DataColumn("Vrsta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrsta)
            Me.columnStatusNaloga = New DataColumn("StatusNaloga", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusNaloga)
            ' ERPStatus and AzuriranERP are Integer columns. The column converts an assigned value
            ' to Integer and rejects one that cannot be converted.
            Me.columnERPStatus = New DataColumn("ERPStatus", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnERPStatus)
            Me.columnAzuriranERP = New DataColumn("AzuriranERP", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAzuriranERP)
            Me.columnOJKom = New DataColumn("OJKom", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOJKom)
            Me.columnOpis = New DataColumn("Opis", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOpis)
            Me.columnPozicija = New DataColumn("Pozicija", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPozicija)
            ' ImaPrimedbuCar, ImaPrimedbuIzvr and ImaSpec are typed Integer, not Boolean, so rows
            ' carry whatever number is stored and callers compare against numbers; for example, a
            ' stored 1 reads back as 1.
            Me.columnImaPrimedbuCar = New DataColumn("ImaPrimedbuCar", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnImaPrimedbuCar)
            Me.columnImaPrimedbuIzvr = New DataColumn("ImaPrimedbuIzvr", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnImaPrimedbuIzvr)
            Me.columnImaSpec = New DataColumn("ImaSpec", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnImaSpec)
            ' DatumKreiranja is the only DateTime column of this table, and its getter is the only
            ' one returning Date.
            Me.columnDatumKreiranja = New DataColumn("DatumKreiranja", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumKreiranja)
            Me.columnReferentKomIme = New DataColumn("ReferentKomIme", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReferentKomIme)
        End Sub

        Public Function NewvNalogSSRow() As vNalogSSRow
            ' Returns a detached row with this table's fifteen columns, all holding DBNull. It is
            ' not in Rows until AddvNalogSSRow is called with it.
            Return CType(Me.NewRow(), vNalogSSRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes NewRow, and any base path that builds rows, produce vNalogSSRow. The casts in
            ' Item and NewvNalogSSRow rely on this.
            Return New vNalogSSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The base class uses this type when it builds arrays of rows, so those arrays hold
            ' vNalogSSRow elements.
            Return GetType(vNalogSSRow)
        End Function
    End Class

    Partial Public Class vNalogSSRow
        Inherits DataRow

        ''' <summary>
        ''' Caches the owning table once, so each property reaches its column without a name lookup.
        ''' </summary>
        Private tablevNalogSS As vNalogSSDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder has already attached the table, so this cast works even for a row that
            ' has not yet been added.
            Me.tablevNalogSS = CType(Me.Table, vNalogSSDataTable)
        End Sub

        Public Property BrojNaloga() As String
            Get
                Try
                    ' Trace for a fresh row: the stored value is DBNull, CType to String throws
                    ' InvalidCastException, and the caller receives a StrongTypingException that
                    ' names BrojNaloga. Testing IsNull(BrojNalogaColumn) first reads it safely.
                    Return CType(Me(Me.tablevNalogSS.BrojNalogaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojNaloga' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The indexer converts and validates the value against the column type and raises
                ' the table's column-changing and row-changing events.
                Me(Me.tablevNalogSS.BrojNalogaColumn) = value
            End Set
        End Property

        Public Property TipNaloga() As Integer
            Get
                Try
                    ' Integer columns give no fallback to 0: DBNull is wrapped the same way and
                    ' thrown.
                    Return CType(Me(Me.tablevNalogSS.TipNalogaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipNaloga' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.TipNalogaColumn) = value
            End Set
        End Property

        Public Property VrstaNalogaID() As Integer
            Get
                Try
                    ' VrstaNalogaID is a number and Vrsta is a separate String column. Each getter
                    ' checks only its own column, so one can be DBNull while the other holds a
                    ' value.
                    Return CType(Me(Me.tablevNalogSS.VrstaNalogaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaNalogaID' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.VrstaNalogaIDColumn) = value
            End Set
        End Property

        Public Property Vrsta() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogSS.VrstaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Vrsta' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogSS.VrstaColumn) = value
            End Set
        End Property

        Public Property StatusNaloga() As Integer
            Get
                Try
                    ' StatusNaloga follows the same DBNull rule. Code that reads it for many rows
                    ' throws on the first row where it is DBNull.
                    Return CType(Me(Me.tablevNalogSS.StatusNalogaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'StatusNaloga' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.StatusNalogaColumn) = value
            End Set
        End Property

        Public Property ERPStatus() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevNalogSS.ERPStatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ERPStatus' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.ERPStatusColumn) = value
            End Set
        End Property

        Public Property AzuriranERP() As Integer
            Get
                Try
                    ' AzuriranERP is read as the raw stored Integer. No mapping to Boolean or to
                    ' named states happens here.
                    Return CType(Me(Me.tablevNalogSS.AzuriranERPColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AzuriranERP' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.AzuriranERPColumn) = value
            End Set
        End Property

        Public Property OJKom() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogSS.OJKomColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OJKom' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogSS.OJKomColumn) = value
            End Set
        End Property

        Public Property Opis() As String
            Get
                Try
                    ' An empty string and DBNull differ: an empty Opis reads back as an empty
                    ' string, and DBNull throws.
                    Return CType(Me(Me.tablevNalogSS.OpisColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Opis' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogSS.OpisColumn) = value
            End Set
        End Property

        Public Property Pozicija() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogSS.PozicijaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Pozicija' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevNalogSS.PozicijaColumn) = value
            End Set
        End Property

        Public Property ImaPrimedbuCar() As Integer
            Get
                Try
                    ' A DBNull flag-like Integer is not read as 0; it throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tablevNalogSS.ImaPrimedbuCarColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImaPrimedbuCar' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.ImaPrimedbuCarColumn) = value
            End Set
        End Property

        Public Property ImaPrimedbuIzvr() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevNalogSS.ImaPrimedbuIzvrColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImaPrimedbuIzvr' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.ImaPrimedbuIzvrColumn) = value
            End Set
        End Property

        Public Property ImaSpec() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevNalogSS.ImaSpecColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImaSpec' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevNalogSS.ImaSpecColumn) = value
            End Set
        End Property

        Public Property DatumKreiranja() As Date
            Get
                Try
                    ' A DBNull DatumKreiranja throws instead of returning a default Date, so
                    ' DBNull and a real date value never look alike to callers.
                    Return CType(Me(Me.tablevNalogSS.DatumKreiranjaColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DatumKreiranja' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablevNalogSS.DatumKreiranjaColumn) = value
            End Set
        End Property

        Public Property ReferentKomIme() As String
            Get
                Try
                    Return CType(Me(Me.tablevNalogSS.ReferentKomImeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ReferentKomIme' in table 'vNalogSS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' To clear a value back to DBNull, use the untyped indexer with
                ' ReferentKomImeColumn and DBNull.Value, since this setter only takes a String.
                Me(Me.tablevNalogSS.ReferentKomImeColumn) = value
            End Set
        End Property
    End Class
End Class
