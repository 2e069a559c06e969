' A settings form that copies the fields of the shared _Shared.OsnovnaPodesavanja object into its
' controls on load. After an Administrator confirms, it writes the controls back into that same
' object and passes the object to clsPodesavanjeUser.SnimiOsnovnaPodesavanja. The ERP password is
' changed through a separate dialog that stores its encrypted value in the shared object, so it is
' saved together with the next confirmed save. Licence entry is a shared routine that sends the
' typed licence with _Shared.PIBProizvodjaca and reports the reply. While the user edits, the
' numeric text boxes are reset to 0 whenever they are left blank.
Imports Logistic.Controls
Imports Logistic.Biznis

Public Class frmPodesavanje
    ''' <summary>
    ''' Order matters: the combo items must exist before PrikaziPodatke sets
    ''' cboEPDTip.SelectedIndex, because setting an index on an empty ComboBox throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub Inicijalizacija()
        PopuniEPDTip()
        PrikaziPodatke()
    End Sub
    ''' <summary>
    ''' The item order defines the stored EPDTip value: index 0 is "Dial up" and index 1 is
    ''' "Sertifikat - internet". Reordering or inserting items changes what the saved numbers mean.
    ''' </summary>
    Private Sub PopuniEPDTip()
        cboEPDTip.Items.Clear()
        cboEPDTip.Items.Add("Dial up")
        cboEPDTip.Items.Add("Sertifikat - internet")
    End Sub
    Private Sub PrikaziPodatke()
        txtIntervalSnimanja.Text = _Shared.OsnovnaPodesavanja.SnimanjeInterval
        txtIntervalPregled.Text = _Shared.OsnovnaPodesavanja.PregledInterval
        txtRokSazeta.Text = _Shared.OsnovnaPodesavanja.RokSazeta
        ' Setting Checked raises chkUkljuciERP_CheckedChanged only if the value actually changes,
        ' so a stored False leaves txtERPURL and cmdLozinka in whatever Enabled state they already
        ' had.
        chkUkljuciERP.Checked = _Shared.OsnovnaPodesavanja.ERPUkljuceno
        txtEPDCertURL.Text = _Shared.OsnovnaPodesavanja.EPDCertAdresa
        txtEPDTimeOUT.Text = _Shared.OsnovnaPodesavanja.EPDTimeOUT
        chkLogOUT.Checked = _Shared.OsnovnaPodesavanja.EPDLogOUT
        txtERPURL.Text = _Shared.OsnovnaPodesavanja.ERPAdresa
        txtBackupInterval.Text = _Shared.OsnovnaPodesavanja.BackupInterval
        txtFormatPozicije.Text = _Shared.OsnovnaPodesavanja.FormatPozicije
        chkStampajPoziciju.Checked = _Shared.OsnovnaPodesavanja.StampajPoziciju
        chkPotpisujKorisnika.Checked = _Shared.OsnovnaPodesavanja.PotpisujKorisnika
        txtPutanjaBackup.Text = _Shared.OsnovnaPodesavanja.PutanjaBackup
        chkRubrika3.Checked = _Shared.OsnovnaPodesavanja.Rubrika3
        chkKorisnikPregled.Checked = _Shared.OsnovnaPodesavanja.SamoKorisnikPregled
        chkKorisnikEPD.Checked = _Shared.OsnovnaPodesavanja.SamoKorisnikEPD
        ' An EPDTip outside 0..1 (other than -1) makes this assignment throw, and the fields below
        ' it are then not filled.
        cboEPDTip.SelectedIndex = _Shared.OsnovnaPodesavanja.EPDTip
        txtNAPServiceURL.Text = _Shared.OsnovnaPodesavanja.NAPServiceURL
        txtPIB.Text = _Shared.OsnovnaPodesavanja.PIBPreduzeca
        txtNazivFirme.Text = _Shared.OsnovnaPodesavanja.NazivPreduzeca
        txtAdresaFirme.Text = _Shared.OsnovnaPodesavanja.AdresaPreduzeca
        txtKontaktOsoba.Text = _Shared.OsnovnaPodesavanja.KontaktOsoba
        txtKontaktBroj.Text = _Shared.OsnovnaPodesavanja.KontaktBroj
    End Sub
    Private Sub SnimiIzmene()
        ' Only the Administrator role may save. Any other role gets the warning before anything is
        ' written.
        If _Shared.UlogovaniKorisnik.Uloga <> UlogeKorisnika.Administrator Then
            MessageBox.Show("Nemate pravo pristupa ovoj opciji!" & vbNewLine &
                            "Pozovite administratora za više informacija.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Answering No returns before any field of the shared object is touched.
        If MessageBox.Show("Da li ste sigurni da želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Try
            SnimanjeIzmena()
            MessageBox.Show("Izmene su uspešno snimljene!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Each field of the shared object is overwritten from the controls before the save call. If an
    ''' assignment or the save throws, the fields already assigned stay changed in memory, and
    ''' SnimiIzmene shows the exception message.
    ''' </summary>
    Private Sub SnimanjeIzmena()
        Dim podUS As New Logistic.User.clsPodesavanjeUser
        _Shared.OsnovnaPodesavanja.SnimanjeInterval = txtIntervalSnimanja.Text
        _Shared.OsnovnaPodesavanja.PregledInterval = txtIntervalPregled.Text
        _Shared.OsnovnaPodesavanja.RokSazeta = txtRokSazeta.Text
        _Shared.OsnovnaPodesavanja.ERPUkljuceno = chkUkljuciERP.Checked
        _Shared.OsnovnaPodesavanja.EPDCertAdresa = txtEPDCertURL.Text
        _Shared.OsnovnaPodesavanja.ERPAdresa = txtERPURL.Text
        _Shared.OsnovnaPodesavanja.BackupInterval = txtBackupInterval.Text
        _Shared.OsnovnaPodesavanja.EPDTimeOUT = txtEPDTimeOUT.Text
        _Shared.OsnovnaPodesavanja.EPDLogOUT = chkLogOUT.Checked
        _Shared.OsnovnaPodesavanja.FormatPozicije = txtFormatPozicije.Text
        _Shared.OsnovnaPodesavanja.StampajPoziciju = chkStampajPoziciju.Checked
        _Shared.OsnovnaPodesavanja.PotpisujKorisnika = chkPotpisujKorisnika.Checked
        ' Only the backup path is trimmed; the other text fields are stored exactly as typed.
        _Shared.OsnovnaPodesavanja.PutanjaBackup = txtPutanjaBackup.Text.Trim
        _Shared.OsnovnaPodesavanja.Rubrika3 = chkRubrika3.Checked
        _Shared.OsnovnaPodesavanja.SamoKorisnikPregled = chkKorisnikPregled.Checked
        _Shared.OsnovnaPodesavanja.SamoKorisnikEPD = chkKorisnikEPD.Checked
        _Shared.OsnovnaPodesavanja.EPDTip = cboEPDTip.SelectedIndex
        _Shared.OsnovnaPodesavanja.NAPServiceURL = txtNAPServiceURL.Text
        _Shared.OsnovnaPodesavanja.PIBPreduzeca = txtPIB.Text
        _Shared.OsnovnaPodesavanja.NazivPreduzeca = txtNazivFirme.Text
        _Shared.OsnovnaPodesavanja.AdresaPreduzeca = txtAdresaFirme.Text
        _Shared.OsnovnaPodesavanja.KontaktOsoba = txtKontaktOsoba.Text
        _Shared.OsnovnaPodesavanja.KontaktBroj = txtKontaktBroj.Text
        ' The whole shared object is passed, so an ERPLozinka set earlier by PromeniLozinku is
        ' saved here as well.
        podUS.SnimiOsnovnaPodesavanja(_Shared.OsnovnaPodesavanja)
    End Sub
    ''' <summary>
    ''' Cancelling the dialog leaves ERPLozinka unchanged. Otherwise the new password is trimmed and
    ''' encrypted with _Shared.Kljuc, and only the in-memory shared object changes; it is saved only
    ''' when SnimanjeIzmena later runs.
    ''' </summary>
    Private Sub PromeniLozinku()
        Dim frmLozinka As New frmPromenaLozinke
        Dim CU As New CryptoClass
        If frmLozinka.ShowDialog = Windows.Forms.DialogResult.OK Then
            _Shared.OsnovnaPodesavanja.ERPLozinka = CU.Encrypt(frmLozinka.txtNovaLozinka.Text.Trim, _Shared.Kljuc)
        End If
    End Sub
    Private Sub frmPodesavanje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Inicijalizacija()
    End Sub
    Private Sub cmdSnimi_Click(sender As Object, e As EventArgs) Handles cmdSnimi.Click
        SnimiIzmene()
    End Sub
    Private Sub cmdLozinka_Click(sender As Object, e As EventArgs) Handles cmdLozinka.Click
        PromeniLozinku()
    End Sub
    ''' <summary>
    ''' The ERP address and the password button can be used only while ERP is enabled. Unchecking
    ''' disables them but keeps their values, which are still written back on save.
    ''' </summary>
    Private Sub chkUkljuciERP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUkljuciERP.CheckedChanged
        txtERPURL.Enabled = chkUkljuciERP.Checked
        cmdLozinka.Enabled = chkUkljuciERP.Checked
    End Sub
    Private Sub cmdIzlaz_Click(sender As Object, e As EventArgs) Handles cmdIzlaz.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Setting Text here raises TextChanged again, but "0" is not blank, so the second call stops.
    ''' For example, clearing the box turns it into "0" at once, so SnimanjeIzmena never reads an
    ''' empty value. The four handlers below apply the same rule to their own boxes.
    ''' </summary>
    Private Sub txtIntervalPregled_TextChanged(sender As Object, e As EventArgs) Handles txtIntervalPregled.TextChanged
        If txtIntervalPregled.Text.Trim = "" Then txtIntervalPregled.Text = 0
    End Sub
    Private Sub txtIntervalSnimanja_TextChanged(sender As Object, e As EventArgs) Handles txtIntervalSnimanja.TextChanged
        If txtIntervalSnimanja.Text.Trim = "" Then txtIntervalSnimanja.Text = 0
    End Sub
    Private Sub txtRokSazeta_TextChanged(sender As Object, e As EventArgs) Handles txtRokSazeta.TextChanged
        If txtRokSazeta.Text.Trim = "" Then txtRokSazeta.Text = 0
    End Sub
    Private Sub txtBackupInterval_TextChanged(sender As Object, e As EventArgs) Handles txtBackupInterval.TextChanged
        If txtBackupInterval.Text.Trim = "" Then txtBackupInterval.Text = 0
    End Sub
    Private Sub txtEPDTimeOUT_TextChanged(sender As Object, e As EventArgs) Handles txtEPDTimeOUT.TextChanged
        If txtEPDTimeOUT.Text.Trim = "" Then txtEPDTimeOUT.Text = 0
    End Sub
    Private Sub tabPodesavanja_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabPodesavanja.SelectedIndexChanged
        ' Each tab index picks the control that receives focus. For example, selecting the second
        ' tab (index 1) focuses chkUkljuciERP, and indexes above 3 change nothing.
        Select Case tabPodesavanja.SelectedIndex
            Case 0 : txtBackupInterval.Focus()
            Case 1 : chkUkljuciERP.Focus()
            Case 2 : txtIntervalSnimanja.Focus()
            Case 3 : txtEPDCertURL.Focus()
        End Select
    End Sub
    Private Sub ProveriUloguKorisnika()
        If _Shared.UlogovaniKorisnik.Uloga <> UlogeKorisnika.Administrator Then

        End If
    End Sub

    Private Sub cmdLicencniBroj_Click(sender As Object, e As EventArgs) Handles cmdLicencniBroj.Click
        UnesiLicencu()
    End Sub
    ''' <summary>
    ''' Shared and Friend, so other code in the assembly can call it without an instance of this
    ''' form; it uses only its own licence dialog and _Shared. Cancelling the dialog returns before
    ''' anything is sent.
    ''' </summary>
    Friend Shared Sub UnesiLicencu()
        Dim frmLic As New frmEPDLicenca
        If frmLic.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            Dim resp As String = DRADENOR.JALVOLIABox.SetJALVOLIAVendorData(_Shared.PIBProizvodjaca, frmLic.txtLicenca.Text.Trim)
            ' SetJALVOLIAVendorData answers "0" for failure and "1" for success. Any other reply shows
            ' no message at all.
            If resp = "0" Then Throw New Exception("Neuspešna registracija!" & vbNewLine &
                            "Proverite ispravnost unetih podataka i pokušajte ponovo!")
            If resp = "1" Then
                MessageBox.Show("Registracija usprešna!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            _Shared.WriteToErrorLog(ex)
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
