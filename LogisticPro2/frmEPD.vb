' Form that lists declarations waiting for electronic submission in two grids, one per sending
' mode, and lets the user mark, open, report on and send them. _tipProsledjivanja is 1 on the
' first tab, 2 on the second and 99 otherwise. It routes the send, report, mark, reset and open
' actions to their Standard or Cert variant, and decides which login controls are usable. Mode 1
' authenticates through a web-service login whose token and details are kept in LogIn.txt; mode 2
' uses a certificate picked through clsLogisticX509. The actual send is delegated to clsEPD, whose
' end-of-send events are marshalled back to the UI thread before the buttons are unlocked.
Imports Logistic.Controls
Imports Logistic.General
Imports System.Xml
Imports System.IO
Imports System.Web.Services.Protocols
Imports Logistic.User
Imports Logistic.Documents
Imports Logistic.Biznis
Imports DRADENOR
Imports LogisticPro2.ElSub
Imports System.Net
Imports System.Drawing.Drawing2D

Public Class frmEPD

    ''' <summary>
    ''' Assigning a new clsEPD here makes Visual Basic unhook the Handles-bound methods below from
    ''' the previous instance and hook them to the new one, so only the latest send can report back
    ''' to the form.
    ''' </summary>
    Private WithEvents objEPD As clsEPD
    ''' <summary>
    ''' Declarations loaded for mode 1. dtgvEPDStandard is bound to this table's DefaultView, and
    ''' grid sorting sorts that view, so a grid row index is used directly as a DefaultView index
    ''' throughout the form.
    ''' </summary>
    Private _DokumentacijaStandard As DSDokumentacija.vDokumentacijaDataTable
    ''' <summary>
    ''' Declarations loaded for mode 2; same binding rule as above, with dtgvEPDCert.
    ''' </summary>
    Private _DokumentacijaCert As DSDokumentacija.vDokumentacijaDataTable

    Dim IkonaProsledjen As Icon
    Dim IkonaGreske As Icon
    Dim IkonaZaKontrolu As Icon
    Dim IkonaZaProsledjivanje As Icon
    Dim IkonaUObradi As Icon
    ''' <summary>
    ''' Shared cell styles, created in PodesiStilKolone. The grid setup methods assign these same
    ''' instances as DefaultCellStyle, so they must exist before either grid is built.
    ''' </summary>
    Dim StilDatum As DataGridViewCellStyle
    Dim StilTekstCentar As DataGridViewCellStyle
    Dim StilTekstDesno As DataGridViewCellStyle
    Dim StilTekstLevo As DataGridViewCellStyle
    Dim StilTekstOpis As DataGridViewCellStyle
    ''' <summary>
    ''' Columns are built in code rather than kept from the designer. The order in which
    ''' PodesiGridStandard adds them fixes the column indexes that VratiSlikuStandard switches on.
    ''' </summary>
    Private WithEvents colPoslat As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colProsledjen As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colListaGresaka As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colStatus As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colBrojDokumenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colPozicija As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colOpis As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colDatum1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colSifraPosla As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colKorisnik As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A second, identical set for dtgvEPDCert. A DataGridViewColumn can belong to only one grid,
    ''' so the standard columns cannot be added here as well.
    ''' </summary>
    Private WithEvents colCertPoslat As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colCertProsledjen As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colCertListaGresaka As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colCertStatus As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colCertBrojDokumenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colCertPozicija As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colCertOpis As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colCertDatum1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colCertSifraPosla As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colCertKorisnik As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' True from PodesiStatusSlanje until PodesiStatusPrekidSlanja. While it is set,
    ''' PrikaziIzvestaj returns at once and tabEPD_Selecting cancels tab changes.
    ''' </summary>
    Dim _PrenosUToku As Boolean = False
    ''' <summary>
    ''' When True, both loads pass the logged-in user's KorisnikID instead of an empty string. It
    ''' follows the pushed state of cmdKorisnik.
    ''' </summary>
    Dim _samoKorisnik As Boolean
    ''' <summary>
    ''' Sending mode: 1 for the first tab, 2 for the second, 99 for any other tab. Every dispatcher
    ''' warns that the mode is unsupported for anything other than 1 or 2.
    ''' </summary>
    Dim _tipProsledjivanja As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because Inicijalizacija configures the grids, buttons
    ''' and labels that the designer code creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Inicijalizacija()
    End Sub

#Region "Inicijalizacija"
    ''' <summary>
    ''' The order matters. Styles come before the grids that use them, and columns before the data
    ''' is bound. _samoKorisnik is set before UcitajPodatke reads it. The mode is chosen last, so
    ''' the tab switch acts on grids that already hold data.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiStilKolone()
        PodesiGridStandard()
        PodesiGridCert()
        _samoKorisnik = _Shared.OsnovnaPodesavanja.SamoKorisnikEPD
        cmdKorisnik.Pushed = _samoKorisnik
        ProveriAgentaLogIn()
        UcitajPodatke()
        PodesiTipProsledjivanja()
    End Sub
    ''' <summary>
    ''' Builds the five shared styles. StilDatum shows dates as two-digit day, month, four-digit
    ''' year and a 24-hour time, separated by dots and a space. StilTekstOpis also wraps long text.
    ''' </summary>
    Private Sub PodesiStilKolone()
        StilDatum = New DataGridViewCellStyle
        StilTekstCentar = New DataGridViewCellStyle
        StilTekstDesno = New DataGridViewCellStyle
        StilTekstLevo = New DataGridViewCellStyle
        StilTekstOpis = New DataGridViewCellStyle

        StilDatum.Alignment = DataGridViewContentAlignment.MiddleCenter
        StilDatum.Format = "dd.MM.yyyy HH:mm"

        StilTekstCentar.Alignment = DataGridViewContentAlignment.MiddleCenter

        StilTekstDesno.Alignment = DataGridViewContentAlignment.MiddleRight

        StilTekstLevo.Alignment = DataGridViewContentAlignment.MiddleLeft
        StilTekstOpis.Alignment = DataGridViewContentAlignment.MiddleLeft
        StilTekstOpis.WrapMode = DataGridViewTriState.True
    End Sub
    ''' <summary>
    ''' Creates the ten mode-1 columns, bound by DataPropertyName to the vDokumentacija fields. The
    ''' four image columns get NullValue = Nothing, so a cell with no picture stays blank instead of
    ''' showing the grid's default missing-image placeholder. Their numeric values are swapped for
    ''' icons in dtgvEPDStandard_CellFormatting.
    ''' </summary>
    Private Sub PodesiGridStandard()
        ' With AutoGenerateColumns off, binding the DataView adds no columns beyond the ones
        ' created here.
        dtgvEPDStandard.AutoGenerateColumns = False
        colPoslat = New System.Windows.Forms.DataGridViewImageColumn
        colProsledjen = New System.Windows.Forms.DataGridViewImageColumn
        colListaGresaka = New System.Windows.Forms.DataGridViewImageColumn
        colStatus = New System.Windows.Forms.DataGridViewImageColumn
        colBrojDokumenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        colPozicija = New System.Windows.Forms.DataGridViewTextBoxColumn
        colOpis = New System.Windows.Forms.DataGridViewTextBoxColumn
        colDatum1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        colSifraPosla = New System.Windows.Forms.DataGridViewTextBoxColumn
        colKorisnik = New System.Windows.Forms.DataGridViewTextBoxColumn

        colPoslat.DataPropertyName = "Poslat"
        colPoslat.HeaderText = "Stat."
        colPoslat.Name = "colPoslat"
        colPoslat.ReadOnly = True
        colPoslat.Resizable = DataGridViewTriState.[False]
        colPoslat.ToolTipText = "Indikator koji pokazuje da li je postupak slanja za dokument završen."
        colPoslat.Width = 30
        colPoslat.Image = Nothing
        colPoslat.ImageLayout = DataGridViewImageCellLayout.Normal
        colPoslat.DefaultCellStyle.NullValue = Nothing
        colPoslat.SortMode = DataGridViewColumnSortMode.Automatic

        colStatus.DataPropertyName = "EPDStatus"
        colStatus.HeaderText = "Za"
        colStatus.Name = "colStatus"
        colStatus.ReadOnly = True
        colStatus.Resizable = DataGridViewTriState.[False]
        colStatus.ToolTipText = "Dokument se šalje za kontrolu/prosleđivanje."
        colStatus.Width = 30
        colStatus.Image = Nothing
        colStatus.ImageLayout = DataGridViewImageCellLayout.Normal
        colStatus.DefaultCellStyle.NullValue = Nothing
        colStatus.SortMode = DataGridViewColumnSortMode.Automatic

        colProsledjen.DataPropertyName = "Prosledjen"
        colProsledjen.HeaderText = "Prosl."
        colProsledjen.Name = "colProsledjen"
        colProsledjen.ReadOnly = True
        colProsledjen.Resizable = DataGridViewTriState.[False]
        colProsledjen.ToolTipText = "Indikator koji pokazuje da li je dokument prosleđen."
        colProsledjen.Width = 30
        colProsledjen.Image = Nothing
        colProsledjen.ImageLayout = DataGridViewImageCellLayout.Normal
        colProsledjen.DefaultCellStyle.NullValue = Nothing
        colProsledjen.SortMode = DataGridViewColumnSortMode.Automatic

        colListaGresaka.DataPropertyName = "ListaGresaka"
        colListaGresaka.HeaderText = "L.G."
        colListaGresaka.Name = "colListaGresaka"
        colListaGresaka.ReadOnly = True
        colListaGresaka.Resizable = DataGridViewTriState.[False]
        colListaGresaka.ToolTipText = "Indikator koji pokazuje da li je postoji lista grešaka."
        colListaGresaka.Width = 30
        colListaGresaka.Image = Nothing
        colListaGresaka.ImageLayout = DataGridViewImageCellLayout.Normal
        colListaGresaka.DefaultCellStyle.NullValue = Nothing
        colListaGresaka.SortMode = DataGridViewColumnSortMode.Automatic

        colBrojDokumenta.DataPropertyName = "Broj"
        colBrojDokumenta.HeaderText = "Broj"
        colBrojDokumenta.Name = "colBrojDokumenta"
        colBrojDokumenta.ReadOnly = True
        colBrojDokumenta.Resizable = DataGridViewTriState.[True]
        colBrojDokumenta.ToolTipText = "Broj dokumenta."
        colBrojDokumenta.Width = 40
        colBrojDokumenta.DefaultCellStyle = StilTekstCentar
        colBrojDokumenta.SortMode = DataGridViewColumnSortMode.Automatic

        colPozicija.DataPropertyName = "Pozicija"
        colPozicija.HeaderText = "Pozicija"
        colPozicija.Name = "colPozicija"
        colPozicija.ReadOnly = True
        colPozicija.Resizable = DataGridViewTriState.[True]
        colPozicija.ToolTipText = "Broj dokumenta."
        colPozicija.Width = 90
        colPozicija.DefaultCellStyle = StilTekstLevo
        colPozicija.SortMode = DataGridViewColumnSortMode.Automatic

        colOpis.DataPropertyName = "Opis"
        colOpis.HeaderText = "Opis"
        colOpis.Name = "colOpis"
        colOpis.ReadOnly = True
        colOpis.ToolTipText = "Špediterska pozicija dokumenta."
        colOpis.Width = 340
        colOpis.MinimumWidth = 140
        colOpis.DefaultCellStyle = StilTekstLevo
        ' Fill gives the description column whatever width the fixed-width columns leave over, but
        ' never less than 140 pixels.
        colOpis.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        colOpis.SortMode = DataGridViewColumnSortMode.Automatic

        colDatum1.DataPropertyName = "Datum"
        colDatum1.HeaderText = "Datum"
        colDatum1.Name = "colDatum"
        colDatum1.ReadOnly = True
        colDatum1.Resizable = DataGridViewTriState.[True]
        colDatum1.ToolTipText = "Datum dokumenta."
        colDatum1.Width = 110
        colDatum1.MinimumWidth = 110
        colDatum1.DefaultCellStyle = StilDatum
        colDatum1.SortMode = DataGridViewColumnSortMode.Automatic

        colSifraPosla.DataPropertyName = "Sifra"
        colSifraPosla.HeaderText = "Pos."
        colSifraPosla.Name = "colSifraPosla"
        colSifraPosla.ReadOnly = True
        colSifraPosla.Resizable = DataGridViewTriState.[True]
        colSifraPosla.ToolTipText = "Šifra vrste posla sa dokumenta."
        colSifraPosla.Width = 30
        colSifraPosla.MinimumWidth = 30
        colSifraPosla.DefaultCellStyle = StilTekstCentar
        colSifraPosla.SortMode = DataGridViewColumnSortMode.Automatic

        colKorisnik.DataPropertyName = "ImePrezime"
        colKorisnik.HeaderText = "Korisnik"
        colKorisnik.Name = "colKorisnik"
        colKorisnik.ReadOnly = True
        colKorisnik.Resizable = DataGridViewTriState.[True]
        colKorisnik.ToolTipText = "Ime i prezime korisnika koje je kreirao dokument."
        colKorisnik.Width = 70
        colKorisnik.MinimumWidth = 50
        colKorisnik.DefaultCellStyle = StilTekstLevo
        colKorisnik.SortMode = DataGridViewColumnSortMode.Automatic

        ' Clear first drops any columns the designer put there. The add order then gives indexes 0
        ' Poslat, 1 EPDStatus, 2 Prosledjen and 3 ListaGresaka, which VratiSlikuStandard relies
        ' on. Reordering these adds would put icons into the wrong columns.
        dtgvEPDStandard.Columns.Clear()
        Try

            dtgvEPDStandard.SuspendLayout()
            dtgvEPDStandard.Columns.Add(colPoslat)
            dtgvEPDStandard.Columns.Add(colStatus)
            dtgvEPDStandard.Columns.Add(colProsledjen)
            dtgvEPDStandard.Columns.Add(colListaGresaka)
            dtgvEPDStandard.Columns.Add(colBrojDokumenta)
            dtgvEPDStandard.Columns.Add(colPozicija)
            dtgvEPDStandard.Columns.Add(colOpis)
            dtgvEPDStandard.Columns.Add(colDatum1)
            dtgvEPDStandard.Columns.Add(colSifraPosla)
            dtgvEPDStandard.Columns.Add(colKorisnik)
            dtgvEPDStandard.ResumeLayout()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Mirror of PodesiGridStandard for dtgvEPDCert, with its own column objects and names. The
    ''' order of its image columns must match the indexes that VratiSlikuCert switches on.
    ''' </summary>
    Private Sub PodesiGridCert()
        dtgvEPDCert.AutoGenerateColumns = False
        colCertPoslat = New System.Windows.Forms.DataGridViewImageColumn
        colCertProsledjen = New System.Windows.Forms.DataGridViewImageColumn
        colCertListaGresaka = New System.Windows.Forms.DataGridViewImageColumn
        colCertStatus = New System.Windows.Forms.DataGridViewImageColumn
        colCertBrojDokumenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        colCertPozicija = New System.Windows.Forms.DataGridViewTextBoxColumn
        colCertOpis = New System.Windows.Forms.DataGridViewTextBoxColumn
        colCertDatum1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        colCertSifraPosla = New System.Windows.Forms.DataGridViewTextBoxColumn
        colCertKorisnik = New System.Windows.Forms.DataGridViewTextBoxColumn

        colCertPoslat.DataPropertyName = "Poslat"
        colCertPoslat.HeaderText = "Stat."
        colCertPoslat.Name = "colCertPoslat"
        colCertPoslat.ReadOnly = True
        colCertPoslat.Resizable = DataGridViewTriState.[False]
        colCertPoslat.ToolTipText = "Indikator koji pokazuje da li je postupak slanja za dokument završen."
        colCertPoslat.Width = 30
        colCertPoslat.Image = Nothing
        colCertPoslat.ImageLayout = DataGridViewImageCellLayout.Normal
        colCertPoslat.DefaultCellStyle.NullValue = Nothing
        colCertPoslat.SortMode = DataGridViewColumnSortMode.Automatic

        colCertStatus.DataPropertyName = "EPDStatus"
        colCertStatus.HeaderText = "Za"
        colCertStatus.Name = "colCertStatus"
        colCertStatus.ReadOnly = True
        colCertStatus.Resizable = DataGridViewTriState.[False]
        colCertStatus.ToolTipText = "Dokument se šalje za kontrolu/prosleđivanje."
        colCertStatus.Width = 30
        colCertStatus.Image = Nothing
        colCertStatus.ImageLayout = DataGridViewImageCellLayout.Normal
        colCertStatus.DefaultCellStyle.NullValue = Nothing
        colCertStatus.SortMode = DataGridViewColumnSortMode.Automatic

        colCertProsledjen.DataPropertyName = "Prosledjen"
        colCertProsledjen.HeaderText = "Prosl."
        colCertProsledjen.Name = "colCertProsledjen"
        colCertProsledjen.ReadOnly = True
        colCertProsledjen.Resizable = DataGridViewTriState.[False]
        colCertProsledjen.ToolTipText = "Indikator koji pokazuje da li je dokument prosleđen."
        colCertProsledjen.Width = 30
        colCertProsledjen.Image = Nothing
        colCertProsledjen.ImageLayout = DataGridViewImageCellLayout.Normal
        colCertProsledjen.DefaultCellStyle.NullValue = Nothing
        colCertProsledjen.SortMode = DataGridViewColumnSortMode.Automatic

        colCertListaGresaka.DataPropertyName = "ListaGresaka"
        colCertListaGresaka.HeaderText = "L.G."
        colCertListaGresaka.Name = "colCertListaGresaka"
        colCertListaGresaka.ReadOnly = True
        colCertListaGresaka.Resizable = DataGridViewTriState.[False]
        colCertListaGresaka.ToolTipText = "Indikator koji pokazuje da li je postoji lista grešaka."
        colCertListaGresaka.Width = 30
        colCertListaGresaka.Image = Nothing
        colCertListaGresaka.ImageLayout = DataGridViewImageCellLayout.Normal
        colCertListaGresaka.DefaultCellStyle.NullValue = Nothing
        colCertListaGresaka.SortMode = DataGridViewColumnSortMode.Automatic

        colCertBrojDokumenta.DataPropertyName = "Broj"
        colCertBrojDokumenta.HeaderText = "Broj"
        colCertBrojDokumenta.Name = "colCertBrojDokumenta"
        colCertBrojDokumenta.ReadOnly = True
        colCertBrojDokumenta.Resizable = DataGridViewTriState.[True]
        colCertBrojDokumenta.ToolTipText = "Broj dokumenta."
        colCertBrojDokumenta.Width = 40
        colCertBrojDokumenta.DefaultCellStyle = StilTekstCentar
        colCertBrojDokumenta.SortMode = DataGridViewColumnSortMode.Automatic

        colCertPozicija.DataPropertyName = "Pozicija"
        colCertPozicija.HeaderText = "Pozicija"
        colCertPozicija.Name = "colCertPozicija"
        colCertPozicija.ReadOnly = True
        colCertPozicija.Resizable = DataGridViewTriState.[True]
        colCertPozicija.ToolTipText = "Broj dokumenta."
        colCertPozicija.Width = 90
        colCertPozicija.DefaultCellStyle = StilTekstLevo
        colCertPozicija.SortMode = DataGridViewColumnSortMode.Automatic

        colCertOpis.DataPropertyName = "Opis"
        colCertOpis.HeaderText = "Opis"
        colCertOpis.Name = "colCertOpis"
        colCertOpis.ReadOnly = True
        colCertOpis.ToolTipText = "Špediterska pozicija dokumenta."
        colCertOpis.Width = 340
        colCertOpis.MinimumWidth = 140
        colCertOpis.DefaultCellStyle = StilTekstLevo
        colCertOpis.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        colCertOpis.SortMode = DataGridViewColumnSortMode.Automatic

        colCertDatum1.DataPropertyName = "Datum"
        colCertDatum1.HeaderText = "Datum"
        colCertDatum1.Name = "colCertDatum"
        colCertDatum1.ReadOnly = True
        colCertDatum1.Resizable = DataGridViewTriState.[True]
        colCertDatum1.ToolTipText = "Datum dokumenta."
        colCertDatum1.Width = 110
        colCertDatum1.MinimumWidth = 110
        colCertDatum1.DefaultCellStyle = StilDatum
        colCertDatum1.SortMode = DataGridViewColumnSortMode.Automatic

        colCertSifraPosla.DataPropertyName = "Sifra"
        colCertSifraPosla.HeaderText = "Pos."
        colCertSifraPosla.Name = "colCertSifraPosla"
        colCertSifraPosla.ReadOnly = True
        colCertSifraPosla.Resizable = DataGridViewTriState.[True]
        colCertSifraPosla.ToolTipText = "Šifra vrste posla sa dokumenta."
        colCertSifraPosla.Width = 30
        colCertSifraPosla.MinimumWidth = 30
        colCertSifraPosla.DefaultCellStyle = StilTekstCentar
        colCertSifraPosla.SortMode = DataGridViewColumnSortMode.Automatic

        colCertKorisnik.DataPropertyName = "ImePrezime"
        colCertKorisnik.HeaderText = "Korisnik"
        colCertKorisnik.Name = "colCertKorisnik"
        colCertKorisnik.ReadOnly = True
        colCertKorisnik.Resizable = DataGridViewTriState.[True]
        colCertKorisnik.ToolTipText = "Ime i prezime korisnika koje je kreirao dokument."
        colCertKorisnik.Width = 70
        colCertKorisnik.MinimumWidth = 50
        colCertKorisnik.DefaultCellStyle = StilTekstLevo
        colCertKorisnik.SortMode = DataGridViewColumnSortMode.Automatic

        ' Same add order as the standard grid, so indexes 0 to 3 hold the four status images here
        ' too.
        dtgvEPDCert.Columns.Clear()
        Try

            dtgvEPDCert.SuspendLayout()
            dtgvEPDCert.Columns.Add(colCertPoslat)
            dtgvEPDCert.Columns.Add(colCertStatus)
            dtgvEPDCert.Columns.Add(colCertProsledjen)
            dtgvEPDCert.Columns.Add(colCertListaGresaka)
            dtgvEPDCert.Columns.Add(colCertBrojDokumenta)
            dtgvEPDCert.Columns.Add(colCertPozicija)
            dtgvEPDCert.Columns.Add(colCertOpis)
            dtgvEPDCert.Columns.Add(colCertDatum1)
            dtgvEPDCert.Columns.Add(colCertSifraPosla)
            dtgvEPDCert.Columns.Add(colCertKorisnik)
            dtgvEPDCert.ResumeLayout()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps the stored EPDTip setting to a mode by adding one. For example, EPDTip 0 gives mode 1
    ''' and selects the first tab, and EPDTip 1 gives mode 2 and selects the second. Any other value
    ''' leaves the tab as it is, and _tipProsledjivanja keeps the unmatched number until a tab
    ''' change resets it.
    ''' </summary>
    Private Sub PodesiTipProsledjivanja()
        _tipProsledjivanja = _Shared.OsnovnaPodesavanja.EPDTip + 1
        If _tipProsledjivanja = 1 Then
            tabEPD.SelectedIndex = 0
        End If
        If _tipProsledjivanja = 2 Then
            tabEPD.SelectedIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Reloads both tables with a single clsEPDUser. korID is the logged-in user's ID when
    ''' _samoKorisnik is set, and an empty string otherwise. An exception in the first load skips
    ''' the second, so the cert grid keeps its previous data; the error is shown, not rethrown.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim objEPDUser As New clsEPDUser
        Try
            Dim korID As String = IIf(_samoKorisnik, _Shared.UlogovaniKorisnik.KorisnikID, "")
            UcitajDeklaracijeStandard(objEPDUser, korID)
            UcitajDeklaracijeCert(objEPDUser, korID)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The loader returns a new table, so the grid is rebound to that table's new DefaultView,
    ''' which starts unsorted.
    ''' </summary>
    Private Sub UcitajDeklaracijeStandard(ByVal objEPDUser As clsEPDUser, ByVal korID As String)
        _DokumentacijaStandard = objEPDUser.UcitajDeklaracijeZaEPDStandard(korID)

        dtgvEPDStandard.DataSource = _DokumentacijaStandard.DefaultView
    End Sub
    Private Sub UcitajDeklaracijeCert(ByVal objEPDUser As clsEPDUser, ByVal korID As String)
        _DokumentacijaCert = objEPDUser.UcitajDeklaracijeZaEPDCert(korID)

        dtgvEPDCert.DataSource = _DokumentacijaCert.DefaultView
    End Sub
    ''' <summary>
    ''' Shows the agent stored in the third |-separated field of the first line of LogIn.txt, the
    ''' slot where UlogujSe writes the agent number. Without the file the label is cleared. Read
    ''' errors are swallowed and leave the label as it was.
    ''' </summary>
    Private Sub ProveriAgentaLogIn()
        If Not System.IO.File.Exists("LogIn.txt") Then
            lblAgent.Text = ""
            Return
        End If
        Dim Line As String
        Dim agent As String = ""
        Dim objFajlaZaCitanje As StreamReader

        Try
            objFajlaZaCitanje = New StreamReader("LogIn.txt")
            Line = ""
            Line = objFajlaZaCitanje.ReadLine
            Dim podaci() As String = Line.Split("|")
            agent = podaci(2)
            lblAgent.Text = "Poslednji ulogovani agent: " & agent

        Catch ex As Exception

        Finally
            objFajlaZaCitanje.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Mode-2 counterpart of ProveriAgentaLogIn. It labels the form with the common name of the
    ''' certificate picked in IzaberiSertifikat, or leaves the label empty when none is picked.
    ''' </summary>
    Private Sub ProveriSertifikat()
        lblAgent.Text = ""
        If clsLogisticX509.SelectedCert Is Nothing Then Return

        lblAgent.Text = ParseCertSubject(clsLogisticX509.SelectedCert.Subject)

    End Sub
    ''' <summary>
    ''' Splits the subject on commas and returns the text after CN= from the first part that starts
    ''' with it once trimmed. For example, "O=Firma, CN=Test" gives "Test". Without such a part it
    ''' returns an empty string. A comma inside a quoted value is split as well.
    ''' </summary>
    Private Function ParseCertSubject(ByVal subject As String)
        Dim delovi() As String = subject.Split(",")
        For Each deo In delovi
            If deo.Trim.StartsWith("CN=") Then
                Return deo.Trim.Substring(3)
            End If
        Next
        Return ""
    End Function

#End Region

    ''' <summary>
    ''' Routes the send button by mode; only modes 1 and 2 reach clsEPD.
    ''' </summary>
    Private Sub PosaljiPodatke()
        Select Case _tipProsledjivanja
            Case 1
                PosaljiPodatkeStandard()
            Case 2
                PosaljiPodatkeCert()
            Case Else
                MessageBox.Show("Tip prosleđivanja nije podržan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub
    ''' <summary>
    ''' Clears the per-row result flags and locks the form, then needs LogIn.txt. If the file is
    ''' missing, UlogujSe runs first, and a cancelled or failed login unlocks the buttons and stops.
    ''' The first line is split on |, and fields 0 to 3 go into strToken, strUser, sPIB and sPfx509.
    ''' These are handed to clsEPD in the order its constructor takes them.
    ''' </summary>
    Private Sub PosaljiPodatkeStandard()
        ResetujStatuseStandard()
        PodesiStatusSlanje()

        Dim sPIB As String
        sPIB = ""

        Dim strUser As String
        strUser = ""
        Dim strToken As String
        strToken = ""
        Dim sPfx509 As String
        sPfx509 = ""

        Try
            Dim objLogin As StreamReader
            Dim Line As String
            If Not File.Exists("LogIn.txt") Then
                If Not UlogujSe() Then
                    PodesiStatusPrekidSlanja()
                    Exit Sub
                End If
            End If
            ' A line with fewer than four fields, or an empty file, fails in this block. The user
            ' gets the read-error message and the buttons are unlocked before returning.
            Try
                objLogin = New StreamReader("LogIn.txt")
                Line = ""
                Line = objLogin.ReadLine
                Dim podaci() As String = Line.Split("|")
                strToken = podaci(0)
                strUser = podaci(1)
                sPIB = podaci(2)
                sPfx509 = podaci(3)
            Catch exA As Exception
                MessageBox.Show("Greška pri čitanju LogIn.txt fajla!" & vbNewLine & exA.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                PodesiStatusPrekidSlanja()
                Exit Sub
            Finally
                objLogin.Close()
            End Try

            ' A new clsEPD is bound to the mode-1 table and the form's handlers move to it. The
            ' buttons are unlocked again only from the clsEPD event handlers or from the Catch
            ' below, not after this call returns.
            objEPD = New clsEPD(_DokumentacijaStandard, sPfx509, sPIB, strToken, strUser)
            objEPD.SaljiPodatkeStandard()
            ' With EPDLogOUT set, the session is logged off and LogIn.txt is deleted right after
            ' SaljiPodatkeStandard returns, so the next mode-1 send asks for a new login.
            If _Shared.OsnovnaPodesavanja.EPDLogOUT Then
                IzlogujSe()
            End If


        Catch exB As Exception
            ' Any failure while building or starting the send unlocks the buttons and hides
            ' lblInfo, so the form does not stay in sending state.
            MessageBox.Show(exB.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            PodesiStatusPrekidSlanja()
            lblInfo.Hide()
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Mode-2 send. No LogIn.txt is read. clsEPD receives the cert table, the logged-in user's
    ''' agent number and the company PIB from settings, plus two strings that stay empty here.
    ''' </summary>
    Private Sub PosaljiPodatkeCert()
        ResetujStatuseStandard()
        PodesiStatusSlanje()

        Dim sPIB As String
        sPIB = ""

        Dim sPfx509 As String
        sPfx509 = ""

        Try

            objEPD = New clsEPD(_DokumentacijaCert, sPfx509, _Shared.UlogovaniKorisnik.BrojAgenta, sPIB, _Shared.OsnovnaPodesavanja.PIBPreduzeca)
            objEPD.SaljiPodatkeCert()

        Catch exB As Exception
            MessageBox.Show(exB.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            PodesiStatusPrekidSlanja()
            lblInfo.Hide()
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Sets Poslat, Prosledjen and ListaGresaka to 0 on every loaded mode-1 row, so each send
    ''' starts with blank status icons. AcceptChanges then makes these values the rows' original
    ''' state, so they are not counted as pending changes in the table.
    ''' </summary>
    Private Sub ResetujStatuseStandard()

        For Each deklaracija In _DokumentacijaStandard
            deklaracija.Poslat = 0
            deklaracija.Prosledjen = 0
            deklaracija.ListaGresaka = 0
        Next
        _DokumentacijaStandard.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Locks the form for a send: every button except cmdStop is disabled, lblInfo is shown and
    ''' _PrenosUToku is set. The closing PodesiZaTipProsledjivanja call then sets cmdLogIn,
    ''' cmdLogOut, cmdLozinka and cmdCert again from the mode, overriding what these lines set for
    ''' them.
    ''' </summary>
    Private Sub PodesiStatusSlanje()
        cmdIzvestaj.Enabled = False
        cmdLicenca.Enabled = False
        cmdLogIn.Enabled = False
        cmdLogOut.Enabled = False
        cmdLozinka.Enabled = False
        cmdPosalji.Enabled = False
        cmdObrisi.Enabled = False
        cmdOtvori.Enabled = False
        cmdStop.Enabled = True
        cmdKorisnik.Enabled = False
        lblInfo.Show()
        _PrenosUToku = True
        PodesiZaTipProsledjivanja()

    End Sub
    ''' <summary>
    ''' Reverses PodesiStatusSlanje. It runs from the send error paths and from the end-of-send
    ''' event handlers. As above, the final call decides the login and certificate buttons by mode.
    ''' </summary>
    Private Sub PodesiStatusPrekidSlanja()
        cmdIzvestaj.Enabled = True
        cmdLicenca.Enabled = True
        cmdLogIn.Enabled = True
        cmdLogOut.Enabled = True
        cmdLozinka.Enabled = True
        cmdPosalji.Enabled = True
        cmdObrisi.Enabled = True
        cmdOtvori.Enabled = True
        cmdStop.Enabled = False
        lblInfo.Hide()
        _PrenosUToku = False
        PodesiZaTipProsledjivanja()

    End Sub
    ''' <summary>
    ''' Enables the login, logout and password buttons only in mode 1, and the certificate button
    ''' only in mode 2. It then refreshes lblAgent from the matching source, either LogIn.txt or the
    ''' selected certificate. Mode 99 leaves all four buttons and the label unchanged.
    ''' </summary>
    Private Sub PodesiZaTipProsledjivanja()
        Select Case _tipProsledjivanja
            Case 1
                cmdLogIn.Enabled = True
                cmdLogOut.Enabled = True
                cmdLozinka.Enabled = True
                cmdCert.Enabled = False
                ProveriAgentaLogIn()
            Case 2
                cmdLogIn.Enabled = False
                cmdLogOut.Enabled = False
                cmdLozinka.Enabled = False
                cmdCert.Enabled = True
                ProveriSertifikat()
        End Select
    End Sub
    ''' <summary>
    ''' Asks the running clsEPD to stop. Before any send, objEPD is Nothing and this does nothing.
    ''' The buttons are not unlocked here.
    ''' </summary>
    Private Sub ZaustaviPrenos()
        Try
            If Not objEPD Is Nothing Then
                objEPD.ZaustaviPrenos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Shows frmEPDLogIn with the company PIB filled in, and returns False if it is cancelled. The
    ''' typed user name is exchanged for a licence number through GetSCAPGMLicence, and that number,
    ''' not the name, is passed as the user to the web-service login. On success, LogIn.txt is
    ''' rewritten as token|PIB|agent|user, the layout that ProveriAgentaLogIn and IzlogujSe read.
    ''' Every failure shows a message and returns False rather than throwing.
    ''' </summary>
    Private Function UlogujSe() As Boolean
        Dim sLicencniBroj As String = ""
        Dim sPIB As String = ""
        Dim sUser As String = ""
        Dim sPwd As String = ""
        Dim sAgent As String = ""
        'Otvaranje login prozora
        Dim objLogIN As New frmEPDLogIn
        Dim LogIn As String = ""
        objLogIN.txtPIB.Text = _Shared.OsnovnaPodesavanja.PIBPreduzeca
        If objLogIN.ShowDialog(Me) = DialogResult.OK Then
            sAgent = objLogIN.txtBrojAgenta.Text.Trim
            sPIB = objLogIN.txtPIB.Text.Trim
            sUser = objLogIN.txtKorisnickoIme.Text.Trim
            sPwd = objLogIN.txtLozinka.Text.Trim
        Else
            Return False
        End If
        Try
            Dim scab As New JALVOLIABox
            Try
                'Pronadji licencu za korisnika
                sLicencniBroj = DRADENOR.JALVOLIABox.GetSCAPGMLicence(_Shared.PIBProizvodjaca, sUser)
            Catch ex As Exception
                ' Rewrapping keeps only the message; the outer Catch shows it and returns False.
                Throw New Exception(ex.Message)
            Finally
                scab = Nothing
            End Try
            ' These two return values of the licence lookup are not licence numbers. Each one
            ' stops the login with its own warning before the web service is contacted.
            If sLicencniBroj = "000002" Then
                Dim sMessage As String = "Program nije registrovan za upotrebu u sistemu EPD!" & vbNewLine
                sMessage &= "Ne postoji zahtevani fajl!" & vbNewLine & "Proverite da li ste ispravno uneli licencni broj."

                MessageBox.Show(sMessage, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If sLicencniBroj = "000003" Then
                Dim sMessage As String = "Program nije registrovan za upotrebu u sistemu EPD!" & vbNewLine
                sMessage &= "Fajl nije čitljiv ili ne postoji zahtevani folder!" & "Proverite da li ste ispravno uneli licencni broj."
                sMessage &= vbCrLf & Application.ExecutablePath

                MessageBox.Show(sMessage, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' IzvrsiLogovanje returns the text of the reply's Token element.
            ' _Shared.VratiOdgovorLogIn must turn that text into exactly "OK" for the login to
            ' count; any other result is shown as the reason.
            LogIn = IzvrsiLogovanje(sLicencniBroj, sPwd, sPIB)

            Dim msg As String = _Shared.VratiOdgovorLogIn(LogIn)
            If msg <> "OK" Then
                MessageBox.Show(msg, "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Dim objLoginPisac As StreamWriter

            ' If the file cannot be written, the server session just opened is logged off before
            ' rethrowing, so no session stays open whose token the form has not stored.
            Try
                objLoginPisac = File.CreateText("LogIn.txt")
                ' No line ending is written, so the whole record is the first line that later
                ' readers split on |.
                objLoginPisac.Write(LogIn & "|" & sPIB & "|" & sAgent & "|" & sUser)
                MessageBox.Show("Uspešno logovanje!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
                lblAgent.Text = "Poslednji ulogovani agent: " & sAgent
            Catch ex As Exception
                IzvrsiLogOut(sLicencniBroj, LogIn)
                Throw New Exception("Greška prilikom snimanja podataka za logovanje!" & vbNewLine & ex.Message)
            Finally
                If objLoginPisac IsNot Nothing Then
                    objLoginPisac.Close()
                End If
            End Try
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Calls Login on ElSubWS at the configured EPDAdresa and returns the text of
    ''' //CusResMessage/Body/Response/Token from the reply. A SoapException is not an error by
    ''' itself: its Detail XML is parsed the same way, so a refusal from the service still yields an
    ''' answer for VratiOdgovorLogIn to judge. An empty Detail, network errors and other failures
    ''' are rethrown with a connection hint.
    ''' </summary>
    Private Function IzvrsiLogovanje(ByVal sUsername As String, ByVal sPassword As String, ByVal sPIB As String) As String
        Dim strLogInResult As String
        Dim samlDoc As XmlDocument
        Dim samlResponse As String
        Dim objWebService As ElSubWS
        Try
            objWebService = New ElSubWS(_Shared.OsnovnaPodesavanja.EPDAdresa)
        Catch ex As Exception
            Dim sPoruka As String = "Problem sa logovanjem na WEB servis!" & vbNewLine & ex.Message
            sPoruka &= vbNewLine & "Proverite konekciju sa carinom!"
            Throw New Exception(sPoruka)
        End Try
        Try
            strLogInResult = objWebService.Login(sUsername, sPassword, sPIB)
        Catch exS As SoapException
            strLogInResult = exS.Detail.InnerXml
            If strLogInResult.Trim = "" Then
                Throw New Exception("Problem sa logovanjem na WEB servis!" & vbNewLine & exS.Message)
            End If
        Catch exW As WebException
            Throw New Exception("Problem sa logovanjem na WEB servis!" & vbNewLine & _
            "Proverite da li ste otvorili konekciju prema Upravi Carina." & vbNewLine & exW.Message)

        Catch ex As Exception
            Throw New Exception("Problem sa logovanjem na WEB servis!" & vbNewLine & ex.Message)

        End Try
        samlDoc = New XmlDocument
        samlDoc.LoadXml(strLogInResult)
        ' A reply without this node makes InnerText throw, and UlogujSe turns that into an error
        ' message.
        samlResponse = samlDoc.SelectSingleNode("//CusResMessage/Body/Response/Token").InnerText()
        Return samlResponse
    End Function
    ''' <summary>
    ''' Logs off using the first line of LogIn.txt, with field 0 as the token and field 3 as the
    ''' user name. It then deletes the file, so the next mode-1 send must log in again. A failed
    ''' log-off throws before the delete and leaves the file in place; every error ends in a message
    ''' box.
    ''' </summary>
    Private Sub IzlogujSe()
        Dim strEPDUserName As String = ""
        Dim strLogIN As String = ""
        Dim objLogin As StreamReader
        Try
            If Not File.Exists("LogIn.txt") Then
                MessageBox.Show("Ne postoji LogIn.txt fajl!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            'Proveri da li postoji aktivna sesija i ulogovani korisnik
            Dim Line As String
            Try
                objLogin = New StreamReader("LogIn.txt")
                Line = ""
                Line = objLogin.ReadLine
                Dim podaci() As String = Line.Split("|")
                strLogIN = podaci(0)
                strEPDUserName = podaci(3)
            Catch exA As Exception
                MessageBox.Show("Greška pri čitanju LogIn.txt fajla!" & vbNewLine & exA.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                objLogin.Close()
            End Try

            IzvrsiLogOut(strEPDUserName, strLogIN)
            File.Delete("LogIn.txt")
            MessageBox.Show("Uspešno ste se izlogovali!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Calls Logoff. Success is simply the absence of an exception; the return value carries
    ''' nothing. For a SOAP fault, the Detail XML is parsed and its Token text becomes the error
    ''' message, so the caller sees the service's own reason.
    ''' </summary>
    Private Function IzvrsiLogOut(ByVal sUsername As String, ByVal strToken As String)
        Dim objWebService As New ElSubWS(_Shared.OsnovnaPodesavanja.EPDAdresa)
        Dim samlDoc As XmlDocument
        Dim samlDocSoap As String = ""
        Try
            objWebService.Logoff(sUsername, strToken)
        Catch exS As SoapException
            samlDocSoap = exS.Detail.InnerXml
            samlDoc = New XmlDocument
            samlDoc.LoadXml(samlDocSoap)
            strToken = samlDoc.SelectSingleNode("//CusResMessage/Body/Response/Token").InnerText()
            Throw New Exception("Greška prilikom izlogovanja!" & vbNewLine & strToken)
        Catch ex As Exception
            Throw New Exception("Greška prilikom izlogovanja!" & vbNewLine & ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' The same licence lookup as in UlogujSe replaces the typed user name before ChangePassword is
    ''' called. The reply is judged by VratiOdgovorLogIn, just like a login. Cancelling the dialog
    ''' does nothing, and LogIn.txt is neither read nor changed.
    ''' </summary>
    Private Sub PromeniLozinku()
        Dim objFrmLozinka As New frmEPDLozinka
        Dim ODgovor As String
        Dim sUserName As String = ""
        Dim sOldAuth As String = ""
        Dim sNewAuth As String = ""
        Dim sToken As String = ""
        Dim sPIB As String = ""
        Try
            objFrmLozinka.txtPIB.Text = _Shared.OsnovnaPodesavanja.PIBPreduzeca
            If objFrmLozinka.ShowDialog = DialogResult.OK Then
                sPIB = objFrmLozinka.txtPIB.Text.Trim
                sUserName = objFrmLozinka.txtKorisnickoIme.Text.Trim
                sOldAuth = objFrmLozinka.txtStaraLozinka.Text.Trim
                sNewAuth = objFrmLozinka.txtNovaLozinka.Text.Trim
                Dim scab As New JALVOLIABox
                ' Pronadji licencu za korisnika
                sUserName = DRADENOR.JALVOLIABox.GetSCAPGMLicence(_Shared.PIBProizvodjaca, sUserName)
                scab = Nothing
                If sUserName = "000002" Then
                    Dim sMessage As String = "Program nije registrovan za upotrebu u sistemu EPD!" & vbNewLine
                    sMessage &= "Ne postoji zahtevani fajl!" & vbNewLine & "Proverite da li ste ispravno uneli licencni broj."

                    MessageBox.Show(sMessage, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                If sUserName = "000003" Then
                    Dim sMessage As String = "Program nije registrovan za upotrebu u sistemu EPD!" & vbNewLine
                    sMessage &= "Fajl nije čitljiv ili ne postoji zahtevani folder!" & "Proverite da li ste ispravno uneli licencni broj."
                    MessageBox.Show(sMessage, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ODgovor = IzvrsiPromenuLozinke(sUserName, sOldAuth, sNewAuth, sPIB)
                sToken = _Shared.VratiOdgovorLogIn(ODgovor)
                If sToken <> "OK" Then
                    MessageBox.Show(sToken, "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                MessageBox.Show("Lozinka promenjena", "Promena lozinke", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' As in IzvrsiLogovanje, a SoapException's Detail XML is treated as the reply. Other failures
    ''' are rethrown with only their message, and a reply without the Token node throws as well.
    ''' </summary>
    Private Function IzvrsiPromenuLozinke(ByVal sUsername As String, ByVal oldPwd As String, ByVal newPwd As String, ByVal sPIB As String) As String
        Dim strResultLozinka As String
        Dim samlDoc As XmlDocument
        Dim samlResponse As String
        Try
            Dim objWebService As New ElSubWS(_Shared.OsnovnaPodesavanja.EPDAdresa)
            strResultLozinka = objWebService.ChangePassword(sUsername, oldPwd, newPwd, sPIB)
        Catch exS As SoapException
            strResultLozinka = exS.Detail.InnerXml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        samlDoc = New XmlDocument
        samlDoc.LoadXml(strResultLozinka)
        samlResponse = samlDoc.SelectSingleNode("//CusResMessage/Body/Response/Token").InnerText()
        Return samlResponse
    End Function
    ''' <summary>
    ''' If selecting or assigning the certificate throws, the error is shown and ProveriSertifikat
    ''' is not called, so the label keeps showing the previous choice.
    ''' </summary>
    Private Sub IzaberiSertifikat()
        Try
            ' The choice is stored on clsLogisticX509, where ProveriSertifikat reads it back for
            ' the label, and handed to XAdESSigner, which signs the certificate send with it.
            clsLogisticX509.SelectedCert = clsLogisticX509.SelectCertificate()
            XAdESSigner.Current.Certificate = clsLogisticX509.SelectedCert
            ProveriSertifikat()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A report is refused silently while a send runs. Otherwise the mode picks which table the
    ''' report comes from.
    ''' </summary>
    Private Sub PrikaziIzvestaj()
        If _PrenosUToku Then Exit Sub
        Select Case _tipProsledjivanja
            Case 1
                PrikaziIzvestajStandard()
            Case 2
                PrikaziIzvestajCert()
            Case Else
                MessageBox.Show("Tip prosleđivanja nije podržan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub
    ''' <summary>
    ''' Needs exactly one selected row, whose grid index picks the DefaultView row. A row without
    ''' XMLOdgovor has no stored reply and gets a notice. Otherwise both the sent document and the
    ''' reply are parsed and shown in frmEPDIzvestaj. Malformed XML, or a null XMLDokument, ends in
    ''' the error message.
    ''' </summary>
    Private Sub PrikaziIzvestajStandard()
        If Not dtgvEPDStandard.SelectedRows.Count = 1 Then
            MessageBox.Show("Morate označiti tačno jedan dokument za koji pregledate izveštaj!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim objFrmIzvestaj As New frmEPDIzvestaj
        Dim xmlDocOdgovor As New XmlDocument
        Dim xmlDocDokument As New XmlDocument
        Try
            Dim red As DSDokumentacija.vDokumentacijaRow = CType(_DokumentacijaStandard.DefaultView.Item(dtgvEPDStandard.SelectedRows(0).Index).Row, DSDokumentacija.vDokumentacijaRow)
            If red.IsXMLOdgovorNull Then
                MessageBox.Show("Dokument nije poslat!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            xmlDocOdgovor.LoadXml(red.XMLOdgovor)
            xmlDocDokument.LoadXml(red.XMLDokument)
            objFrmIzvestaj.BrojDeklaracije = red.BrojDokumenta
            objFrmIzvestaj.XMLDokument = xmlDocDokument
            objFrmIzvestaj.XMLOdgovor = xmlDocOdgovor
            objFrmIzvestaj.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Same as PrikaziIzvestajStandard, over dtgvEPDCert and _DokumentacijaCert.
    ''' </summary>
    Private Sub PrikaziIzvestajCert()
        If Not dtgvEPDCert.SelectedRows.Count = 1 Then
            MessageBox.Show("Morate označiti tačno jedan dokument za koji pregledate izveštaj!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim objFrmIzvestaj As New frmEPDIzvestaj
        Dim xmlDocOdgovor As New XmlDocument
        Dim xmlDocDokument As New XmlDocument
        Try
            Dim red As DSDokumentacija.vDokumentacijaRow = CType(_DokumentacijaCert.DefaultView.Item(dtgvEPDCert.SelectedRows(0).Index).Row, DSDokumentacija.vDokumentacijaRow)
            If red.IsXMLOdgovorNull Then
                MessageBox.Show("Dokument nije poslat!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            xmlDocOdgovor.LoadXml(red.XMLOdgovor)
            xmlDocDokument.LoadXml(red.XMLDokument)
            objFrmIzvestaj.BrojDeklaracije = red.BrojDokumenta
            objFrmIzvestaj.XMLDokument = xmlDocDokument
            objFrmIzvestaj.XMLOdgovor = xmlDocOdgovor
            objFrmIzvestaj.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub objSlanjeThread_DokumentPoslat(ByVal sender As Object, ByVal e As SlanjePodatakaEventArgs) Handles objEPD.DokumentPoslat

    End Sub
    Private Sub ObrisiStavkuIzListe()
    End Sub


    ''' <summary>
    ''' clsEPD may raise this from another thread. Invoke reruns the handler on the UI thread with
    ''' the same arguments, and the off-thread call exits. On the UI thread it unlocks the form,
    ''' shows e.Opis and offers to save e.Info to a text file whose default name is LogEPD plus
    ''' today's date as dd.MM.yyyy.
    ''' </summary>
    Private Sub objSlanjeThread_GreskaUPrenosu(ByVal sender As Object, ByVal e As PrenosGreskaEventArgs) Handles objEPD.GreskaUPrenosu
        If Me.InvokeRequired Then Me.Invoke(New clsEPD.mojGreskaUPrenosu(AddressOf objSlanjeThread_GreskaUPrenosu), sender, e) : Exit Sub
        PodesiStatusPrekidSlanja()
        Dim objStreamW As StreamWriter
        If MessageBox.Show(e.Opis & vbNewLine & "Da li želite da snimite informacije o grešci?", "Greška u prenosu podataka", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Dim objSaveFileDialog As New SaveFileDialog
                With objSaveFileDialog
                    .AddExtension = True
                    .CheckFileExists = False
                    .CheckPathExists = True
                    .DefaultExt = "txt"
                    .DereferenceLinks = True
                    .Filter = "CSV fajlovi (*.txt)|*.txt|All files|*.*"
                    .ShowHelp = True
                    .Title = "Snimanje:"
                    .ValidateNames = True
                    .FileName = "LogEPD" & DateTime.Now.ToString("dd.MM.yyyy") & ".txt"
                    .RestoreDirectory = True
                    If .ShowDialog = DialogResult.OK Then
                        objStreamW = New StreamWriter(.FileName)
                        objStreamW.Write(e.Info)
                        objStreamW.Close()
                    End If
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not objStreamW Is Nothing Then
                    objStreamW.Close()
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Marshals to the UI thread before touching controls, as GreskaUPrenosu does, then unlocks the
    ''' form.
    ''' </summary>
    Private Sub objSlanjeThread_PrenosObavljen(ByVal sender As Object, ByVal e As System.EventArgs) Handles objEPD.PrenosObavljen
        If Me.InvokeRequired Then Me.Invoke(New clsEPD.mojPrenosObavljen(AddressOf objSlanjeThread_PrenosObavljen), sender, e) : Exit Sub
        PodesiStatusPrekidSlanja()
    End Sub
    ''' <summary>
    ''' Unlocks the form and tells the user that the send was stopped, with the form as the message
    ''' box owner.
    ''' </summary>
    Private Sub objSlanjeThread_PrenosZaustavljen(ByVal sender As Object, ByVal e As System.EventArgs) Handles objEPD.PrenosZaustavljen
        PodesiStatusPrekidSlanja()
        MessageBox.Show(Me, "Slanje podataka obustavljeno od strane korisnika!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub


#Region "UI"

    ''' <summary>
    ''' Both grids share this handler. The current mode, not the grid that was clicked, decides
    ''' which table the report comes from.
    ''' </summary>
    Private Sub dtgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvEPDStandard.CellDoubleClick, dtgvEPDCert.CellDoubleClick
        PrikaziIzvestaj()
    End Sub
    Private Sub cmdDialUp_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cmdObrisi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdObrisi.Click
        ObrisiStavkuIzListe()
    End Sub
    ''' <summary>
    ''' Routes the context-menu control action to the Standard or Cert variant by mode.
    ''' </summary>
    Private Sub ObeleziZaKontrolu()
        Select Case _tipProsledjivanja
            Case 1
                ObeleziZaKontroluStandard()
            Case 2
                ObeleziZaKontroluCert()
            Case Else
                MessageBox.Show("Tip prosleđivanja nije podržan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub
    ''' <summary>
    ''' For each selected row, writes status 1 to the store through ObeleziZaEPD, using the document
    ''' number and type. It then copies the status into the loaded row, so the Za column shows the
    ''' control icon without a reload. A failure partway through leaves the earlier rows marked and
    ''' the rest untouched.
    ''' </summary>
    Private Sub ObeleziZaKontroluStandard()
        If dtgvEPDStandard.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti dokumenta koja želite da kontrolišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim objJCIUser As New clsEPDUser
        Try
            Dim sIzabraniBroj As String = ""
            Dim nVrstaDokumenta As Integer
            For Each row As DataGridViewRow In dtgvEPDStandard.SelectedRows
                nVrstaDokumenta = _DokumentacijaStandard.DefaultView.Item(row.Index)("VrstaDokumentaID")
                sIzabraniBroj = _DokumentacijaStandard.DefaultView.Item(row.Index)("BrojDokumenta")
                objJCIUser.ObeleziZaEPD(sIzabraniBroj, nVrstaDokumenta, 1)
                _DokumentacijaStandard.DefaultView.Item(row.Index).Row("EPDStatus") = 1
            Next
            ' Refresh repaints the grid, which runs CellFormatting again for the changed cells.
            dtgvEPDStandard.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Mode 2 writes 11 instead of 1. VratiSlikuCert has icons only for 11 and 12 in the Za column,
    ''' so the two modes' codes stay apart.
    ''' </summary>
    Private Sub ObeleziZaKontroluCert()
        If dtgvEPDCert.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti dokumenta koja želite da kontrolišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim objJCIUser As New clsEPDUser
        Try
            Dim sIzabraniBroj As String = ""
            Dim nVrstaDokumenta As Integer
            For Each row As DataGridViewRow In dtgvEPDCert.SelectedRows
                nVrstaDokumenta = _DokumentacijaCert.DefaultView.Item(row.Index)("VrstaDokumentaID")
                sIzabraniBroj = _DokumentacijaCert.DefaultView.Item(row.Index)("BrojDokumenta")
                objJCIUser.ObeleziZaEPD(sIzabraniBroj, nVrstaDokumenta, 11)
                _DokumentacijaCert.DefaultView.Item(row.Index).Row("EPDStatus") = 11
            Next
            dtgvEPDCert.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Routes the forwarding action by mode, like ObeleziZaKontrolu.
    ''' </summary>
    Private Sub ObeleziZaProsledjivanje()
        Select Case _tipProsledjivanja
            Case 1
                ObeleziZaProsledjivanjeStandard()
            Case 2
                ObeleziZaProsledjivanjeCert()
            Case Else
                MessageBox.Show("Tip prosleđivanja nije podržan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub
    ''' <summary>
    ''' Same as ObeleziZaKontroluStandard but with status 2, which VratiSlikuStandard shows as the
    ''' forwarding icon.
    ''' </summary>
    Private Sub ObeleziZaProsledjivanjeStandard()
        If dtgvEPDStandard.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti dokumenta koja želite da prosledite!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim objJCIUser As New clsEPDUser
        Try
            Dim sIzabraniBroj As String = ""
            Dim nVrstaDokumenta As Integer
            For Each row As DataGridViewRow In dtgvEPDStandard.SelectedRows
                nVrstaDokumenta = _DokumentacijaStandard.DefaultView.Item(row.Index)("VrstaDokumentaID")
                sIzabraniBroj = _DokumentacijaStandard.DefaultView.Item(row.Index)("BrojDokumenta")
                objJCIUser.ObeleziZaEPD(sIzabraniBroj, nVrstaDokumenta, 2)
                _DokumentacijaStandard.DefaultView.Item(row.Index).Row("EPDStatus") = 2
            Next
            dtgvEPDStandard.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Status 12 is the mode-2 forwarding code that VratiSlikuCert recognises.
    ''' </summary>
    Private Sub ObeleziZaProsledjivanjeCert()
        If dtgvEPDCert.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti dokumenta koja želite da prosledite!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim objJCIUser As New clsEPDUser
        Try
            Dim sIzabraniBroj As String = ""
            Dim nVrstaDokumenta As Integer
            For Each row As DataGridViewRow In dtgvEPDCert.SelectedRows
                nVrstaDokumenta = _DokumentacijaCert.DefaultView.Item(row.Index)("VrstaDokumentaID")
                sIzabraniBroj = _DokumentacijaCert.DefaultView.Item(row.Index)("BrojDokumenta")
                objJCIUser.ObeleziZaEPD(sIzabraniBroj, nVrstaDokumenta, 12)
                _DokumentacijaCert.DefaultView.Item(row.Index).Row("EPDStatus") = 12
            Next
            dtgvEPDCert.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Routes the reset action by mode.
    ''' </summary>
    Private Sub ResetujEPD()
        Select Case _tipProsledjivanja
            Case 1
                ResetujEPDStandard()
            Case 2
                ResetujEPDCert()
            Case Else
                MessageBox.Show("Tip prosleđivanja nije podržan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub
    ''' <summary>
    ''' Writes status 0 for each selected document through ObeleziZaEPD, then deletes its row from
    ''' the loaded table so it leaves the grid. Delete only marks the in-memory DataRow as deleted,
    ''' which the DefaultView hides; this form changes the store only through ObeleziZaEPD.
    ''' </summary>
    Private Sub ResetujEPDStandard()
        If dtgvEPDStandard.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti dokumenta za koja želite da resetujete status EPD!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim objJCIUser As New clsEPDUser

        Try
            Dim sIzabraniBroj As String = ""
            Dim nVrstaDokumenta As Integer
            For Each row As DataGridViewRow In dtgvEPDStandard.SelectedRows
                nVrstaDokumenta = _DokumentacijaStandard.DefaultView.Item(row.Index)("VrstaDokumentaID")
                sIzabraniBroj = _DokumentacijaStandard.DefaultView.Item(row.Index)("BrojDokumenta")

                objJCIUser.ObeleziZaEPD(sIzabraniBroj, nVrstaDokumenta, 0)
                _DokumentacijaStandard.DefaultView.Item(row.Index).Delete()
            Next
            dtgvEPDStandard.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Mode-2 twin of ResetujEPDStandard; the reset code is 0 in both modes.
    ''' </summary>
    Private Sub ResetujEPDCert()
        If dtgvEPDCert.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti dokumenta za koja želite da resetujete status EPD!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim objJCIUser As New clsEPDUser

        Try
            Dim sIzabraniBroj As String = ""
            Dim nVrstaDokumenta As Integer
            For Each row As DataGridViewRow In dtgvEPDCert.SelectedRows
                nVrstaDokumenta = _DokumentacijaCert.DefaultView.Item(row.Index)("VrstaDokumentaID")
                sIzabraniBroj = _DokumentacijaCert.DefaultView.Item(row.Index)("BrojDokumenta")

                objJCIUser.ObeleziZaEPD(sIzabraniBroj, nVrstaDokumenta, 0)
                _DokumentacijaCert.DefaultView.Item(row.Index).Delete()
            Next
            dtgvEPDCert.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Routes the open action by mode.
    ''' </summary>
    Private Sub OtvoriDokument()
        Select Case _tipProsledjivanja
            Case 1
                OtvoriDokumentStandard()
            Case 2
                OtvoriDokumentCert()
            Case Else
                MessageBox.Show("Tip prosleđivanja nije podržan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub
    ''' <summary>
    ''' Opens the single selected document in the editor chosen by VrstaDokumentaID: 1 opens frmJCI
    ''' and 2 opens frmSazetaDeklaracija; any other type does nothing. When SamoKorisnikPregled is
    ''' on and the user is not an Administrator, the row's KorisnikID must equal the logged-in
    ''' user's ID.
    ''' </summary>
    Private Sub OtvoriDokumentStandard()
        Dim nVrstaDokumenta As Integer
        Dim sBrojDokumenta As String = ""
        Dim nIndex As Integer = -1
        If dtgvEPDStandard.SelectedRows.Count <> 1 Then
            MessageBox.Show("Morate označiti tačno jedan dokument koji želite da otvorite!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        nIndex = dtgvEPDStandard.SelectedRows(0).Index
        nVrstaDokumenta = _DokumentacijaStandard.DefaultView.Item(nIndex)("VrstaDokumentaID")
        sBrojDokumenta = _DokumentacijaStandard.DefaultView.Item(nIndex)("BrojDokumenta")

        ' And, not AndAlso, so both sides are evaluated; the ownership check applies only when
        ' both are true.
        If _Shared.OsnovnaPodesavanja.SamoKorisnikPregled And _Shared.UlogovaniKorisnik.Uloga <> UlogeKorisnika.Administrator Then
            'Zabranjen  pregled dokumentacije ostalih korisnika
            If _DokumentacijaStandard.DefaultView.Item(nIndex)("KorisnikID") <> _Shared.UlogovaniKorisnik.KorisnikID Then
                MessageBox.Show("Nemate pravo da otvorite dokument!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        Select Case nVrstaDokumenta

            Case 1
                OtvoriJCI(sBrojDokumenta)

            Case 2
                OtvoriSazetuDeklaraciju(sBrojDokumenta)

        End Select
    End Sub
    ''' <summary>
    ''' Mode-2 twin of OtvoriDokumentStandard, with the same access rule and type mapping.
    ''' </summary>
    Private Sub OtvoriDokumentCert()
        Dim nVrstaDokumenta As Integer
        Dim sBrojDokumenta As String = ""
        Dim nIndex As Integer = -1
        If dtgvEPDCert.SelectedRows.Count <> 1 Then
            MessageBox.Show("Morate označiti tačno jedan dokument koji želite da otvorite!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        nIndex = dtgvEPDCert.SelectedRows(0).Index
        nVrstaDokumenta = _DokumentacijaCert.DefaultView.Item(nIndex)("VrstaDokumentaID")
        sBrojDokumenta = _DokumentacijaCert.DefaultView.Item(nIndex)("BrojDokumenta")

        If _Shared.OsnovnaPodesavanja.SamoKorisnikPregled And _Shared.UlogovaniKorisnik.Uloga <> UlogeKorisnika.Administrator Then
            'Zabranjen  pregled dokumentacije ostalih korisnika
            If _DokumentacijaCert.DefaultView.Item(nIndex)("KorisnikID") <> _Shared.UlogovaniKorisnik.KorisnikID Then
                MessageBox.Show("Nemate pravo da otvorite dokument!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        Select Case nVrstaDokumenta

            Case 1
                OtvoriJCI(sBrojDokumenta)

            Case 2
                OtvoriSazetuDeklaraciju(sBrojDokumenta)

        End Select
    End Sub
    ''' <summary>
    ''' Loads the declaration by number into frmJCI, stamps the current user's ID on it and shows it
    ''' modally. On a load error the unused form is closed and the message shown. The wait cursor is
    ''' restored in every case.
    ''' </summary>
    Private Sub OtvoriJCI(BrojDokumenta As String)
        Me.Cursor = Cursors.WaitCursor
        Dim objJCI As New frmJCI
        Dim objJCIUser As New clsJCIUser
        Try
            objJCI.JCI = objJCIUser.OtvoriDeklraciju(BrojDokumenta)
            With objJCI.JCI
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            End With
            ' The form is made 30 pixels shorter than the primary screen; on a 1080-pixel-high
            ' screen, for example, it is 1050 high.
            objJCI.Height = Screen.PrimaryScreen.Bounds.Height - 30
            objJCI.StartPosition = FormStartPosition.CenterScreen
            objJCI.Top = 1
            objJCI.ShowDialog()
        Catch ex As Exception
            objJCI.Close()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            objJCIUser = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as OtvoriJCI, using frmSazetaDeklaracija and clsSazetaUser.
    ''' </summary>
    Private Sub OtvoriSazetuDeklaraciju(BrojDokumenta As String)
        Me.Cursor = Cursors.WaitCursor
        Dim objSazeta As New frmSazetaDeklaracija
        Dim objSazetaUser As New clsSazetaUser
        Try
            objSazeta.SazetaDeklaracija = objSazetaUser.UcitajSazetuDeklaraciju(BrojDokumenta)
            With objSazeta.SazetaDeklaracija
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            End With
            objSazeta.Height = Screen.PrimaryScreen.Bounds.Height - 30
            objSazeta.StartPosition = FormStartPosition.CenterScreen
            objSazeta.Top = 1
            objSazeta.ShowDialog()
        Catch ex As Exception
            objSazeta.Close()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            objSazetaUser = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Only image columns are converted. Their bound number is replaced by the icon from
    ''' VratiSlikuStandard, so the table keeps numbers while the grid shows pictures.
    ''' </summary>
    Private Sub dtgvEPDStandard_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dtgvEPDStandard.CellFormatting
        If dtgvEPDStandard.Columns(e.ColumnIndex).GetType IsNot GetType(DataGridViewImageColumn) Then
            Exit Sub
        Else
            e.Value = VratiSlikuStandard(e.ColumnIndex, e.Value)
        End If
    End Sub
    ''' <summary>
    ''' Converts the mode-2 grid's image cells through VratiSlikuCert, with the same column layout.
    ''' </summary>
    Private Sub dtgvEPDCert_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dtgvEPDCert.CellFormatting
        If dtgvEPDStandard.Columns(e.ColumnIndex).GetType IsNot GetType(DataGridViewImageColumn) Then
            Exit Sub
        Else
            e.Value = VratiSlikuCert(e.ColumnIndex, e.Value)
        End If
    End Sub
    ''' <summary>
    ''' By column index: 0 Poslat shows a check for 1 and a forward arrow for 2; 1 EPDStatus shows
    ''' the control icon for 1 and the forwarding icon for 2; 2 Prosledjen shows a check for 1; 3
    ''' ListaGresaka shows a check for 1 and an error icon for 2. Any other value or column falls
    ''' through to Nothing, which the image column shows as empty. For example, EPDStatus 2 shows
    ''' the forwarding icon in column 1.
    ''' </summary>
    Function VratiSlikuStandard(ByVal index As Integer, ByVal Vrednost As Integer) As System.Drawing.Image
        Select Case index
            Case 0
                Select Case Vrednost
                    Case 1
                        Return My.Resources.check216

                    Case 2
                        Return My.Resources.forward_16
                    Case Else
                        Return Nothing
                End Select


            Case 1
                Select Case Vrednost
                    Case 1
                        Return My.Resources.kontrola16

                    Case 2
                        Return My.Resources.prosledjivanje16
                    Case Else
                        Return Nothing
                End Select

            Case 2
                Select Case Vrednost
                    Case 1
                        Return My.Resources.check216
                    Case Else
                        Return Nothing
                End Select

            Case 3
                Select Case Vrednost
                    Case 1
                        Return My.Resources.check216

                    Case 2
                        Return My.Resources.error_16
                    Case Else
                        Return Nothing
                End Select


        End Select

    End Function
    ''' <summary>
    ''' Same layout as VratiSlikuStandard, with two differences. Poslat value 9 shows an exclamation
    ''' icon. EPDStatus uses 11 and 12, the keyed control and forwarding icons, instead of 1 and 2,
    ''' matching what the Cert marking methods write.
    ''' </summary>
    Function VratiSlikuCert(ByVal index As Integer, ByVal Vrednost As Integer) As System.Drawing.Image
        Select Case index
            Case 0
                Select Case Vrednost
                    Case 1
                        Return My.Resources.check216

                    Case 2
                        Return My.Resources.forward_16
                    Case 9
                        Return My.Resources.exclamation16
                    Case Else
                        Return Nothing
                End Select

            Case 1
                Select Case Vrednost
                    Case 11
                        Return My.Resources.kontrola_key_16

                    Case 12
                        Return My.Resources.prosledjivanje_key_16
                    Case Else
                        Return Nothing
                End Select

            Case 2
                Select Case Vrednost
                    Case 1
                        Return My.Resources.check216
                    Case Else
                        Return Nothing
                End Select

            Case 3
                Select Case Vrednost
                    Case 1
                        Return My.Resources.check216

                    Case 2
                        Return My.Resources.error_16
                    Case Else
                        Return Nothing
                End Select


        End Select

    End Function
#End Region


    ''' <summary>
    ''' Enter opens the report only when one of the grids has focus; Escape closes the form.
    ''' </summary>
    Private Sub frmEPD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                If dtgvEPDCert.Focused Or dtgvEPDStandard.Focused Then
                    PrikaziIzvestaj()
                End If

            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub cmdOtvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOtvori.Click
        OtvoriDokument()
    End Sub


    ''' <summary>
    ''' cmdKorisnik works as a toggle: its Pushed state becomes the filter, and both tables are
    ''' reloaded with it.
    ''' </summary>
    Private Sub cmdKorisnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKorisnik.Click
        _samoKorisnik = cmdKorisnik.Pushed
        UcitajPodatke()
    End Sub


    ''' <summary>
    ''' Keeps the mode in step with the tab: index 0 gives 1, index 1 gives 2, anything else gives
    ''' 99. It then adjusts the login controls and the agent label for that mode.
    ''' </summary>
    Private Sub tabEPD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabEPD.SelectedIndexChanged
        Select Case tabEPD.SelectedIndex
            Case 0
                _tipProsledjivanja = 1
            Case 1
                _tipProsledjivanja = 2
            Case Else
                _tipProsledjivanja = 99
        End Select
        PodesiZaTipProsledjivanja()
    End Sub

    ''' <summary>
    ''' Only header cells, with RowIndex -1, are custom-painted here, using a top-to-bottom gradient
    ''' between the two blues; data cells keep the default painting. Drawing errors are swallowed so
    ''' a paint failure does not break the grid.
    ''' </summary>
    Private Sub dtgvEPDStandard_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dtgvEPDStandard.CellPainting
        Try

            If e.RowIndex = -1 Then
                Dim hotColor As Color = New Color
                Dim coldColor As Color = New Color

                hotColor = Color.FromArgb(200, 220, 250)
                coldColor = Color.FromArgb(130, 170, 225)

                Dim gradientBrush As LinearGradientBrush
                ' An angle of 90 degrees runs the gradient vertically, from the lighter hotColor
                ' at the top edge to the darker coldColor at the bottom.
                gradientBrush = New LinearGradientBrush(e.CellBounds, hotColor, coldColor, CType(90, Single))
                e.Graphics.FillRectangle(gradientBrush, e.CellBounds)
                gradientBrush.Dispose()

                ' Add the right border.
                Dim rightX As Integer = e.CellBounds.Left + e.CellBounds.Width() - 1
                Using linePen As New Pen(Brushes.LightSteelBlue)
                    ' The y values 4 and Height - 4 are not offset by CellBounds.Top, so the
                    ' separator sits in the top band of the grid where the header row is drawn.
                    ' For a 24-pixel header, for example, it runs from y 4 to y 20.
                    e.Graphics.DrawLine(linePen, New Point(rightX, 4), New Point(rightX, e.CellBounds.Height - 4))
                End Using

                ' Draw the text content of the cell, ignoring alignment. 
                e.PaintContent(e.CellBounds)

                ' Tell Windows you've handled everything for this cell.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtgvEPDCert_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dtgvEPDCert.CellMouseDoubleClick

    End Sub

    ''' <summary>
    ''' Same header painting for the mode-2 grid.
    ''' </summary>
    Private Sub dtgvEPDCert_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dtgvEPDCert.CellPainting
        Try

            If e.RowIndex = -1 Then
                Dim hotColor As Color = New Color
                Dim coldColor As Color = New Color

                hotColor = Color.FromArgb(200, 220, 250)
                coldColor = Color.FromArgb(130, 170, 225)

                Dim gradientBrush As LinearGradientBrush
                gradientBrush = New LinearGradientBrush(e.CellBounds, hotColor, coldColor, CType(90, Single))
                e.Graphics.FillRectangle(gradientBrush, e.CellBounds)
                gradientBrush.Dispose()

                ' Add the right border.
                Dim rightX As Integer = e.CellBounds.Left + e.CellBounds.Width() - 1
                Using linePen As New Pen(Brushes.LightSteelBlue)
                    e.Graphics.DrawLine(linePen, New Point(rightX, 4), New Point(rightX, e.CellBounds.Height - 4))
                End Using

                ' Draw the text content of the cell, ignoring alignment. 
                e.PaintContent(e.CellBounds)

                ' Tell Windows you've handled everything for this cell.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Context-menu entries go through the mode dispatchers, so they act on the grid of the current
    ''' tab.
    ''' </summary>
    Private Sub mnuKontrolaEPD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKontrolaEPD.Click
        ObeleziZaKontrolu()
    End Sub

    Private Sub mnuProslediEPD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProslediEPD.Click
        ObeleziZaProsledjivanje()
    End Sub

    Private Sub mnuResetEPD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetEPD.Click
        ResetujEPD()
    End Sub

    Private Sub mnuOtvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOtvori.Click
        OtvoriDokument()
    End Sub
#Region "Botuni Handleri"
    ''' <summary>
    ''' The buttons only delegate; mode checks and form locking happen in the methods they call.
    ''' </summary>
    Private Sub cmdPosalji_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPosalji.Click
        PosaljiPodatke()
    End Sub

    Private Sub cmdStop_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        ZaustaviPrenos()
    End Sub

    Private Sub cmdIzvestaj_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzvestaj.Click
        PrikaziIzvestaj()
    End Sub

    Private Sub cmdLogIn_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLogIn.Click
        UlogujSe()
    End Sub

    Private Sub cmdLogOut_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLogOut.Click
        IzlogujSe()
    End Sub

    Private Sub cmdLozinka_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLozinka.Click
        PromeniLozinku()
    End Sub
    Private Sub cmdCert_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCert.Click
        IzaberiSertifikat()
    End Sub

    Private Sub cmdLicenca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLicenca.Click
        frmPodesavanje.UnesiLicencu()
    End Sub

#End Region


    ''' <summary>
    ''' Cancels any tab change while a send runs, so _tipProsledjivanja, and with it the table being
    ''' sent and reported on, cannot switch mid-transfer.
    ''' </summary>
    Private Sub tabEPD_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tabEPD.Selecting
        If _PrenosUToku Then
            e.Cancel = True
        End If

    End Sub
End Class
