' Typed DataSet DSDokumentacija, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSDokumentacija
    Inherits DataSet

    ''' <summary>
    ''' Typed handle on the one table this DataSet builds; InitClass sets it at construction and
    ''' InitVars resets it after cloning, so it matches Tables("vDokumentacija").
    ''' </summary>
    Private tablevDokumentacija As vDokumentacijaDataTable

    ''' <summary>
    ''' Builds the schema right away. After construction the set already holds an empty
    ''' vDokumentacija table with all fifteen columns, so callers can add or load rows with no
    ''' further setup call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass so that adding the table and its columns counts
        ' as one initialization step of the DataSet.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field, not a by-name lookup, so it shows whatever InitClass or InitVars
    ''' last bound; later changes to Tables are not followed by this field.
    ''' </summary>
    Public ReadOnly Property vDokumentacija() As vDokumentacijaDataTable
        Get
            Return Me.tablevDokumentacija
        End Get
    End Property

    ''' <summary>
    ''' Clone copies the structure, not the rows. The base copy is cast back to DSDokumentacija
    ''' because its runtime type is kept. InitVars then points the typed field at the table really
    ''' stored in the copy, so the copy's vDokumentacija property returns neither the source set's
    ''' table nor a leftover from its own constructor.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSDokumentacija = CType(MyBase.Clone(), DSDokumentacija)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Rebinds the field by table name. If no table with that name exists, the field becomes
    ''' Nothing, the nested InitVars is skipped, and vDokumentacija returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablevDokumentacija = CType(MyBase.Tables("vDokumentacija"), vDokumentacijaDataTable)
        ' The table's column fields are separate references that cloning does not update, so they
        ' must be rebound too.
        If Me.tablevDokumentacija IsNot Nothing Then Me.tablevDokumentacija.InitVars()
    End Sub

    ''' <summary>
    ''' Called only from the constructor. The name the table gives itself in its constructor must
    ''' equal the name InitVars searches for, or a clone loses its typed table.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DSDokumentacija"
        Me.tablevDokumentacija = New vDokumentacijaDataTable()
        MyBase.Tables.Add(Me.tablevDokumentacija)
    End Sub

    Partial Public Class vDokumentacijaDataTable
        Inherits TypedTableBase(Of vDokumentacijaRow)

        ''' <summary>
        ''' Each column field is set in InitClass when a table is built and reset by name in
        ''' InitVars after a clone. The ...Column properties expose these fields so rows and callers
        ''' address columns by object rather than by name string.
        ''' </summary>
        Private columnBrojDokumenta As DataColumn
        Private columnBroj As DataColumn
        Private columnVrstaDokumentaID As DataColumn
        Private columnTipDokumenta As DataColumn
        Private columnPoslat As DataColumn
        Private columnEPDStatus As DataColumn
        Private columnProsledjen As DataColumn
        Private columnListaGresaka As DataColumn
        Private columnPozicija As DataColumn
        Private columnOpis As DataColumn
        Private columnDatum As DataColumn
        Private columnSifra As DataColumn
        Private columnImePrezime As DataColumn
        Private columnXMLDokument As DataColumn
        Private columnXMLOdgovor As DataColumn

        ''' <summary>
        ''' TableName is set before InitClass, so the name that DSDokumentacija.InitVars looks up is
        ''' present from the start.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "vDokumentacija"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Like every other ...Column property, this returns the cached column object. On a cloned
        ''' table it is valid only after InitVars has run, which Clone does.
        ''' </summary>
        Public ReadOnly Property BrojDokumentaColumn() As DataColumn
            Get
                Return Me.columnBrojDokumenta
            End Get
        End Property

        Public ReadOnly Property BrojColumn() As DataColumn
            Get
                Return Me.columnBroj
            End Get
        End Property

        Public ReadOnly Property VrstaDokumentaIDColumn() As DataColumn
            Get
                Return Me.columnVrstaDokumentaID
            End Get
        End Property

        Public ReadOnly Property TipDokumentaColumn() As DataColumn
            Get
                Return Me.columnTipDokumenta
            End Get
        End Property

        Public ReadOnly Property PoslatColumn() As DataColumn
            Get
                Return Me.columnPoslat
            End Get
        End Property

        Public ReadOnly Property EPDStatusColumn() As DataColumn
            Get
                Return Me.columnEPDStatus
            End Get
        End Property

        Public ReadOnly Property ProsledjenColumn() As DataColumn
            Get
                Return Me.columnProsledjen
            End Get
        End Property

        Public ReadOnly Property ListaGresakaColumn() As DataColumn
            Get
                Return Me.columnListaGresaka
            End Get
        End Property

        Public ReadOnly Property PozicijaColumn() As DataColumn
            Get
                Return Me.columnPozicija
            End Get
        End Property

        Public ReadOnly Property OpisColumn() As DataColumn
            Get
                Return Me.columnOpis
            End Get
        End Property

        Public ReadOnly Property DatumColumn() As DataColumn
            Get
                Return Me.columnDatum
            End Get
        End Property

        Public ReadOnly Property SifraColumn() As DataColumn
            Get
                Return Me.columnSifra
            End Get
        End Property

        Public ReadOnly Property ImePrezimeColumn() As DataColumn
            Get
                Return Me.columnImePrezime
            End Get
        End Property

        Public ReadOnly Property XMLDokumentColumn() As DataColumn
            Get
                Return Me.columnXMLDokument
            End Get
        End Property

        Public ReadOnly Property XMLOdgovorColumn() As DataColumn
            Get
                Return Me.columnXMLOdgovor
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked deleted that have not yet been
        ''' accepted, because those stay in the row collection.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Index is zero-based, and an index outside 0 to Count-1 raises the row collection's
        ''' exception. The cast holds because this table builds its rows through NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As vDokumentacijaRow
            Get
                Return CType(Me.Rows(index), vDokumentacijaRow)
            End Get
        End Property

        ''' <summary>
        ''' The row should come from NewvDokumentacijaRow on this same table. Rows.Add rejects a row
        ''' that already belongs to a table and attaches a new one in the Added state.
        ''' </summary>
        Public Sub AddvDokumentacijaRow(ByVal row As vDokumentacijaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Follows the same pattern as DSDokumentacija.Clone. The base copies the columns, then
        ''' InitVars re-reads them by name so the copy's column properties point at its own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As vDokumentacijaDataTable = CType(MyBase.Clone(), vDokumentacijaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base operations such as Clone create a DataTable of this derived type, which is
        ''' what makes the cast in Clone valid.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New vDokumentacijaDataTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name. A name missing from Columns leaves that field Nothing, and
        ''' the matching property and row accessor then fail. These names must match those used in
        ''' InitClass.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnBrojDokumenta = MyBase.Columns("BrojDokumenta")
            Me.columnBroj = MyBase.Columns("Broj")
            Me.columnVrstaDokumentaID = MyBase.Columns("VrstaDokumentaID")
            Me.columnTipDokumenta = MyBase.Columns("TipDokumenta")
            Me.columnPoslat = MyBase.Columns("Poslat")
            Me.columnEPDStatus = MyBase.Columns("EPDStatus")
            Me.columnProsledjen = MyBase.Columns("Prosledjen")
            Me.columnListaGresaka = MyBase.Columns("ListaGresaka")
            Me.columnPozicija = MyBase.Columns("Pozicija")
            Me.columnOpis = MyBase.Columns("Opis")
            Me.columnDatum = MyBase.Columns("Datum")
            Me.columnSifra = MyBase.Columns("Sifra")
            Me.columnImePrezime = MyBase.Columns("ImePrezime")
            Me.columnXMLDokument = MyBase.Columns("XMLDokument")
            Me.columnXMLOdgovor = MyBase.Columns("XMLOdgovor")
        End Sub

        ''' <summary>
        ''' Columns are added in this order, so positional access such as row(0) reaches
        ''' BrojDokumenta. No expression, default value or AllowDBNull change is made, so each new
        ''' row starts with every column DBNull. MappingType.Element makes each column a child
        ''' element when the table is written as XML.
        ''' </summary>
        Private Sub InitClass()
            Me.columnBrojDokumenta = New DataColumn("BrojDokumenta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojDokumenta)
            Me.columnBroj = New DataColumn("Broj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBroj)
            ' VrstaDokumentaID, TipDokumenta, Poslat, EPDStatus, Prosledjen and ListaGresaka all
            ' store Integer, so assigning text that does not parse as a number is rejected by the
            ' column.
            Me.columnVrstaDokumentaID = New DataColumn("VrstaDokumentaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaDokumentaID)
            Me.columnTipDokumenta = New DataColumn("TipDokumenta", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTipDokumenta)
            Me.columnPoslat = New DataColumn("Poslat", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPoslat)
            Me.columnEPDStatus = New DataColumn("EPDStatus", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnEPDStatus)
            Me.columnProsledjen = New DataColumn("Prosledjen", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnProsledjen)
            Me.columnListaGresaka = New DataColumn("ListaGresaka", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnListaGresaka)
            Me.columnPozicija = New DataColumn("Pozicija", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPozicija)
            Me.columnOpis = New DataColumn("Opis", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOpis)
            Me.columnDatum = New DataColumn("Datum", GetType(DateTime), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDatum)
            Me.columnSifra = New DataColumn("Sifra", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifra)
            Me.columnImePrezime = New DataColumn("ImePrezime", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnImePrezime)
            Me.columnXMLDokument = New DataColumn("XMLDokument", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnXMLDokument)
            Me.columnXMLOdgovor = New DataColumn("XMLOdgovor", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnXMLOdgovor)
        End Sub

        ''' <summary>
        ''' The row returned is detached: it is not in Rows until passed to AddvDokumentacijaRow,
        ''' and every field is DBNull. Reading Poslat, for example, before setting it throws
        ''' StrongTypingException.
        ''' </summary>
        Public Function NewvDokumentacijaRow() As vDokumentacijaRow
            Return CType(Me.NewRow(), vDokumentacijaRow)
        End Function

        ''' <summary>
        ''' NewRow goes through this hook. Returning the typed row here is what lets every cast to
        ''' vDokumentacijaRow in this class succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New vDokumentacijaRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row class its row arrays hold, so arrays it builds are typed
        ''' to vDokumentacijaRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(vDokumentacijaRow)
        End Function
    End Class

    Partial Public Class vDokumentacijaRow
        Inherits DataRow

        ''' <summary>
        ''' Cached typed parent table. Every accessor reads it to reach the column objects without a
        ''' by-name lookup.
        ''' </summary>
        Private tablevDokumentacija As vDokumentacijaDataTable

        ''' <summary>
        ''' Friend, so rows are made only through the table's NewRowFromBuilder. The builder links
        ''' the row to its table, so Me.Table is the vDokumentacijaDataTable that created it.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablevDokumentacija = CType(Me.Table, vDokumentacijaDataTable)
        End Sub

        ''' <summary>
        ''' Shows the pattern every property shares. The getter casts the stored value to the
        ''' property type; a DBNull value makes the cast raise InvalidCastException, which is
        ''' rethrown as StrongTypingException with the caught exception as inner. The setter writes
        ''' straight into the column, which converts or rejects the value by the column's type.
        ''' </summary>
        Public Property BrojDokumenta() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.BrojDokumentaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojDokumenta' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.BrojDokumentaColumn) = value
            End Set
        End Property

        Public Property Broj() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.BrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Broj' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.BrojColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer column that holds DBNull also throws here instead of reading as 0. Callers
        ''' must test row.IsNull(VrstaDokumentaIDColumn) first when the value may be missing.
        ''' </summary>
        Public Property VrstaDokumentaID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.VrstaDokumentaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaDokumentaID' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevDokumentacija.VrstaDokumentaIDColumn) = value
            End Set
        End Property

        Public Property TipDokumenta() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.TipDokumentaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TipDokumenta' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevDokumentacija.TipDokumentaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same as the other Integer columns: a new row that never had Poslat assigned throws on
        ''' read, so check IsNull(PoslatColumn) before reading it on rows that may not be filled.
        ''' </summary>
        Public Property Poslat() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.PoslatColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Poslat' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevDokumentacija.PoslatColumn) = value
            End Set
        End Property

        Public Property EPDStatus() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.EPDStatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EPDStatus' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevDokumentacija.EPDStatusColumn) = value
            End Set
        End Property

        Public Property Prosledjen() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.ProsledjenColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Prosledjen' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevDokumentacija.ProsledjenColumn) = value
            End Set
        End Property

        Public Property ListaGresaka() As Integer
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.ListaGresakaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ListaGresaka' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablevDokumentacija.ListaGresakaColumn) = value
            End Set
        End Property

        Public Property Pozicija() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.PozicijaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Pozicija' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.PozicijaColumn) = value
            End Set
        End Property

        Public Property Opis() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.OpisColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Opis' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.OpisColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Datum column stores DateTime, which is the same type as VB's Date, so the cast needs
        ''' no conversion. A DBNull Datum throws just as the other columns do.
        ''' </summary>
        Public Property Datum() As Date
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.DatumColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Datum' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablevDokumentacija.DatumColumn) = value
            End Set
        End Property

        Public Property Sifra() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.SifraColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sifra' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.SifraColumn) = value
            End Set
        End Property

        Public Property ImePrezime() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.ImePrezimeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ImePrezime' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.ImePrezimeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' XMLDokument has a matching IsXMLDokumentNull check below, so a missing document can be
        ''' detected without catching StrongTypingException.
        ''' </summary>
        Public Property XMLDokument() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.XMLDokumentColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'XMLDokument' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.XMLDokumentColumn) = value
            End Set
        End Property

        Public Property XMLOdgovor() As String
            Get
                Try
                    Return CType(Me(Me.tablevDokumentacija.XMLOdgovorColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'XMLOdgovor' in table 'vDokumentacija' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablevDokumentacija.XMLOdgovorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Only the two XML columns have IsNull and SetNull helpers. For the other columns, null
        ''' checks go through the row's own IsNull with the matching ...Column property.
        ''' </summary>
        Public Function IsXMLDokumentNull() As Boolean
            Return Me.IsNull(Me.tablevDokumentacija.XMLDokumentColumn)
        End Function

        ''' <summary>
        ''' Convert.DBNull is the DBNull.Value marker. After this call IsXMLDokumentNull returns
        ''' True and the XMLDokument getter throws.
        ''' </summary>
        Public Sub SetXMLDokumentNull()
            Me(Me.tablevDokumentacija.XMLDokumentColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Check this before reading XMLOdgovor. An unset response reads as DBNull, and the getter
        ''' would throw StrongTypingException.
        ''' </summary>
        Public Function IsXMLOdgovorNull() As Boolean
            Return Me.IsNull(Me.tablevDokumentacija.XMLOdgovorColumn)
        End Function

        ''' <summary>
        ''' Puts the response back to DBNull, the state a new row starts in, so IsXMLOdgovorNull
        ''' reports True again.
        ''' </summary>
        Public Sub SetXMLOdgovorNull()
            Me(Me.tablevDokumentacija.XMLOdgovorColumn) = Convert.DBNull
        End Sub
    End Class
End Class
