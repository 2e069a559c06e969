''' <summary>
''' Dialog for starting a new document: the user picks a job kind, subkind and procedure from three
''' cascading combo boxes bound to shared lookup tables, types a description or takes a partner from
''' the address book, and closes with OK or Cancel for the caller to inspect. Choosing a kind
''' re-filters the subkind view and resets its selection, which in turn re-filters the procedure
''' view, and the kind value also decides which fields are visible. The caller may set Deklaracija
''' to reveal a naming button, and reads IzabraniKomintent and UnosSDListe once the dialog has
''' closed. Row filters are placed on the shared DefaultView objects, so they stay in effect after
''' this form closes.
''' </summary>
Public Class frmNoviDokument

    ''' <summary>
    ''' Stays Nothing until an address book choice is confirmed; after that the same object is
    ''' reused and its fields are overwritten on each later choice.
    ''' </summary>
    Private _IzabraniKomintent As Logistic.General.clsKomintent
    Private _Deklaracija As Logistic.Documents.clsDeklaracija
    ''' <summary>
    ''' Set only by the SD list button, so the caller can tell that OK came from that button rather
    ''' than from a plain confirmation.
    ''' </summary>
    Private _unosSDListe As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicijalizacija()

    End Sub

    Public ReadOnly Property IzabraniKomintent() As Logistic.General.clsKomintent
        Get
            Return Me._IzabraniKomintent
        End Get
    End Property

    ''' <summary>
    ''' The KC fields start disabled, and only kinds 1 and 2 enable them in PodesiZaPosao. The KC
    ''' date defaults to today plus 15 days.
    ''' </summary>
    Private Sub Inicijalizacija()
        txtKC.Enabled = False
        dtDatumKC.Enabled = False

        dtDatumKC.Value = Now.Date.AddDays(15)

        PopuniVrsteDokumenata()
    End Sub

    Public Property Deklaracija() As Logistic.Documents.clsDeklaracija
        Get
            Return Me._Deklaracija
        End Get
        Set(ByVal Value As Logistic.Documents.clsDeklaracija)
            ' The naming button is revealed only through this setter, and assigning Nothing
            ' reveals it too.
            Me._Deklaracija = Value
            cmdNaimenovanja.Visible = True
        End Set
    End Property

    Public Property UnosSDListe() As Boolean
        Get
            Return Me._unosSDListe
        End Get
        Set(ByVal Value As Boolean)
            Me._unosSDListe = Value
        End Set
    End Property

    Private Sub PopuniVrsteDokumenata()
        cmbPosaoVrsta.DataSource = SharedModule._Shared.Sifarnici.VrstaPosla.PosaoVrsta.DefaultView
        cmbPosaoPodvrsta.DataSource = SharedModule._Shared.Sifarnici.VrstaPosla.PosaoPodvrsta.DefaultView
        cmbPostupak.DataSource = SharedModule._Shared.Sifarnici.VrstaPosla.PosaoPostupak.DefaultView

        cmbPosaoVrsta.DisplayMember = "Naziv"
        cmbPosaoVrsta.ValueMember = "PosaoVrstaID"

        cmbPosaoPodvrsta.DisplayMember = "NazivID"
        cmbPosaoPodvrsta.ValueMember = "PodvrstaID"

        cmbPostupak.DisplayMember = "NazivID"
        cmbPostupak.ValueMember = "PostupakID"

        ' Clearing every selection first means the next assignment is a real change from -1 to 0.
        cmbPosaoVrsta.SelectedIndex = -1
        cmbPosaoPodvrsta.SelectedIndex = -1
        cmbPostupak.SelectedIndex = -1

        ' Going from -1 to 0 raises SelectedIndexChanged, which runs PodesiZaPosao. This fails if
        ' the kind table has no rows, because there is no index 0.
        cmbPosaoVrsta.SelectedIndex = 0

        ' The filter is applied here directly as well, so the subkind list is narrowed even if the
        ' handler left early. For example, with kind 3 selected, only subkind rows whose
        ' PosaoVrstaID is 3 remain.
        SharedModule._Shared.Sifarnici.VrstaPosla.PosaoPodvrsta.DefaultView.RowFilter = "PosaoVrstaID=" & cmbPosaoVrsta.SelectedValue.ToString

        cmbPosaoPodvrsta.SelectedIndex = 0

        SharedModule._Shared.Sifarnici.VrstaPosla.PosaoPostupak.DefaultView.RowFilter = "PodvrstaID=" & cmbPosaoPodvrsta.SelectedValue.ToString

        cmbPostupak.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Puts the cursor in the description box when the form opens; any error raised here is
    ''' ignored.
    ''' </summary>
    Private Sub frmNoviDokument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtOpis.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbPosaoVrsta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPosaoVrsta.SelectedIndexChanged
        PodesiZaPosao()
    End Sub

    ''' <summary>
    ''' Public so a caller can reapply the layout after changing the kind selection itself. Any
    ''' exception, such as SelectedValue being Nothing because the filtered list is empty, silently
    ''' skips every later step and leaves the previous visibility in place.
    ''' </summary>
    Public Sub PodesiZaPosao()
        Try
            'Sve mora da se podesiti na osnovu indexa u Comboboxu
            SharedModule._Shared.Sifarnici.VrstaPosla.PosaoPodvrsta.DefaultView.RowFilter = "PosaoVrstaID=" & cmbPosaoVrsta.SelectedValue.ToString

            ' Selecting the first subkind raises its own SelectedIndexChanged, so PodesiZaPodvrstu
            ' also runs before the next line sets the same procedure filter.
            cmbPosaoPodvrsta.SelectedIndex = 0

            SharedModule._Shared.Sifarnici.VrstaPosla.PosaoPostupak.DefaultView.RowFilter = "PodvrstaID=" & cmbPosaoPodvrsta.SelectedValue.ToString

            ' The kind ID is compared as text. Kinds 1 and 2 show subkind, procedure and KC
            ' fields. Kind 3 shows only the subkind. Kind 4 shows only the SD list button. Any
            ' other kind hides all of them. Clearing txtKC keeps a hidden KC number from being
            ' read.
            Select Case cmbPosaoVrsta.SelectedValue.ToString
                Case "1", "2"
                    lblPodvrsta.Show()
                    lblPostupak.Show()
                    cmbPosaoPodvrsta.Show()
                    cmbPostupak.Show()

                    Call cmdSDList.Hide()

                    txtKC.Enabled = True
                    dtDatumKC.Enabled = True

                    lblKC.Visible = True
                    lblKCDatum.Visible = True
                    txtKC.Visible = True
                    dtDatumKC.Visible = True

                Case "3"
                    lblPostupak.Hide()
                    cmbPostupak.Hide()

                    lblPodvrsta.Show()
                    cmbPosaoPodvrsta.Show()

                    Call cmdSDList.Hide()

                    txtKC.Clear()
                    txtKC.Enabled = False
                    dtDatumKC.Enabled = False

                    lblKC.Visible = False
                    lblKCDatum.Visible = False
                    txtKC.Visible = False
                    dtDatumKC.Visible = False

                Case "4"
                    Call cmdSDList.Show()

                    lblPodvrsta.Hide()
                    lblPostupak.Hide()
                    cmbPosaoPodvrsta.Hide()
                    cmbPostupak.Hide()

                    txtKC.Clear()
                    txtKC.Enabled = False
                    dtDatumKC.Enabled = False

                    lblKC.Visible = False
                    lblKCDatum.Visible = False
                    txtKC.Visible = False
                    dtDatumKC.Visible = False

                Case Else
                    lblPodvrsta.Hide()
                    lblPostupak.Hide()
                    cmbPosaoPodvrsta.Hide()
                    cmbPostupak.Hide()

                    Call cmdSDList.Hide()

                    txtKC.Clear()
                    txtKC.Enabled = False
                    dtDatumKC.Enabled = False

                    lblKC.Visible = False
                    lblKCDatum.Visible = False
                    txtKC.Visible = False
                    dtDatumKC.Visible = False

            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbPosaoPodvrsta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPosaoPodvrsta.SelectedIndexChanged
        PodesiZaPodvrstu()
    End Sub

    ''' <summary>
    ''' Narrows the procedure list to the selected subkind; errors, such as no subkind being
    ''' selected, are swallowed.
    ''' </summary>
    Public Sub PodesiZaPodvrstu()
        Try

            SharedModule._Shared.Sifarnici.VrstaPosla.PosaoPostupak.DefaultView.RowFilter = "PodvrstaID=" & cmbPosaoPodvrsta.SelectedValue.ToString

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A width of 0, which happens when the list is empty, leaves the existing dropdown width
    ''' unchanged.
    ''' </summary>
    Private Sub cmbPostupak_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPostupak.DropDown
        Dim Sirina As Integer = IzracunajSirinuPostupak()
        If Sirina > 0 Then cmbPostupak.DropDownWidth = Sirina
    End Sub

    ''' <summary>
    ''' Returns the pixel width of the widest item text drawn in the combo's font. For example,
    ''' items measuring 120 and 210 give 210.
    ''' </summary>
    Private Function IzracunajSirinuPostupak() As Integer
        Dim o As Object
        Dim w As Integer
        Dim Maxw As Integer

        For Each o In cmbPostupak.Items
            w = CInt(cmbPostupak.CreateGraphics().MeasureString(cmbPostupak.GetItemText(o), cmbPostupak.Font).Width)

            If w > Maxw Then
                Maxw = w
            End If
        Next

        Return Maxw
    End Function

    ''' <summary>
    ''' Fields are copied only when the address book returns OK, and the chosen partner's name also
    ''' becomes the description.
    ''' </summary>
    Private Sub OtvoriAdresar()
        Dim frmAdr As New frmAdresar

        frmAdr.IzborZaObrazac = True

        If frmAdr.ShowDialog = DialogResult.OK Then
            Me.txtOpis.Text = frmAdr.txtNaziv.Text

            If _IzabraniKomintent Is Nothing Then
                _IzabraniKomintent = New Logistic.General.clsKomintent
            End If

            With _IzabraniKomintent
                .Adresa = frmAdr.txtAdresa.Text
                .Email = frmAdr.txtEmail.Text
                .Kontakt = frmAdr.txtKontakt.Text
                .Mesto = frmAdr.txtMesto.Text
                .Naziv = frmAdr.txtNaziv.Text
                .PIB = frmAdr.txtPIB.Text
                .PostBroj = frmAdr.txtPostBroj.Text
                .Telefon = frmAdr.txtTelefon.Text
            End With

        End If
    End Sub

    ''' <summary>
    ''' Enter accepts the dialog, Escape closes it, which a modal caller sees as Cancel, and F2
    ''' opens the address book.
    ''' </summary>
    Private Sub frmNoviDokument_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                Me.DialogResult = DialogResult.OK

            Case Keys.Escape
                Me.Close()

            Case Keys.F2
                OtvoriAdresar()
        End Select

    End Sub

    Private Sub cmdAdresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdresar.Click
        OtvoriAdresar()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdNaimenovanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNaimenovanja.Click
        Dim frm As New frmIzborNaimenovanja

        ' The naming form receives the same declaration object that the caller assigned, not a
        ' separate one.
        frm.Deklaracija = Me._Deklaracija

        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The flag is set before DialogResult, because assigning DialogResult closes the modal dialog
    ''' and the caller then reads the flag.
    ''' </summary>
    Private Sub cmdSDList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSDList.Click
        Me.UnosSDListe = True

        Me.DialogResult = DialogResult.OK
    End Sub
End Class
