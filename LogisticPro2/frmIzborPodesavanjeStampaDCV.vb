' A print-options dialog that lets the user pick a DCV template (settings set 4), a DCV DCVBIS
' template (settings set 6), a printer and which pages to print. The constructor that takes
' ObrazacID loads both settings sets, binds them to the template combos and preselects each one,
' then fills the printer and page-mode lists. Changing either template records its PodesavanjeID
' and re-selects the printer stored on whichever template ObrazacID points to. OK checks the typed
' page range against MaxPages and stores it in PageNumbers, and the caller reads the properties
' after ShowDialog returns.
Imports Logistic.General
Imports Logistic.User

Public Class frmIzborPodesavanjeStampaDCV

#Region " WINDOWS FORM DESIGNER GENERATED CODE "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Me.New() runs InitializeComponent first, so every combo exists before Inicijalizacija binds
    ''' it. The parameterless constructor leaves the lists empty.
    ''' </summary>
    Public Sub New(ByVal ObrazacID As Integer)
        Me.New()
        Inicijalizacija(ObrazacID)
    End Sub

#End Region

    ''' <summary>
    ''' ObrazacID 4 selects the DCV template for the printer and the current-page lock, and any
    ''' other value selects DCV DCVBIS.
    ''' </summary>
    Private _obrazacID As Integer
    Private _PodesavanjeStampeDCV As DSPodesavanjeStampa
    Private _PodesavanjeStampeDCVDCVBIS As DSPodesavanjeStampa
    ''' <summary>
    ''' These are filled only by the template combos' SelectedIndexChanged handlers, including the
    ''' changes raised while Inicijalizacija binds and preselects the combos.
    ''' </summary>
    Private _PodesavanjeIDDCV As Integer
    Private _PodesavanjeIDDCVBIS As Integer
    Private _Stampac As String
    Private _pageNumbers As String
    ''' <summary>
    ''' The page-range check compares against this value, so the caller sets it before the user can
    ''' press OK.
    ''' </summary>
    Private _maxPages As Integer

    Public ReadOnly Property PodesavanjeIDDCV() As Integer
        Get
            Return _PodesavanjeIDDCV
        End Get
    End Property
    Public ReadOnly Property PodesavanjeIDDCVBIS() As Integer
        Get
            Return _PodesavanjeIDDCVBIS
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
    ''' The setter also writes the text box, so a caller can prefill the range before showing the
    ''' form.
    ''' </summary>
    Public Property PageNumbers() As String
        Get
            Return _pageNumbers
        End Get
        Set(ByVal value As String)
            _pageNumbers = value
            txtPageNumbers.Text = _pageNumbers
        End Set
    End Property
    Public Property MaxPages() As Integer
        Get
            Return _maxPages
        End Get
        Set(ByVal value As Integer)
            _maxPages = value
        End Set
    End Property
    Private Sub Inicijalizacija(ByVal ObrazacID As Integer)
        _obrazacID = ObrazacID

        Dim clsPodesavanja As New clsPodesavanjeStampeUser

        ' One settings set feeds each combo: set 4 the DCV combo and set 6 the DCV DCVBIS combo.
        _PodesavanjeStampeDCV = clsPodesavanja.UcitajPodesavanjaStampe(4)
        _PodesavanjeStampeDCVDCVBIS = clsPodesavanja.UcitajPodesavanjaStampe(6)

        cboObrazacDCV.DisplayMember = "Naziv"
        cboObrazacDCV.ValueMember = "PodesavanjeID"
        cboObrazacDCV.DataSource = _PodesavanjeStampeDCV.PodesavanjeStampa

        cboObrazacDCVDCVBIS.DisplayMember = "Naziv"
        cboObrazacDCVDCVBIS.ValueMember = "PodesavanjeID"
        cboObrazacDCVDCVBIS.DataSource = _PodesavanjeStampeDCVDCVBIS.PodesavanjeStampa

        ' Izaberi Default podesavanje
        Dim UserPodesavanjeDCV As Integer = DajPodesavanjeZaKorisnika(_PodesavanjeStampeDCV)
        Dim UserPodesavanjeDCVDCVBIS As Integer = DajPodesavanjeZaKorisnika(_PodesavanjeStampeDCVDCVBIS)
        ' -1 means no row names the logged-in user, so the stored default ID for that set is
        ' selected instead.
        If UserPodesavanjeDCV = -1 Then
            cboObrazacDCV.SelectedValue = clsPodesavanja.UcitajDefaultPodesavanjeID(4)
        Else
            cboObrazacDCV.SelectedValue = UserPodesavanjeDCV
        End If
        If UserPodesavanjeDCVDCVBIS = -1 Then
            cboObrazacDCVDCVBIS.SelectedValue = clsPodesavanja.UcitajDefaultPodesavanjeID(6)
        Else
            cboObrazacDCVDCVBIS.SelectedValue = UserPodesavanjeDCVDCVBIS
        End If

        ' Printers are listed only after both templates are chosen. Any printer lookup raised
        ' earlier by the combo events finds an empty list, and the lookup inside
        ' PopuniListuStampaca then selects the printer for the final choice.
        PopuniListuStampaca()
        PopuniListuTipovaStampe()
    End Sub

    ''' <summary>
    ''' Items are compared whole, so for Korisnik "3,12" a user ID "12" matches but "2" does not.
    ''' Returns -1 when no row matches.
    ''' </summary>
    Private Function DajPodesavanjeZaKorisnika(ByVal podesavanja As DSPodesavanjeStampa) As Integer
        For Each PodesavanjeRow As DSPodesavanjeStampa.PodesavanjeStampaRow In podesavanja.PodesavanjeStampa
            If Not PodesavanjeRow.IsKorisnikNull Then
                ' The first row whose Korisnik lists the logged-in user's whole ID wins. A row with
                ' no Korisnik never matches.
                If PodesavanjeRow.Korisnik.Split(","c).Contains(_Shared.UlogovaniKorisnik.KorisnikID) Then
                    Return PodesavanjeRow.PodesavanjeID
                End If
            End If
        Next

        Return -1
    End Function

    Private Sub PopuniListuStampaca()
        ' Dohvati instalirane stampace
        Dim installedPrinter As String
        cboStampac.Items.Clear()
        Try
            ' If reading the installed printers fails, the catch below shows the error and closes
            ' the form.
            For Each installedPrinter In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cboStampac.Items.Add(installedPrinter)
            Next

            OznaciDefaultStampac()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Still in the constructor: the form closes as it loads, so the caller's ShowDialog returns Cancel.
            AddHandler Load, Sub() Close()
        End Try
    End Sub

    ''' <summary>
    ''' ID 1 means all pages, so the page range is used. ID 2 means the current page only. ID 1 is
    ''' preselected.
    ''' </summary>
    Private Sub PopuniListuTipovaStampe()
        Dim ListaTipovaStampe As New List(Of StraneStampanje)

        cboStranaStampanje.Items.Clear()
        ListaTipovaStampe.Add(New StraneStampanje(1, "SVE STRANE"))
        ListaTipovaStampe.Add(New StraneStampanje(2, "TRENUTNA STRANA"))
        cboStranaStampanje.DisplayMember = "Naziv"
        cboStranaStampanje.ValueMember = "ID"
        cboStranaStampanje.DataSource = ListaTipovaStampe
        cboStranaStampanje.SelectedValue = 1
    End Sub

    Private Sub OznaciDefaultStampac()
        ' ObrazacID 4 takes the printer from the DCV template. Any other value takes it from the
        ' DCV DCVBIS template.
        If ObrazacID = 4 Then
            OznaciDefaultStampacDCV()
        Else
            OznaciDefaultStampacDCVBIS()
        End If

        Return
    End Sub

    ''' <summary>
    ''' The loop does not stop at the first match, so the Stampac of the last row with the selected
    ''' ID is used.
    ''' </summary>
    Private Sub OznaciDefaultStampacDCV()
        Dim Poz As Integer
        Dim NazivStampaca As String = ""
        For Each PodesavanjeRow As DSPodesavanjeStampa.PodesavanjeStampaRow In _PodesavanjeStampeDCV.PodesavanjeStampa
            If PodesavanjeRow.PodesavanjeID = cboObrazacDCV.SelectedValue Then
                NazivStampaca = PodesavanjeRow.Stampac
            End If
        Next
        ' FindString matches the first printer whose name starts with the stored name, ignoring
        ' case. If none matches, Poz is -1 and the current printer stays selected.
        Poz = cboStampac.FindString(NazivStampaca)
        If Poz >= 0 Then cboStampac.SelectedIndex = Poz

        Return
    End Sub

    Private Sub OznaciDefaultStampacDCVBIS()
        Dim Poz As Integer
        Dim NazivStampaca As String = ""
        For Each PodesavanjeRow As DSPodesavanjeStampa.PodesavanjeStampaRow In _PodesavanjeStampeDCVDCVBIS.PodesavanjeStampa
            If PodesavanjeRow.PodesavanjeID = cboObrazacDCVDCVBIS.SelectedValue Then
                NazivStampaca = PodesavanjeRow.Stampac
            End If
        Next
        Poz = cboStampac.FindString(NazivStampaca)
        If Poz >= 0 Then cboStampac.SelectedIndex = Poz

        Return
    End Sub

    ''' <summary>
    ''' Accepts an empty box (no range), one page from 1 to MaxPages, or "a-b" with 1 &lt;= a &lt;=
    ''' b &lt;= MaxPages. Shows a warning and returns False otherwise. With MaxPages 10, "3-7"
    ''' passes, "7-3" and "3-12" fail, and "1-2-3" fails because it splits into three parts.
    ''' </summary>
    Private Function ProveriUneteStrane() As Boolean
        Dim str As String = txtPageNumbers.Text.Trim
        If String.IsNullOrEmpty(str) Then Return True

        If IsNumeric(str.Trim) Then
            If CDbl(str) < 1 Then
                MessageBox.Show("Raspon strana ne sme biti manji od jedan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            ElseIf CDbl(str) > MaxPages Then
                MessageBox.Show("Raspon strana prekoračuje maksimum!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If

            Return True
        Else
            If str.Contains("-") Then
                ' Spaces are removed before splitting, so "3 - 7" is read the same as "3-7".
                Dim arr As String() = str.Replace(" ", "").Split("-"c)

                If arr.Length <> 2 Then
                    MessageBox.Show("Neispravno unet raspon strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return False
                End If

                If Not IsNumeric(arr(0)) Or Not IsNumeric(arr(1)) Then
                    MessageBox.Show("Neispravno unet raspon strana za štampu!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return False
                End If

                Dim n1 As Double = CDbl(arr(0))
                Dim n2 As Double = CDbl(arr(1))

                If n1 - 1 < 0 Then
                    MessageBox.Show("Početna strana ne sme biti manja od jedan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return False
                End If

                If n1 > n2 Then
                    MessageBox.Show("Početna strana ne sme biti veća od krajnje!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return False
                ElseIf n2 > MaxPages Then
                    MessageBox.Show("Krajnja strana ne sme biti veća od ukupnog broja dokumenata!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return False
                End If

                Return True
            Else
                ' Text that is neither a number nor holds a dash, such as "3,5", is rejected with
                ' no message, so OK appears to do nothing.
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' The binding in PopuniListuTipovaStampe finds ID and Naziv by name as strings, so renaming
    ''' these properties breaks the combo.
    ''' </summary>
    Private Class StraneStampanje
        Public Sub New(ByVal paramID As Integer, ByVal paramNaziv As String)
            ID = paramID
            Naziv = paramNaziv
        End Sub

        Public Property ID As Integer
        Public Property Naziv As String
    End Class

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Setting DialogResult on a modal form closes it, and the caller treats Cancel as no
        ' print.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The range is validated and kept only in all-pages mode. In current-page mode PageNumbers
        ' is cleared. A failed check returns before DialogResult is set, so the dialog stays open.
        If cboStranaStampanje.SelectedValue = 1 Then
            If ProveriUneteStrane() = False Then
                Return
            End If

            PageNumbers = txtPageNumbers.Text
        Else
            PageNumbers = ""
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub


    Private Sub cboStranaStampanje_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStranaStampanje.SelectedIndexChanged
        ' In current-page mode only the template that ObrazacID selects stays editable. All-pages
        ' mode enables both combos again.
        If cboStranaStampanje.SelectedValue = 2 Then ' Stampj Trenutnu Stranu
            If ObrazacID = 4 Then ' DCV

                cboObrazacDCVDCVBIS.Enabled = False
                cboObrazacDCV.Enabled = True

            Else '  DCVBIS

                cboObrazacDCVDCVBIS.Enabled = True
                cboObrazacDCV.Enabled = False

            End If
        Else
            cboObrazacDCVDCVBIS.Enabled = True
            cboObrazacDCV.Enabled = True
        End If
    End Sub

    Private Sub cboObrazac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObrazacDCV.SelectedIndexChanged
        ' The ID is stored for the caller, then the printer is re-selected. OznaciDefaultStampac
        ' still reads the template chosen by ObrazacID, so changing the other combo leaves the
        ' printer unchanged.
        _PodesavanjeIDDCV = CInt(cboObrazacDCV.SelectedValue)
        OznaciDefaultStampac()

        Return
    End Sub

    Private Sub cboObrazacDCVBIS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObrazacDCVDCVBIS.SelectedIndexChanged
        _PodesavanjeIDDCVBIS = CInt(cboObrazacDCVDCVBIS.SelectedValue)
        OznaciDefaultStampac()

        Return
    End Sub

    Private Sub cboStampac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStampac.SelectedIndexChanged
        ' The trimmed display text is what the Stampac property returns to the caller.
        _Stampac = cboStampac.Text.Trim
    End Sub

End Class
