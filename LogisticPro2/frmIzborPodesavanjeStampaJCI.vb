' Modal dialog that lets the user pick a print template from each of two template sets, a printer,
' and which pages to print. It hands those choices back through read-only properties. The
' constructor taking ObrazacID loads both sets and selects the template assigned to the logged-in
' user, or else the default. Only after that does it fill the printer list, so the chosen
' template's printer can be preselected. Selection-change handlers keep the stored template IDs
' and printer name in step with the combos. The caller should set MaxPages before showing the
' dialog, because in all-pages mode OK validates the typed pages against it.
Imports Logistic.General
Imports Logistic.User

Public Class frmIzborPodesavanjeStampaJCI

#Region " Constructor "

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Use this overload: the parameterless constructor binds nothing, so the combos stay empty and
    ''' the IDs stay zero.
    ''' </summary>
    Public Sub New(ByVal ObrazacID As Integer)
        InitializeComponent()
        Inicijalizacija(ObrazacID)
    End Sub
#End Region

#Region " Member variables "

    ''' <summary>
    ''' Decides which template set drives printer preselection and which combo stays enabled in
    ''' current-page mode: 1 picks the first set, any other value picks the second.
    ''' </summary>
    Private _obrazacID As Integer
    ''' <summary>
    ''' Template rows loaded with argument 1 here and 2 below; they back the two template combos and
    ''' are scanned for each template's printer name.
    ''' </summary>
    Private _PodesavanjeStampeJCI As DSPodesavanjeStampa
    Private _PodesavanjeStampeBIS As DSPodesavanjeStampa
    Private _PodesavanjeIDJCI As Integer
    Private _PodesavanjeIDBIS As Integer
    Private _Stampac As String
    Private _pageNumbers As String
    ''' <summary>
    ''' Upper bound for page validation; it stays 0 unless the caller sets MaxPages, and in that
    ''' case every non-empty entry is rejected.
    ''' </summary>
    Private _maxPages As Integer

    ''' <summary>
    ''' Item for the page-mode combo; it uses public properties rather than fields because
    ''' DisplayMember and ValueMember bind by property name.
    ''' </summary>
    Private Class StraneStampanje
        Public Sub New(ByVal paramID As Integer, ByVal paramNaziv As String)
            ID = paramID
            Naziv = paramNaziv
        End Sub

        Private _ID As Integer
        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(ByVal Value As Integer)
                _ID = Value
            End Set
        End Property
        Private _Naziv As String
        Public Property Naziv() As String
            Get
                Return _Naziv
            End Get
            Set(ByVal Value As String)
                _Naziv = Value
            End Set
        End Property
    End Class

#End Region

#Region " Properties "

    ''' <summary>
    ''' These are read after the dialog closes and hold the ID last selected in each template combo.
    ''' </summary>
    Public ReadOnly Property PodesavanjeIDJCI() As Integer
        Get
            Return _PodesavanjeIDJCI
        End Get
    End Property

    Public ReadOnly Property PodesavanjeIDBIS() As Integer
        Get
            Return _PodesavanjeIDBIS
        End Get
    End Property

    Public ReadOnly Property ObrazacID() As Integer
        Get
            Return _obrazacID
        End Get
    End Property

    Public ReadOnly Property Stampac() As String
        Get
            Return _Stampac
        End Get
    End Property

    ''' <summary>
    ''' Setting this also writes the text box, so a caller can prefill the entry before showing the
    ''' dialog; cmdOK writes the validated text back here.
    ''' </summary>
    Public Property PageNumbers() As String
        Get
            Return _pageNumbers
        End Get
        Set(ByVal Value As String)
            _pageNumbers = Value
            txtPageNumbers.Text = _pageNumbers
        End Set
    End Property

    Public Property MaxPages() As Integer
        Get
            Return _maxPages
        End Get
        Set(ByVal Value As Integer)
            _maxPages = Value
        End Set
    End Property
#End Region

#Region " Other methods "
    Private Sub Inicijalizacija(ByVal ObrazacID As Integer)
        _obrazacID = ObrazacID

        Dim pn As New clsPodesavanjeStampeUser
        _PodesavanjeStampeJCI = pn.UcitajPodesavanjaStampe(1)
        _PodesavanjeStampeBIS = pn.UcitajPodesavanjaStampe(2)

        ' Binding a DataSource selects the first row and raises SelectedIndexChanged, whose
        ' handler records that row's ID; the code below then moves the selection to the user's or
        ' default template.
        cboObrazacJCI.DisplayMember = "Naziv"
        cboObrazacJCI.ValueMember = "PodesavanjeID"
        cboObrazacJCI.DataSource = _PodesavanjeStampeJCI.PodesavanjeStampa

        cboObrazacBIS.DisplayMember = "Naziv"
        cboObrazacBIS.ValueMember = "PodesavanjeID"
        cboObrazacBIS.DataSource = _PodesavanjeStampeBIS.PodesavanjeStampa

        Dim PodesavanjeID, PodesavanjeIDBIS As Integer
        PodesavanjeID = DajPodesavanjeZaKorisnika(_PodesavanjeStampeJCI)
        PodesavanjeIDBIS = DajPodesavanjeZaKorisnika(_PodesavanjeStampeBIS)

        If PodesavanjeID = -1 Then
            'ako nema podesavanja
            cboObrazacJCI.SelectedValue = pn.UcitajDefaultPodesavanjeID(1)
        Else
            'ako ima podesenu stampu
            cboObrazacJCI.SelectedValue = PodesavanjeID
        End If

        If PodesavanjeIDBIS = -1 Then
            'ako nema podesavanja
            cboObrazacBIS.SelectedValue = pn.UcitajDefaultPodesavanjeID(2)
        Else
            'ako ima podesenu stampu
            cboObrazacBIS.SelectedValue = PodesavanjeIDBIS
        End If

        ' Printers are listed only after both templates are selected, because PopuniListuStampaca
        ' ends by preselecting the printer of the current template.
        PopuniListuStampaca()
        PopuniListuTipovaStampe()
    End Sub

    Private Function DajPodesavanjeZaKorisnika(ByVal podesavanja As DSPodesavanjeStampa) As Integer
        For Each pod As DSPodesavanjeStampa.PodesavanjeStampaRow In podesavanja.PodesavanjeStampa
            ' Korisnik is nullable, and the typed row property throws on a null value, so rows
            ' without assigned users are skipped.
            If Not pod.IsKorisnikNull Then
                ' Returns the first template whose Korisnik field lists the logged-in user's
                ' ID as a whole entry. -1 means no match, and Inicijalizacija then falls back to the default
                ' template.
                If pod.Korisnik.Split(","c).Contains(_Shared.UlogovaniKorisnik.KorisnikID) Then
                    Return pod.PodesavanjeID
                End If
            End If
        Next
        Return -1
    End Function

    Private Sub PopuniListuStampaca()
        cboStampac.Items.Clear()

        Try
            Dim Printer As String
            For Each Printer In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cboStampac.Items.Add(Printer)
            Next
            OznaciDefaultStampac()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' If reading installed printers fails, the error is shown and the dialog is closed.
            ' Still in the constructor: the form closes as it loads, so the caller's ShowDialog returns Cancel.
            AddHandler Me.Load, Sub() Me.Close()
        End Try
    End Sub

    Private Sub PopuniListuTipovaStampe()
        cboStranaStampanje.Items.Clear()

        ' IDs 1 and 2 are what cmdOK_Click and cboStranaStampanje_SelectedIndexChanged test to
        ' tell all-pages mode from current-page mode.
        Dim sve_strane As New StraneStampanje(1, "SVE STRANE")
        Dim trenutna_strana As New StraneStampanje(2, "TRENUTNA STRANA")

        Dim aListOfSampleobjects As New System.Collections.Generic.List(Of StraneStampanje)
        aListOfSampleobjects.Add(sve_strane)
        aListOfSampleobjects.Add(trenutna_strana)

        cboStranaStampanje.DisplayMember = "Naziv"
        cboStranaStampanje.ValueMember = "ID"
        cboStranaStampanje.DataSource = aListOfSampleobjects
        ' All pages is the default, which leaves the text box and both template combos enabled
        ' through the SelectedIndexChanged handler.
        cboStranaStampanje.SelectedValue = 1
    End Sub

    Private Sub OznaciDefaultStampac()
        ' Only the template set matching ObrazacID decides the printer, so changing the other
        ' combo reselects the same printer.
        If ObrazacID = 1 Then
            OznaciDefaultStampacJCI()
        Else
            OznaciDefaultStampacBIS()
        End If
    End Sub

    Private Sub OznaciDefaultStampacJCI()
        Dim indexStampaca As Integer
        Dim imeStampaca As String = ""

        ' The loop does not stop at a match, so the last row with the selected ID supplies the
        ' printer name.
        For Each pod As DSPodesavanjeStampa.PodesavanjeStampaRow In _PodesavanjeStampeJCI.PodesavanjeStampa
            If pod.PodesavanjeID = cboObrazacJCI.SelectedValue Then
                imeStampaca = pod.Stampac
            End If
        Next

        ' FindString does a case-insensitive prefix match, so a stored name "Office" selects the
        ' first listed printer starting with "Office"; on -1 the current printer selection is
        ' kept.
        indexStampaca = cboStampac.FindString(imeStampaca)
        If indexStampaca >= 0 Then
            cboStampac.SelectedIndex = indexStampaca
        End If
    End Sub

    Private Sub OznaciDefaultStampacBIS()
        Dim indexStampaca As Integer
        Dim imeStampaca As String = ""

        ' Same lookup as OznaciDefaultStampacJCI, against the second template set and
        ' cboObrazacBIS.
        For Each pod As DSPodesavanjeStampa.PodesavanjeStampaRow In _PodesavanjeStampeBIS.PodesavanjeStampa
            If pod.PodesavanjeID = cboObrazacBIS.SelectedValue Then
                imeStampaca = pod.Stampac
            End If
        Next

        indexStampaca = cboStampac.FindString(imeStampaca)
        If indexStampaca >= 0 Then
            cboStampac.SelectedIndex = indexStampaca
        End If
    End Sub

    ''' <summary>
    ''' Accepts an empty entry, a single page from 1 to MaxPages, or a range "a-b" with 1 &lt;= a
    ''' &lt;= b &lt;= MaxPages. Each rejected case shows its own warning, except input that is
    ''' neither numeric nor hyphenated, which fails silently at the end.
    ''' </summary>
    Private Function ProveriUneteStrane() As Boolean

        '// Ne moze biti manja od jedan. Ne moze biti veca od MaxPages - Ukupan broj str.

        Dim input As String = txtPageNumbers.Text.Trim

        If String.IsNullOrEmpty(input) Then 'prazan textbox je ok, alternativa su raspon ili broj jedna strana
            Return True
        End If
        ' A leading minus such as "-3" counts as numeric, so it is rejected here as below one
        ' rather than being split as a range.
        If IsNumeric(input.Trim) Then 'tek sada moze pravi da se pokrene validacija inputa

            If CDbl(input) < 1 Then
                MessageBox.Show("Raspon strana ne sme biti manji od jedan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If CDbl(input) > MaxPages Then
                MessageBox.Show("Raspon strana prekoračuje maksimum!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True

        End If
        If input.Contains("-") Then
            ' Spaces are removed before splitting. With MaxPages 10, "3 - 7" becomes "3" and "7"
            ' and passes, "8-12" fails the end check, and "2-3-4" fails the part count.
            Dim listOfNumbers As String() = input.Replace(" ", "").Split("-"c)

            '// tekst pre - i tekst posle
            If listOfNumbers.Length <> 2 Then
                MessageBox.Show("Neispravno unet raspon strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If Not IsNumeric(listOfNumbers(0)) Or Not IsNumeric(listOfNumbers(1)) Then
                MessageBox.Show("Neispravno unet raspon strana za štampu!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If


            Dim startPage As Double = CDbl(listOfNumbers(0))
            Dim endPage As Double = CDbl(listOfNumbers(1))

            ' Same test as startPage < 1.
            If startPage - 1 < 0 Then
                MessageBox.Show("Početna strana ne sme biti manja od jedan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If startPage > endPage Then
                MessageBox.Show("Početna strana ne sme biti veća od krajnje!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If endPage > MaxPages Then
                MessageBox.Show("Krajnja strana ne sme biti veća od ukupnog broja dokumenata!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True
        End If

        Return False
    End Function

#End Region

#Region "Form Events"

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Setting DialogResult on a modal form closes it, so ShowDialog returns Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Value 1 is all pages: the typed entry is validated and copied to PageNumbers. On failure
        ' the sub exits with DialogResult unset, so the dialog stays open for correction.
        If cboStranaStampanje.SelectedValue = 1 Then 'sve strane

            If Not ProveriUneteStrane() Then

                Exit Sub

            Else

                PageNumbers = txtPageNumbers.Text

            End If

        Else ' ( cboStranaStampanje.SelectedValue = 2 ) to je TRENUTNA STRANA
            ' Current-page mode ignores the text box and clears PageNumbers.
            PageNumbers = ""
        End If

        ' Closes the modal dialog with OK; the caller then reads PageNumbers, Stampac and the two
        ' template IDs.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cboStranaStampanje_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStranaStampanje.SelectedIndexChanged
        ' In current-page mode only the combo matching ObrazacID stays enabled and page entry is
        ' locked; all-pages mode re-enables everything.
        If cboStranaStampanje.SelectedValue = 2 Then
            'ukoliko je odabrana opcija da se stampa trenutna strana, ne moze se izbacivati sablon
            If ObrazacID = 1 Then
                cboObrazacBIS.Enabled = False
                cboObrazacJCI.Enabled = True
            Else
                cboObrazacBIS.Enabled = True
                cboObrazacJCI.Enabled = False
            End If
            txtPageNumbers.Enabled = False
        Else
            cboObrazacBIS.Enabled = True
            cboObrazacJCI.Enabled = True
            txtPageNumbers.Enabled = True
        End If
    End Sub

    Private Sub cboObrazac_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObrazacJCI.SelectedIndexChanged
        ' Keeps PodesavanjeIDJCI equal to the combo's selection and re-marks the printer for the
        ' new template.
        _PodesavanjeIDJCI = CInt(cboObrazacJCI.SelectedValue)
        OznaciDefaultStampac()
    End Sub

    Private Sub cboObrazacBIS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObrazacBIS.SelectedIndexChanged
        ' Keeps PodesavanjeIDBIS in step with the combo, then re-marks the printer, which still
        ' follows the set chosen by ObrazacID.
        _PodesavanjeIDBIS = CInt(cboObrazacBIS.SelectedValue)
        OznaciDefaultStampac()
    End Sub

    Private Sub cboStampac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStampac.SelectedIndexChanged
        ' Stampac holds the trimmed name of the chosen printer; it stays Nothing if no printer is
        ' ever selected.
        _Stampac = cboStampac.Text.Trim
    End Sub

#End Region

End Class
