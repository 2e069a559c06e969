Imports System.Drawing.Printing
Imports Logistic.Biznis
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Obračun dažbina (rubrika 47) nad kopijom deklaracije: prikaz naimenovanja, obračun preko
''' clsProracun, pomoćni dijalozi, štampa izveštaja i prenos nazad u JCI (DialogResult OK).
''' </summary>
Partial Public Class frmObracunDazbina

#Region "Properties"
    ''' <summary>
    ''' Raised while cboNaimenovanja_SelectedIndexChanged fills the controls from the selected item,
    ''' so the TextChanged and CheckedChanged handlers do not write the shown values back into that
    ''' item.
    ''' </summary>
    Private _Prikazivanje As Boolean = False

    ''' <summary>
    ''' Must be set before the form loads, because Load reads _JCI without a null check. A failure
    ''' there is only shown as a message box.
    ''' </summary>
    Public Property JCI() As clsDeklaracija
        Get
            Return _JCI
        End Get
        Set(ByVal value As clsDeklaracija)
            _JCI = value
        End Set
    End Property

    ''' <summary>
    ''' Maps the combo index straight to a position in _JCI.Naimenovanja. This works because Load
    ''' adds the combo items in the same order as that list. Returns Nothing when there is no
    ''' declaration or no selection.
    ''' </summary>
    Private ReadOnly Property IzabranoNaimenovanje() As clsNaimenovanje
        Get
            If _JCI Is Nothing OrElse cboNaimenovanja.SelectedIndex < 0 Then Return Nothing
            Return _JCI.Naimenovanja(cboNaimenovanja.SelectedIndex)
        End Get
    End Property
#End Region

#Region "Prikaz"
    Private Sub frmObracunDazbina_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' _PostupakDazbine is used later by IzvrsiObracun and cmdPodesi. If this or any later
            ' line throws, the rest of the fills in Load are skipped.
            _PostupakDazbine = New clsPodesavanjeRubrikaUser().UcitajDazbineZaPostupak(_JCI.Postupak)
            lblUkupnoBruto.Text = _JCI.SumaBrutoMasa.ToString("n")
            lblUkupnoNeto.Text = _JCI.SumaNetoMasa.ToString("n")
            lblKurs.Text = _JCI.RUB23P1.ToString("##0.000000")
            lblValuta.Text = _JCI.RUB22P1
            lblUkupnaVrednost.Text = _JCI.RUB22P2.ToString("n")
            dtDatum.Value = Date.Now

            cboNaimenovanja.Items.Clear()
            For Each n As clsNaimenovanje In _JCI.Naimenovanja
                cboNaimenovanja.Items.Add(n.RedniBroj.ToString & " - " & n.TarifnaOznaka & " " & n.RUB31P3)
            Next
            cboDopunskaJedinica.Items.Clear()
            cboDJZP.Items.Clear()
            ' Contains keeps each tariff code and each RUB34P1 value once. Example: items with
            ' tariffs 8471, 8471 and 8528 give two entries in cboDopunskaJedinica.
            For Each n As clsNaimenovanje In _JCI.Naimenovanja
                If Not cboDopunskaJedinica.Items.Contains(n.TarifnaOznaka) Then cboDopunskaJedinica.Items.Add(n.TarifnaOznaka)
                If Not cboDJZP.Items.Contains(n.RUB34P1) Then cboDJZP.Items.Add(n.RUB34P1)
            Next
            ' Setting SelectedIndex raises SelectedIndexChanged, which fills the detail controls
            ' for the first item. cboDJZP gets no initial selection.
            If cboNaimenovanja.Items.Count > 0 Then cboNaimenovanja.SelectedIndex = 0
            If cboDopunskaJedinica.Items.Count > 0 Then cboDopunskaJedinica.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cboNaimenovanja_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNaimenovanja.SelectedIndexChanged
        Dim N As clsNaimenovanje = IzabranoNaimenovanje
        If N Is Nothing Then Exit Sub
        ' The flag is lowered only after PrikaziObracune. Setting e.g. txtStopaCarine.Text in
        ' between would otherwise write the rate back through CDec.
        _Prikazivanje = True
        lblTarifniBroj.Text = N.TarifnaOznaka
        lblBrutoMasa.Text = N.RUB35P1.ToString("n")
        lblNetoMasa.Text = N.RUB38P1.ToString("n")
        lblDopunskaJedinica.Text = N.RUB41P1.ToString("n")
        lblCenaRobe.Text = N.RUB42P1.ToString("n")
        txtStatistickaVrednost.Text = N.RUB46P1.ToString("n")
        lblSIfraPorez.Text = N.RUB33P5I
        lblR36.Text = N.RUB36P1
        txtStopaCarine.Text = N.StopaCarine.ToString
        txtSifraAkciza.Text = N.SifraAkciza
        ' A zero corrected price is shown as an empty box, and txtKorigovanaCena_TextChanged turns
        ' an empty box back into 0.
        txtKorigovanaCena.Text = IIf(N.KorigovanaCena = 0, "", N.KorigovanaCena.ToString)
        chkKorigovanaCena.Checked = N.ObracunajKorigovanu
        PrikaziObracune(N)
        _Prikazivanje = False
    End Sub

    ''' <summary>
    ''' Red k obračuna puni R47P(5k+1) do R47P(5k+5): vrsta, osnovica, stopa, iznos, način plaćanja.
    ''' </summary>
    Private Sub PrikaziObracune(ByVal N As clsNaimenovanje)
        For k As Integer = 0 To N.Obracuni.Length - 1
            Dim o As clsObracunDazbina = N.Obracuni(k)
            Dim vrednosti() As String = {o.Vrsta, o.Osnovica, o.Stopa, o.Iznos, o.NacinPlacanja}
            For j As Integer = 0 To 4
                ' Example: k = 2, j = 3 gives R47P14, the amount of the third calculation row.
                ' PanelEx1 is searched first, then the whole form. A name found in neither is
                ' skipped, so rows without matching fields are not shown.
                Dim polja() As Control = PanelEx1.Controls.Find("R47P" & (k * 5 + j + 1).ToString, True)
                If polja.Length = 0 Then polja = Me.Controls.Find("R47P" & (k * 5 + j + 1).ToString, True)
                If polja.Length > 0 Then polja(0).Text = vrednosti(j)
            Next
        Next
        ' R47P46 takes the item's RUB47Ukupno.
        Dim ukupno() As Control = Me.Controls.Find("R47P46", True)
        If ukupno.Length > 0 Then ukupno(0).Text = N.RUB47Ukupno
    End Sub

    Private Sub cboDopunskaJedinica_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDopunskaJedinica.SelectedIndexChanged
        If _JCI Is Nothing OrElse cboDopunskaJedinica.SelectedItem Is Nothing Then Exit Sub
        Dim tarifa As String = cboDopunskaJedinica.SelectedItem.ToString
        ' Sums RUB41P1 over every item with the chosen tariff. Example: two 8471 items with 10 and
        ' 5 show 15 in "n" format.
        lblDopunskaJedinicaUkupno.Text = _JCI.Naimenovanja.Where(Function(n) n.TarifnaOznaka = tarifa).Sum(Function(n) n.RUB41P1).ToString("n")
    End Sub

    Private Sub cboDJZP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDJZP.SelectedIndexChanged
        If _JCI Is Nothing OrElse cboDJZP.SelectedItem Is Nothing Then Exit Sub
        Dim zemlja As String = cboDJZP.SelectedItem.ToString
        ' Writes the same label as cboDopunskaJedinica, so the label shows the total for whichever
        ' combo changed last.
        lblDopunskaJedinicaUkupno.Text = _JCI.Naimenovanja.Where(Function(n) n.RUB34P1 = zemlja).Sum(Function(n) n.RUB41P1).ToString("n")
    End Sub
#End Region

#Region "Izmene naimenovanja"
    Private Sub txtStopaCarine_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStopaCarine.TextChanged
        If _Prikazivanje OrElse IzabranoNaimenovanje Is Nothing Then Exit Sub
        ' Text that is empty or not numeric sets the rate to 0 rather than keeping the old value.
        If IsNumeric(txtStopaCarine.Text) Then IzabranoNaimenovanje.StopaCarine = CDec(txtStopaCarine.Text) Else IzabranoNaimenovanje.StopaCarine = 0
    End Sub

    Private Sub txtSifraAkciza_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifraAkciza.TextChanged
        If _Prikazivanje OrElse IzabranoNaimenovanje Is Nothing Then Exit Sub
        IzabranoNaimenovanje.SifraAkciza = txtSifraAkciza.Text.Trim
    End Sub

    Private Sub txtKorigovanaCena_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKorigovanaCena.TextChanged
        If _Prikazivanje OrElse IzabranoNaimenovanje Is Nothing Then Exit Sub
        ' Clearing the box stores 0, which the display shows again as an empty box.
        If IsNumeric(txtKorigovanaCena.Text) Then IzabranoNaimenovanje.KorigovanaCena = CDec(txtKorigovanaCena.Text) Else IzabranoNaimenovanje.KorigovanaCena = 0
    End Sub

    Private Sub chkKorigovanaCena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKorigovanaCena.CheckedChanged
        If _Prikazivanje OrElse IzabranoNaimenovanje Is Nothing Then Exit Sub
        IzabranoNaimenovanje.ObracunajKorigovanu = chkKorigovanaCena.Checked
    End Sub

    Private Sub txtSifraAkciza_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifraAkciza.KeyDown
        If e.KeyCode = Keys.F2 Then IzaberiAkcizu()
    End Sub

    Private Sub IzaberiAkcizu()
        Dim frm As New frmIzborAkcize
        ' Cancel or an empty code leaves the box unchanged. Setting the text raises
        ' txtSifraAkciza_TextChanged, which stores the trimmed code in the selected item.
        If frm.ShowDialog() = DialogResult.OK AndAlso frm.Sifra <> "" Then txtSifraAkciza.Text = frm.Sifra
    End Sub

    Private Sub cmdAkciza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAkciza.Click
        IzaberiAkcizu()
    End Sub

#End Region

#Region "Obračun"
    ''' <summary>
    ''' Runs in a fixed order. It first asks about the R22/R42 gap, then processes costs, then
    ''' calculates duties by the chosen method, then adds the koletarna taksa, and finally publishes
    ''' the report and duty list.
    ''' </summary>
    Private Sub IzvrsiObracun()
        Dim Proracun As New clsProracun
        Try
            Me.Cursor = Cursors.WaitCursor
            Proracun.Sifarnici = _Shared.Sifarnici
            Proracun.PostupakDazbine = _PostupakDazbine

            ' Asks only when both totals are nonzero and differ. Example: R22 1000 against an item
            ' sum of 950. Cancelling the question leaves the declaration untouched. The Finally
            ' block still restores the cursor after Exit Sub.
            If _JCI.RUB22P2 <> 0 AndAlso _JCI.SumaCenaNaimenovanja <> 0 AndAlso _JCI.RUB22P2 <> _JCI.SumaCenaNaimenovanja Then
                Dim upit As New frmRaspCenaUpit
                upit.TekstUpozorenja = "Ukupna vrednost (R 22) se razlikuje od zbira cena naimenovanja (R 42)!"
                upit.Opcija1 = "Rasporedi razliku na cene naimenovanja (R 42)"
                upit.Opcija2 = "Ostavi cene naimenovanja kakve jesu"
                If upit.ShowDialog() <> DialogResult.OK Then Exit Sub
                If upit.rbtOpcija1.Checked Then Proracun.AdjustR42R22Values(_JCI)
            End If

            ' Called before ObradiTroskove on every run. RUB23P1 is the same rate shown in
            ' lblKurs.
            _JCI.ResetujTroskoveZaNaimenovanja()
            Proracun.ObradiTroskove(_JCI, _JCI.RUB23P1)

            Dim Izvestaj As String
            If chkDeduktivniMetod.Checked Then
                Dim frm As New frmDeduktivniMetodPodaci
                If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                ' BrojKU is the sum of RUB41P1 over all items.
                Dim BrojKU As Decimal = _JCI.Naimenovanja.Sum(Function(n) n.RUB41P1)
                objPodeciDeduktivniMetod = New clsPodaciDeduktivniMetod
                ' A non-numeric txtMPCena makes CDec throw, which the general Catch shows as an
                ' error.
                objPodeciDeduktivniMetod.MPCena = CDec(frm.txtMPCena.Text)
                objPodeciDeduktivniMetod.BrojKU = BrojKU
                ' IIf evaluates both branches, so the inner IIf keeps the division from running
                ' with zero. Example: price sum 1200 and BrojKU 40 give CenaKU 30. BrojKU 0 gives
                ' 0.
                objPodeciDeduktivniMetod.CenaKU = IIf(BrojKU = 0, 0, _JCI.SumaCenaNaimenovanja / IIf(BrojKU = 0, 1, BrojKU))
                Proracun.ListaDazbina = New List(Of clsCarinskaDazbina)
                Izvestaj = Proracun.ObracunajDazbineDeduktivni(_JCI, _JCI.RUB23P1, objPodeciDeduktivniMetod)
            Else
                Dim procenat As Decimal = 0
                ' Empty or non-numeric text gives a factor of 1. Example: 10 gives 1.1.
                If IsNumeric(txtProcenatStatistickaVrednost.Text) Then procenat = CDec(txtProcenatStatistickaVrednost.Text)
                Izvestaj = Proracun.ObracunajDazbine(_JCI, _JCI.RUB23P1, 1 + procenat / 100)
            End If

            ' IIf evaluates both calls, so KolTaksaRasuto and VratiKoletarnuTaksu both run
            ' whatever the checkbox says. Only the chosen result is kept.
            Dim KolTaksa As Decimal = IIf(chkRasutiTeret.Checked, Proracun.KolTaksaRasuto(), Proracun.VratiKoletarnuTaksu(_JCI.Naimenovanja))
            ' PadLeft(40, ".") right-aligns the amount in 40 characters. Example: an 8-character
            ' amount gets 32 leading dots. A zero taxa adds no line.
            If KolTaksa <> 0 Then Izvestaj &= vbCrLf & "Koletarna taksa" & KolTaksa.ToString("n").PadLeft(55 - 15, ".") & vbCrLf

            rchTroskovi.Text = Izvestaj
            _TekstZaStampu = Izvestaj
            ' Until this line has run once, _listaDazbina stays Nothing, and cmdDazbine refuses to
            ' open the list.
            _listaDazbina = Proracun.ListaDazbina
            ' Redisplays the selected item so its R47 fields show the new calculation rows.
            cboNaimenovanja_SelectedIndexChanged(cboNaimenovanja, EventArgs.Empty)
        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Provera podataka", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdObracun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdObracun.Click
        IzvrsiObracun()
    End Sub

    Private Sub cmdPrebaci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrebaci.Click
        ' With DialogResult OK, the Closing handler lets the form close without asking.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdDazbine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDazbine.Click
        If _listaDazbina Is Nothing Then
            MessageBox.Show("Prvo izvršite obračun (F9)!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim frm As New frmListaCarinskihDazbina
        frm.ListaDazbina = _listaDazbina
        frm.ShowDialog()
    End Sub

    Private Sub cmdPodesi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPodesi.Click
        Dim frm As New frmPostupakDazbine
        frm.PostupakDazbine = _PostupakDazbine
        frm.ShowDialog()
    End Sub
#End Region

#Region "Štampa"
    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        ' The print text is taken from the box, so edits made by hand in rchTroskovi are printed.
        ' checkPrint restarts at 0 for each print job.
        If String.IsNullOrEmpty(rchTroskovi.Text) Then Exit Sub
        Try
            _TekstZaStampu = rchTroskovi.Text
            checkPrint = 0
            prnDok = New PrintDocument
            AddHandler prnDok.PrintPage, AddressOf prnDok_PrintPage
            Dim dlg As New PrintDialog
            dlg.Document = prnDok
            If dlg.ShowDialog() = DialogResult.OK Then prnDok.Print()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Štampa izveštaj stranu po stranu; checkPrint pamti koliko je znakova već odštampano.
    ''' </summary>
    Private Sub prnDok_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Example: for a 3000-character report where the first page fits 1800, checkPrint becomes
        ' 1800 and another page follows. The second page prints 1200, reaches 3000 and ends.
        Dim ostatak As String = _TekstZaStampu.Substring(checkPrint)
        Dim znakova As Integer, linija As Integer
        e.Graphics.MeasureString(ostatak, rchTroskovi.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, znakova, linija)
        e.Graphics.DrawString(ostatak, rchTroskovi.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        checkPrint += znakova
        e.HasMorePages = checkPrint < _TekstZaStampu.Length
        ' Resetting lets a later print job start again from the first character.
        If Not e.HasMorePages Then checkPrint = 0
    End Sub
#End Region

#Region "Forma"
    Private Sub frmObracunDazbina_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                IzvrsiObracun()
            Case Keys.Enter
                ' Enter inside the report box stays there. Anywhere else it accepts the form.
                If Not TypeOf ActiveControl Is RichTextBox Then Me.DialogResult = DialogResult.OK
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
        End Select
    End Sub

    Private Sub frmObracunDazbina_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any close without OK, including Escape, asks for confirmation, and answering No keeps
        ' the form open.
        If Me.DialogResult = DialogResult.OK Then Exit Sub
        If MessageBox.Show("Izlazite bez prenosa obračuna u JCI?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then e.Cancel = True
    End Sub
#End Region

End Class
