' Shows a read-only list of customs duties in a grid with a styled header and a row of total
' labels aligned under the numeric columns. The constructor first creates the designer controls,
' then builds the cell styles and the grid columns in code. The caller then assigns the list
' through ListaDazbina. Whenever a cell value or a column width changes, the total labels are
' resized and moved so they stay under the base, rate and amount columns.
Imports Logistic
Imports Logistic.Biznis
Public Class frmListaCarinskihDazbina

    Private _filtering As Boolean

    ''' <summary>
    ''' Each style object is shared by several columns, so changing a property on one of them
    ''' changes every column that uses it.
    ''' </summary>
    Private StilTekstCentar As DataGridViewCellStyle
    Private StilTekstDesno As DataGridViewCellStyle
    Private StilTekstLevo As DataGridViewCellStyle

    ''' <summary>
    ''' Setting only the grid's DataSource is enough. Turning off automatic columns leaves just the
    ''' seven columns built in PodesiGrid, each filled from the property named by its
    ''' DataPropertyName.
    ''' </summary>
    Public WriteOnly Property ListaDazbina As List(Of clsCarinskaDazbina)
        Set(value As List(Of clsCarinskaDazbina))
            dtgvDazbine.AutoGenerateColumns = False
            dtgvDazbine.DataSource = value
        End Set
    End Property

#Region "--- INICIJALIZACIJA ---"
    ''' <summary>
    ''' The styles must exist before PodesiGrid runs, because each column takes a reference to one
    ''' of them as its DefaultCellStyle.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiStilKolone()
        PodesiGrid()
    End Sub

    Private Sub PodesiStilKolone()

        StilTekstCentar = New DataGridViewCellStyle
        StilTekstDesno = New DataGridViewCellStyle
        StilTekstLevo = New DataGridViewCellStyle

        StilTekstCentar.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        StilTekstCentar.SelectionBackColor = Color.LightSteelBlue

        StilTekstDesno.Alignment = DataGridViewContentAlignment.TopRight
        ' The "n2" format shows numbers with group separators and two decimals, following the
        ' current culture. For example, 1234.5 is shown as 1,234.50 under an English culture.
        StilTekstDesno.Format = "n2"
        StilTekstDesno.SelectionBackColor = Color.LightSteelBlue

        StilTekstLevo.Alignment = DataGridViewContentAlignment.TopLeft
        StilTekstLevo.WrapMode = DataGridViewTriState.True
        StilTekstLevo.SelectionBackColor = Color.LightSteelBlue
        ' This is the value the grid writes back to the data source when a cell using this style
        ' is cleared.
        StilTekstLevo.DataSourceNullValue = ""
    End Sub

    ''' <summary>
    ''' The columns are added in the same order they are displayed. PrikaziUkupno depends on that
    ''' order when it sums the widths of the first four columns to find where the totals start.
    ''' </summary>
    Private Sub PodesiGrid()

        KolonaBrojJCI = New DataGridViewTextBoxColumn()
        KolonaRBNaim = New DataGridViewTextBoxColumn()
        KolonaSifra = New DataGridViewTextBoxColumn()
        KolonaOpis = New DataGridViewTextBoxColumn()
        KolonaOsnovica = New DataGridViewTextBoxColumn()
        KolonaStopa = New DataGridViewTextBoxColumn()
        KolonaIznos = New DataGridViewTextBoxColumn()

        ' ************************************************************
        '   JCI kolona

        KolonaBrojJCI.DataPropertyName = "BrojJCI"
        KolonaBrojJCI.HeaderText = "Broj JCI"
        KolonaBrojJCI.Name = "KolonaBrojJCI"
        KolonaBrojJCI.ReadOnly = True
        KolonaBrojJCI.ToolTipText = "Broj deklaracije."
        KolonaBrojJCI.Width = 80

        KolonaBrojJCI.DefaultCellStyle = StilTekstCentar

        KolonaBrojJCI.SortMode = DataGridViewColumnSortMode.NotSortable
        ' ************************************************************

        ' ************************************************************
        '   Redni broj naimenovanja

        KolonaRBNaim.DataPropertyName = "NaimBr"
        KolonaRBNaim.HeaderText = "Naim."
        KolonaRBNaim.Name = "KolonaRBNaim"
        KolonaRBNaim.ReadOnly = True
        KolonaRBNaim.Resizable = DataGridViewTriState.True
        KolonaRBNaim.ToolTipText = "Redni broj naimenovanja."
        KolonaRBNaim.Width = 60

        KolonaRBNaim.DefaultCellStyle = StilTekstLevo

        KolonaRBNaim.SortMode = DataGridViewColumnSortMode.NotSortable

        ' ************************************************************
        '   Šifra

        KolonaSifra.DataPropertyName = "Sifra"
        KolonaSifra.HeaderText = "Šifra"
        KolonaSifra.Name = "KolonaSifra"
        KolonaSifra.ReadOnly = True
        KolonaSifra.Resizable = DataGridViewTriState.True
        KolonaSifra.ToolTipText = "Šifra carinske dažbine."
        KolonaSifra.Width = 40

        KolonaSifra.DefaultCellStyle = StilTekstCentar

        KolonaSifra.SortMode = DataGridViewColumnSortMode.NotSortable
        ' ************************************************************

        ' ************************************************************
        '   Opis

        KolonaOpis.DataPropertyName = "Opis"
        KolonaOpis.HeaderText = "Naziv"
        KolonaOpis.Name = "KolonaOpis"
        KolonaOpis.ReadOnly = True
        KolonaOpis.Resizable = DataGridViewTriState.True
        KolonaOpis.ToolTipText = "Naziv carinske dažbine."
        KolonaOpis.Width = 200

        KolonaOpis.DefaultCellStyle = StilTekstLevo

        KolonaOpis.SortMode = DataGridViewColumnSortMode.NotSortable

        ' Fill mode lets the description column take up whatever width is left. Its Width
        ' therefore changes when the form is resized, which raises ColumnWidthChanged and moves
        ' the totals.
        KolonaOpis.FillWeight = 100
        KolonaOpis.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' ************************************************************
        '   Osnovica

        KolonaOsnovica.DataPropertyName = "Osnovica"
        KolonaOsnovica.HeaderText = "Osnovica"
        KolonaOsnovica.Name = "KolonaOsnovica"
        KolonaOsnovica.ReadOnly = True
        KolonaOsnovica.Resizable = DataGridViewTriState.True
        KolonaOsnovica.ToolTipText = "Osnovica za dažbinu."
        KolonaOsnovica.Width = 140

        KolonaOsnovica.DefaultCellStyle = StilTekstDesno

        KolonaOsnovica.SortMode = DataGridViewColumnSortMode.NotSortable
        ' ************************************************************

        ' ************************************************************
        '   Stopa

        KolonaStopa.DataPropertyName = "Stopa"
        KolonaStopa.HeaderText = "Stopa"
        KolonaStopa.Name = "KolonaStopa"
        KolonaStopa.ReadOnly = True
        KolonaStopa.Resizable = DataGridViewTriState.True
        KolonaStopa.ToolTipText = "Stopa za obračun dažbine."
        KolonaStopa.Width = 90

        KolonaStopa.DefaultCellStyle = StilTekstDesno

        KolonaStopa.SortMode = DataGridViewColumnSortMode.NotSortable
        ' ************************************************************

        ' ************************************************************
        '   Iznos

        KolonaIznos.DataPropertyName = "Iznos"
        KolonaIznos.HeaderText = "Iznos"
        KolonaIznos.Name = "KolonaIznos"
        KolonaIznos.ReadOnly = True
        KolonaIznos.Resizable = DataGridViewTriState.True
        KolonaIznos.ToolTipText = "Iznos dažbine."
        KolonaIznos.Width = 140

        KolonaIznos.DefaultCellStyle = StilTekstDesno

        KolonaIznos.SortMode = DataGridViewColumnSortMode.NotSortable
        ' ************************************************************

        dtgvDazbine.Columns.Add(KolonaBrojJCI)
        dtgvDazbine.Columns.Add(KolonaRBNaim)
        dtgvDazbine.Columns.Add(KolonaSifra)
        dtgvDazbine.Columns.Add(KolonaOpis)
        dtgvDazbine.Columns.Add(KolonaOsnovica)
        dtgvDazbine.Columns.Add(KolonaStopa)
        dtgvDazbine.Columns.Add(KolonaIznos)

    End Sub

    ''' <summary>
    ''' The first three labels are laid out one after another starting at the base column. Each gets
    ''' its column's width minus 1 and is placed 1 pixel after the previous label. For example, with
    ''' the starting widths and a 41-pixel row header, lblUkBruto starts at 80+60+40+200+41 = 421
    ''' and is 139 wide, and lblUkNeto starts at 561. The last two labels keep their own widths and
    ''' continue the chain. Any exception thrown during this layout is caught and ignored.
    ''' </summary>
    Private Sub PrikaziUkupno()

        Try
            '   šaljemo malo manje od širine kolone - da bi se video desni deo kolone.

            lblUkBruto.Width = KolonaOsnovica.Width - 1
            lblUkNeto.Width = KolonaStopa.Width - 1
            lblUkKoleta.Width = KolonaIznos.Width - 1

            lblUkBruto.Left = KolonaBrojJCI.Width + KolonaRBNaim.Width + KolonaSifra.Width + KolonaOpis.Width + dtgvDazbine.RowHeadersWidth
            lblUkNeto.Left = lblUkBruto.Left + lblUkBruto.Width + 1
            lblUkKoleta.Left = lblUkNeto.Left + lblUkNeto.Width + 1
            lblUkCena.Left = lblUkKoleta.Left + lblUkKoleta.Width + 1
            lblUkDopJed.Left = lblUkCena.Left + lblUkCena.Width + 1

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PodesiSirineFilter()

    End Sub

    Private Sub ResetujFilter()


    End Sub

#End Region

#Region "--- Grid Naimenovanja ---"

    ''' <summary>
    ''' Pressing Escape closes the form. Every other key falls through without any effect.
    ''' </summary>
    Private Sub frmPregledNaimenovanja_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Else
        End Select

    End Sub

#Region "--- Labela totala ---"

    ''' <summary>
    ''' The totals are realigned after each cell value change, even though the column widths
    ''' themselves do not change.
    ''' </summary>
    Private Sub dtgvNaimenovanja_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dtgvDazbine.CellValueChanged
        PrikaziUkupno()
    End Sub

    Private Sub dtgvNaimenovanja_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dtgvDazbine.ColumnWidthChanged
        PodesiSirineFilter()
        PrikaziUkupno()
    End Sub

    ''' <summary>
    ''' A RowIndex of -1 selects the header cells. All body cells are left to the grid's default
    ''' painting.
    ''' </summary>
    Private Sub dtgvNaimenovanja_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dtgvDazbine.CellPainting

        '   Određujem boju header-a.
        If e.RowIndex = -1 Then

            Dim Color1 As Color = Nothing
            Dim Color2 As Color = Nothing


            Color1 = Color.FromArgb(200, 220, 250)
            Color2 = Color.FromArgb(130, 170, 225)

            ' With an angle of 90 degrees, the gradient runs from top to bottom, going from the
            ' lighter color to the darker one.
            Using GradBrush As New System.Drawing.Drawing2D.LinearGradientBrush(e.CellBounds, Color1, Color2, 90!)
                e.Graphics.FillRectangle(GradBrush, e.CellBounds)
            End Using

            ' A thin separator line is drawn on the last pixel column inside each header cell. It
            ' stops 4 pixels short of the top and bottom.
            Dim LineLeft As Integer = e.CellBounds.Left + e.CellBounds.Width - 1

            Using LinePen As New Pen(Brushes.LightSteelBlue)
                e.Graphics.DrawLine(LinePen, New Point(LineLeft, 4), New Point(LineLeft, e.CellBounds.Height - 4))
            End Using

            ' After the background is painted, the header text and sort glyph are drawn on top of
            ' it. Setting Handled stops the grid from painting its default header over the
            ' gradient.
            e.PaintContent(e.CellBounds)
            e.Handled = True
        End If

    End Sub

#End Region


#End Region
#Region "--- Filter ---"

    Private Sub cmdResetFilter_Click(sender As Object, e As EventArgs)
        ResetujFilter()
    End Sub

#End Region
#Region "--- Form ---"

    ''' <summary>
    ''' InitializeComponent must run first because Inicijalizacija adds columns to dtgvDazbine,
    ''' which InitializeComponent creates.
    ''' </summary>
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        Call InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call Inicijalizacija()

    End Sub

    Private Sub frmPregledNaimenovanja_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

#End Region

End Class
