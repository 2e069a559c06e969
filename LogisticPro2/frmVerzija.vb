' Fills a version-information dialog when it loads. It appends lines to a rich text box: the
' server and database names from the imported general module, the server version and code-list
' dates from user-layer classes, and the last-write timestamps of the program's executables and
' libraries in the startup folder. Any exception is shown in an error box, and the dialog stays
' open. The OK button and the Escape key both end the dialog with an OK result.
Imports Logistic.General.GeneralFunctions

Public Class frmVerzija

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmVerzija_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PrikaziPodatkeOProgramu()
        Catch ex As Exception
            ' Lines appended before the failure stay in the box, so the user sees partial
            ' information rather than an empty dialog.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziPodatkeOProgramu()
        ' Every line uses &=, so any designer-set text is kept, and calling this method again
        ' would duplicate the whole block.
        rchVerzijaPrograma.Text &= "Logistic manager 2007" & vbCrLf & vbCrLf
        rchVerzijaPrograma.Text &= "Proizvođač: ""Primer softver"" d.o.o. , Ulica primera 1" & vbCrLf & vbCrLf
        rchVerzijaPrograma.Text &= "Server:" & vbTab & NazivServera & vbCrLf & vbCrLf
        rchVerzijaPrograma.Text &= "Baza:" & vbTab & NazivBaze & vbCrLf & vbCrLf
        rchVerzijaPrograma.Text &= "Verzija servera: " & VratiVerzijuSQL() & vbCrLf & vbCrLf
        rchVerzijaPrograma.Text &= "Verzija programskih fajlova:" & vbCrLf & vbCrLf
        ' Each path is the startup folder plus a fixed file name. GetLastWriteTime does not throw
        ' for a missing file; it returns a fixed early date, so a missing library shows an odd
        ' timestamp instead of an error.
        rchVerzijaPrograma.Text &= "    LogisticPro2.exe" & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/LogisticPro2.exe")) & vbCrLf
        rchVerzijaPrograma.Text &= "    Logistic.Biznis.dll" & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/Logistic.Biznis.dll")) & vbCrLf
        rchVerzijaPrograma.Text &= "    Logistic.Controls.dll" & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/Logistic.Controls.dll")) & vbCrLf
        rchVerzijaPrograma.Text &= "    Logistic.Data.dll" & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/Logistic.Data.dll")) & vbCrLf
        rchVerzijaPrograma.Text &= "    Logistic.Documents.dll" & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/Logistic.Documents.dll")) & vbCrLf
        rchVerzijaPrograma.Text &= "    Logistic.General.dll" & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/Logistic.General.dll")) & vbCrLf
        rchVerzijaPrograma.Text &= "    Logistic.User.dll" & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/Logistic.User.dll")) & vbCrLf
        ' One extra tab makes up for the shorter file name, so the dates line up with the rows
        ' above.
        rchVerzijaPrograma.Text &= "    DRADENOR.dll" & vbTab & vbTab & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/DRADENOR.dll")) & vbCrLf
        rchVerzijaPrograma.Text &= "    LogisticPodesavanje.exe" & vbTab & CStr(IO.File.GetLastWriteTime(Application.StartupPath & "/LogisticPodesavanje.exe")) & vbCrLf
        rchVerzijaPrograma.Text &= vbCrLf & "Verzija šifarnika:" & vbCrLf
        rchVerzijaPrograma.Text &= VerzijeSifarnika()


    End Sub

    Private Function VratiVerzijuBazePodataka() As String
        Dim getVerzija As New Logistic.User.clsPodesavanjeUser
        Return getVerzija.UcitajUpdateLog()
    End Function

    Private Function VratiVerzijuSQL() As String
        Dim getVerzija As New Logistic.User.clsPodesavanjeUser
        Return getVerzija.UcitajVerzijuSQL()
    End Function

    Private Function VerzijeSifarnika() As String
        Dim datumi As New Logistic.User.clsSifarnikUser
        Return datumi.UcitajDatumeSifarnika()
    End Function

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Setting DialogResult on a modally shown form closes it and returns this value to the
        ' caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub frmVerzija_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Escape gives the same result as OK, so the caller cannot tell the two ways of
                ' closing apart.
                Me.DialogResult = DialogResult.OK
                Exit Select
        End Select
    End Sub

End Class
