Partial Public Class DSSifarnikKC
    Inherits DataSet

    Private tableSifarnikKC As SifarnikKCDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket the table creation so the DataSet treats InitClass as one
        ' initialization step. InitClass must run between them, and before any caller reads
        ' SifarnikKC.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SifarnikKC() As SifarnikKCDataTable
        Get
            ' Returns the cached field rather than looking the table up by name. It is correct
            ' only while the field and the Tables entry point to the same table.
            Return Me.tableSifarnikKC
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base clone builds a new instance of this runtime type and fills its Tables with
        ' copies of the schema, without rows. The cast holds because that instance is a
        ' DSSifarnikKC.
        Dim cln As DSSifarnikKC = CType(MyBase.Clone(), DSSifarnikKC)
        ' Without this call, the clone's cached field would not be bound to the table that its own
        ' Tables collection holds. SifarnikKC on the clone would then hand out the wrong table.
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' Looks the table up by name. If no table has that name, the result is Nothing. If one
        ' exists but is not a SifarnikKCDataTable, CType throws InvalidCastException.
        Me.tableSifarnikKC = CType(MyBase.Tables("SifarnikKC"), SifarnikKCDataTable)
        ' The table caches its column objects the same way the set caches the table, so they must
        ' be re-bound as well.
        If Me.tableSifarnikKC IsNot Nothing Then Me.tableSifarnikKC.InitVars()
    End Sub

    Private Sub InitClass()
        ' DataSetName is the root element name when the set is written or read as XML.
        Me.DataSetName = "DSSifarnikKC"
        ' The table's constructor builds all twelve columns, so once this returns the set holds
        ' one table with a fixed schema.
        Me.tableSifarnikKC = New SifarnikKCDataTable()
        MyBase.Tables.Add(Me.tableSifarnikKC)
    End Sub

    Partial Public Class SifarnikKCDataTable
        Inherits TypedTableBase(Of SifarnikKCRow)

        ''' <summary>
        ''' Column fields are filled by InitClass at construction and refreshed by InitVars after
        ''' cloning. Every typed row property reads its column through these fields.
        ''' </summary>
        Private columnRID As DataColumn
        Private columnPIB As DataColumn
        Private columnSifraRobe As DataColumn
        Private columnBrojResenja As DataColumn
        Private columnVrstaResenja As DataColumn
        Private columnGodina As DataColumn
        Private columnCIResenja As DataColumn
        Private columnRedniBroj As DataColumn
        Private columnPostupak As DataColumn
        Private columnTarifniBroj As DataColumn
        Private columnTrgNaziv As DataColumn
        Private columnStraniNaziv As DataColumn

        Public Sub New()
            MyBase.New()
            ' DSSifarnikKC.InitVars finds the table by exactly this name, so renaming it here
            ' breaks the lookup after Clone.
            Me.TableName = "SifarnikKC"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RIDColumn() As DataColumn
            Get
                Return Me.columnRID
            End Get
        End Property

        Public ReadOnly Property PIBColumn() As DataColumn
            Get
                Return Me.columnPIB
            End Get
        End Property

        Public ReadOnly Property SifraRobeColumn() As DataColumn
            Get
                Return Me.columnSifraRobe
            End Get
        End Property

        Public ReadOnly Property BrojResenjaColumn() As DataColumn
            Get
                Return Me.columnBrojResenja
            End Get
        End Property

        Public ReadOnly Property VrstaResenjaColumn() As DataColumn
            Get
                Return Me.columnVrstaResenja
            End Get
        End Property

        Public ReadOnly Property GodinaColumn() As DataColumn
            Get
                Return Me.columnGodina
            End Get
        End Property

        Public ReadOnly Property CIResenjaColumn() As DataColumn
            Get
                Return Me.columnCIResenja
            End Get
        End Property

        Public ReadOnly Property RedniBrojColumn() As DataColumn
            Get
                Return Me.columnRedniBroj
            End Get
        End Property

        Public ReadOnly Property PostupakColumn() As DataColumn
            Get
                Return Me.columnPostupak
            End Get
        End Property

        Public ReadOnly Property TarifniBrojColumn() As DataColumn
            Get
                Return Me.columnTarifniBroj
            End Get
        End Property

        Public ReadOnly Property TrgNazivColumn() As DataColumn
            Get
                Return Me.columnTrgNaziv
            End Get
        End Property

        Public ReadOnly Property StraniNazivColumn() As DataColumn
            Get
                Return Me.columnStraniNaziv
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked deleted until changes are accepted. A loop over
                ' Item can therefore reach deleted rows.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SifarnikKCRow
            Get
                ' The index is zero-based. Any value outside 0 to Count-1 throws from the Rows
                ' collection. The cast succeeds for rows made by this table because
                ' NewRowFromBuilder always builds SifarnikKCRow.
                Return CType(Me.Rows(index), SifarnikKCRow)
            End Get
        End Property

        Public Sub AddSifarnikKCRow(ByVal row As SifarnikKCRow)
            ' The row should come from NewSifarnikKCRow on this same table. ADO.NET rejects, with
            ' ArgumentException, a row that belongs to another table or is already in a table.
            Me.Rows.Add(row)
        End Sub

        Public Function NewSifarnikKCRow() As SifarnikKCRow
            ' NewRow calls NewRowFromBuilder below, which is why this cast holds. The row stays
            ' detached until it is passed to AddSifarnikKCRow.
            Return CType(Me.NewRow(), SifarnikKCRow)
        End Function

        Public Overrides Function Clone() As DataTable
            ' The base clone copies the schema, with no rows, into the instance that
            ' CreateInstance returns. InitVars then re-binds the column fields to the clone's own
            ' columns instead of this table's.
            Dim cln As SifarnikKCDataTable = CType(MyBase.Clone(), SifarnikKCDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base class calls this when it needs a fresh table of the same type, as in Clone.
            ' Returning the typed class keeps copies typed.
            Return New SifarnikKCDataTable()
        End Function

        Friend Sub InitVars()
            ' Columns(name) gives Nothing for a missing name. A schema lacking one of these
            ' columns leaves that field Nothing, and the matching row property then fails.
            Me.columnRID = MyBase.Columns("RID")
            Me.columnPIB = MyBase.Columns("PIB")
            Me.columnSifraRobe = MyBase.Columns("SifraRobe")
            Me.columnBrojResenja = MyBase.Columns("BrojResenja")
            Me.columnVrstaResenja = MyBase.Columns("VrstaResenja")
            Me.columnGodina = MyBase.Columns("Godina")
            Me.columnCIResenja = MyBase.Columns("CIResenja")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnPostupak = MyBase.Columns("Postupak")
            Me.columnTarifniBroj = MyBase.Columns("TarifniBroj")
            Me.columnTrgNaziv = MyBase.Columns("TrgNaziv")
            Me.columnStraniNaziv = MyBase.Columns("StraniNaziv")
        End Sub

        Private Sub InitClass()
            ' Columns are added in this order, so RID has ordinal 0 and StraniNaziv ordinal 11,
            ' and ItemArray follows the same order. No key, default or AllowDBNull setting is
            ' made, so every column of a new row starts as DBNull.
            Me.columnRID = New DataColumn("RID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRID)
            ' RID is the only Integer column. The other eleven, Godina and RedniBroj among them,
            ' hold strings, so sorting and comparing them is textual: "10" sorts before "9".
            Me.columnPIB = New DataColumn("PIB", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPIB)
            Me.columnSifraRobe = New DataColumn("SifraRobe", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSifraRobe)
            Me.columnBrojResenja = New DataColumn("BrojResenja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojResenja)
            Me.columnVrstaResenja = New DataColumn("VrstaResenja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVrstaResenja)
            Me.columnGodina = New DataColumn("Godina", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnGodina)
            Me.columnCIResenja = New DataColumn("CIResenja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCIResenja)
            Me.columnRedniBroj = New DataColumn("RedniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnPostupak = New DataColumn("Postupak", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPostupak)
            Me.columnTarifniBroj = New DataColumn("TarifniBroj", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTarifniBroj)
            Me.columnTrgNaziv = New DataColumn("TrgNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTrgNaziv)
            Me.columnStraniNaziv = New DataColumn("StraniNaziv", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStraniNaziv)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row created through NewRow becomes a SifarnikKCRow; the casts in Item and
            ' NewSifarnikKCRow depend on that.
            Return New SifarnikKCRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Tells the base class which row type to use when it creates typed row arrays.
            Return GetType(SifarnikKCRow)
        End Function
    End Class

    Partial Public Class SifarnikKCRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table is cached in its typed form so each property can reach its column
        ''' object without casting Table on every access.
        ''' </summary>
        Private tableSifarnikKC As SifarnikKCDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder has already attached the row to its table, so Table is the
            ' SifarnikKCDataTable whose NewRowFromBuilder created it.
            Me.tableSifarnikKC = CType(Me.Table, SifarnikKCDataTable)
        End Sub

        Public Property RID() As Integer
            Get
                Try
                    ' DBNull cannot be cast to Integer, so the InvalidCastException is rethrown as
                    ' StrongTypingException. A new row throws here until RID is assigned.
                    Return CType(Me(Me.tableSifarnikKC.RIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RID' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' No range or uniqueness check applies, since InitClass puts no constraint on RID.
                ' Duplicates are accepted.
                Me(Me.tableSifarnikKC.RIDColumn) = value
            End Set
        End Property

        Public Property PIB() As String
            Get
                Try
                    ' Visual Basic's String conversion also rejects DBNull with
                    ' InvalidCastException. An unset string column therefore throws
                    ' StrongTypingException rather than returning Nothing or an empty string.
                    Return CType(Me(Me.tableSifarnikKC.PIBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PIB' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.PIBColumn) = value
            End Set
        End Property

        Public Property SifraRobe() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.SifraRobeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SifraRobe' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.SifraRobeColumn) = value
            End Set
        End Property

        Public Property BrojResenja() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.BrojResenjaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BrojResenja' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.BrojResenjaColumn) = value
            End Set
        End Property

        Public Property VrstaResenja() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.VrstaResenjaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VrstaResenja' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.VrstaResenjaColumn) = value
            End Set
        End Property

        Public Property Godina() As String
            Get
                Try
                    ' Godina is stored and returned as text. Any numeric use needs the caller to
                    ' parse it, and a non-numeric value is not rejected on set.
                    Return CType(Me(Me.tableSifarnikKC.GodinaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Godina' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.GodinaColumn) = value
            End Set
        End Property

        Public Property CIResenja() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.CIResenjaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CIResenja' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.CIResenjaColumn) = value
            End Set
        End Property

        Public Property RedniBroj() As String
            Get
                Try
                    ' RedniBroj is text as well, so ordering rows by it follows string order, not
                    ' numeric order.
                    Return CType(Me(Me.tableSifarnikKC.RedniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RedniBroj' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.RedniBrojColumn) = value
            End Set
        End Property

        Public Property Postupak() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.PostupakColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Postupak' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.PostupakColumn) = value
            End Set
        End Property

        Public Property TarifniBroj() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.TarifniBrojColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TarifniBroj' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.TarifniBrojColumn) = value
            End Set
        End Property

        Public Property TrgNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.TrgNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TrgNaziv' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.TrgNazivColumn) = value
            End Set
        End Property

        Public Property StraniNaziv() As String
            Get
                Try
                    Return CType(Me(Me.tableSifarnikKC.StraniNazivColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'StraniNaziv' in table 'SifarnikKC' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSifarnikKC.StraniNazivColumn) = value
            End Set
        End Property
    End Class
End Class
