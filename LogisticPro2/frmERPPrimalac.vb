' Lets the user pick an OrgJed row from a filterable grid and add it to the vERPPrimalac list of
' either a document number or, once NalogID has been assigned, that NalogID. The caller sets
' BrojDokumenta and VrstaDokumenta, or NalogID, before the form loads, because the Load handler
' reads them to choose which clsERPUser loader to call. Three text boxes above dtgOrgJed each put
' a prefix filter on one column of the shared OrgJed default view, and their positions follow the
' column widths. The Izbor button, Enter and row activation all lead to DodajPrimaoca, which saves
' the selection and rebinds dtgPrimalac.
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Controls
Imports Logistic.Biznis
Imports LogisticPro2.SharedModule

Public Class frmERPPrimalac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled once when the form loads; its OrgJed DefaultView is both the grid source and the
    ''' filter target, so grid row indexes point into the filtered view.
    ''' </summary>
    Private _DSOrgJed As DSOrgJed
    ''' <summary>
    ''' Replaced by a newly loaded dataset after each save instead of being updated in place.
    ''' </summary>
    Private _DSPrimaoci As DSERPPrimalac

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Inicijalizacija()
    End Sub

#Region " Podesavanje Grida "
    ''' <summary>
    ''' The DataGrid applies a table style only when its MappingName matches the bound table's name.
    ''' </summary>
    Private StilPrimalac As DataGridTableStyle
    Private WithEvents KolonaID As DataGridNoControlColumn
    Private WithEvents KolonaNaziv As DataGridNoControlColumn
    Private WithEvents KolonaMesto As DataGridNoControlColumn
    Private StilIzbor As DataGridTableStyle
    Private WithEvents KolonaIDIzbor As DataGridNoControlColumn
    Private WithEvents KolonaNazivIzbor As DataGridNoControlColumn
    Private WithEvents KolonaMestoIzbor As DataGridNoControlColumn
#End Region

    ' Broj dokumenta, za koji setujemo primaoce
    Private _BrojDokumenta As String
    ''' <summary>
    ''' Passed only when saving for a document; the NalogID path ignores it.
    ''' </summary>
    Private _VrstaDokumenta As Integer
    Private _NalogID As String
    ''' <summary>
    ''' Set only by the NalogID setter and never reset, so after NalogID is assigned, loading and
    ''' saving use the NalogID methods for the rest of the form's life.
    ''' </summary>
    Private _ZaNaloge As Boolean = False

    Public Property BrojDokumenta() As String
        Get
            Return _BrojDokumenta
        End Get
        Set(ByVal Value As String)
            _BrojDokumenta = Value
            ' The caption changes on every assignment; setting only NalogID leaves the designer
            ' caption in place.
            Me.Text = "PRIMAOCI ZA DOKUMENT: " & _BrojDokumenta
        End Set
    End Property

    Public Property VrstaDokumenta() As Integer
        Get
            Return _VrstaDokumenta
        End Get
        Set(ByVal Value As Integer)
            _VrstaDokumenta = Value
        End Set
    End Property

    Public Property NalogID() As String
        Get
            Return _NalogID
        End Get
        Set(ByVal Value As String)
            _NalogID = Value
            _ZaNaloge = True
        End Set
    End Property

    ''' <summary>
    ''' Runs in the constructor after InitializeComponent, because the styles read the widths and
    ''' fonts of grids that must already exist.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGrid()
        PodesiGridIzbor()
    End Sub

    Private Sub PodesiGrid()
        StilPrimalac = New DataGridTableStyle
        KolonaID = New DataGridNoControlColumn
        KolonaNaziv = New DataGridNoControlColumn
        KolonaMesto = New DataGridNoControlColumn

        PodesiStilGrida(StilPrimalac)
        StilPrimalac.HeaderFont = dtgPrimalac.HeaderFont

        'KOLONE
        With KolonaID
            .HeaderText = "ID"
            .MappingName = "OrgJedID"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaNaziv
            .Format = ""
            .HeaderText = "Naziv"
            .MappingName = "Naziv"
            .NullText = ""
            .Width = 180
            .Alignment = HorizontalAlignment.Left
        End With

        With KolonaMesto
            .HeaderText = "Mesto"
            .MappingName = "Mesto"
            .NullText = ""
            ' The Mesto column takes the rest of the width: for a 400 pixel grid, 400 - 60 - 180 -
            ' 18 gives 142.
            .Width = dtgOrgJed.Width - KolonaID.Width - KolonaNaziv.Width - 18
            .Alignment = HorizontalAlignment.Left
        End With

        StilPrimalac.GridColumnStyles.Add(KolonaID)
        StilPrimalac.GridColumnStyles.Add(KolonaNaziv)
        StilPrimalac.GridColumnStyles.Add(KolonaMesto)
        ' This style takes effect only if the table bound in UcitajPodatke is named OrgJed.
        StilPrimalac.MappingName = "OrgJed"
        dtgOrgJed.TableStyles.Add(StilPrimalac)
    End Sub

    Private Sub PodesiGridIzbor()
        StilIzbor = New DataGridTableStyle
        KolonaIDIzbor = New DataGridNoControlColumn
        KolonaNazivIzbor = New DataGridNoControlColumn
        KolonaMestoIzbor = New DataGridNoControlColumn

        PodesiStilGrida(StilIzbor)
        StilIzbor.HeaderFont = dtgPrimalac.HeaderFont

        'KOLONE
        With KolonaIDIzbor
            .HeaderText = "ID"
            .MappingName = "OrgJedID"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaNazivIzbor
            .Format = ""
            .HeaderText = "Naziv"
            .MappingName = "Naziv"
            .NullText = ""
            .Width = 180
            .Alignment = HorizontalAlignment.Left
        End With

        With KolonaMestoIzbor
            .Format = ""
            .HeaderText = "Mesto"
            .MappingName = "Mesto"
            .NullText = ""
            ' Same sizing as Mesto in the first grid, measured on dtgPrimalac.
            .Width = dtgPrimalac.Width - KolonaIDIzbor.Width - KolonaNazivIzbor.Width - 18
            .Alignment = HorizontalAlignment.Left
        End With

        StilIzbor.GridColumnStyles.Add(KolonaIDIzbor)
        StilIzbor.GridColumnStyles.Add(KolonaNazivIzbor)
        StilIzbor.GridColumnStyles.Add(KolonaMestoIzbor)
        StilIzbor.MappingName = "vERPPrimalac"
        dtgPrimalac.TableStyles.Add(StilIzbor)
    End Sub

    ''' <summary>
    ''' Loads both datasets and binds the grids only after both loads succeed; on any exception the
    ''' message is shown and the form is closed.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim user As New clsERPUser

        Try
            _DSOrgJed = user.UcitajOrgJedinice
            If _ZaNaloge Then
                _DSPrimaoci = user.UcitajPrimaoceZaNalog(_NalogID)
            Else
                _DSPrimaoci = user.UcitajPrimaoceZaDokument(_BrojDokumenta)
            End If

            dtgOrgJed.DataSource = _DSOrgJed.OrgJed
            dtgPrimalac.DataSource = _DSPrimaoci.vERPPrimalac

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    Private Sub frmERPPrimalac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcitajPodatke()
        ' Runs after loading so the filter boxes line up with the column widths set in PodesiGrid.
        PodesiPoljaFilter()
    End Sub

    ''' <summary>
    ''' Arrow and page keys in any filter box move the current row of dtgOrgJed while focus stays in
    ''' the box, so the user can type a filter and pick a row from the keyboard; other keys are left
    ''' unhandled here.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIDFilter.KeyDown, txtNazivFilter.KeyDown, txtMestoFilter.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' Up stops at row 0, and any exception from moving the row is ignored.
                    If dtgOrgJed.CurrentRowIndex <> 0 Then dtgOrgJed.CurrentRowIndex -= 1
                Catch
                End Try
                If Not sender.Focused() Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    ' Down stops at the last row of the filtered view, index Count - 1.
                    If dtgOrgJed.CurrentRowIndex <> _DSOrgJed.OrgJed.DefaultView.Count - 1 Then dtgOrgJed.CurrentRowIndex += 1
                Catch
                End Try
                If Not sender.Focused() Then sender.focus()
            Case Keys.PageUp
                ' With the current row at 12 and 10 visible rows, 12 - 10 is not below 0, so the
                ' row becomes 12 - 10 + 1 = 3; from row 5 it goes to 0.
                If dtgOrgJed.CurrentRowIndex - dtgOrgJed.VisibleRowCount < 0 Then dtgOrgJed.CurrentRowIndex = 0 Else dtgOrgJed.CurrentRowIndex = dtgOrgJed.CurrentRowIndex - dtgOrgJed.VisibleRowCount + 1
                If Not sender.Focused() Then sender.focus()
            Case Keys.PageDown
                ' With 30 filtered rows, row 12 and 10 visible rows, 22 does not exceed 30, so the
                ' row becomes 21; from row 25, 35 exceeds 30, so it goes to 29.
                If dtgOrgJed.CurrentRowIndex + dtgOrgJed.VisibleRowCount > _DSOrgJed.OrgJed.DefaultView().Count Then dtgOrgJed.CurrentRowIndex = _DSOrgJed.OrgJed.DefaultView().Count - 1 Else dtgOrgJed.CurrentRowIndex = dtgOrgJed.CurrentRowIndex + dtgOrgJed.VisibleRowCount - 1
                If Not sender.Focused() Then sender.focus()
            Case Keys.Enter
                'ostaje obrada na forma
            Case Else 'ostaje za Change
        End Select
    End Sub

    ''' <summary>
    ''' True while txtIDFilter_Enter clears the other boxes, so the TextChanged events caused by
    ''' that clearing do not replace the RowFilter.
    ''' </summary>
    Dim _CiscenjePolja As Boolean
    ''' <summary>
    ''' Each box replaces the whole RowFilter with a prefix match on its own column: typing Be in
    ''' txtNazivFilter gives Naziv LIKE 'Be*' after EscapeLike, so only one column filter is active
    ''' at a time.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDFilter.TextChanged, txtNazivFilter.TextChanged, txtMestoFilter.TextChanged
        If _CiscenjePolja Then Exit Sub 'ova procedura se okine prilikom namernog cishenja ostalih polja
        Select Case sender.Name
            Case txtIDFilter.Name
                _DSOrgJed.OrgJed.DefaultView.RowFilter = "OrgJedID LIKE '" & SharedModule._Shared.EscapeLike(txtIDFilter.Text.Trim) & "*'"
            Case txtNazivFilter.Name
                _DSOrgJed.OrgJed.DefaultView.RowFilter = "Naziv LIKE '" & SharedModule._Shared.EscapeLike(txtNazivFilter.Text.Trim) & "*'"
            Case txtMestoFilter.Name
                _DSOrgJed.OrgJed.DefaultView.RowFilter = "Mesto LIKE '" & SharedModule._Shared.EscapeLike(txtMestoFilter.Text.Trim) & "*'"
        End Select
    End Sub

    ''' <summary>
    ''' Entering a box empties the other two; the filter they set stays on the view until the user
    ''' types in the entered box.
    ''' </summary>
    Private Sub txtIDFilter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDFilter.Enter, txtMestoFilter.Enter, txtNazivFilter.Enter
        _CiscenjePolja = True
        Select Case sender.Name
            Case txtIDFilter.Name
                txtNazivFilter.Text = ""
                txtMestoFilter.Text = ""
            Case txtNazivFilter.Name
                txtIDFilter.Text = ""
                txtMestoFilter.Text = ""
            Case txtMestoFilter.Name
                txtIDFilter.Text = ""
                txtNazivFilter.Text = ""
        End Select
        _CiscenjePolja = False
    End Sub

    ''' <summary>
    ''' Places the boxes side by side from x = 1 with 1 pixel gaps, each as wide as its column: ID
    ''' at 1 with width 60, Naziv at 62 with width 180, Mesto at 243.
    ''' </summary>
    Private Sub PodesiPoljaFilter()
        txtIDFilter.Left = 1
        txtIDFilter.Width = KolonaID.Width
        txtNazivFilter.Width = KolonaNaziv.Width
        txtNazivFilter.Left = txtIDFilter.Left + txtIDFilter.Width + 1
        txtMestoFilter.Width = KolonaMesto.Width
        txtMestoFilter.Left = txtNazivFilter.Left + txtNazivFilter.Width + 1
    End Sub

    ''' <summary>
    ''' Keeps the filter boxes aligned when the user resizes a column.
    ''' </summary>
    Private Sub KolonaID_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaID.WidthChanged, KolonaNaziv.WidthChanged, KolonaMesto.WidthChanged
        PodesiPoljaFilter()
    End Sub

    ''' <summary>
    ''' Takes the current dtgOrgJed index, reads Naziv and OrgJedID from the filtered DefaultView at
    ''' that index, asks for confirmation, saves for the NalogID or the document, then reloads the
    ''' list; unlike a load failure, a save failure leaves the form open.
    ''' </summary>
    Private Sub DodajPrimaoca()
        Dim broj As Integer

        broj = dtgOrgJed.CurrentRowIndex
        ' CurrentRowIndex is -1 when the grid has no current row.
        If broj = -1 Then
            MessageBox.Show("Morate označiti organizacionu jedinicu koju birate!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If System.Windows.Forms.MessageBox.Show("Da li ste sigurni da želite da dodate organizacionu jedinicu : " + _DSOrgJed.OrgJed.DefaultView().Item(broj)("Naziv") + " u listu primalaca za dokument!", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Dim user As New clsERPUser

        Try
            If _ZaNaloge Then
                user.SnimiPrimaocaZaNalog(_NalogID, _DSOrgJed.OrgJed.DefaultView().Item(broj)("OrgJedID"))
                _DSPrimaoci = user.UcitajPrimaoceZaNalog(_NalogID)
            Else
                user.SnimiPrimaocaZaDokument(_BrojDokumenta, _DSOrgJed.OrgJed.DefaultView().Item(broj)("OrgJedID"), _VrstaDokumenta)
                _DSPrimaoci = user.UcitajPrimaoceZaDokument(_BrojDokumenta)
            End If
            ' Rebinding is needed because _DSPrimaoci now refers to a newly loaded dataset.
            dtgPrimalac.DataSource = _DSPrimaoci.vERPPrimalac

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdIzbor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        DodajPrimaoca()
    End Sub

    ''' <summary>
    ''' Enter adds the selected unit and Escape closes the form.
    ''' </summary>
    Private Sub frmERPPrimalac_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                DodajPrimaoca()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Activating a row goes through the same confirmation and save path as the Izbor button.
    ''' </summary>
    Private Sub dtgOrgJed_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgOrgJed.ItemActivated
        DodajPrimaoca()
    End Sub

End Class
