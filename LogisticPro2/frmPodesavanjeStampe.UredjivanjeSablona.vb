Imports Logistic.General
Imports Logistic.Controls
Imports Logistic.User

''' <summary>
''' Uređivanje šablona štampe: šabloni izabranog obrasca (gornja tabela), njihova polja (donja tabela)
''' i raspored polja na površini A4 u razmeri _Shared.Razmera. Pozicije u bazi su u stotim delovima
''' inča od ivice papira, a površina ih prikazuje u milimetrima ekrana (mm papira * Razmera).
''' </summary>
Partial Public Class frmPodesavanjeStampe

    ''' <summary>
    ''' ID of the template whose fields are loaded in _objDSRubrikeStampa, or -1 when none is.
    ''' UcitajRubrikeStampa compares against it to skip reloading, ImportujPodesavanje refuses to
    ''' run while it is -1, and cmdNovi_Click passes it as the template the new one is based on.
    ''' </summary>
    Private _PodesavanjeID As Integer = -1
    ''' <summary>
    ''' Until Load sets this, cboObrazac_SelectedIndexChanged does nothing, so selection changes
    ''' raised while the combo is being bound do not load data or prompt for saving.
    ''' </summary>
    Private _Ucitano As Boolean = False
    ''' <summary>
    ''' The one data-access object used for every read, save, insert and delete on this form.
    ''' </summary>
    Private _objPodesavanjeStampeUser As New clsPodesavanjeStampeUser

    ''' <summary>
    ''' Immutable ID and name pair bound into cboObrazac, whose DisplayMember and ValueMember are
    ''' these two property names.
    ''' </summary>
    Private Class Obrazac
        Private _ID As Integer
        Private _Naziv As String

        Public Sub New(ByVal ID As Integer, ByVal Naziv As String)
            _ID = ID
            _Naziv = Naziv
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                Return _ID
            End Get
        End Property

        Public ReadOnly Property Naziv() As String
            Get
                Return _Naziv
            End Get
        End Property
    End Class

#Region "Inicijalizacija"

    ''' <summary>
    ''' Loads the two cell icons, builds both grid styles, fills the form list and sizes the editing
    ''' surface. The icon resources are looked up by the assembly's own name plus the file name.
    ''' </summary>
    Private Sub Inicijalizacija()
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetAssembly(Me.GetType())
        IkonaStandard = New Icon(asm.GetManifestResourceStream(asm.GetName.Name & ".check.ico"), 16, 16)
        IkonaStandard2 = New Icon(asm.GetManifestResourceStream(asm.GetName.Name & ".check2.ico"), 16, 16)

        PodesiGridPodesavanja()
        PodesiGridRubrika()

        ' The ID, not the position in this list, becomes cboObrazac.SelectedValue and is passed to
        ' UcitajPodesavanja and NovoPodesavanjeStampe.
        Dim Obrasci As New List(Of Obrazac)
        Obrasci.Add(New Obrazac(1, "JCI"))
        Obrasci.Add(New Obrazac(2, "JCI BIS"))
        Obrasci.Add(New Obrazac(3, "Sažeta deklaracija"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.DCV, "DCV"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.CMR, "CMR"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.DCVBIS, "DCV BIS"))
        Obrasci.Add(New Obrazac(7, "Spisak pošiljke"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.EUR, "EUR.1"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.EURBIS, "EUR.1 BIS"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.CIM, "CIM"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.AWB, "AWB"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.CT2, "CT-2"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.CT2BIS, "CT-2 BIS"))
        Obrasci.Add(New Obrazac(Logistic.Documents.TipDokumenta.FBL, "FBL"))
        Obrasci.Add(New Obrazac(15, "EUR CN"))
        ' DisplayMember and ValueMember are set before DataSource, so SelectedValue yields the ID
        ' from the moment the list is bound.
        cboObrazac.DisplayMember = "Naziv"
        cboObrazac.ValueMember = "ID"
        cboObrazac.DataSource = Obrasci

        ' The surface is an A4 page (210 × 297 mm) scaled by Razmera. With Razmera 2 it is sized
        ' as 420 × 594 mm of screen. The Graphics is only needed for the pixel conversion and is
        ' disposed right after.
        Using g As Graphics = editStampa.CreateGraphics()
            editStampa.Size = New Size(_Shared.MilimeterToPixelWidth(210 * _Shared.Razmera, g), _Shared.MilimeterToPixelHeight(297 * _Shared.Razmera, g))
        End Using
        ' The rulers use the same scale as the surface, so their marks line up with the fields
        ' drawn on it.
        HRuler.Razmera = _Shared.Razmera
        VRuler.Razmera = _Shared.Razmera
    End Sub

    ''' <summary>
    ''' Builds the read-only template grid. The table style applies only because its MappingName
    ''' matches the DataTable name PodesavanjeStampa.
    ''' </summary>
    Private Sub PodesiGridPodesavanja()
        stil2 = New DataGridTableStyle
        KolonaObrazacID = New DataGridNoControlColumn
        KolonaNaziv = New DataGridNoControlColumn
        KolonaStandard = New DataGridIconColumnStyle
        KolonaKorisnici = New DataGridIconColumnStyle

        PodesiStilGrida(stil2)
        stil2.ReadOnly = True
        stil2.AllowSorting = False

        With KolonaObrazacID
            .HeaderText = ""
            .MappingName = "ObrazacID"
            .NullText = ""
            ' Width 0 keeps ObrazacID mapped but invisible. dtgPodesavanja_Resize subtracts this
            ' width as well, so it costs nothing there.
            .Width = 0
        End With
        With KolonaNaziv
            .HeaderText = "Naziv"
            .MappingName = "Naziv"
            .NullText = ""
            .Width = 300
        End With
        ' Drawn by KolonaStandard_SetCellFormat, which shows IkonaStandard only for the value 1
        ' that cmdStandard_Click writes into the current template.
        With KolonaStandard
            .HeaderText = "Standard"
            .MappingName = "Standard"
            .NullText = ""
            .Width = 60
            .FixedWidth = 60
            .Alignment = HorizontalAlignment.Center
        End With
        ' Maps to Korisnik, the user ID text set by IzaberiKorisnike. The cell shows an icon only
        ' when that text is non-empty.
        With KolonaKorisnici
            .HeaderText = "Korisnici"
            .MappingName = "Korisnik"
            .NullText = ""
            .Width = 60
            .FixedWidth = 60
            .Alignment = HorizontalAlignment.Center
        End With
        stil2.GridColumnStyles.Add(KolonaObrazacID)
        stil2.GridColumnStyles.Add(KolonaNaziv)
        stil2.GridColumnStyles.Add(KolonaStandard)
        stil2.GridColumnStyles.Add(KolonaKorisnici)
        stil2.MappingName = "PodesavanjeStampa"
        dtgPodesavanja.TableStyles.Add(stil2)
    End Sub

    ''' <summary>
    ''' Builds the field grid. The four descriptive columns are read-only, and only the position and
    ''' size columns can be edited.
    ''' </summary>
    Private Sub PodesiGridRubrika()
        stil = New DataGridTableStyle
        KolonaRubPodesavanjeID = New DataGridNoControlColumn
        KolonaOznaka = New DataGridNoControlColumn
        KolonaPolja = New DataGridNoControlColumn
        KolonaZnak = New DataGridNoControlColumn
        KolonaPozicijaX = New DataGridTextBoxExColumn
        KolonaPozicijaY = New DataGridTextBoxExColumn
        KolonaSirina = New DataGridTextBoxExColumn
        KolonaVisina = New DataGridTextBoxExColumn

        PodesiStilGrida(stil)
        stil.AllowSorting = False

        With KolonaRubPodesavanjeID
            .HeaderText = "ID"
            .MappingName = "RubrikaID"
            .NullText = ""
            .Width = 40
            .ReadOnly = True
        End With
        With KolonaOznaka
            .HeaderText = "Oznaka"
            .MappingName = "Oznaka"
            .NullText = ""
            .Width = 100
            .ReadOnly = True
        End With
        With KolonaPolja
            .HeaderText = "Polja"
            .MappingName = "Polja"
            .NullText = ""
            .Width = 250
            .ReadOnly = True
        End With
        With KolonaZnak
            .HeaderText = "Znak"
            .MappingName = "ZnakSpajanje"
            .NullText = ""
            .Width = 50
            .ReadOnly = True
        End With
        ' Values typed here are hundredths of an inch. The surface picks them up only when the
        ' visual tab is opened and PrikaziPolja rebuilds the fields.
        PodesiKolonuBroja(KolonaPozicijaX, "X", "PozicijaX")
        PodesiKolonuBroja(KolonaPozicijaY, "Y", "PozicijaY")
        PodesiKolonuBroja(KolonaSirina, "Širina", "Sirina")
        PodesiKolonuBroja(KolonaVisina, "Visina", "Visina")

        stil.GridColumnStyles.Add(KolonaRubPodesavanjeID)
        stil.GridColumnStyles.Add(KolonaOznaka)
        stil.GridColumnStyles.Add(KolonaPolja)
        stil.GridColumnStyles.Add(KolonaZnak)
        stil.GridColumnStyles.Add(KolonaPozicijaX)
        stil.GridColumnStyles.Add(KolonaPozicijaY)
        stil.GridColumnStyles.Add(KolonaSirina)
        stil.GridColumnStyles.Add(KolonaVisina)
        stil.MappingName = "RubrikeStampa"
        dtgPoljaStampa.TableStyles.Add(stil)
    End Sub

    ''' <summary>
    ''' Shared setup for the four numeric columns: a 60-pixel width, right alignment and an empty
    ''' cell for DBNull.
    ''' </summary>
    Private Sub PodesiKolonuBroja(ByVal Kolona As DataGridTextBoxExColumn, ByVal Naslov As String, ByVal Mapiranje As String)
        Kolona.HeaderText = Naslov
        Kolona.MappingName = Mapiranje
        Kolona.NullText = ""
        Kolona.Width = 60
        Kolona.Alignment = HorizontalAlignment.Right
    End Sub
#End Region

#Region "Učitavanje"

    Private Sub frmPodesavanjeStampe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The flag is set before the first load, so any later change of form in the combo goes
            ' through the handler and its save prompt.
            _Ucitano = True
            UcitajPodesavanja(CInt(cboObrazac.SelectedValue))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cboObrazac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObrazac.SelectedIndexChanged
        If Not _Ucitano Then Exit Sub
        Try
            ' Pending edits of the previous form are resolved while its datasets are still loaded,
            ' because UcitajPodesavanja replaces both of them.
            PonudiSnimanje()
            UcitajPodesavanja(CInt(cboObrazac.SelectedValue))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Šabloni obrasca; prikazuje se standardni (ili PodesavanjeID kad je zadat).
    ''' </summary>
    Private Sub UcitajPodesavanja(ByVal ObrazacID As Integer, Optional ByVal PodesavanjeID As Integer = -1)
        ' Both references are cleared after the new dataset arrives. This forces
        ' UcitajRubrikeStampa to reload even for the same ID, and its PonudiSnimanje then sees
        ' only the freshly loaded, unchanged template dataset.
        _objDSPodesavanjeStampe = _objPodesavanjeStampeUser.UcitajPodesavanjaStampe(ObrazacID)
        _PodesavanjeID = -1
        _objDSRubrikeStampa = Nothing
        ' Without an explicit ID, the data layer supplies the form's default template ID.
        If PodesavanjeID = -1 Then PodesavanjeID = _objPodesavanjeStampeUser.UcitajDefaultPodesavanjeID(ObrazacID)

        ' Red stays 0 when no row matches, so the first row is chosen. For example, rows with IDs
        ' 5, 8 and 12 and a default of 8 give Red = 1.
        Dim Red As Integer = 0
        For i As Integer = 0 To _objDSPodesavanjeStampe.PodesavanjeStampa.DefaultView.Count - 1
            If CInt(_objDSPodesavanjeStampe.PodesavanjeStampa.DefaultView(i)("PodesavanjeID")) = PodesavanjeID Then Red = i
        Next

        ' The handler is detached while DataSource changes, so the rebinding itself does not load
        ' fields for whatever row happens to be current. The intended row is loaded explicitly
        ' below.
        RemoveHandler dtgPodesavanja.CurrentCellChanged, AddressOf dtgPodesavanja_CurrentCellChanged
        dtgPodesavanja.DataSource = _objDSPodesavanjeStampe.PodesavanjeStampa
        AddHandler dtgPodesavanja.CurrentCellChanged, AddressOf dtgPodesavanja_CurrentCellChanged

        ' An empty table has no row to index. UcitajRubrikeStampa(-1) then loads the fields for ID
        ' -1, and PopuniListuStampaca disables the printer list because TekuciSablon returns
        ' Nothing.
        If _objDSPodesavanjeStampe.PodesavanjeStampa.Count = 0 Then
            UcitajRubrikeStampa(-1)
            PopuniListuStampaca()
        ElseIf dtgPodesavanja.CurrentRowIndex <> Red Then
            dtgPodesavanja.CurrentRowIndex = Red
        Else
            dtgPodesavanja_CurrentCellChanged(dtgPodesavanja, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Polja šablona u donjoj tabeli i na površini. Ponovni izbor istog šablona ne gubi izmene.
    ''' </summary>
    Private Sub UcitajRubrikeStampa(ByVal PodesavanjeID As Integer)
        ' Clicking another cell in the same row raises CurrentCellChanged again. This exit keeps
        ' the loaded dataset, and its unsaved edits, instead of reloading it.
        If PodesavanjeID = _PodesavanjeID AndAlso _objDSRubrikeStampa IsNot Nothing Then Exit Sub
        ' Edits to the template being left are offered for saving before _objDSRubrikeStampa is
        ' replaced.
        PonudiSnimanje()
        _PodesavanjeID = PodesavanjeID
        _objDSRubrikeStampa = _objPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        dtgPoljaStampa.DataSource = _objDSRubrikeStampa.RubrikeStampa
        PrikaziPolja()
    End Sub

    ''' <summary>
    ''' Štampači koje sistem nudi; izabran je štampač šablona u tekućem redu.
    ''' </summary>
    Private Sub PopuniListuStampaca()
        ' Clearing and refilling the list would otherwise run cboStampac_SelectedIndexChanged and
        ' write into the template row, marking it changed. Finally puts the handler back even if
        ' filling fails.
        RemoveHandler cboStampac.SelectedIndexChanged, AddressOf cboStampac_SelectedIndexChanged
        Try
            cboStampac.Items.Clear()
            For Each Stampac As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cboStampac.Items.Add(Stampac)
            Next
            Dim Red As DSPodesavanjeStampa.PodesavanjeStampaRow = TekuciSablon()
            ' Without a current template there is no row to store a printer on, so the list is
            ' disabled.
            cboStampac.Enabled = Red IsNot Nothing
            If Red IsNot Nothing AndAlso Not IsDBNull(Red("Stampac")) Then
                ' FindStringExact returns -1 for a printer that is not installed here, which
                ' leaves nothing selected. cmdStampaj_Click then falls back to the default
                ' printer.
                cboStampac.SelectedIndex = cboStampac.FindStringExact(Red.Stampac)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            AddHandler cboStampac.SelectedIndexChanged, AddressOf cboStampac_SelectedIndexChanged
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when no dataset is loaded or when the grid position is outside DefaultView.
    ''' For example, CurrentRowIndex is -1 on an empty table.
    ''' </summary>
    Private Function TekuciSablon() As DSPodesavanjeStampa.PodesavanjeStampaRow
        If _objDSPodesavanjeStampe Is Nothing OrElse dtgPodesavanja.CurrentRowIndex < 0 _
            OrElse dtgPodesavanja.CurrentRowIndex >= _objDSPodesavanjeStampe.PodesavanjeStampa.DefaultView.Count Then Return Nothing
        Return CType(_objDSPodesavanjeStampe.PodesavanjeStampa.DefaultView(dtgPodesavanja.CurrentRowIndex).Row, DSPodesavanjeStampa.PodesavanjeStampaRow)
    End Function

    ''' <summary>
    ''' GetChanges returns Nothing when a dataset has no added, modified or deleted rows. Either
    ''' dataset having changes counts.
    ''' </summary>
    Private Function ImaIzmena() As Boolean
        Return (_objDSRubrikeStampa IsNot Nothing AndAlso _objDSRubrikeStampa.GetChanges() IsNot Nothing) _
            OrElse (_objDSPodesavanjeStampe IsNot Nothing AndAlso _objDSPodesavanjeStampe.GetChanges() IsNot Nothing)
    End Function

    ''' <summary>
    ''' Pre prelaska na drugi šablon ili obrazac izmene se snimaju ili odbacuju.
    ''' </summary>
    Private Sub PonudiSnimanje()
        ' Yes saves both datasets through SnimanjePromena. No rejects pending changes in whichever
        ' datasets are loaded.
        If Not ImaIzmena() Then Exit Sub
        If MessageBox.Show("Napravili ste izmene u podešavanju štampanja obrasca. Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            SnimanjePromena()
        Else
            If _objDSRubrikeStampa IsNot Nothing Then _objDSRubrikeStampa.RejectChanges()
            If _objDSPodesavanjeStampe IsNot Nothing Then _objDSPodesavanjeStampe.RejectChanges()
        End If
    End Sub
#End Region

#Region "Snimanje, novo, brisanje, standard, korisnici"

    ''' <summary>
    ''' EndCurrentEdit pushes a cell still being edited in the grid into its DataRow, so that value
    ''' is part of the save. Fields are saved before templates, and an exception from either is
    ''' shown and stops the rest.
    ''' </summary>
    Private Sub SnimanjePromena()
        Try
            If _objDSRubrikeStampa IsNot Nothing Then
                BindingContext(_objDSRubrikeStampa.RubrikeStampa).EndCurrentEdit()
                _objPodesavanjeStampeUser.SnimiRubrikeStampa(_objDSRubrikeStampa)
            End If
            If _objDSPodesavanjeStampe IsNot Nothing Then
                BindingContext(_objDSPodesavanjeStampe.PodesavanjeStampa).EndCurrentEdit()
                _objPodesavanjeStampeUser.SnimiPodesavanjaStampe(_objDSPodesavanjeStampe)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimanjePromena()
    End Sub

    ''' <summary>
    ''' Novi šablon nosi polja tekućeg šablona obrasca, pod nazivom iz frmNovoPodesavanjeStampa.
    ''' </summary>
    Private Sub cmdNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        Try
            ' Pending edits are settled first, because the reload at the end replaces both
            ' datasets. An empty name or a cancelled dialog creates nothing.
            PonudiSnimanje()
            Dim frm As New frmNovoPodesavanjeStampa
            If frm.ShowDialog(Me) <> DialogResult.OK OrElse frm.txtNaziv.Text.Trim = "" Then Exit Sub
            Dim ObrazacID As Integer = CInt(cboObrazac.SelectedValue)
            ' _PodesavanjeID is the template the new one is based on, and it is -1 when no
            ' template is loaded. The returned ID is then selected by the reload.
            Dim NoviID As Integer = _objPodesavanjeStampeUser.NovoPodesavanjeStampe(ObrazacID, frm.txtNaziv.Text.Trim, _PodesavanjeID)
            UcitajPodesavanja(ObrazacID, NoviID)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        Try
            Dim Red As DSPodesavanjeStampa.PodesavanjeStampaRow = TekuciSablon()
            If Red Is Nothing Then Exit Sub
            If MessageBox.Show("Da li želite da obrišete podešavanje """ & Red.Naziv & """?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            ' Dropping the field dataset here discards its pending edits instead of offering them
            ' for saving. The reload then selects the form's default template.
            _objDSRubrikeStampa = Nothing
            _objPodesavanjeStampeUser.ObrisiPodesavanjeStampe(Red.PodesavanjeID)
            UcitajPodesavanja(CInt(cboObrazac.SelectedValue))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Tekući šablon postaje standardni za obrazac (upisuje se sa Snimi).
    ''' </summary>
    Private Sub cmdStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStandard.Click
        Dim Tekuci As DSPodesavanjeStampa.PodesavanjeStampaRow = TekuciSablon()
        If Tekuci Is Nothing Then Exit Sub
        ' Exactly one row, the current one, ends up with Standard = 1. The change is only in
        ' memory until Snimi, and Invalidate repaints the icon column.
        For Each Red As DSPodesavanjeStampa.PodesavanjeStampaRow In _objDSPodesavanjeStampe.PodesavanjeStampa
            Red.Standard = If(Red Is Tekuci, 1, 0)
        Next
        dtgPodesavanja.Invalidate()
    End Sub

    ''' <summary>
    ''' Korisnici kojima je tekući šablon podrazumevani; u Korisnik se upisuju njihovi ID-jevi.
    ''' </summary>
    Private Sub IzaberiKorisnike()
        Try
            Dim Red As DSPodesavanjeStampa.PodesavanjeStampaRow = TekuciSablon()
            If Red Is Nothing Then Exit Sub
            ' The dialog starts from the stored user text, or "" when the column is DBNull.
            Dim frm As New frmIzborKorisnikaStampe(If(Red.IsKorisnikNull, "", Red.Korisnik))
            If frm.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' An empty choice is stored as DBNull rather than "", and
            ' KolonaKorisnici_SetCellFormat shows no icon for either.
            If frm.Korisnici = "" Then
                Red.SetKorisnikNull()
            Else
                Red.Korisnik = frm.Korisnici
            End If
            dtgPodesavanja.Invalidate()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Import, export, test stampa"

    Private Sub EksportujPodesavanje()
        Try
            ' Only the field dataset is written, as the whole DataSet's XML. The suggested file
            ' name is the current template's name, for example "Moj.xml".
            If _objDSRubrikeStampa Is Nothing Then Exit Sub
            Dim dlg As New SaveFileDialog
            dlg.Filter = "XML (*.xml)|*.xml"
            dlg.FileName = TekuciSablon().Naziv & ".xml"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            _objDSRubrikeStampa.WriteXml(dlg.FileName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ImportujPodesavanje()
        Try
            ' New rows created by the import need a real template ID, so the import needs both a
            ' loaded dataset and an ID other than -1.
            If _objDSRubrikeStampa Is Nothing OrElse _PodesavanjeID = -1 Then Exit Sub
            Dim dlg As New OpenFileDialog
            dlg.Filter = "XML (*.xml)|*.xml"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ImportujPodesavanje(dlg.FileName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Polja iz fajla (Export) prelaze na polja tekućeg šablona iste oznake; polja kojih nema se
    ''' dodaju. Upisuje se sa Snimi.
    ''' </summary>
    Private Sub ImportujPodesavanje(ByVal Fajl As String)
        ' Rows are matched by Oznaka, skipping deleted ones, and the last match wins. A value that
        ' is DBNull in the file leaves the current one untouched. For example, a file row with
        ' PozicijaX 120 against a current 100 sets 120, but a DBNull VelicinaFonta keeps the
        ' current size.
        Dim Uvoz As New DSRubrikeStampa
        Uvoz.ReadXml(Fajl)
        For Each Novi As DSRubrikeStampa.RubrikeStampaRow In Uvoz.RubrikeStampa
            Dim Red As DSRubrikeStampa.RubrikeStampaRow = Nothing
            For Each r As DSRubrikeStampa.RubrikeStampaRow In _objDSRubrikeStampa.RubrikeStampa
                If r.RowState <> DataRowState.Deleted AndAlso r.Oznaka = Novi.Oznaka Then Red = r
            Next
            If Red Is Nothing Then
                Red = _objDSRubrikeStampa.RubrikeStampa.NewRubrikeStampaRow()
                Red.PodesavanjeID = _PodesavanjeID
                Red.Oznaka = Novi.Oznaka
                _objDSRubrikeStampa.RubrikeStampa.AddRubrikeStampaRow(Red)
            End If
            ' PodesavanjeID and RubrikaID are never copied, so imported values always stay with
            ' the current template. Assigning only values that differ leaves a row unmodified when
            ' the file already matches it.
            For Each Kolona As String In New String() {"Polja", "ZnakSpajanje", "PozicijaX", "PozicijaY", "Sirina", "Visina", "NazivFonta", "VelicinaFonta", "Uravnanje", "StilFonta"}
                If Not IsDBNull(Novi(Kolona)) AndAlso Not Red(Kolona).Equals(Novi(Kolona)) Then Red(Kolona) = Novi(Kolona)
            Next
        Next
        ' The surface is rebuilt so that added rows get fields and changed rows show their new
        ' positions.
        PrikaziPolja()
    End Sub

    ''' <summary>
    ''' Probna strana: svako polje šablona sa svojom oznakom i okvirom, na štampač šablona ili, bez
    ''' njega, na podrazumevani.
    ''' </summary>
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        Try
            If _objDSRubrikeStampa Is Nothing Then Exit Sub
            ' The test page is built from the in-memory dataset, including unsaved edits, so the
            ' current cell edit is committed first.
            BindingContext(_objDSRubrikeStampa.RubrikeStampa).EndCurrentEdit()
            Dim frm As New frmStampa
            frm.Test = True
            ' An empty combo text, which means no printer is selected, falls back to the default
            ' printer, because a new PrinterSettings points at it.
            frm.StampaDokumenta = New clsStampaDokumenta(_objDSRubrikeStampa, If(cboStampac.Text = "", New Printing.PrinterSettings().PrinterName, cboStampac.Text))
            frm.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Vizuelni prikaz"

    ''' <summary>
    ''' One hundredth of an inch is 0.254 mm, which is then scaled to the surface. For example, 100
    ''' with Razmera 2 gives 100 × 0.254 × 2 = 50.8.
    ''' </summary>
    Private Function UMilimetre(ByVal StotihInca As Integer) As Decimal
        Return CDec(StotihInca) * 0.254D * _Shared.Razmera
    End Function

    ''' <summary>
    ''' This is the inverse of UMilimetre, rounded to whole hundredths: 50.8 / 2 / 0.254 = 100.
    ''' Math.Round on a Decimal rounds halves to even, so 12.5 becomes 12.
    ''' </summary>
    Private Function UStotiInca(ByVal Milimetara As Decimal) As Integer
        Return CInt(Math.Round(Milimetara / _Shared.Razmera / 0.254D))
    End Function

    ''' <summary>
    ''' The stored integer is read as StringAlignment. Center and Far map to the middle and right,
    ''' and Near or any other value falls back to MiddleLeft.
    ''' </summary>
    Private Shared Function UravnanjeTeksta(ByVal Uravnanje As Integer) As ContentAlignment
        Select Case CType(Uravnanje, StringAlignment)
            Case StringAlignment.Center
                Return ContentAlignment.MiddleCenter
            Case StringAlignment.Far
                Return ContentAlignment.MiddleRight
        End Select
        Return ContentAlignment.MiddleLeft
    End Function

    ''' <summary>
    ''' The size is at least 1 point and is scaled by Razmera like the positions. For example,
    ''' VelicinaFonta 0 with Razmera 2 gives a 2-point font. StilFonta is cast straight to FontStyle
    ''' flags.
    ''' </summary>
    Private Function FontPolja(ByVal Red As DSRubrikeStampa.RubrikeStampaRow) As Font
        Return New Font(Red.NazivFonta, CSng(Math.Max(1, Red.VelicinaFonta) * _Shared.Razmera), CType(Red.StilFonta, FontStyle))
    End Function

    ''' <summary>
    ''' Jedno PrintField po polju šablona; Tag polja je red RubrikeStampa.
    ''' </summary>
    Private Sub PrikaziPolja()
        ' The selection is cleared before the old fields are removed and disposed, so it holds no
        ' disposed controls.
        editStampa.ClearSelection()
        For Each Polje As PrintField In editStampa.Fields
            editStampa.Controls.Remove(Polje)
            Polje.Dispose()
        Next
        If _objDSRubrikeStampa Is Nothing Then Exit Sub
        For Each Red As DSRubrikeStampa.RubrikeStampaRow In _objDSRubrikeStampa.RubrikeStampa
            ' The values of deleted rows cannot be read, so such rows get no field.
            If Red.RowState = DataRowState.Deleted Then Continue For
            Dim Polje As New PrintField
            Polje.Text = Red.Oznaka
            ' The Tag is the link back to the row, which UpisiPolje, OsveziPolja and
            ' IzabraneRubrike all rely on.
            Polje.Tag = Red
            editStampa.Controls.Add(Polje)
            PostaviPolje(Polje)
            AddHandler Polje.MouseEnter, AddressOf Polje_MouseEnter
        Next
    End Sub

    ''' <summary>
    ''' Copies one row's position, size, font and alignment onto its field, converting hundredths of
    ''' an inch to screen millimetres.
    ''' </summary>
    Private Sub PostaviPolje(ByVal Polje As PrintField)
        Dim Red As DSRubrikeStampa.RubrikeStampaRow = CType(Polje.Tag, DSRubrikeStampa.RubrikeStampaRow)
        Polje.LeftInMilimeters = UMilimetre(Red.PozicijaX)
        Polje.TopInMilimeters = UMilimetre(Red.PozicijaY)
        Polje.WidthInMilimeters = UMilimetre(Red.Sirina)
        Polje.HeightInMilimeters = UMilimetre(Red.Visina)
        Polje.Font = FontPolja(Red)
        Polje.TextAlign = UravnanjeTeksta(Red.Uravnanje)
    End Sub

    ''' <summary>
    ''' Položaj i veličina polja na površini upisuju se u njegov red (stoti delovi inča).
    ''' </summary>
    Private Sub UpisiPolje(ByVal Polje As PrintField)
        ' Converting the position back through UStotiInca gives the original value for a field
        ' that did not move (100 → 50.8 → 100). Assigning only differing values therefore leaves
        ' untouched rows unmodified.
        Dim Red As DSRubrikeStampa.RubrikeStampaRow = CType(Polje.Tag, DSRubrikeStampa.RubrikeStampaRow)
        Dim X As Integer = UStotiInca(Polje.LeftInMilimeters)
        Dim Y As Integer = UStotiInca(Polje.TopInMilimeters)
        Dim Sirina As Integer = UStotiInca(Polje.WidthInMilimeters)
        Dim Visina As Integer = UStotiInca(Polje.HeightInMilimeters)
        If Red.PozicijaX <> X Then Red.PozicijaX = X
        If Red.PozicijaY <> Y Then Red.PozicijaY = Y
        If Red.Sirina <> Sirina Then Red.Sirina = Sirina
        If Red.Visina <> Visina Then Red.Visina = Visina
    End Sub

    ''' <summary>
    ''' Redovi na koje deluju font i uravnanje: izabrana polja površine, a bez njih tekući red tabele.
    ''' </summary>
    Private Function IzabraneRubrike() As List(Of DSRubrikeStampa.RubrikeStampaRow)
        ' Selected fields on the surface take priority. Only when there are none is the grid's
        ' current row used, after a bounds check against DefaultView. The result is empty if
        ' neither exists.
        Dim Redovi As New List(Of DSRubrikeStampa.RubrikeStampaRow)
        For Each Polje As PrintField In editStampa.SelectedFields
            Redovi.Add(CType(Polje.Tag, DSRubrikeStampa.RubrikeStampaRow))
        Next
        If Redovi.Count = 0 AndAlso _objDSRubrikeStampa IsNot Nothing AndAlso dtgPoljaStampa.CurrentRowIndex >= 0 _
            AndAlso dtgPoljaStampa.CurrentRowIndex < _objDSRubrikeStampa.RubrikeStampa.DefaultView.Count Then
            Redovi.Add(CType(_objDSRubrikeStampa.RubrikeStampa.DefaultView(dtgPoljaStampa.CurrentRowIndex).Row, DSRubrikeStampa.RubrikeStampaRow))
        End If
        Return Redovi
    End Function

    ''' <summary>
    ''' Re-renders only the fields whose row is in the list. Contains compares row references, so
    ''' each field is matched to its own row.
    ''' </summary>
    Private Sub OsveziPolja(ByVal Redovi As List(Of DSRubrikeStampa.RubrikeStampaRow))
        For Each Polje As PrintField In editStampa.Fields
            If Redovi.Contains(CType(Polje.Tag, DSRubrikeStampa.RubrikeStampaRow)) Then
                Polje.Font = FontPolja(CType(Polje.Tag, DSRubrikeStampa.RubrikeStampaRow))
                Polje.TextAlign = UravnanjeTeksta(CType(Polje.Tag, DSRubrikeStampa.RubrikeStampaRow).Uravnanje)
            End If
        Next
    End Sub

    Private Sub UravnajTekstPolja(ByVal Uravnanje As StringAlignment)
        ' Rows already at the requested alignment are not assigned, so they stay unmodified.
        Dim Redovi As List(Of DSRubrikeStampa.RubrikeStampaRow) = IzabraneRubrike()
        For Each Red As DSRubrikeStampa.RubrikeStampaRow In Redovi
            If Red.Uravnanje <> Uravnanje Then Red.Uravnanje = Uravnanje
        Next
        OsveziPolja(Redovi)
    End Sub

    Private Sub UravnajTekstPoljaULevo()
        UravnajTekstPolja(StringAlignment.Near)
    End Sub

    Private Sub UravnajTekstPoljaCentar()
        UravnajTekstPolja(StringAlignment.Center)
    End Sub

    Private Sub UravnajTekstPoljaUDesno()
        UravnajTekstPolja(StringAlignment.Far)
    End Sub

    Private Sub OznaciSvaPolja()
        ' The tab is switched first because opening the visual tab rebuilds the fields through
        ' PrikaziPolja, which clears the selection. Selecting first would be undone.
        tabPodesavanjeStampa.SelectedTab = tpgVizuelnoPodesavanje
        editStampa.SelectAll()
    End Sub

    Private Sub cmdFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFont.Click
        Try
            ' The font dialog works on the same rows as the alignment buttons: the surface
            ' selection, or else the current grid row.
            Dim Redovi As List(Of DSRubrikeStampa.RubrikeStampaRow) = IzabraneRubrike()
            If Redovi.Count = 0 Then Exit Sub
            Dim dlg As New FontDialog
            ' The dialog shows the first row's unscaled point size, with a minimum of 1. The
            ' chosen font is applied to every row in the list.
            dlg.Font = New Font(Redovi(0).NazivFonta, Math.Max(1, Redovi(0).VelicinaFonta), CType(Redovi(0).StilFonta, FontStyle))
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            For Each Red As DSRubrikeStampa.RubrikeStampaRow In Redovi
                Red.NazivFonta = dlg.Font.Name
                ' SizeInPoints is rounded to whole points, and halves go to even, so 10.5 is
                ' stored as 10.
                Red.VelicinaFonta = CInt(Math.Round(dlg.Font.SizeInPoints))
                Red.StilFonta = CInt(dlg.Font.Style)
            Next
            OsveziPolja(Redovi)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Poravnava izabrana polja prema polju izabranom poslednje (SelectedFieldInGroup).
    ''' </summary>
    Private Sub PoravnajPolja(ByVal Nacin As String)
        ' With no reference field there is nothing to align to. The reference field itself is in
        ' the loop too, but it is left where it is.
        Dim Uzor As PrintField = editStampa.SelectedFieldInGroup
        If Uzor Is Nothing Then Exit Sub
        For Each Polje As PrintField In editStampa.SelectedFields
            Select Case Nacin
                ' The alignment works in surface pixels. For "Desno", a reference Right of 300 and
                ' a field Width of 80 give Left = 220.
                Case "Levo" : Polje.Left = Uzor.Left
                Case "Desno" : Polje.Left = Uzor.Right - Polje.Width
                Case "Gore" : Polje.Top = Uzor.Top
                Case "Dole" : Polje.Top = Uzor.Bottom - Polje.Height
                Case "Sirina" : Polje.Width = Uzor.Width
                Case "Visina" : Polje.Height = Uzor.Height
                Case "Dimenzije" : Polje.Size = Uzor.Size
            End Select
            ' Each adjusted field is written back to its row at once, so the grid and a later save
            ' see the new position.
            UpisiPolje(Polje)
        Next
        IspisiPozicijuPolja(Uzor)
    End Sub

    Private Sub cmdLevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLevo.Click
        PoravnajPolja("Levo")
    End Sub

    Private Sub cmdDesno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesno.Click
        PoravnajPolja("Desno")
    End Sub

    Private Sub cmdGore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGore.Click
        PoravnajPolja("Gore")
    End Sub

    Private Sub cmdDole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDole.Click
        PoravnajPolja("Dole")
    End Sub

    Private Sub cmdSirina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSirina.Click
        PoravnajPolja("Sirina")
    End Sub

    Private Sub cmdVisina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVisina.Click
        PoravnajPolja("Visina")
    End Sub

    Private Sub cmdDimenzije_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDimenzije.Click
        PoravnajPolja("Dimenzije")
    End Sub

    ''' <summary>
    ''' The sender is the selected PrintField itself.
    ''' </summary>
    Private Sub editStampa_FieldSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles editStampa.FieldSelected
        IspisiPozicijuPolja(CType(sender, PrintField))
    End Sub

    Private Sub editStampa_FieldMoved(ByVal sender As Object, ByVal e As System.EventArgs) Handles editStampa.FieldMoved
        ' A group drag moves every selected field, so all of them are written back. The sender is
        ' written as well in case it is not part of the selection.
        For Each Polje As PrintField In editStampa.SelectedFields
            UpisiPolje(Polje)
        Next
        UpisiPolje(CType(sender, PrintField))
        IspisiPozicijuPolja(CType(sender, PrintField))
    End Sub

    Private Sub Polje_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        lblNaziv.Text = CType(sender, PrintField).Text
    End Sub

    ''' <summary>
    ''' Mreža od po 10 mm papira na površini.
    ''' </summary>
    Private Sub editStampa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles editStampa.Paint
        ' The dotted lines start one step in from the edge, so no line is drawn on the border. The
        ' pen is disposed when drawing ends.
        Using Olovka As New Pen(Color.Gainsboro)
            Olovka.DashStyle = Drawing2D.DashStyle.Dot
            ' The step is the ruler's pixels per millimetre at the current DPI, times 10. HRuler
            ' is used for vertical lines and VRuler for horizontal ones.
            Dim Korak As Double = HRuler.PikselaPoMilimetru(e.Graphics.DpiX) * 10
            Dim x As Double = Korak
            Do While x < editStampa.Width
                e.Graphics.DrawLine(Olovka, CInt(x), 0, CInt(x), editStampa.Height)
                x += Korak
            Loop
            Korak = VRuler.PikselaPoMilimetru(e.Graphics.DpiY) * 10
            Dim y As Double = Korak
            Do While y < editStampa.Height
                e.Graphics.DrawLine(Olovka, 0, CInt(y), editStampa.Width, CInt(y))
                y += Korak
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Scrolling or resizing the panel moves and resizes the surface, so the rulers are re-aligned
    ''' to its current edge and size.
    ''' </summary>
    Private Sub PoravnajLenjire()
        HRuler.Left = editStampa.Left
        HRuler.Width = editStampa.Width
        VRuler.Top = editStampa.Top
        VRuler.Height = editStampa.Height
    End Sub

    Private Sub editStampa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles editStampa.Resize
        PoravnajLenjire()
    End Sub

    Private Sub pnlPodloga_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPodloga.Resize
        PoravnajLenjire()
    End Sub

    Private Sub pnlPodloga_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles pnlPodloga.Scroll
        PoravnajLenjire()
    End Sub

    ''' <summary>
    ''' Na vizuelni prikaz polja dolaze sa vrednostima iz tabele (i izmenama u njoj).
    ''' </summary>
    Private Sub tabPodesavanjeStampa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabPodesavanjeStampa.SelectedIndexChanged
        Try
            ' EndCurrentEdit commits a cell still being typed in the grid, so the surface built
            ' next shows that value.
            If _objDSRubrikeStampa Is Nothing Then Exit Sub
            BindingContext(_objDSRubrikeStampa.RubrikeStampa).EndCurrentEdit()
            If tabPodesavanjeStampa.SelectedTab Is tpgVizuelnoPodesavanje Then
                PrikaziPolja()
                PoravnajLenjire()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dtgPoljaStampa_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgPoljaStampa.Resize
        Try
            ' The Polja column takes whatever width is left after the other seven columns and 18
            ' pixels. For example, an 800-wide grid gives 800 − 18 − 40 − 100 − 50 − 4 × 60 = 352.
            KolonaPolja.Width = dtgPoljaStampa.Width - 18 - KolonaRubPodesavanjeID.Width - KolonaOznaka.Width - KolonaZnak.Width _
                - KolonaPozicijaX.Width - KolonaPozicijaY.Width - KolonaSirina.Width - KolonaVisina.Width
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
