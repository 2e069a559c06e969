' Collects the data for a new order in a dialog: an order kind (1 or 2), a procedure, a
' description, the unit the order is issued to and the executor unit, plus an optional contact
' taken from the address book into IzabraniKomintent. The constructor fills both combo boxes, and
' the key, leave and selection handlers keep the executor fields in step with the ordering unit
' whenever kind 2 is selected. Submitting runs ProveriPodatke, which throws a numbered
' DataValidationException; KreirajDokument turns that number into a focus target. The dialog
' returns OK only when every check passes.
Imports Logistic.Controls
Imports Logistic.General
Imports LogisticPro2.SharedModule

Partial Public Class frmNoviNalogSS

    ''' <summary>
    ''' Inicijalizacija must run after InitializeComponent, because it binds and selects values on
    ''' combo boxes the designer creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Call Inicijalizacija()
    End Sub

    ''' <summary>
    ''' Stays Nothing until the user confirms a row in the address book. Later confirmations reuse
    ''' the same instance and overwrite its fields.
    ''' </summary>
    Private _IzabraniKomintent As clsKomintent
    Public ReadOnly Property IzabraniKomintent() As clsKomintent
        Get
            Return _IzabraniKomintent
        End Get
    End Property
    Private _postupakTabela As DataTable
    Private _VrstaNalogaTabela As DataTable

    Private Sub Inicijalizacija()
        Call PopuniPostupke()
        Call PopuniVrsteNaloga()
    End Sub
    ''' <summary>
    ''' Builds an in-memory two-row list. The IDs 1 and 2 are the values that every SelectedValue
    ''' comparison on this form tests.
    ''' </summary>
    Private Sub PopuniVrsteNaloga()
        _VrstaNalogaTabela = New DataTable
        Dim c1 As New DataColumn("VrstaNalogaID", GetType(Integer))
        Dim c2 As New DataColumn("Opis")

        _VrstaNalogaTabela.Columns.Add(c1)
        _VrstaNalogaTabela.Columns.Add(c2)

        Dim nRow As DataRow

        nRow = _VrstaNalogaTabela.NewRow
        nRow("VrstaNalogaID") = 1
        nRow("Opis") = "NALOG SPOLJNOJ SLUŽBI"
        _VrstaNalogaTabela.Rows.Add(nRow)

        nRow = _VrstaNalogaTabela.NewRow
        nRow("VrstaNalogaID") = 2
        nRow("Opis") = "NALOG SERVISA"
        _VrstaNalogaTabela.Rows.Add(nRow)

        cboVrstaNaloga.DisplayMember = "Opis"
        cboVrstaNaloga.ValueMember = "VrstaNalogaID"
        cboVrstaNaloga.DataSource = _VrstaNalogaTabela.DefaultView

        ' Preselects kind 1. If this changes the index, the SelectedIndexChanged handler runs
        ' PodesiOJZaNalogServis, which clears and unlocks the executor fields.
        cboVrstaNaloga.SelectedValue = 1
    End Sub
    Private Sub PopuniPostupke()
        ' Works on a copy, so the computed column and the row filter added here do not touch the
        ' shared procedure table.
        _postupakTabela = _Shared.Sifarnici.Postupci.Copy
        Dim c As New DataColumn("NazivID")
        ' Builds the display text from the code, ID and name. For example, Sifra A, ID 105 and
        ' name X give "(A) 105 X".
        c.Expression = "'(' + Sifra + ') ' + PostupakID + ' ' + PostupakNaziv"
        _postupakTabela.Columns.Add(c)

        ' Only procedures with an ID below 201 are offered: 200 is listed, 201 is not.
        _postupakTabela.DefaultView.RowFilter = "PostupakID < 201"

        cmbPostupak.DisplayMember = "NazivID"
        cmbPostupak.ValueMember = "PostupakID"
        cmbPostupak.DataSource = _postupakTabela.DefaultView

    End Sub
    ''' <summary>
    ''' Only moves focus to the description; any exception here is ignored.
    ''' </summary>
    Private Sub frmNoviDokument_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtOpis.Focus()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Opens the address book in selection mode. On OK, the chosen name fills the description and
    ''' the contact fields are copied into IzabraniKomintent; on cancel, nothing changes.
    ''' </summary>
    Private Sub OtvoriAdresar()
        Using ofrmAd As New frmAdresar
            ofrmAd.IzborZaObrazac = True
            If ofrmAd.ShowDialog = DialogResult.OK Then

                txtOpis.Text = ofrmAd.txtNaziv.Text

                If _IzabraniKomintent Is Nothing Then _IzabraniKomintent = New clsKomintent
                With _IzabraniKomintent
                    .Adresa = ofrmAd.txtAdresa.Text
                    .Email = ofrmAd.txtEmail.Text
                    .Kontakt = ofrmAd.txtKontakt.Text
                    .Mesto = ofrmAd.txtMesto.Text
                    .Naziv = ofrmAd.txtNaziv.Text
                    .PIB = ofrmAd.txtPIB.Text
                    .PostBroj = ofrmAd.txtPostBroj.Text
                    .Telefon = ofrmAd.txtTelefon.Text
                End With
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Shared picker for both unit pairs: on OK it writes the chosen code and name into the given
    ''' boxes and selects the code. Errors are shown, not rethrown.
    ''' </summary>
    Private Sub PrikaziOrgJedinice(ByVal txtSifra As Logistic.Controls.TextBoxEx, ByVal txtNaziv As Logistic.Controls.TextBoxEx)
        Try
            Using frmOrgJed As New frmOJSifarnik
                If frmOrgJed.ShowDialog = DialogResult.OK Then
                    txtSifra.Text = frmOrgJed.Sifra
                    txtNaziv.Text = frmOrgJed.Naziv
                    txtSifra.Focus()
                    txtSifra.SelectAll()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure. An empty name from NazivZaOJ counts as an
    ''' unknown unit code, and the user's own unit is rejected for both roles. The numbers 1, 2 and
    ''' 3 pick the field KreirajDokument focuses.
    ''' </summary>
    Private Sub ProveriPodatke()
        If _Shared.Sifarnici.NazivZaOJ(txtOJCar.Text) = "" Then _
            Throw New DataValidationException("Niste ispravno uneli organizacionu jedinicu kojoj izdajete nalog nalog!", 1)
        If txtOJCar.Text = _Shared.UlogovanaOrgJed.OrgJedID Then _
            Throw New DataValidationException("Ne možete uneti svoju organizacionu jedinicu kao OJ kojoj izdajete nalog!", 1)

        If _Shared.Sifarnici.NazivZaOJ(txtOJIzvrs.Text) = "" Then _
            Throw New DataValidationException("Niste ispravno uneli organizacionu jedinicu izvršioca posla!", 2)
        If txtOJIzvrs.Text = _Shared.UlogovanaOrgJed.OrgJedID Then _
            Throw New DataValidationException("Ne možete uneti svoju organizacionu jedinicu kao OJ izvršioca posla!", 2)
        ' A service order (2) requires the executor to equal the ordering unit.
        If cboVrstaNaloga.SelectedValue = 2 _
            And txtOJIzvrs.Text <> txtOJCar.Text Then _
            Throw New DataValidationException("Ako pravite nalog za servis, izvršilac posla mora biti jednak organizacionoj jedinici kojoj izdajete nalog!", 3)
    End Sub

    ''' <summary>
    ''' Kind 1 empties and unlocks the executor; kind 2 copies the ordering unit into it and locks
    ''' it. Any other value, such as none during binding, leaves the fields as they are.
    ''' </summary>
    Private Sub PodesiOJZaNalogServis()
        If cboVrstaNaloga.SelectedValue = 1 Then
            txtOJIzvrs.Text = ""
            txtOJIzvrsNaziv.Text = ""
            txtOJIzvrs.Blokirano = False
            txtOJIzvrsNaziv.Blokirano = False
        ElseIf cboVrstaNaloga.SelectedValue = 2 Then
            txtOJIzvrs.Text = txtOJCar.Text
            txtOJIzvrsNaziv.Text = _Shared.Sifarnici.NazivZaOJ(txtOJIzvrs.Text)
            txtOJIzvrs.Blokirano = True
            txtOJIzvrsNaziv.Blokirano = True
        End If
    End Sub
    ''' <summary>
    ''' Validation failures keep the dialog open and focus the offending field. Only a full pass
    ''' sets DialogResult to OK, which closes a modal dialog.
    ''' </summary>
    Private Sub KreirajDokument()
        Try
            Call ProveriPodatke()
        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Provera podataka", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Select Case ex.BrojGreske
                Case 1
                    txtOJCar.Focus()
                    txtOJCar.SelectAll()
                Case 2
                    txtOJIzvrs.Focus()
                    txtOJIzvrs.SelectAll()
                Case 3
                    cboVrstaNaloga.Focus()
            End Select
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

        Me.DialogResult = DialogResult.OK
    End Sub
    ''' <summary>
    ''' Enter submits, Escape closes, and F2 opens the address book only while the description box
    ''' has focus.
    ''' </summary>
    Private Sub frmNoviDokument_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call KreirajDokument()
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                If txtOpis.Focused Then Call OtvoriAdresar()
        End Select
    End Sub

    Private Sub cmdAdresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdresar.Click
        OtvoriAdresar()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Setting Cancel closes a modal dialog without validation.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Call KreirajDokument()
    End Sub

    ''' <summary>
    ''' After F2 picks the ordering unit, kind 2 mirrors it into the executor so that validation
    ''' rule 3 holds.
    ''' </summary>
    Private Sub txtOJCar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOJCar.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                PrikaziOrgJedinice(txtOJCar, txtOJCarNaziv)
                'Setujemo OJIzvrs ako se radi o servisu
                If cboVrstaNaloga.SelectedValue = 2 Then
                    txtOJIzvrs.Text = txtOJCar.Text
                    txtOJIzvrsNaziv.Text = _Shared.Sifarnici.NazivZaOJ(txtOJIzvrs.Text)
                End If
        End Select
    End Sub
    Private Sub txtOJIzvrs_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOJIzvrs.KeyDown
        ' For kind 2 the executor is locked to the ordering unit, so the picker is not offered.
        If cboVrstaNaloga.SelectedValue = 2 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F2
                PrikaziOrgJedinice(txtOJIzvrs, txtOJIzvrsNaziv)
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes the name from the typed code. An unknown code leaves the name empty, which
    ''' ProveriPodatke later rejects.
    ''' </summary>
    Private Sub txtOJCar_Leave(sender As Object, e As EventArgs) Handles txtOJCar.Leave
        txtOJCarNaziv.Text = _Shared.Sifarnici.NazivZaOJ(txtOJCar.Text)
        '2. Ako se radi o servisu onda setujemo i izvorsioca
        If cboVrstaNaloga.SelectedValue = 2 Then
            txtOJIzvrs.Text = txtOJCar.Text
            txtOJIzvrsNaziv.Text = _Shared.Sifarnici.NazivZaOJ(txtOJIzvrs.Text)
        End If
    End Sub

    Private Sub txtOJIzvrs_Leave(sender As Object, e As EventArgs) Handles txtOJIzvrs.Leave
        txtOJIzvrsNaziv.Text = _Shared.Sifarnici.NazivZaOJ(txtOJIzvrs.Text)
    End Sub

    Private Sub cboVrstaNaloga_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVrstaNaloga.SelectedIndexChanged
        ' Reapplies the executor rules each time the order kind changes.
        PodesiOJZaNalogServis()
    End Sub
End Class
