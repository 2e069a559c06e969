' Shows one customer's goods code list in a grid and lets the user edit it, filter it, paste rows
' into it, export it to a text file, or pick one row and return its fields to the caller. The
' caller sets PIB and Postupak and then calls UcitajPodatke, which loads a DSSifarnikKC through
' clsSifarnikKCUser and binds its table to dtgvSifarnik. The grid therefore shows the table's
' DefaultView, and grid row indexes are used as DefaultView indexes throughout. New and pasted
' rows are inserted in the database at once, and deleted rows are removed from it at once. Edits
' typed into cells stay in the dataset until SnimiSifarnik sends them as one batch, on the save
' button, F9, export or closing. A row of filter text boxes is lined up with the grid columns and
' rewrites the view's RowFilter as the user types.
Imports Logistic.General
Imports Logistic.User
Imports System.Text
Imports System.IO


Public Class frmSifarnikKC

    ''' <summary>
    ''' Passed to UcitajSifarnik, stamped on every row this form creates, and used in the suggested
    ''' export file name. It must be set before UcitajPodatke.
    ''' </summary>
    Private _PIB As String = ""
    Private _postupak As String = ""

    Public Property PIB() As String
        Get
            Return _PIB
        End Get
        Set(ByVal Value As String)
            _PIB = Value
        End Set
    End Property
    ''' <summary>
    ''' Only UcitajSifarnik reads the value set here, together with PIB. The form does not stamp it
    ''' on new rows.
    ''' </summary>
    Public Property Postupak() As String
        Get
            Return _postupak
        End Get
        Set(ByVal Value As String)
            _postupak = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, txtFilter_TextChanged returns without changing RowFilter. The only writer in this
    ''' class is txtNaziv_Enter, which leaves it False.
    ''' </summary>
    Private _ciscenje As Boolean
    ''' <summary>
    ''' These six fields hold the chosen row. They keep their initial values until IzaberiRobu fills
    ''' them just before setting DialogResult to OK, so the caller should read the properties only
    ''' after an OK result. _TarifniBroj can differ from the stored row value when the user picks a
    ''' more specific tariff in frmIzborTBKC.
    ''' </summary>
    Private _TarifniBroj As String = ""
    Private _RedniBroj As Integer = 0
    Private _BrojResenja As String = ""
    Private _VrstaResenja As String = ""
    Private _Godina As String = ""
    Private _CIResenja As String = ""


    Public ReadOnly Property TarifniBroj() As String
        Get
            Return _TarifniBroj
        End Get
    End Property
    Public ReadOnly Property RedniBroj() As Integer
        Get
            Return _RedniBroj
        End Get
    End Property
    Public ReadOnly Property BrojResenja() As String
        Get
            Return _BrojResenja
        End Get
    End Property
    Public ReadOnly Property VrstaResenja() As String
        Get
            Return _VrstaResenja
        End Get
    End Property
    Public ReadOnly Property Godina() As String
        Get
            Return _Godina
        End Get
    End Property
    Public ReadOnly Property CIResenja() As String
        Get
            Return _CIResenja
        End Get
    End Property

#Region " Data Grid "

    ''' <summary>
    ''' The columns are built in PodesiGrid rather than by the designer. PodesiFiltere reads their
    ''' widths to place the filter boxes.
    ''' </summary>
    Private WithEvents colBrojResenja As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colGodina As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colCIResenja As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colRedniBroj As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colPostupak As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colTarifniBroj As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colTrgNaziv As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colStraniNaziv As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colSifraRobe As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These styles are shared by several columns. Changing one changes every column that uses it,
    ''' and they must exist before PodesiGrid assigns them.
    ''' </summary>
    Private StilTekstCentar As DataGridViewCellStyle
    Private StilTekstDesno As DataGridViewCellStyle
    Private StilTekstLevo As DataGridViewCellStyle


#End Region

    ''' <summary>
    ''' The loaded dataset, Nothing until UcitajPodatke succeeds. Most methods here use it without a
    ''' check, so they depend on a successful load.
    ''' </summary>
    Private _SifarnikKC As DSSifarnikKC

#Region " Inicijalizacija Init funkcije "
    ''' <summary>
    ''' Inicijalizacija must run after InitializeComponent because it uses dtgvSifarnik and the
    ''' filter text boxes that the designer code creates.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicijalizacija()

    End Sub

    ''' <summary>
    ''' The order matters. Styles are assigned to columns in PodesiGrid, and PodesiFiltere sizes the
    ''' filter boxes from those columns' widths.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiStilKolone()
        PodesiGrid()
        PodesiFiltere()
    End Sub
    Private Sub PodesiStilKolone()
        StilTekstCentar = New DataGridViewCellStyle
        StilTekstDesno = New DataGridViewCellStyle
        StilTekstLevo = New DataGridViewCellStyle

        StilTekstCentar.Alignment = DataGridViewContentAlignment.MiddleCenter
        StilTekstCentar.SelectionBackColor = System.Drawing.Color.LightSteelBlue

        StilTekstDesno.Alignment = DataGridViewContentAlignment.MiddleRight
        ' With "#0.00#" there is at least one integer digit, exactly two fixed decimals and one
        ' optional third decimal. For example, 5 shows as "5.00" and 3.14159 shows as "3.142".
        StilTekstDesno.Format = "#0.00#"
        StilTekstDesno.SelectionBackColor = System.Drawing.Color.LightSteelBlue

        StilTekstLevo.Alignment = DataGridViewContentAlignment.MiddleLeft
        StilTekstLevo.WrapMode = DataGridViewTriState.True
        StilTekstLevo.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        ' When a cell in a column with this style is cleared, an empty string is written to the
        ' bound row instead of DBNull.
        StilTekstLevo.DataSourceNullValue = ""

    End Sub
    ''' <summary>
    ''' Turning off AutoGenerateColumns means only the nine columns below appear, each tied to a
    ''' table column through DataPropertyName. The order they are added in fixes their column
    ''' indexes (0 for BrojResenja through 8 for SifraRobe), and PodesiFiltere lays out the filter
    ''' boxes in that same order.
    ''' </summary>
    Private Sub PodesiGrid()
        dtgvSifarnik.AutoGenerateColumns = False

        Me.colBrojResenja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colGodina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCIResenja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRedniBroj = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPostupak = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTarifniBroj = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTrgNaziv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStraniNaziv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSifraRobe = New System.Windows.Forms.DataGridViewTextBoxColumn

        '
        'colBrojResenja
        '
        Me.colBrojResenja.DataPropertyName = "BrojResenja"
        Me.colBrojResenja.HeaderText = "Broj rešenja"
        Me.colBrojResenja.Name = "colBrojResenja"
        Me.colBrojResenja.ReadOnly = False
        Me.colBrojResenja.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colBrojResenja.ToolTipText = "Broj rešenja."
        Me.colBrojResenja.Width = 90
        Me.colBrojResenja.DefaultCellStyle = StilTekstLevo
        Me.colBrojResenja.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ' Each MaxInputLength limits typing in the grid only. NalepiNovuStavku cuts pasted text to
        ' the same lengths (24, 5, 2, 32, 250, 100, 32) so pasted rows obey the same limits.
        Me.colBrojResenja.MaxInputLength = 24
        '
        'colGodina
        '
        Me.colGodina.DataPropertyName = "Godina"
        Me.colGodina.HeaderText = "Godina"
        Me.colGodina.Name = "colGodina"
        Me.colGodina.ReadOnly = False
        Me.colGodina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colGodina.ToolTipText = "Godina rešenja."
        Me.colGodina.Width = 90
        Me.colGodina.DefaultCellStyle = StilTekstCentar
        Me.colGodina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colGodina.MaxInputLength = 4
        '
        'colCIResenja
        '
        Me.colCIResenja.DataPropertyName = "CIResenja"
        Me.colCIResenja.HeaderText = "CI"
        Me.colCIResenja.Name = "colCIResenja"
        Me.colCIResenja.ReadOnly = False
        Me.colCIResenja.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colCIResenja.ToolTipText = "CI rešenja."
        Me.colCIResenja.Width = 80
        Me.colCIResenja.DefaultCellStyle = StilTekstCentar
        Me.colCIResenja.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colCIResenja.MaxInputLength = 5
        '
        'colRedniBroj
        '
        Me.colRedniBroj.DataPropertyName = "RedniBroj"
        Me.colRedniBroj.HeaderText = "RB"
        Me.colRedniBroj.Name = "colRedniBroj"
        Me.colRedniBroj.ReadOnly = False
        Me.colRedniBroj.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colRedniBroj.ToolTipText = "Zemlja porekla robe."
        Me.colRedniBroj.Width = 40
        Me.colRedniBroj.DefaultCellStyle = StilTekstCentar
        Me.colRedniBroj.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colRedniBroj.MaxInputLength = 2
        '
        'colPostupak
        '
        Me.colPostupak.DataPropertyName = "Postupak"
        Me.colPostupak.HeaderText = "Postupak"
        Me.colPostupak.Name = "colPostupak"
        Me.colPostupak.ReadOnly = False
        Me.colPostupak.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPostupak.ToolTipText = "Postupak."
        Me.colPostupak.Width = 60
        Me.colPostupak.DefaultCellStyle = StilTekstCentar
        Me.colPostupak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colPostupak.MaxInputLength = 2
        '
        'colTarifniBroj
        '
        Me.colTarifniBroj.DataPropertyName = "TarifniBroj"
        Me.colTarifniBroj.HeaderText = "TarifniBroj"
        Me.colTarifniBroj.Name = "colTarifniBroj"
        Me.colTarifniBroj.ReadOnly = False
        Me.colTarifniBroj.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTarifniBroj.ToolTipText = "Tarifni broj."
        Me.colTarifniBroj.Width = 180
        Me.colTarifniBroj.DefaultCellStyle = StilTekstCentar
        Me.colTarifniBroj.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colTarifniBroj.MaxInputLength = 32
        '
        'colTrgNaziv
        '
        Me.colTrgNaziv.DataPropertyName = "TrgNaziv"
        Me.colTrgNaziv.HeaderText = "Trg.naziv"
        Me.colTrgNaziv.Name = "colTrgNaziv"
        Me.colTrgNaziv.ReadOnly = False
        Me.colTrgNaziv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTrgNaziv.ToolTipText = "Trgovački naziv robe."
        Me.colTrgNaziv.Width = 200
        Me.colTrgNaziv.DefaultCellStyle = StilTekstLevo
        Me.colTrgNaziv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colTrgNaziv.MaxInputLength = 250
        '
        'colStraniNaziv
        '
        Me.colStraniNaziv.DataPropertyName = "StraniNaziv"
        Me.colStraniNaziv.HeaderText = "Strani naziv"
        Me.colStraniNaziv.Name = "colStraniNaziv"
        Me.colStraniNaziv.ReadOnly = False
        Me.colStraniNaziv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colStraniNaziv.ToolTipText = "Strani naziv robe."
        Me.colStraniNaziv.Width = 100
        Me.colStraniNaziv.DefaultCellStyle = StilTekstLevo
        Me.colStraniNaziv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colStraniNaziv.MaxInputLength = 100
        '
        'colSifraRobe
        '
        Me.colSifraRobe.DataPropertyName = "SifraRobe"
        Me.colSifraRobe.HeaderText = "Šifra robe"
        Me.colSifraRobe.Name = "colSifraRobe"
        Me.colSifraRobe.ReadOnly = False
        Me.colSifraRobe.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colSifraRobe.ToolTipText = "Šifra robe."
        Me.colSifraRobe.Width = 55
        Me.colSifraRobe.DefaultCellStyle = StilTekstCentar
        Me.colSifraRobe.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colSifraRobe.MaxInputLength = 32
        '
        ' Dodavanje kolona u grid
        '
        Me.dtgvSifarnik.Columns.Add(Me.colBrojResenja)
        Me.dtgvSifarnik.Columns.Add(Me.colGodina)
        Me.dtgvSifarnik.Columns.Add(Me.colCIResenja)
        Me.dtgvSifarnik.Columns.Add(Me.colRedniBroj)
        Me.dtgvSifarnik.Columns.Add(Me.colPostupak)
        Me.dtgvSifarnik.Columns.Add(Me.colTarifniBroj)
        Me.dtgvSifarnik.Columns.Add(Me.colTrgNaziv)
        Me.dtgvSifarnik.Columns.Add(Me.colStraniNaziv)
        Me.dtgvSifarnik.Columns.Add(Me.colSifraRobe)
    End Sub
    ''' <summary>
    ''' Places each filter box over its column. The first box starts at the row header width, each
    ''' later box starts one pixel after the previous box ends, and each box is as wide as its
    ''' column. For example, with a row header width of 40, BrojResenja spans 40 to 130, Godina
    ''' starts at 131, CIResenja at 222, RedniBroj at 303 and Postupak at 344.
    ''' </summary>
    Private Sub PodesiFiltere()
        ' Resize and ColumnWidthChanged also call this method. The check lets it return quietly if
        ' it runs before PodesiGrid has created the columns.
        If colBrojResenja Is Nothing Then Exit Sub

        txtBrojResenja.Left = dtgvSifarnik.RowHeadersWidth
        txtBrojResenja.Width = Me.colBrojResenja.Width
        txtGodinaResenja.Left = txtBrojResenja.Left + txtBrojResenja.Width + 1
        txtGodinaResenja.Width = Me.colGodina.Width
        txtCIResenja.Left = txtGodinaResenja.Left + txtGodinaResenja.Width + 1
        txtCIResenja.Width = Me.colCIResenja.Width
        txtRedniBroj.Left = txtCIResenja.Left + txtCIResenja.Width + 1
        txtRedniBroj.Width = Me.colRedniBroj.Width
        txtPostupak.Left = txtRedniBroj.Left + txtRedniBroj.Width + 1
        txtPostupak.Width = Me.colPostupak.Width

        txtTarifniBroj.Left = txtPostupak.Left + txtPostupak.Width + 1
        txtTarifniBroj.Width = Me.colTarifniBroj.Width

        txtTrgNaziv.Left = txtTarifniBroj.Left + txtTarifniBroj.Width + 1
        txtTrgNaziv.Width = Me.colTrgNaziv.Width
        txtStraniNaziv.Left = txtTrgNaziv.Left + txtTrgNaziv.Width + 1
        txtStraniNaziv.Width = Me.colStraniNaziv.Width
        txtSifraRobe.Left = txtStraniNaziv.Left + txtStraniNaziv.Width + 1
        txtSifraRobe.Width = Me.colSifraRobe.Width

    End Sub
#End Region

#Region " Spoljne funkcionalnosti "

    ''' <summary>
    ''' Replaces the whole dataset and rebinds the grid, so a reload with F5 drops unsaved cell
    ''' edits without asking. PIB and Postupak must already be set.
    ''' </summary>
    Public Sub UcitajPodatke()
        Dim ksu As New clsSifarnikKCUser

        Try
            _SifarnikKC = ksu.UcitajSifarnik(_PIB, _postupak)
            dtgvSifarnik.DataSource = _SifarnikKC.SifarnikKC

        Catch ex As Exception
            ' A failed load shows the message and closes the form instead of leaving an empty
            ' grid.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#Region " Unutrašnje funkcionalnosti "

    Private Sub SifraLeave(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Builds a blank row for this PIB and inserts it in the database first. The row is added to
    ''' the table only if that insert does not throw, so a failed insert leaves the grid unchanged.
    ''' </summary>
    Private Sub DodajNovuRobu()
        Dim ksu As New clsSifarnikKCUser

        Dim novRed As DSSifarnikKC.SifarnikKCRow
        novRed = Me._SifarnikKC.SifarnikKC.NewSifarnikKCRow
        With novRed
            .RID = 0
            .PIB = _PIB
            .SifraRobe = ""
            .BrojResenja = ""
            .RedniBroj = 0
            .Godina = 0
            .Postupak = ""
            .TarifniBroj = ""
            .TrgNaziv = ""
            .StraniNaziv = ""
        End With

        Try
            ksu.InsertRobaKomintent(novRed)
            Me._SifarnikKC.SifarnikKC.AddSifarnikKCRow(novRed)
            ' Marking the new row Unchanged keeps it out of GetChanges, so SnimiSifarnik does not
            ' send it again as a new row.
            novRed.AcceptChanges()
            IzaberiRedGrida(novRed)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sends only the changed rows in one call. On success all changes are accepted; on any failure
    ''' every unsaved edit is rolled back to the last accepted values.
    ''' </summary>
    Private Sub SnimiSifarnik()
        Dim ksu As New clsSifarnikKCUser

        Try
            ' EndEdit pushes the value still being typed in a cell into its row first. Without it,
            ' the last edit would be missing from GetChanges.
            dtgvSifarnik.EndEdit()
            Me.Cursor = Cursors.WaitCursor

            ' Leaving here still runs the Finally block, so the wait cursor is reset even when
            ' there is nothing to save.
            If Me._SifarnikKC.GetChanges() Is Nothing Then Exit Sub

            ksu.UpdateSifarnikKC(CType(_SifarnikKC.GetChanges(), DSSifarnikKC))
            Me._SifarnikKC.AcceptChanges()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me._SifarnikKC.RejectChanges()

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Deletes whole selected rows after a confirmation. Cells selected without selecting their
    ''' rows count as no selection.
    ''' </summary>
    Private Sub Obrisi()

        If dtgvSifarnik.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti stavke koje želite da brišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If MessageBox.Show("Da li ste sigurni da želite da brišete " + dtgvSifarnik.SelectedRows.Count.ToString + " stavki?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor
        ' The indexes are copied before any deletion because each deletion changes the grid's rows
        ' and its SelectedRows collection.
        Dim listaIndexa As New List(Of Integer)

        For Each r As DataGridViewRow In dtgvSifarnik.SelectedRows
            listaIndexa.Add(r.Index)
        Next

        Try
            Dim brojObrisanih As Integer = 0

            ' Indexes are handled in ascending order, and each one is shifted down by the number
            ' of rows already removed, because every deletion moves later rows up by one. For
            ' example, selected rows 2, 5 and 7 are deleted as 2, then 4, then 5. The first
            ' failure stops the loop, and rows deleted before it stay deleted.
            For Each ndx As Integer In listaIndexa.OrderBy(Function(i) i)
                ObrisiRobu(ndx - brojObrisanih)
                brojObrisanih += 1
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the row in the database by its RID before touching the view, so if that call throws
    ''' the row stays in the grid. The grid index is used directly as a DefaultView index, which
    ''' matches because the grid is bound to that view.
    ''' </summary>
    Private Sub ObrisiRobu(ByVal ndx As Integer)
        Dim ksu As New clsSifarnikKCUser

        ksu.ObrisiRobaKomintent(CInt(Me._SifarnikKC.SifarnikKC.DefaultView.Item(ndx)("RID")))
        Dim brisaniRed As DataRow = Me._SifarnikKC.SifarnikKC.DefaultView.Item(ndx).Row
        Me._SifarnikKC.SifarnikKC.DefaultView.Delete(ndx)
        ' DefaultView.Delete marks a loaded row as Deleted. AcceptChanges then drops it from the
        ' table so SnimiSifarnik does not send the delete a second time. A row that was still new
        ' is detached by Delete and has nothing to accept, which is why the state is checked.
        If brisaniRed.RowState <> DataRowState.Detached Then brisaniRed.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Copies the current row's fields into the result properties and sets DialogResult to OK,
    ''' which closes the form when it was opened with ShowDialog. Nothing happens when there is no
    ''' current row.
    ''' </summary>
    Private Sub IzaberiRobu()
        If dtgvSifarnik.CurrentRow Is Nothing Then Exit Sub
        Dim ndx As Integer = dtgvSifarnik.CurrentRow.Index
        If ndx = -1 Then Exit Sub

        Dim TBroj As String = _SifarnikKC.SifarnikKC.DefaultView.Item(ndx)("TarifniBroj")

        ' A tariff number containing a dash opens frmIzborTBKC filtered by that value, and the
        ' chosen number replaces it. Cancelling that dialog returns no result and leaves this form
        ' open.
        If TBroj.Contains("-") Then
            Dim frm As New frmIzborTBKC
            frm.FiltrirajTarifu(TBroj)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                TBroj = frm.TarifniBroj
            Else : Exit Sub
            End If
        End If

        Me._BrojResenja = Me._SifarnikKC.SifarnikKC.DefaultView.Item(ndx)("BrojResenja")
        Me._RedniBroj = Me._SifarnikKC.SifarnikKC.DefaultView.Item(ndx)("RedniBroj")
        Me._TarifniBroj = TBroj
        Me._VrstaResenja = Me._SifarnikKC.SifarnikKC.DefaultView.Item(ndx)("VrstaResenja")
        Me._Godina = Me._SifarnikKC.SifarnikKC.DefaultView.Item(ndx)("Godina")
        Me._CIResenja = Me._SifarnikKC.SifarnikKC.DefaultView.Item(ndx)("CIResenja")

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Opens frmCarinskaTarifa and, on OK, writes R33P1 followed by R33P2 into the cell. For
    ''' example, "1234" and "56" give "123456". The value goes through the grid into the bound row,
    ''' so it is saved by the next SnimiSifarnik.
    ''' </summary>
    Private Sub PrikaziTarifu(ByVal cell As DataGridViewCell)

        Dim frm As New frmCarinskaTarifa

        frm.Posao = 1 'Posao = 1 - izbor carinske tarife
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            cell.Value = frm.R33P1 + frm.R33P2
        End If

    End Sub

    ''' <summary>
    ''' Marks each entry of listaStavkiSaGreskom in the grid and then reports the result in a
    ''' message box. The loop over the table only counts rows into ProcesiraniBrojac.
    ''' </summary>
    Private Sub ProveriStavkeSifarnika()


        Dim listaStavkiSaGreskom As New List(Of StavkaGreska)
        Dim ProcesiraniBrojac As Integer = 0

        For Each rs As DSSifarnikKC.SifarnikKCRow In Me._SifarnikKC.SifarnikKC

            ProcesiraniBrojac += 1
        Next

        'prikazivanje greški
        If listaStavkiSaGreskom.Count > 0 Then
            For Each s As StavkaGreska In listaStavkiSaGreskom
                ' s.Index is used as a grid row index, so it refers to a position in the current
                ' sorted and filtered view. The red color and the tooltip are set per grid row and
                ' are not cleared by this method.
                dtgvSifarnik.Rows(s.Index).DefaultCellStyle.BackColor = Color.Tomato
                For Each c As DataGridViewCell In dtgvSifarnik.Rows(s.Index).Cells
                    c.ToolTipText = s.OpisGreske
                Next
            Next

            MessageBox.Show("Postoje greške u šifarniku roba!" + vbNewLine + "Stavke sa greškama su označene crvenom bojom.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("Kontrola završena! Nema grešaka u šifarniku.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Saves first so the file matches what the database holds. If the save fails, its rollback
    ''' means the export writes the last accepted data. The suggested name is "Sifarnik." plus the
    ''' PIB plus ".csv"; for example, PIB "100" gives "Sifarnik.100.csv".
    ''' </summary>
    Private Sub ExportujUFajl()
        SnimiSifarnik()

        Dim frm As New frmSpecifikacijaExport

        frm.SpecifikacijaOpis = "Sifarnik." + _PIB + ".csv"

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Export(frm.NazivFajla, frm.DecimalniSeparator, frm.SeparatorPolja, frm.KodnaStrana)
        End If

    End Sub

    ''' <summary>
    ''' Writes a header line and then one line per table row, with lines ending in a line feed only.
    ''' The table is walked directly, so the grid's filter and sort do not affect which rows are
    ''' written or their order.
    ''' </summary>
    Private Sub Export(ByVal nazivFajla As String, ByVal decimalniSeparator As String, ByVal separatorPolja As String, ByVal kodnaStrana As Integer)
        Dim separator As Char

        ' The folder of the file, e.g. "C:\izvoz\Sifarnik.csv" gives "C:\izvoz".
        Dim putanja As String = Path.GetDirectoryName(nazivFajla)
        If Not Directory.Exists(putanja) Then
            MessageBox.Show("Neispravna putanja za snimanje fajla!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim sw As StreamWriter = Nothing

        Try
            ' The code page chosen in frmSpecifikacijaExport picks the encoding, and False
            ' overwrites an existing file instead of appending to it.
            sw = New StreamWriter(nazivFajla, False, System.Text.Encoding.GetEncoding(kodnaStrana))
            Select Case separatorPolja
                Case "Tab"
                    separator = ControlChars.Tab
                Case ";"
                    separator = ";"
                Case ","
                    separator = ","
            End Select

            Dim red As String = ""

            ' nazivi kolona
            red = ""
            ' The header order must match the order of fields written for each row below.
            ' CIResenja and VrstaResenja are not written.
            red += "PIB" & separator
            red += "Broj resenja" & separator
            red += "Godina" & separator
            red += "Redni broj" & separator
            red += "Tarifni broj" & separator
            red += "Postupak" & separator
            red += "Trg naziv" & separator
            red += "Strani naziv" & separator
            red += "Sifra robe" & vbLf
            sw.Write(red)

            For Each r As DSSifarnikKC.SifarnikKCRow In Me._SifarnikKC.SifarnikKC
                red = Nothing
                ' Values are joined as they stand, with no quoting. For example, with ";" a row
                ' gives "100;A1;0;3;1234;40;Naziv;Name;S1".
                red += r.PIB & separator
                red += r.BrojResenja & separator
                red += r.Godina.ToString & separator
                red += r.RedniBroj.ToString & separator
                red += r.TarifniBroj & separator
                red += r.Postupak & separator
                red += r.TrgNaziv & separator
                red += r.StraniNaziv & separator
                red += r.SifraRobe & vbLf
                sw.Write(red)
            Next

            MessageBox.Show("Završeno eksportovanje podataka!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closing the writer in Finally flushes and releases the file even when writing failed
            ' partway.
            If Not sw Is Nothing Then sw.Close()
        End Try

    End Sub

    Private Sub ResetujFilter()

    End Sub

    ''' <summary>
    ''' GetClipboardContent puts the selected cells on the clipboard in the grid's own formats,
    ''' including tab-separated text.
    ''' </summary>
    Private Sub KopirajPodatke()
        Try
            Clipboard.SetDataObject(dtgvSifarnik.GetClipboardContent())
        Catch ex As NullReferenceException
            MessageBox.Show("Niste pravilno označili sadržaj za kopiranje!" + vbNewLine + ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška pri kopiranju podataka", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Problems reported as DataValidationException are shown as warnings, and anything else as an
    ''' error. Rows inserted before a failure stay in the database and the grid.
    ''' </summary>
    Private Sub NalepiPodatke()
        Try
            'nalepljeni podaci se dodaju kao novi redovi (ne menjaju postojece), a ne cell po cell
            PasteNoveRedove()

        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška pri kopiranju podataka", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Each clipboard line becomes a new row, using the field separator and decimal separator
    ''' chosen in frmNalepiStavku. Rows are inserted one at a time, and the first failure stops the
    ''' remaining lines.
    ''' </summary>
    Private Sub PasteNoveRedove()
        ' With a filter active the grid shows fewer rows than the table holds, so pasted rows
        ' that the filter hides are not shown.
        If Not String.IsNullOrEmpty(_SifarnikKC.SifarnikKC.DefaultView.RowFilter) Then
            If MessageBox.Show("Na šifarnik je primenjen filter!" + vbNewLine + "Ako želite da kopirate stavke morate poništiti filter." + vbNewLine + "Da li želite da poništite filter?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                ResetujFilter()
            End If
        End If

        Dim frm2 As New frmNalepiStavku
        Dim decimalniSeparator As String

        If frm2.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        decimalniSeparator = frm2.DecimalniSeparator

        Dim listaRedova As List(Of List(Of String)) = VratiTabeluClipboard(frm2.SeparatorPolja)

        Dim i As Integer

        For Each r As List(Of String) In listaRedova
            Me.NalepiNovuStavku(r, decimalniSeparator)
            i += 1
        Next
    End Sub
    ''' <summary>
    ''' Pastes into existing cells of a single selected column. The clipboard text must be one value
    ''' per line.
    ''' </summary>
    Private Sub PasteJedanPodatak()
        If Not Clipboard.ContainsText Then
            Throw New DataValidationException("Neispravan format podataka koji želite da prenesete u tabelu!", 1)
        End If

        If Me.dtgvSifarnik.SelectedCells.Count = 0 Then
            Throw New DataValidationException("Niste označili ćelije u koje kopirate podatke!", 1)
        End If

        Dim kolona As Integer = dtgvSifarnik.SelectedCells(0).ColumnIndex
        For Each cell As DataGridViewCell In dtgvSifarnik.SelectedCells
            If cell.ColumnIndex <> kolona Then
                Throw New DataValidationException("Kod kopiranja u ćelije mora biti označena tačno jedna kolona!", 1)
            End If
        Next

        ' An empty separator falls through to the tab case in VratiListuPodatakaZaRed.
        Dim listaRedova As List(Of List(Of String)) = VratiTabeluClipboard("")

        ' Only the first line is checked. For example, "A1<tab>B1" is rejected, while "A1" and
        ' "A2" on two lines pass and go to the multi-line branch below.
        If listaRedova.Count >= 1 AndAlso listaRedova(0).Count > 1 Then
            Throw New DataValidationException("U pojedinačne ćelije ne možete prenositi tabelarne podatke!" + vbNewLine + " Označite tačno jedan podatak koji želite da kopirate.", 1)
        End If

        Dim decimalniSeparator As String = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim separatorPolja As String = vbTab

        ' When the current column index is 8, 9 or 10, frmNalepiStavku is shown and its choices
        ' replace the default separators taken from the current culture and a tab.
        If dtgvSifarnik.CurrentCell.ColumnIndex = 8 Or dtgvSifarnik.CurrentCell.ColumnIndex = 9 Or dtgvSifarnik.CurrentCell.ColumnIndex = 10 Then
            Dim frm2 As New frmNalepiStavku
            frm2.ShowDialog()
            decimalniSeparator = frm2.DecimalniSeparator
            separatorPolja = frm2.SeparatorPolja
        End If

        ' With several lines, the first field of each line is written down the current column
        ' starting at the current row. Lines beyond the last grid row are skipped, and columns 2,
        ' 8, 9 and 10 get no values in this branch. With a single line, the whole clipboard text
        ' goes into every selected cell.
        If listaRedova.Count > 1 Then
            Dim indexReda As Integer = dtgvSifarnik.CurrentCell.RowIndex

            If indexReda = -1 OrElse indexReda > dtgvSifarnik.RowCount - 1 Then
                Throw New DataValidationException("Niste ispravno označili ćeliju(e) u koju želite da kopirate podatke!", 1)
            End If

            For Each lr As List(Of String) In listaRedova
                If indexReda < dtgvSifarnik.RowCount Then
                    If dtgvSifarnik.CurrentCell.ColumnIndex = 8 Or dtgvSifarnik.CurrentCell.ColumnIndex = 9 Or dtgvSifarnik.CurrentCell.ColumnIndex = 10 Then
                    Else
                        If dtgvSifarnik.CurrentCell.ColumnIndex = 2 Then Continue For 'ne dira država sedista i PIB kod pojedinacnog kopiranja
                        dtgvSifarnik.Rows(indexReda).Cells(dtgvSifarnik.CurrentCell.ColumnIndex).Value = lr(0).Trim
                    End If
                End If
                indexReda += 1
            Next
        Else
            For Each cell As DataGridViewCell In dtgvSifarnik.SelectedCells
                If dtgvSifarnik.CurrentCell.ColumnIndex = 8 Or dtgvSifarnik.CurrentCell.ColumnIndex = 9 Or dtgvSifarnik.CurrentCell.ColumnIndex = 10 Then
                    cell.Value = Clipboard.GetText
                Else
                    cell.Value = Clipboard.GetText
                End If
            Next
        End If
        dtgvSifarnik.Refresh()

    End Sub

    ''' <summary>
    ''' Turns the clipboard text into rows of fields. TrimEnd drops trailing line breaks, so a copy
    ''' that ends with a newline does not produce an empty last row. Rows may have different field
    ''' counts.
    ''' </summary>
    Private Function VratiTabeluClipboard(ByVal separatorPolja As String) As List(Of List(Of String))
        Dim lista As New List(Of List(Of String))
        Dim strRed As String

        If Not Clipboard.ContainsText Then
            Throw New DataValidationException("Neispravan format podataka koji želite da prenesete u tabelu!", 1)
        End If

        Dim clipboardTekst As String = Windows.Forms.Clipboard.GetText.TrimEnd
        Dim redovi() As String = clipboardTekst.Split(vbNewLine)
        For Each r In redovi
            strRed = r
            Dim redPodataka As List(Of String) = VratiListuPodatakaZaRed(strRed, separatorPolja)
            lista.Add(redPodataka)
        Next

        Return lista
    End Function

    ''' <summary>
    ''' Only ";" and "," are used as given. Any other value, including "Tab" and "", splits on a
    ''' tab. Empty fields are kept; for example, "a;b;;c" with ";" gives "a", "b", "" and "c".
    ''' </summary>
    Public Function VratiListuPodatakaZaRed(ByVal strRed As String, ByVal separatorPolja As String) As List(Of String)
        Dim red As New List(Of String)
        Dim separatorPolja2 As Char

        Select Case separatorPolja
            Case ";"
                separatorPolja2 = ";"
            Case ","
                separatorPolja2 = ","
            Case Else
                separatorPolja2 = vbTab
        End Select
        Dim redCells As String() = strRed.Split(separatorPolja2)
        For Each c As String In redCells
            red.Add(c)
        Next

        Return red
    End Function

    ''' <summary>
    ''' Reads fields by fixed position: 0 VrstaResenja, 1 BrojResenja, 2 Godina, 3 CIResenja, 4
    ''' RedniBroj, 5 Postupak, 6 TarifniBroj, and optionally 7 TrgNaziv, 8 StraniNaziv and 9
    ''' SifraRobe. A line with fewer than seven fields throws on indexing, and NalepiPodatke shows
    ''' that as an error. This layout differs from the column order Export writes.
    ''' </summary>
    Private Sub NalepiNovuStavku(ByVal Red As List(Of String), ByVal decimalniSeparator As String)
        Dim novaStavka As DSSifarnikKC.SifarnikKCRow
        novaStavka = Me._SifarnikKC.SifarnikKC.NewSifarnikKCRow
        novaStavka.RID = 0
        novaStavka.PIB = PIB
        ' Only VrstaResenja is trimmed, and then cut to three characters; for example, "ABCDE"
        ' becomes "ABC". The other text fields keep surrounding spaces and are cut to their column
        ' lengths.
        If Not Red(0).Length > 3 Then novaStavka.VrstaResenja = Red(0).Trim Else novaStavka.VrstaResenja = Red(0).Trim.Substring(0, 3)
        If Not Red(1).Length > 24 Then novaStavka.BrojResenja = Red(1) Else novaStavka.BrojResenja = Red(1).Substring(0, 24)
        ' Non-numeric text becomes 0. For example, "2020" is stored as given, while "abc" gives 0.
        ' RedniBroj below follows the same rule.
        novaStavka.Godina = IIf(IsNumeric(Red(2)), Red(2).ToString, 0)
        If Not Red(3).Length > 5 Then novaStavka.CIResenja = Red(3) Else novaStavka.CIResenja = Red(3).Substring(0, 5)
        novaStavka.RedniBroj = IIf(IsNumeric(Red(4)), Red(4).ToString, 0)
        If Not Red(5).Length > 2 Then novaStavka.Postupak = Red(5) Else novaStavka.Postupak = Red(5).Substring(0, 2)
        If Not Red(6).Length > 32 Then novaStavka.TarifniBroj = Red(6) Else novaStavka.TarifniBroj = Red(6).Substring(0, 32)
        ' The last three fields are optional, and missing ones become empty strings.
        If Red.Count > 7 Then
            If Not Red(7).Length > 250 Then novaStavka.TrgNaziv = Red(7) Else novaStavka.TrgNaziv = Red(7).Substring(0, 250)
        Else : novaStavka.TrgNaziv = ""
        End If
        If Red.Count > 8 Then
            If Not Red(8).Length > 100 Then novaStavka.StraniNaziv = Red(8) Else novaStavka.StraniNaziv = Red(8).Substring(0, 100)
        Else : novaStavka.StraniNaziv = ""
        End If
        If Red.Count > 9 Then
            If Not Red(9).Length > 32 Then novaStavka.SifraRobe = Red(9) Else novaStavka.SifraRobe = Red(9).Substring(0, 32)
        Else : novaStavka.SifraRobe = ""
        End If

        Dim ksu As New clsSifarnikKCUser

        ' As in DodajNovuRobu, the database insert comes first. The row is added and accepted only
        ' after that insert succeeds, so it is not sent again by SnimiSifarnik.
        ksu.InsertRobaKomintent(novaStavka)
        Me._SifarnikKC.SifarnikKC.AddSifarnikKCRow(novaStavka)
        novaStavka.AcceptChanges()
        IzaberiRedGrida(novaStavka)
    End Sub

    ''' <summary>
    ''' Makes the grid row bound to red current, whatever the sort; a row hidden by the filter is
    ''' not selected.
    ''' </summary>
    Private Sub IzaberiRedGrida(ByVal red As DataRow)
        Dim gr As DataGridViewRow = SharedModule._Shared.NadjiRedGrida(dtgvSifarnik, red)
        If gr IsNot Nothing Then dtgvSifarnik.CurrentCell = gr.Cells(0)
    End Sub

#End Region

#Region " Podešavanje Grid Eventi "
    ''' <summary>
    ''' Attached to the editing TextBox only while a TarifniBroj cell is being edited. There, F4
    ''' opens the tariff picker for the current cell.
    ''' </summary>
    Private Sub TarifaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4
                PrikaziTarifu(dtgvSifarnik.CurrentCell)
        End Select
    End Sub

    Private Sub ZemljaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4
        End Select
    End Sub

    Private Sub JMKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4
        End Select
    End Sub

    Private Sub dtgvSifarnik_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dtgvSifarnik.EditingControlShowing
        Dim tb As TextBox = CType(e.Control, TextBox)

        ' One editing control serves every column, so F4 (tariff) is hooked only while it edits TarifniBroj.
        If Not tb Is Nothing Then
            RemoveHandler tb.KeyDown, AddressOf TarifaKeyDown
            If dtgvSifarnik.CurrentCell.OwningColumn Is colTarifniBroj Then AddHandler tb.KeyDown, AddressOf TarifaKeyDown
        End If
    End Sub

    ''' <summary>
    ''' Handles F4 when no cell is being edited, because during editing the keys go to the editing
    ''' TextBox instead.
    ''' </summary>
    Private Sub dtgvSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgvSifarnik.KeyDown
        Select Case e.KeyCode
            Case Keys.F4
                If dtgvSifarnik.CurrentCell IsNot Nothing AndAlso dtgvSifarnik.CurrentCell.OwningColumn Is colTarifniBroj Then PrikaziTarifu(dtgvSifarnik.CurrentCell)
        End Select
    End Sub

    ''' <summary>
    ''' Lets the user move the grid's current row while typing in any filter box. e.Handled stops
    ''' the box from using the arrow keys itself, and focus is returned to the box if moving the
    ''' current cell took it away.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBrojResenja.KeyDown, _
        txtGodinaResenja.KeyDown, txtTarifniBroj.KeyDown, txtSifraRobe.KeyDown, txtPostupak.KeyDown, txtRedniBroj.KeyDown, _
        txtCIResenja.KeyDown, txtTrgNaziv.KeyDown, txtStraniNaziv.KeyDown
        Dim ndx As Integer = -1

        If Not dtgvSifarnik.CurrentRow Is Nothing Then
            ndx = dtgvSifarnik.CurrentRow.Index
        End If

        Select Case e.KeyCode
            Case Keys.Up
                ' Out-of-range indexes throw and are swallowed here, so the key simply does
                ' nothing. For example, with no current row (ndx -1), Up asks for row -2.
                Try
                    e.Handled = True
                    If ndx <> 0 Then
                        dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(ndx - 1).Cells(0)
                    End If
                Catch
                End Try
                If Not sender.Focused Then sender.focus()

            Case Keys.Down
                Try
                    e.Handled = True
                    If ndx <> _SifarnikKC.SifarnikKC.DefaultView.Count - 1 Then
                        dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(ndx + 1).Cells(0)
                    End If
                Catch
                End Try
                If Not sender.Focused Then sender.focus()

            Case Keys.PageUp
                If ndx = -1 Then Exit Sub
                ' Moves by one visible page less one row. For example, with 10 rows displayed, ndx
                ' 30 goes to row 21, and ndx 5 goes to row 0.
                If ndx - dtgvSifarnik.DisplayedRowCount(False) < 0 Then
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(0).Cells(0)
                Else
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(ndx - dtgvSifarnik.DisplayedRowCount(False) + 1).Cells(0)
                End If
                If Not sender.Focused Then sender.focus()

            Case Keys.PageDown
                If ndx = -1 Then Exit Sub
                ' With 10 rows displayed in a view of 100 rows, ndx 30 goes to row 39, while ndx
                ' 95 (105 > 100) goes to the last row, 99.
                If ndx + dtgvSifarnik.DisplayedRowCount(False) > _SifarnikKC.SifarnikKC.DefaultView.Count Then
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(_SifarnikKC.SifarnikKC.DefaultView.Count - 1).Cells(0)
                Else
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(ndx + dtgvSifarnik.DisplayedRowCount(False) - 1).Cells(0)
                End If
                If Not sender.Focused Then sender.focus()


            Case Keys.Return

        End Select
    End Sub

    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrojResenja.TextChanged, _
        txtGodinaResenja.TextChanged, txtTarifniBroj.TextChanged, txtSifraRobe.TextChanged, txtPostupak.TextChanged, txtRedniBroj.TextChanged, _
        txtCIResenja.TextChanged, txtTrgNaziv.TextChanged, txtStraniNaziv.TextChanged
        If Me._ciscenje Then Exit Sub

        Dim kontrola As Object

        ' The sender is compared by its Name through late binding, so any control with a matching
        ' Name works here.
        kontrola = sender.Name 'Verovatno je TextBoxEx ali da ne interesuje to nego samo da ima prop Name

        If kontrola = txtBrojResenja.Name Then
            ' Each filter box replaces the whole RowFilter, so only the box typed in last filters.
            ' Text left in the other boxes stays visible but has no effect. Matching is by prefix:
            ' "12" becomes LIKE '12*', and empty text gives LIKE '*', which matches every non-null
            ' value. The text is matched literally (EscapeLike).
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "BrojResenja LIKE '" + SharedModule._Shared.EscapeLike(txtBrojResenja.Text.Trim) + "*'"

        ElseIf kontrola = txtGodinaResenja.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "Godina LIKE '" + SharedModule._Shared.EscapeLike(txtGodinaResenja.Text.Trim) + "*'"

        ElseIf kontrola = txtTarifniBroj.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "TarifniBroj LIKE '" + SharedModule._Shared.EscapeLike(txtTarifniBroj.Text.Trim) + "*'"

        ElseIf kontrola = txtRedniBroj.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "RedniBroj LIKE '" + SharedModule._Shared.EscapeLike(txtRedniBroj.Text.Trim) + "*'"

        ElseIf kontrola = txtTrgNaziv.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "TrgNaziv LIKE '" + SharedModule._Shared.EscapeLike(txtTrgNaziv.Text.Trim) + "*'"

        ElseIf kontrola = txtStraniNaziv.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "StraniNaziv LIKE '" + SharedModule._Shared.EscapeLike(txtStraniNaziv.Text.Trim) + "*'"

        ElseIf kontrola = txtSifraRobe.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "SifraRobe LIKE '" + SharedModule._Shared.EscapeLike(txtSifraRobe.Text.Trim) + "*'"

        ElseIf kontrola = txtPostupak.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "Postupak LIKE '" + SharedModule._Shared.EscapeLike(txtPostupak.Text.Trim) + "*'"

        ElseIf kontrola = txtCIResenja.Name Then
            Me._SifarnikKC.SifarnikKC.DefaultView.RowFilter = "CIResenja LIKE '" + SharedModule._Shared.EscapeLike(txtCIResenja.Text.Trim) + "*'"

        End If

    End Sub

    ''' <summary>
    ''' The flag is raised and dropped at once, so entering a filter box leaves filtering active.
    ''' </summary>
    Private Sub txtNaziv_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrojResenja.Enter, _
        txtGodinaResenja.Enter, txtTarifniBroj.Enter, txtSifraRobe.Enter, txtPostupak.Enter, txtRedniBroj.Enter, _
        txtCIResenja.Enter, txtTrgNaziv.Enter, txtStraniNaziv.Enter
        Me._ciscenje = True
        Me._ciscenje = False
    End Sub

#End Region


    Private Sub cmdNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        DodajNovuRobu()
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiSifarnik()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        Obrisi()
    End Sub

    Private Sub cmdIzbor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        IzaberiRobu()
    End Sub

    Private Sub cmdKontrola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKontrola.Click
        ProveriStavkeSifarnika()
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        ExportujUFajl()
    End Sub

    ''' <summary>
    ''' F5 reloads, F7 adds a row, F8 deletes, F9 saves, F3 moves to the first filter box, Enter
    ''' picks the current row, and Escape sets DialogResult to Cancel. Closing still asks about
    ''' unsaved changes after Escape.
    ''' </summary>
    Private Sub frmSifarnikKC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                Me.UcitajPodatke()
            Case Keys.F7
                Me.DodajNovuRobu()
            Case Keys.F8
                Obrisi()
            Case Keys.F9
                Me.SnimiSifarnik()
            Case Keys.F3
                If txtBrojResenja.Focused Then
                    'DO NOTHING
                Else
                    txtBrojResenja.Focus()
                End If
            Case Keys.Enter
                Me.IzaberiRobu()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case Keys.F4
            Case Keys.F6

        End Select
    End Sub

    ''' <summary>
    ''' EndEdit first so a value still being typed counts in HasChanges. Yes saves, but a failed
    ''' save rolls back and the form still closes. No closes and keeps nothing in memory. Cancel
    ''' keeps the form open.
    ''' </summary>
    Private Sub frmSifarnikKC_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.dtgvSifarnik.EndEdit()

        If Me._SifarnikKC.HasChanges() Then
            Select Case MessageBox.Show("Da li želite da snimite izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    Me.SnimiSifarnik()
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If

    End Sub

    Private Sub frmSifarnikKC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub cmnuKopiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuKopiraj.Click
        KopirajPodatke()
    End Sub

    Private Sub cmnuNalepi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNalepi.Click
        NalepiPodatke()
    End Sub

    Private Sub cmnuDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDodaj.Click
        Me.DodajNovuRobu()
    End Sub

    Private Sub cmnuObrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuObrisi.Click
        Me.Obrisi()
    End Sub

    ''' <summary>
    ''' The filter boxes are realigned whenever the form or a column changes size, so they stay over
    ''' their columns.
    ''' </summary>
    Private Sub frmSifarnikKC_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        PodesiFiltere()
    End Sub

    Private Sub dtgvSifarnik_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dtgvSifarnik.ColumnWidthChanged
        PodesiFiltere()
    End Sub

    ''' <summary>
    ''' One flagged grid row for ProveriStavkeSifarnika. Index is a grid row position, and
    ''' OpisGreske becomes the tooltip of every cell in that row.
    ''' </summary>
    Private Class StavkaGreska
        Public Property Index As Integer
        Public Property OpisGreske As String
        Public Property SifraRobe As String

    End Class

End Class
