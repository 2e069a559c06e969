' Lets the user pick a print setting for one form and a printer, and hands both choices back
' through read-only properties. The constructor that takes a form ID loads that form's settings
' and binds them to the settings combo box. It then preselects the logged-in user's setting, or
' the stored default, and fills the printer list. Each time the selected setting changes, the
' printer stored with it is selected in the printer list if it is found there. The two
' SelectedIndexChanged handlers keep PodesavanjeID and Stampac current for the caller to read.
Imports Logistic.General

Public Class frmIzborPodesavanjeStampa

    Private _PodesavanjeStampe As DSPodesavanjeStampa
    Private _PodesavanjeID As Integer
    Private _Stampac As String

    Private Class StraneStampanje
        Public Sub New(ByVal paramID As Integer, ByVal paramNaziv As String)
            ID = paramID
            Naziv = paramNaziv
        End Sub

        Public Property ID() As Integer
        Public Property Naziv() As String
    End Class

    ''' <summary>
    ''' This constructor does not call Inicijalizacija, so both combo boxes stay empty and the
    ''' properties keep 0 and Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal ObrazacID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Call Inicijalizacija(ObrazacID)
    End Sub

    Public ReadOnly Property PodesavanjeID() As Integer
        Get
            Return _PodesavanjeID
        End Get
    End Property

    Public ReadOnly Property Stampac() As String
        Get
            Return _Stampac
        End Get
    End Property

#Region "Metode"

    Private Sub Inicijalizacija(ByVal ObrazacID As Integer)
        Dim clsPodeavanjeStampeUser As New Logistic.User.clsPodesavanjeStampeUser
        _PodesavanjeStampe = clsPodeavanjeStampeUser.UcitajPodesavanjaStampe(ObrazacID)

        cboObrazac.DisplayMember = "Naziv"
        cboObrazac.ValueMember = "PodesavanjeID"
        ' Setting DataSource fires SelectedIndexChanged, which calls OznaciDefaultStampac while
        ' the printer list is still empty. PopuniListuStampaca calls it again once the printers
        ' are loaded.
        cboObrazac.DataSource = _PodesavanjeStampe.PodesavanjeStampa

        'postavimo odgovarajuće podešavanje
        Dim PodesavanjeID As Object = DajPodesavanjeZaKorisnika(_PodesavanjeStampe)
        ' -1 means that no settings row lists the logged-in user.
        If PodesavanjeID = -1 Then
            cboObrazac.SelectedValue = clsPodeavanjeStampeUser.UcitajDefaultPodesavanjeID(ObrazacID)
        Else
            cboObrazac.SelectedValue = PodesavanjeID
        End If

        'popunimo combobox sa štampačima
        Call PopuniListuStampaca()
    End Sub

    Private Function DajPodesavanjeZaKorisnika(ByVal podesavanja As DSPodesavanjeStampa) As Integer
        For Each podesavanje As DSPodesavanjeStampa.PodesavanjeStampaRow In podesavanja.PodesavanjeStampa
            ' Rows with no Korisnik are skipped, and the first row whose Korisnik contains the
            ' user's ID as a whole entry wins.
            If Not podesavanje.IsKorisnikNull AndAlso podesavanje.Korisnik.Split(","c).Contains(_Shared.UlogovaniKorisnik.KorisnikID) Then
                Return podesavanje.PodesavanjeID
            End If
        Next

        Return -1
    End Function

    Private Sub PopuniListuStampaca()
        cboStampac.Items.Clear()
        Dim sStampac As String

        Try
            For Each sStampac In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cboStampac.Items.Add(sStampac)
            Next

            'označimo default štampač ukoliko postoji na listi štampača
            Call OznaciDefaultStampac()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Still in the constructor: the form closes as it loads, so the caller's ShowDialog returns Cancel.
            AddHandler Me.Load, Sub() Me.Close()
        End Try
    End Sub

    Private Sub OznaciDefaultStampac()
        Dim Index As Integer
        Dim StampacNaziv As String = ""

        ' The loop does not stop at a match, so if several rows share the ID, the printer of the
        ' last one is used.
        For Each podesavanje As DSPodesavanjeStampa.PodesavanjeStampaRow In _PodesavanjeStampe.PodesavanjeStampa
            If podesavanje.PodesavanjeID = cboObrazac.SelectedValue Then
                StampacNaziv = podesavanje.Stampac
            End If
        Next

        ' FindString selects the first item that starts with the stored name, ignoring case. For
        ' example, "hp" selects "HP LaserJet" if that item comes first. With no match, the current
        ' printer selection is left unchanged.
        Index = cboStampac.FindString(StampacNaziv)
        If Index >= 0 Then cboStampac.SelectedIndex = Index
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cboObrazac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObrazac.SelectedIndexChanged
        ' This keeps PodesavanjeID in step with the combo box, including the selection made during
        ' binding.
        _PodesavanjeID = CInt(cboObrazac.SelectedValue)
        Call OznaciDefaultStampac()
    End Sub

    Private Sub cboStampac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStampac.SelectedIndexChanged
        ' The printer name is trimmed of surrounding spaces before it is exposed through Stampac.
        _Stampac = cboStampac.Text.Trim
    End Sub

#End Region
End Class
