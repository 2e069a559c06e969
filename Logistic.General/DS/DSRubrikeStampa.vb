' Typed DataSet DSRubrikeStampa, written by hand in the shape that Visual Studio's DataSet generator gives,
' with only the tables, columns and members that the program uses.
Partial Public Class DSRubrikeStampa
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the "RubrikeStampa" table. InitClass creates it and InitVars finds it
    ''' again by name after a clone.
    ''' </summary>
    Private tableRubrikeStampa As RubrikeStampaDataTable

    ''' <summary>
    ''' BeginInit and EndInit enclose the schema setup, so adding the table and its defaults happens
    ''' during initialisation.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field without looking in Tables. A table swapped in Tables is seen only
    ''' after InitVars has run.
    ''' </summary>
    Public ReadOnly Property RubrikeStampa() As RubrikeStampaDataTable
        Get
            Return Me.tableRubrikeStampa
        End Get
    End Property

    ''' <summary>
    ''' The base Clone gives a new DSRubrikeStampa with the same schema. InitVars then points the
    ''' copy's field at the copy's own table, so the copy's RubrikeStampa property reaches the
    ''' copy's rows and not this DataSet's.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DSRubrikeStampa = CType(MyBase.Clone(), DSRubrikeStampa)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The lookup uses the table name from the table constructor. If nothing matches, the field
        ' is Nothing and the next line skips column binding.
        Me.tableRubrikeStampa = CType(MyBase.Tables("RubrikeStampa"), RubrikeStampaDataTable)
        ' Every RubrikeStampaRow property goes through the table's column fields, so these must be
        ' rebound along with the table.
        If Me.tableRubrikeStampa IsNot Nothing Then Me.tableRubrikeStampa.InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSRubrikeStampa"
        Me.tableRubrikeStampa = New RubrikeStampaDataTable()
        MyBase.Tables.Add(Me.tableRubrikeStampa)
    End Sub

    Partial Public Class RubrikeStampaDataTable
        Inherits TypedTableBase(Of RubrikeStampaRow)

        ''' <summary>
        ''' Thirteen column fields, one per column that InitClass adds, read again by name in
        ''' InitVars after a clone.
        ''' </summary>
        Private columnRubrikaID As DataColumn
        Private columnPodesavanjeID As DataColumn
        Private columnOznaka As DataColumn
        Private columnPolja As DataColumn
        Private columnZnakSpajanje As DataColumn
        Private columnPozicijaX As DataColumn
        Private columnPozicijaY As DataColumn
        Private columnSirina As DataColumn
        Private columnVisina As DataColumn
        Private columnNazivFonta As DataColumn
        Private columnVelicinaFonta As DataColumn
        Private columnUravnanje As DataColumn
        Private columnStilFonta As DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "RubrikeStampa"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RubrikaIDColumn() As DataColumn
            Get
                Return Me.columnRubrikaID
            End Get
        End Property

        Public ReadOnly Property PodesavanjeIDColumn() As DataColumn
            Get
                Return Me.columnPodesavanjeID
            End Get
        End Property

        Public ReadOnly Property OznakaColumn() As DataColumn
            Get
                Return Me.columnOznaka
            End Get
        End Property

        Public ReadOnly Property PoljaColumn() As DataColumn
            Get
                Return Me.columnPolja
            End Get
        End Property

        Public ReadOnly Property ZnakSpajanjeColumn() As DataColumn
            Get
                Return Me.columnZnakSpajanje
            End Get
        End Property

        Public ReadOnly Property PozicijaXColumn() As DataColumn
            Get
                Return Me.columnPozicijaX
            End Get
        End Property

        Public ReadOnly Property PozicijaYColumn() As DataColumn
            Get
                Return Me.columnPozicijaY
            End Get
        End Property

        Public ReadOnly Property SirinaColumn() As DataColumn
            Get
                Return Me.columnSirina
            End Get
        End Property

        Public ReadOnly Property VisinaColumn() As DataColumn
            Get
                Return Me.columnVisina
            End Get
        End Property

        Public ReadOnly Property NazivFontaColumn() As DataColumn
            Get
                Return Me.columnNazivFonta
            End Get
        End Property

        Public ReadOnly Property VelicinaFontaColumn() As DataColumn
            Get
                Return Me.columnVelicinaFonta
            End Get
        End Property

        Public ReadOnly Property UravnanjeColumn() As DataColumn
            Get
                Return Me.columnUravnanje
            End Get
        End Property

        Public ReadOnly Property StilFontaColumn() As DataColumn
            Get
                Return Me.columnStilFonta
            End Get
        End Property

        ''' <summary>
        ''' Equals Rows.Count, so deleted but not yet accepted rows are still included.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Outside 0 to Count - 1, Rows(index) throws IndexOutOfRangeException. The cast holds
        ''' because every row is built by NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As RubrikeStampaRow
            Get
                Return CType(Me.Rows(index), RubrikeStampaRow)
            End Get
        End Property

        ''' <summary>
        ''' Only a detached row from NewRubrikeStampaRow of this table can be added. Rows.Add throws
        ''' for a row that already belongs to a table.
        ''' </summary>
        Public Sub AddRubrikeStampaRow(ByVal row As RubrikeStampaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The copy's column fields are re-read by name. Without this, the copy's rows would index
        ''' through columns that belong to this table.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As RubrikeStampaDataTable = CType(MyBase.Clone(), RubrikeStampaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable.Clone makes the empty copy through this, which is what lets Clone cast the
        ''' result back to RubrikeStampaDataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New RubrikeStampaDataTable()
        End Function

        ''' <summary>
        ''' The names here must stay identical to those in InitClass. A name changed in only one
        ''' place leaves that field Nothing after a clone, and the matching row property then fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnRubrikaID = MyBase.Columns("RubrikaID")
            Me.columnPodesavanjeID = MyBase.Columns("PodesavanjeID")
            Me.columnOznaka = MyBase.Columns("Oznaka")
            Me.columnPolja = MyBase.Columns("Polja")
            Me.columnZnakSpajanje = MyBase.Columns("ZnakSpajanje")
            Me.columnPozicijaX = MyBase.Columns("PozicijaX")
            Me.columnPozicijaY = MyBase.Columns("PozicijaY")
            Me.columnSirina = MyBase.Columns("Sirina")
            Me.columnVisina = MyBase.Columns("Visina")
            Me.columnNazivFonta = MyBase.Columns("NazivFonta")
            Me.columnVelicinaFonta = MyBase.Columns("VelicinaFonta")
            Me.columnUravnanje = MyBase.Columns("Uravnanje")
            Me.columnStilFonta = MyBase.Columns("StilFonta")
        End Sub

        ''' <summary>
        ''' Creates the columns and then sets the key counter and the defaults. Every column except
        ''' RubrikaID, PodesavanjeID and Oznaka gets a default value, so those are the ones a new
        ''' row can have unset.
        ''' </summary>
        Private Sub InitClass()
            Me.columnRubrikaID = New DataColumn("RubrikaID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRubrikaID)
            Me.columnPodesavanjeID = New DataColumn("PodesavanjeID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPodesavanjeID)
            Me.columnOznaka = New DataColumn("Oznaka", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOznaka)
            Me.columnPolja = New DataColumn("Polja", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPolja)
            Me.columnZnakSpajanje = New DataColumn("ZnakSpajanje", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZnakSpajanje)
            Me.columnPozicijaX = New DataColumn("PozicijaX", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPozicijaX)
            Me.columnPozicijaY = New DataColumn("PozicijaY", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPozicijaY)
            Me.columnSirina = New DataColumn("Sirina", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSirina)
            Me.columnVisina = New DataColumn("Visina", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVisina)
            Me.columnNazivFonta = New DataColumn("NazivFonta", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNazivFonta)
            Me.columnVelicinaFonta = New DataColumn("VelicinaFonta", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnVelicinaFonta)
            Me.columnUravnanje = New DataColumn("Uravnanje", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUravnanje)
            Me.columnStilFonta = New DataColumn("StilFonta", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnStilFonta)
            ' RubrikaID is filled in by the table, so a new row already has an ID before anything
            ' is assigned.
            Me.columnRubrikaID.AutoIncrement = True
            ' With seed -1 and step -1, the first row this table creates gets RubrikaID -1, the
            ' next -2, then -3, and so on. Rows created here therefore never reach zero or any
            ' positive value.
            Me.columnRubrikaID.AutoIncrementSeed = -1
            ' A negative step keeps the counter running downward, away from the positive range,
            ' instead of rising from -1 towards 0.
            Me.columnRubrikaID.AutoIncrementStep = -1
            ' Polja and ZnakSpajanje start as empty strings, not DBNull, so their getters return
            ' "" on a new row instead of throwing.
            Me.columnPolja.DefaultValue = ""
            Me.columnZnakSpajanje.DefaultValue = ""
            ' Position, size, alignment and style all start at 0, so their getters return 0 on a
            ' new row. A row with Sirina and Visina still at 0 has a zero-sized area until those
            ' values are set.
            Me.columnPozicijaX.DefaultValue = CType(0, Integer)
            Me.columnPozicijaY.DefaultValue = CType(0, Integer)
            Me.columnSirina.DefaultValue = CType(0, Integer)
            Me.columnVisina.DefaultValue = CType(0, Integer)
            ' A new row reads NazivFonta as "Arial" and VelicinaFonta as 8 until other values are
            ' assigned.
            Me.columnNazivFonta.DefaultValue = "Arial"
            Me.columnVelicinaFonta.DefaultValue = CType(8, Integer)
            ' Uravnanje and StilFonta are stored as plain Integers. Their defaults are 0, and this
            ' table does not check their range.
            Me.columnUravnanje.DefaultValue = CType(0, Integer)
            Me.columnStilFonta.DefaultValue = CType(0, Integer)
        End Sub

        ''' <summary>
        ''' NewRow runs NewRowFromBuilder and fills in the defaults and the next RubrikaID. The row
        ''' stays detached until AddRubrikeStampaRow, so Count does not include it yet.
        ''' </summary>
        Public Function NewRubrikeStampaRow() As RubrikeStampaRow
            Return CType(Me.NewRow(), RubrikeStampaRow)
        End Function

        ''' <summary>
        ''' The base table calls this for each row it creates, so every row of this table is a
        ''' RubrikeStampaRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RubrikeStampaRow(builder)
        End Function

        ''' <summary>
        ''' Gives the base table the row type to use when it builds typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(RubrikeStampaRow)
        End Function
    End Class

    Partial Public Class RubrikeStampaRow
        Inherits DataRow

        Private tableRubrikeStampa As RubrikeStampaDataTable

        ''' <summary>
        ''' The builder already ties the row to its table. Casting that table once here lets each
        ''' property reach the column fields without a cast per access.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableRubrikeStampa = CType(Me.Table, RubrikeStampaDataTable)
        End Sub

        Public Property RubrikaID() As Integer
            Get
                Try
                    ' RubrikaID gets its value from the auto-increment counter when the row is
                    ' created, so this getter does not throw on a new row. Assigning a value here
                    ' replaces the generated ID.
                    Return CType(Me(Me.tableRubrikeStampa.RubrikaIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RubrikaID' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.RubrikaIDColumn) = value
            End Set
        End Property

        Public Property PodesavanjeID() As Integer
            Get
                Try
                    ' PodesavanjeID has no default, so on a new row it is DBNull. CType then
                    ' throws InvalidCastException, which is wrapped in StrongTypingException, so
                    ' set it before reading or test IsNull(PodesavanjeIDColumn).
                    Return CType(Me(Me.tableRubrikeStampa.PodesavanjeIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PodesavanjeID' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.PodesavanjeIDColumn) = value
            End Set
        End Property

        Public Property Oznaka() As String
            Get
                Try
                    ' Oznaka also has no default, so its getter throws on a fresh row until text
                    ' is assigned.
                    Return CType(Me(Me.tableRubrikeStampa.OznakaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Oznaka' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRubrikeStampa.OznakaColumn) = value
            End Set
        End Property

        Public Property Polja() As String
            Get
                Try
                    ' Polja starts as "" because of the column default. It throws only if DBNull
                    ' is later written into the column.
                    Return CType(Me(Me.tableRubrikeStampa.PoljaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Polja' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRubrikeStampa.PoljaColumn) = value
            End Set
        End Property

        Public Property ZnakSpajanje() As String
            Get
                Try
                    ' ZnakSpajanje starts as "" just like Polja, so it reads as empty text rather
                    ' than failing.
                    Return CType(Me(Me.tableRubrikeStampa.ZnakSpajanjeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ZnakSpajanje' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRubrikeStampa.ZnakSpajanjeColumn) = value
            End Set
        End Property

        Public Property PozicijaX() As Integer
            Get
                Try
                    ' Defaults to 0 on a new row. A negative value is stored as given, since the
                    ' column sets no lower bound.
                    Return CType(Me(Me.tableRubrikeStampa.PozicijaXColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PozicijaX' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.PozicijaXColumn) = value
            End Set
        End Property

        Public Property PozicijaY() As Integer
            Get
                Try
                    Return CType(Me(Me.tableRubrikeStampa.PozicijaYColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PozicijaY' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.PozicijaYColumn) = value
            End Set
        End Property

        Public Property Sirina() As Integer
            Get
                Try
                    ' Sirina and Visina are plain Integers defaulting to 0. Nothing here keeps
                    ' them positive.
                    Return CType(Me(Me.tableRubrikeStampa.SirinaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Sirina' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.SirinaColumn) = value
            End Set
        End Property

        Public Property Visina() As Integer
            Get
                Try
                    Return CType(Me(Me.tableRubrikeStampa.VisinaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Visina' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.VisinaColumn) = value
            End Set
        End Property

        Public Property NazivFonta() As String
            Get
                Try
                    ' Returns "Arial" unless another name was assigned. The text is stored as is,
                    ' with no check that a font of that name exists.
                    Return CType(Me(Me.tableRubrikeStampa.NazivFontaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'NazivFonta' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRubrikeStampa.NazivFontaColumn) = value
            End Set
        End Property

        Public Property VelicinaFonta() As Integer
            Get
                Try
                    ' Defaults to 8 and is stored as an Integer, so fractional sizes cannot be
                    ' held in this column.
                    Return CType(Me(Me.tableRubrikeStampa.VelicinaFontaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VelicinaFonta' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.VelicinaFontaColumn) = value
            End Set
        End Property

        Public Property Uravnanje() As Integer
            Get
                Try
                    ' An Integer that defaults to 0, with no restriction on which values may be
                    ' stored.
                    Return CType(Me(Me.tableRubrikeStampa.UravnanjeColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Uravnanje' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.UravnanjeColumn) = value
            End Set
        End Property

        Public Property StilFonta() As Integer
            Get
                Try
                    ' An Integer defaulting to 0. The table does not restrict it to any set of
                    ' values.
                    Return CType(Me(Me.tableRubrikeStampa.StilFontaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'StilFonta' in table 'RubrikeStampa' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRubrikeStampa.StilFontaColumn) = value
            End Set
        End Property
    End Class
End Class
