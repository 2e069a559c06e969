Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Izbor korisnika kojima je šablon štampe podrazumevani (frmPodesavanjeStampe, Korisnik). Posle OK
''' Korisnici sadrži ID-jeve označenih korisnika odvojene zarezom.
''' </summary>
Public Class frmIzborKorisnikaStampe
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkKorisnici As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    ''' <summary>
    ''' The value stays empty until OK, so after Cancel the caller gets an empty string.
    ''' </summary>
    Private _Korisnici As String = ""

    Public Sub New(ByVal Korisnici As String)
        MyBase.New()
        InitializeComponent()
        ' InitializeComponent must run first because Inicijalizacija fills chkKorisnici.
        Inicijalizacija(Korisnici)
    End Sub

    Public ReadOnly Property Korisnici() As String
        Get
            Return _Korisnici
        End Get
    End Property

    Private Sub InitializeComponent()
        Me.chkKorisnici = New System.Windows.Forms.CheckedListBox()
        Me.cmdOK = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.SuspendLayout()
        Me.chkKorisnici.CheckOnClick = True
        Me.chkKorisnici.Location = New System.Drawing.Point(8, 8)
        Me.chkKorisnici.Name = "chkKorisnici"
        Me.chkKorisnici.Size = New System.Drawing.Size(300, 244)
        Me.cmdOK.Location = New System.Drawing.Point(146, 260)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 26)
        Me.cmdOK.Text = "Ok"
        Me.cmdIzlaz.Location = New System.Drawing.Point(230, 260)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 26)
        Me.cmdIzlaz.Text = "Izlaz"
        Me.ClientSize = New System.Drawing.Size(316, 294)
        Me.Controls.Add(Me.chkKorisnici)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIzborKorisnikaStampe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KORISNICI PODEŠAVANJA ŠTAMPE"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Inicijalizacija(ByVal Korisnici As String)
        ' IDs are compared as whole strings, so "12" in the input does not check the user with ID
        ' "1".
        Dim Izabrani As New List(Of String)(Korisnici.Split(","c))
        Dim objKorisnikUser As New clsKorisnikUser
        For Each Red As DataRow In objKorisnikUser.UcitajKorisnike().vKorisnik.Rows
            Dim Korisnik As New KorisnikStampa
            Korisnik.KorisnikID = Red("KorisnikID").ToString
            ' Trim drops the joining space when the first or last name is empty.
            Korisnik.ImeKorisnika = (Red("Ime").ToString & " " & Red("Prezime").ToString).Trim
            ' The second argument sets the initial check state, so users named in the input come
            ' up already checked.
            chkKorisnici.Items.Add(Korisnik, Izabrani.Contains(Korisnik.KorisnikID))
        Next
        ' Items are KorisnikStampa objects, and this makes the list show their names.
        chkKorisnici.DisplayMember = "ImeKorisnika"
    End Sub

    Private Sub Potvrdi()
        Dim ID As New List(Of String)
        For Each Korisnik As KorisnikStampa In chkKorisnici.CheckedItems
            ID.Add(Korisnik.KorisnikID)
        Next
        ' The IDs follow list order, so checking IDs 3 and 7 gives "3,7"; with nothing checked,
        ' the result is an empty string.
        _Korisnici = String.Join(",", ID)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Potvrdi()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmIzborKorisnikaStampe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' KeyPreview is on, so Enter confirms even while the list has focus.
            Case Keys.Enter
                Potvrdi()
            Case Keys.Escape
                DialogResult = DialogResult.Cancel
        End Select
    End Sub

End Class
