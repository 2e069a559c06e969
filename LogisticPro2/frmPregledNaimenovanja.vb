' Shows the item lines of a declaration in an editable grid and writes the edits back to the
' declaration object. The constructor builds an empty typed DataTable, cell styles and grid
' columns, in that order. Assigning JCI copies each clsNaimenovanje into a table row and binds the
' grid. Edits, filters and resizes all recompute the total labels under the numeric columns and
' realign the filter text boxes above the columns, with both layouts computed from column widths.
' Snimi copies rows back to the items by position, either from the save button or from the prompt
' shown when closing with unsaved edits.
Imports Logistic.Documents
Imports Logistic.Biznis
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmPregledNaimenovanja
    ''' <summary>
    ''' Declaration whose Naimenovanja list is shown; PrikaziUkupno does nothing while it is
    ''' Nothing.
    ''' </summary>
    Private _JCI As clsDeklaracija
    ''' <summary>
    ''' Working copy of the items that the grid is bound to; its Rows keep the same order as
    ''' _JCI.Naimenovanja, which Snimi depends on.
    ''' </summary>
    Private _Naimenovanja As DataTable
    ''' <summary>
    ''' Starts False, so closing prompts to save even when nothing was edited, until Snimi has run
    ''' once.
    ''' </summary>
    Private _Snimljen As Boolean = False
    ''' <summary>
    ''' True only while the filter TextChanged handler runs, so PodesiSirineFilter skips relayout
    ''' during that time.
    ''' </summary>
    Private _filtering As Boolean

    ''' <summary>
    ''' Created and configured in PodesiGrid rather than by the designer; their widths drive the
    ''' position of the filter boxes and total labels.
    ''' </summary>
    Friend WithEvents KolonaRedniBroj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaTOznaka As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaTrgNaziv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaZP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaJM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaBrutoMasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaNetoMasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaBrojKoleta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaCena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KolonaDopunskaJedinica As System.Windows.Forms.DataGridViewTextBoxColumn


    ''' <summary>
    ''' Shared cell styles built by PodesiStilKolone; they must exist before PodesiGrid assigns them
    ''' as column defaults.
    ''' </summary>
    Private StilTekstCentar As DataGridViewCellStyle
    Private StilTekstDesno As DataGridViewCellStyle
    Private StilTekstLevo As DataGridViewCellStyle


    Public Sub New()
        InitializeComponent()
        Inicijalizacija()
    End Sub
    ''' <summary>
    ''' Setting copies every item into a new row and binds the grid; reading returns the same object
    ''' that Snimi later updates.
    ''' </summary>
    Public Property JCI() As clsDeklaracija
        Get
            Return _JCI
        End Get
        Set(ByVal Value As clsDeklaracija)
            _JCI = Value
            ' Without this, binding would add a generated column per DataTable column next to the
            ' ones built in PodesiGrid.
            dtgvNaimenovanja.AutoGenerateColumns = False
            ' The table is not cleared here, so rows from each assignment accumulate, and a
            ' repeated RedniBroj makes Rows.Add throw a ConstraintException because that column is
            ' Unique.
            For Each n As clsNaimenovanje In _JCI.Naimenovanja
                Dim Naimenovanje As DataRow = _Naimenovanja.NewRow()
                Naimenovanje("RedniBroj") = n.RedniBroj
                Naimenovanje("TarifnaOznaka") = n.TarifnaOznaka
                Naimenovanje("TrgovackiNaziv") = n.RUB31P4
                Naimenovanje("BrutoMasa") = n.RUB35P1
                Naimenovanje("NetoMasa") = n.RUB38P1
                Naimenovanje("ZP") = n.RUB34P1
                Naimenovanje("JM") = n.RUB33P3
                Naimenovanje("Cena") = n.RUB42P1
                Naimenovanje("DopJedinica") = n.RUB41P1
                Naimenovanje("BrojKoleta") = n.RUB31P1
                _Naimenovanja.Rows.Add(Naimenovanje)
            Next
            ' Binding comes after all rows are added, and PrikaziUkupno runs last because it
            ' returns early until _JCI is set.
            dtgvNaimenovanja.DataSource = _Naimenovanja
            PrikaziUkupno()
        End Set
    End Property
    ''' <summary>
    ''' Order matters: PodesiGrid binds columns to table column names and applies the styles created
    ''' just before it.
    ''' </summary>
    Private Sub Inicijalizacija()
        KreirajTabelu()
        PodesiStilKolone()
        PodesiGrid()
    End Sub
    ''' <summary>
    ''' Column names here must match the DataPropertyName of each grid column and the keys used in
    ''' the JCI setter, Snimi, the total sums and the RowFilter strings.
    ''' </summary>
    Private Sub KreirajTabelu()
        _Naimenovanja = New DataTable("Naimenovanja")
        Dim Kolona As DataColumn = New DataColumn()

        ' Typed columns make the grid convert typed text to Int32 or Decimal on commit, and the
        ' filter compares the numeric columns with numeric literals.
        Kolona.DataType = Type.GetType("System.Int32")
        Kolona.ColumnName = "RedniBroj"
        ' RedniBroj identifies an item, so two items sharing a number cannot both be loaded.
        Kolona.Unique = True
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.String")
        Kolona.ColumnName = "TarifnaOznaka"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.String")
        Kolona.ColumnName = "TrgovackiNaziv"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.String")
        Kolona.ColumnName = "ZP"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.String")
        Kolona.ColumnName = "JM"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.Decimal")
        Kolona.ColumnName = "BrutoMasa"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.Decimal")
        Kolona.ColumnName = "NetoMasa"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.Int32")
        Kolona.ColumnName = "BrojKoleta"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.Decimal")
        Kolona.ColumnName = "Cena"
        _Naimenovanja.Columns.Add(Kolona)

        Kolona = New DataColumn()
        Kolona.DataType = Type.GetType("System.Decimal")
        Kolona.ColumnName = "DopJedinica"
        _Naimenovanja.Columns.Add(Kolona)
    End Sub

    ''' <summary>
    ''' Builds three styles that differ in alignment, and in format or wrapping; all of them use the
    ''' same selection color.
    ''' </summary>
    Private Sub PodesiStilKolone()
        StilTekstCentar = New DataGridViewCellStyle()
        StilTekstDesno = New DataGridViewCellStyle()
        StilTekstLevo = New DataGridViewCellStyle()

        StilTekstCentar.Alignment = DataGridViewContentAlignment.TopCenter
        StilTekstCentar.SelectionBackColor = Color.LightSteelBlue

        StilTekstDesno.Alignment = DataGridViewContentAlignment.TopRight
        ' Two to three decimals, so 12.5 displays as 12.50 and 3.1416 as 3.142, with the decimal
        ' separator of the current culture.
        StilTekstDesno.Format = "#0.00#"
        StilTekstDesno.SelectionBackColor = Color.LightSteelBlue

        StilTekstLevo.Alignment = DataGridViewContentAlignment.TopLeft
        StilTekstLevo.WrapMode = DataGridViewTriState.True
        StilTekstLevo.SelectionBackColor = Color.LightSteelBlue
        ' A cleared cell in a column using this style stores an empty string instead of DBNull;
        ' Snimi converts TarifnaOznaka and TrgovackiNaziv with plain CStr, which would fail on
        ' DBNull.
        StilTekstLevo.DataSourceNullValue = ""
    End Sub

    ''' <summary>
    ''' Writes each table row back to the item with the same index, walking Rows rather than
    ''' DefaultView, so an active filter does not skip any item. RedniBroj is not copied back
    ''' because its column is read-only.
    ''' </summary>
    Private Sub Snimi()
        Dim Index As Integer = 0
        For Each Row As DataRow In _Naimenovanja.Rows
            _JCI.Naimenovanja(Index).TarifnaOznaka = CStr(Row("TarifnaOznaka"))
            _JCI.Naimenovanja(Index).RUB31P4 = CStr(Row("TrgovackiNaziv"))
            _JCI.Naimenovanja(Index).RUB34P1 = CStr(IIf(IsDBNull(Row("ZP")), "", Row("ZP")))
            _JCI.Naimenovanja(Index).RUB33P3 = CStr(IIf(IsDBNull(Row("JM")), "", Row("JM")))
            ' Empty numeric cells are stored as DBNull in the table and become zero on the item.
            _JCI.Naimenovanja(Index).RUB35P1 = If(IsDBNull(Row("BrutoMasa")), 0D, CDec(Row("BrutoMasa")))
            _JCI.Naimenovanja(Index).RUB38P1 = If(IsDBNull(Row("NetoMasa")), 0D, CDec(Row("NetoMasa")))
            _JCI.Naimenovanja(Index).RUB31P1 = If(IsDBNull(Row("BrojKoleta")), 0, CInt(Row("BrojKoleta")))
            _JCI.Naimenovanja(Index).RUB41P1 = If(IsDBNull(Row("DopJedinica")), 0D, CDec(Row("DopJedinica")))
            _JCI.Naimenovanja(Index).RUB42P1 = If(IsDBNull(Row("Cena")), 0D, CDec(Row("Cena")))

            Index += 1
        Next
        ' Only the in-memory clsDeklaracija is updated here; the flag suppresses the close prompt
        ' until the next cell edit.
        _Snimljen = True
    End Sub

    ''' <summary>
    ''' Columns are added in the same left-to-right order that PodesiSirineFilter and PrikaziUkupno
    ''' assume when they sum widths to position controls.
    ''' </summary>
    Private Sub PodesiGrid()
        KolonaRedniBroj = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaTOznaka = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaTrgNaziv = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaZP = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaJM = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaBrutoMasa = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaNetoMasa = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaBrojKoleta = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaCena = New System.Windows.Forms.DataGridViewTextBoxColumn
        KolonaDopunskaJedinica = New System.Windows.Forms.DataGridViewTextBoxColumn

        ' KolonaRedniBroj
        '
        KolonaRedniBroj.DataPropertyName = "RedniBroj"
        KolonaRedniBroj.HeaderText = "RB"
        KolonaRedniBroj.Name = "KolonaRedniBroj"
        KolonaRedniBroj.ReadOnly = True
        KolonaRedniBroj.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        KolonaRedniBroj.ToolTipText = "Redni broj naimenovanja."
        KolonaRedniBroj.Width = 32
        KolonaRedniBroj.DefaultCellStyle = StilTekstCentar
        ' Every column is NotSortable, so the displayed order stays the table order.
        KolonaRedniBroj.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaTOznaka
        KolonaTOznaka.DataPropertyName = "TarifnaOznaka"
        KolonaTOznaka.HeaderText = "T.Oznaka"
        KolonaTOznaka.Name = "KolonaTOznaka"
        KolonaTOznaka.ReadOnly = False
        KolonaTOznaka.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaTOznaka.ToolTipText = "Tarifna oznaka za naimenovanje."
        KolonaTOznaka.Width = 90
        KolonaTOznaka.DefaultCellStyle = StilTekstLevo
        KolonaTOznaka.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaTrgNaziv
        KolonaTrgNaziv.DataPropertyName = "TrgovackiNaziv"
        KolonaTrgNaziv.HeaderText = "Trg.naziv"
        KolonaTrgNaziv.Name = "KolonaTrgNaziv"
        KolonaTrgNaziv.ReadOnly = False
        KolonaTrgNaziv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaTrgNaziv.ToolTipText = "Trgovački naziv robe."
        KolonaTrgNaziv.Width = 220
        KolonaTrgNaziv.DefaultCellStyle = StilTekstLevo
        KolonaTrgNaziv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        KolonaTrgNaziv.FillWeight = 100
        ' The trade name column fills leftover space, so its Width changes with the form width;
        ' that is why the resize and width handlers relayout the filters and totals.
        KolonaTrgNaziv.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        'KolonaZP
        KolonaZP.DataPropertyName = "ZP"
        KolonaZP.HeaderText = "ZP"
        KolonaZP.Name = "KolonaZP"
        KolonaZP.ReadOnly = False
        KolonaZP.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaZP.ToolTipText = "Zemlja porekla."
        KolonaZP.Width = 30
        KolonaZP.DefaultCellStyle = StilTekstCentar
        KolonaZP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaJM
        KolonaJM.DataPropertyName = "JM"
        KolonaJM.HeaderText = "JM"
        KolonaJM.Name = "KolonaJM"
        KolonaJM.ReadOnly = False
        KolonaJM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaJM.ToolTipText = "Jedinica mere."
        KolonaJM.Width = 30
        KolonaJM.DefaultCellStyle = StilTekstCentar
        KolonaJM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaBrutoMasa
        KolonaBrutoMasa.DataPropertyName = "BrutoMasa"
        KolonaBrutoMasa.HeaderText = "Bruto"
        KolonaBrutoMasa.Name = "KolonaBrutoMasa"
        KolonaBrutoMasa.ReadOnly = False
        KolonaBrutoMasa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaBrutoMasa.ToolTipText = "Bruto masa (Rubrika 35)."
        KolonaBrutoMasa.Width = 90
        KolonaBrutoMasa.DefaultCellStyle = StilTekstDesno
        KolonaBrutoMasa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaNetoMasa
        KolonaNetoMasa.DataPropertyName = "NetoMasa"
        KolonaNetoMasa.HeaderText = "Neto"
        KolonaNetoMasa.Name = "KolonaNetoMasa"
        KolonaNetoMasa.ReadOnly = False
        KolonaNetoMasa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaNetoMasa.ToolTipText = "Neto masa (Rubrika 38)."
        KolonaNetoMasa.Width = 90
        KolonaNetoMasa.DefaultCellStyle = StilTekstDesno
        KolonaNetoMasa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaBrojKoleta
        KolonaBrojKoleta.DataPropertyName = "BrojKoleta"
        KolonaBrojKoleta.HeaderText = "Koleta"
        KolonaBrojKoleta.Name = "KolonaBrojKoleta"
        KolonaBrojKoleta.ReadOnly = False
        KolonaBrojKoleta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaBrojKoleta.ToolTipText = "Broj koleta (Rubrika 31)."
        KolonaBrojKoleta.Width = 60
        KolonaBrojKoleta.DefaultCellStyle = StilTekstCentar
        KolonaBrojKoleta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaCena
        KolonaCena.DataPropertyName = "Cena"
        KolonaCena.HeaderText = "Cena"
        KolonaCena.Name = "KolonaCena"
        KolonaCena.ReadOnly = False
        KolonaCena.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaCena.ToolTipText = "Cenar robe sa naimenovanja (Rubrika 42)."
        KolonaCena.Width = 100
        KolonaCena.DefaultCellStyle = StilTekstDesno
        KolonaCena.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        'KolonaDopunskaJedinica
        KolonaDopunskaJedinica.DataPropertyName = "DopJedinica"
        KolonaDopunskaJedinica.HeaderText = "Dop.Jed"
        KolonaDopunskaJedinica.Name = "KolonaDopunskaJedinica"
        KolonaDopunskaJedinica.ReadOnly = False
        KolonaDopunskaJedinica.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        KolonaDopunskaJedinica.ToolTipText = "Dopunska jedinica (Rubrika 42)."
        KolonaDopunskaJedinica.Width = 100
        KolonaDopunskaJedinica.DefaultCellStyle = StilTekstDesno
        KolonaDopunskaJedinica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable

        dtgvNaimenovanja.Columns.Add(KolonaRedniBroj)
        dtgvNaimenovanja.Columns.Add(KolonaTOznaka)
        dtgvNaimenovanja.Columns.Add(KolonaTrgNaziv)
        dtgvNaimenovanja.Columns.Add(KolonaZP)
        dtgvNaimenovanja.Columns.Add(KolonaJM)
        dtgvNaimenovanja.Columns.Add(KolonaBrutoMasa)
        dtgvNaimenovanja.Columns.Add(KolonaNetoMasa)
        dtgvNaimenovanja.Columns.Add(KolonaBrojKoleta)
        dtgvNaimenovanja.Columns.Add(KolonaCena)
        dtgvNaimenovanja.Columns.Add(KolonaDopunskaJedinica)
        ' Runs once here so the filter boxes line up before any data is loaded.
        PodesiSirineFilter()
    End Sub
#Region " Kontrola dimenzija "
    ''' <summary>
    ''' Aligns one total label under each numeric column and fills it with that column's sum. Any
    ''' exception is swallowed, leaving the labels as they were.
    ''' </summary>
    Private Sub PrikaziUkupno()
        Try
            ' Handlers can call this before JCI has been assigned.
            If _JCI Is Nothing Then Exit Sub
            ' Each label is one pixel narrower than its column and followed by a one-pixel gap, so
            ' the next label starts exactly at the next column's edge.
            lblUkBruto.Width = KolonaBrutoMasa.Width - 1
            lblUkNeto.Width = KolonaNetoMasa.Width - 1
            lblUkKoleta.Width = KolonaBrojKoleta.Width - 1
            lblUkCena.Width = KolonaCena.Width - 1
            lblUkDopJed.Width = KolonaDopunskaJedinica.Width - 1

            ' The first numeric column starts after the row header and the five text columns. With
            ' initial widths 32+90+220+30+30 and a 41 px row header, lblUkBruto.Left is 443 and
            ' its width 89; lblUkNeto then starts at 443+89+1 = 533, the Bruto column's right
            ' edge.
            lblUkBruto.Left = KolonaRedniBroj.Width + KolonaTOznaka.Width + KolonaTrgNaziv.Width + _
                    KolonaZP.Width + KolonaJM.Width + dtgvNaimenovanja.RowHeadersWidth
            lblUkNeto.Left = lblUkBruto.Left + lblUkBruto.Width + 1
            lblUkKoleta.Left = lblUkNeto.Left + lblUkNeto.Width + 1
            lblUkCena.Left = lblUkKoleta.Left + lblUkKoleta.Width + 1
            lblUkDopJed.Left = lblUkCena.Left + lblUkCena.Width + 1

            ' Sums cover every row in the table, including rows hidden by the current RowFilter;
            ' DBNull counts as zero, and format "n" adds group separators and two decimals, so
            ' 1234.5 shows as 1,234.50 in an en-US culture.
            lblUkBruto.Text = _Naimenovanja.Rows.Cast(Of DataRow).Sum(Function(n As DataRow) If(IsDBNull(n("BrutoMasa")), 0D, CDec(n("BrutoMasa")))).ToString("n")
            lblUkNeto.Text = _Naimenovanja.Rows.Cast(Of DataRow).Sum(Function(n As DataRow) If(IsDBNull(n("NetoMasa")), 0D, CDec(n("NetoMasa")))).ToString("n")
            ' The package count is summed as Decimal, so it also shows two decimals, for example
            ' 12.00.
            lblUkKoleta.Text = _Naimenovanja.Rows.Cast(Of DataRow).Sum(Function(n As DataRow) If(IsDBNull(n("BrojKoleta")), 0D, CDec(n("BrojKoleta")))).ToString("n")
            lblUkCena.Text = _Naimenovanja.Rows.Cast(Of DataRow).Sum(Function(n As DataRow) If(IsDBNull(n("Cena")), 0D, CDec(n("Cena")))).ToString("n")
            lblUkDopJed.Text = _Naimenovanja.Rows.Cast(Of DataRow).Sum(Function(n As DataRow) If(IsDBNull(n("DopJedinica")), 0D, CDec(n("DopJedinica")))).ToString("n")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Places the ten filter boxes edge to edge above their columns, each as wide as its column,
    ''' starting right after the row header.
    ''' </summary>
    Private Sub PodesiSirineFilter()
        ' Skipped while the filter handler is rebuilding the row filter.
        If _filtering Then Return

        Try
            txtRBFilter.Width = KolonaRedniBroj.Width
            txtTBFilter.Width = KolonaTOznaka.Width
            txtTrgNazivFilter.Width = KolonaTrgNaziv.Width
            txtZPFilter.Width = KolonaZP.Width
            txtJMFilter.Width = KolonaJM.Width
            txtBrutoFilter.Width = KolonaBrutoMasa.Width
            txtNetoFilter.Width = KolonaNetoMasa.Width
            txtBrojKoletaFilter.Width = KolonaBrojKoleta.Width
            txtCenaFilter.Width = KolonaCena.Width
            txtDopJedFilter.Width = KolonaDopunskaJedinica.Width

            txtRBFilter.Left = dtgvNaimenovanja.RowHeadersWidth
            txtTBFilter.Left = txtRBFilter.Left + txtRBFilter.Width
            txtTrgNazivFilter.Left = txtTBFilter.Left + txtTBFilter.Width
            txtZPFilter.Left = txtTrgNazivFilter.Left + txtTrgNazivFilter.Width
            txtJMFilter.Left = txtZPFilter.Left + txtZPFilter.Width
            txtBrutoFilter.Left = txtJMFilter.Left + txtJMFilter.Width
            txtNetoFilter.Left = txtBrutoFilter.Left + txtBrutoFilter.Width
            txtBrojKoletaFilter.Left = txtNetoFilter.Left + txtNetoFilter.Width
            txtCenaFilter.Left = txtBrojKoletaFilter.Left + txtBrojKoletaFilter.Width
            txtDopJedFilter.Left = txtCenaFilter.Left + txtCenaFilter.Width
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clearing a box that has text raises its TextChanged, so the filter is rebuilt on each
    ''' change; the last rebuild has every box empty and shows all rows.
    ''' </summary>
    Private Sub ResetujFilter()
        txtRBFilter.Text = ""
        txtTBFilter.Text = ""
        txtTrgNazivFilter.Text = ""
        txtZPFilter.Text = ""
        txtJMFilter.Text = ""
        txtBrutoFilter.Text = ""
        txtNetoFilter.Text = ""
        txtBrojKoletaFilter.Text = ""
        txtCenaFilter.Text = ""
        txtDopJedFilter.Text = ""
    End Sub


#End Region


    ''' <summary>
    ''' Escape goes through Close, so FormClosing still asks about unsaved edits.
    ''' </summary>
    Private Sub frmPregledNaimenovanja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape
                Close()
        End Select

    End Sub


    ''' <summary>
    ''' Any committed cell edit refreshes the totals and marks the data as unsaved.
    ''' </summary>
    Private Sub dtgvNaimenovanja_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvNaimenovanja.CellValueChanged
        PrikaziUkupno()
        _Snimljen = False
    End Sub

    ''' <summary>
    ''' Both layouts depend on column widths, so a manual resize of any column shifts every later
    ''' filter box and total label.
    ''' </summary>
    Private Sub dtgvNaimenovanja_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dtgvNaimenovanja.ColumnWidthChanged
        PodesiSirineFilter()
        PrikaziUkupno()
    End Sub


    ''' <summary>
    ''' Custom painting applies only to header cells; data cells keep default painting.
    ''' </summary>
    Private Sub dtgvNaimenovanja_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dtgvNaimenovanja.CellPainting
        Dim g As System.Drawing.Graphics = e.Graphics

        ' Row index -1 is the column header row, which also includes the top-left corner cell.
        If e.RowIndex = -1 Then

            Dim GradientColor1 As Color = New Color()
            Dim GradientColor2 As Color = New Color()

            GradientColor1 = Color.FromArgb(200, 220, 250)
            GradientColor2 = Color.FromArgb(130, 170, 225)

            ' An angle of 90 degrees runs the gradient top to bottom, from the lighter to the
            ' darker blue.
            Using Cetka As New Drawing2D.LinearGradientBrush(e.CellBounds, _
                GradientColor1, _
                GradientColor2, _
                90.0F)
                g.FillRectangle(Cetka, e.CellBounds)
            End Using

            ' Draws a vertical separator on the header's right edge, inset 4 px from top and
            ' bottom; the y values are absolute, which works because the header row sits at the
            ' top of the grid.
            Dim Pozicija As Integer = e.CellBounds.Left + e.CellBounds.Width - 1
            Using Olovka As New Pen(Brushes.LightSteelBlue)
                g.DrawLine(Olovka, New Point(Pozicija, 4), New Point(Pozicija, e.CellBounds.Height - 4))
            End Using

            ' Header text is painted over the gradient, and Handled stops default painting, which
            ' would cover the gradient.
            e.PaintContent(e.CellBounds)
            e.Handled = True
        End If
    End Sub
    Private Sub cmdResetFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetFilter.Click
        ResetujFilter()
    End Sub

    ''' <summary>
    ''' One handler serves all ten boxes and rebuilds the whole filter from every box each time,
    ''' joining the clauses with AND.
    ''' </summary>
    Private Sub txtRBFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRBFilter.TextChanged, txtTBFilter.TextChanged,
        txtTrgNazivFilter.TextChanged, txtZPFilter.TextChanged, txtJMFilter.TextChanged, txtBrutoFilter.TextChanged, txtNetoFilter.TextChanged,
        txtBrojKoletaFilter.TextChanged, txtCenaFilter.TextChanged, txtDopJedFilter.TextChanged
        _filtering = True
        ' Clears the old filter first, so a box that no longer yields a clause stops restricting
        ' rows.
        _Naimenovanja.DefaultView.RowFilter = ""

        ' Starts as Nothing; String.IsNullOrEmpty treats that the same as empty, and if no box
        ' yields a clause, a Nothing RowFilter shows every row.
        Dim RowFilterStr As String
        Dim OneMoreFilter As String = ""

        If Not String.IsNullOrEmpty(txtRBFilter.Text) Then
            ' A non-numeric ordinal is ignored, for example "3" yields RedniBroj =3 and "a" adds
            ' nothing.
            If IsNumeric(txtRBFilter.Text) Then
                OneMoreFilter = "RedniBroj =" & txtRBFilter.Text & ""
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtTBFilter.Text) Then
            ' Text boxes match by substring: the escaped text is wrapped in * wildcards inside
            ' quotes, so "84" matches any tariff code containing 84.
            OneMoreFilter = "TarifnaOznaka LIKE '*" & SharedModule._Shared.EscapeLike(txtTBFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtZPFilter.Text) Then
            OneMoreFilter = "ZP LIKE '*" & SharedModule._Shared.EscapeLike(txtZPFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtJMFilter.Text) Then
            OneMoreFilter = "JM LIKE '*" & SharedModule._Shared.EscapeLike(txtJMFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtTrgNazivFilter.Text) Then
            OneMoreFilter = "TrgovackiNaziv LIKE '*" & SharedModule._Shared.EscapeLike(txtTrgNazivFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtBrutoFilter.Text) Then
            ' Converts comma-decimal input to the invariant form that RowFilter expects: dots are
            ' removed as thousand separators and the comma becomes the decimal point, so "1.234,5"
            ' becomes BrutoMasa = 1234.5.
            If IsNumeric(txtBrutoFilter.Text) Then OneMoreFilter = "BrutoMasa = " & txtBrutoFilter.Text.Replace(".", "").Replace(",", ".")
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtNetoFilter.Text) Then
            If IsNumeric(txtNetoFilter.Text) Then OneMoreFilter = "NetoMasa = " & txtNetoFilter.Text.Replace(".", "").Replace(",", ".")
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtBrojKoletaFilter.Text) Then
            ' The package count is used as typed, with no separator conversion.
            If IsNumeric(txtBrojKoletaFilter.Text) Then OneMoreFilter = "BrojKoleta = " & txtBrojKoletaFilter.Text
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtCenaFilter.Text) Then
            If IsNumeric(txtCenaFilter.Text) Then OneMoreFilter = "Cena = " & txtCenaFilter.Text.Replace(".", "").Replace(",", ".")
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtDopJedFilter.Text) Then
            If IsNumeric(txtDopJedFilter.Text) Then OneMoreFilter = "DopJedinica = " & txtDopJedFilter.Text.Replace(".", "").Replace(",", ".")
            If Not String.IsNullOrEmpty(RowFilterStr) Then
                RowFilterStr &= " AND " & OneMoreFilter
            Else
                RowFilterStr = OneMoreFilter
            End If
        End If

        ' The filter applies to DefaultView, which the grid shows; the table's Rows and Snimi's
        ' indexing are not affected.
        _Naimenovanja.DefaultView.RowFilter = RowFilterStr

        ' Totals are recomputed, although they still sum all rows and not only the visible ones.
        PrikaziUkupno()
        _filtering = False
    End Sub

    ''' <summary>
    ''' Saves without closing; the form stays open for more edits.
    ''' </summary>
    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        Snimi()
    End Sub

    ''' <summary>
    ''' Only prompts when there are unsaved edits: Yes saves and closes, No closes without saving,
    ''' and Cancel or closing the message box keeps the form open.
    ''' </summary>
    Private Sub frmPregledNaimenovanja_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not _Snimljen Then
            Select Case MessageBox.Show("Izmene nisu snimljene. Da li želite da snimite izmene?", _
                                     "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    Snimi()
                Case Windows.Forms.DialogResult.No
                    Return
                Case Else
                    e.Cancel = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' After a user resize, the fill column's width has changed, so the filter boxes and totals are
    ''' realigned.
    ''' </summary>
    Private Sub frmPregledNaimenovanja_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        PodesiSirineFilter()
        PrikaziUkupno()
    End Sub
End Class
