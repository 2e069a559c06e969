' Shows an about dialog that lists the product name and maker, the last-write times of the
' program's files in the startup folder, and the code-list dates read through clsSifarnikUser. All
' text is built once on Load by appending to the rich text box, and any exception is shown in an
' error message box instead of propagating. The OK button and the Escape key both close the dialog
' with DialogResult.OK.
Imports Logistic.User.clsSifarnikUser
Imports Logistic.Controls.MsgBox

Public Class frmVerzija


    Private Sub frmVerzija_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failure here, including one from the database read in VerzijeSifarnika, leaves the
            ' form open with whatever text had been appended before the error.
            PrikaziPodatkeOProgramu()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziPodatkeOProgramu()

        ' Text is appended with &=, so any text already in the box stays in front of these lines.
        Me.rchVerzijaPrograma.Text &= "Logistic manager 2007" & vbNewLine & vbNewLine
        Me.rchVerzijaPrograma.Text &= "Proizvođač: " & """Primjer softver"" d.o.o. , Primjerna ulica 1" & vbNewLine
        Me.rchVerzijaPrograma.Text &= vbNewLine & "Verzija programskih fajlova:" & vbNewLine & vbNewLine
        ' The file names are joined with the program folder, so they do not depend on the
        ' current working directory. A missing file does not throw; GetLastWriteTime returns
        ' a fixed placeholder time instead.
        Me.rchVerzijaPrograma.Text &= "    LogisticPro2.exe" & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "LogisticPro2.exe")) & vbNewLine
        Me.rchVerzijaPrograma.Text &= "    Logistic.Biznis.dll" & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "Logistic.Biznis.dll")) & vbNewLine
        Me.rchVerzijaPrograma.Text &= "    Logistic.Controls.dll" & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "Logistic.Controls.dll")) & vbNewLine
        Me.rchVerzijaPrograma.Text &= "    Logistic.Data.dll" & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "Logistic.Data.dll")) & vbNewLine
        Me.rchVerzijaPrograma.Text &= "    Logistic.Documents.dll" & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "Logistic.Documents.dll")) & vbNewLine
        Me.rchVerzijaPrograma.Text &= "    Logistic.General.dll" & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "Logistic.General.dll")) & vbNewLine
        Me.rchVerzijaPrograma.Text &= "    Logistic.User.dll" & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "Logistic.User.dll")) & vbNewLine
        ' The extra tab keeps the date column aligned for this shorter name; the longer name below
        ' gets only one tab.
        Me.rchVerzijaPrograma.Text &= "    DRADENOR.dll" & vbTab & vbTab & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "DRADENOR.dll")) & vbNewLine
        Me.rchVerzijaPrograma.Text &= "    LogisticPodesavanje.exe" & vbTab & IO.File.GetLastWriteTime(IO.Path.Combine(Application.StartupPath, "LogisticPodesavanje.exe")) & vbNewLine

        Me.rchVerzijaPrograma.Text &= vbNewLine & "Verzija šifarnika:" & vbNewLine
        ' The returned string is appended unchanged, so its layout is set entirely by
        ' UcitajDatumeSifarnika.
        Me.rchVerzijaPrograma.Text &= VerzijeSifarnika()

    End Sub


    Private Function VratiVerzijuBazePodataka() As String
        Return (New Logistic.User.clsPodesavanjeUser).UcitajUpdateLog
    End Function

    Private Function VerzijeSifarnika() As String
        Return (New Logistic.User.clsSifarnikUser).UcitajDatumeSifarnika()
    End Function

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Setting DialogResult closes the form when it is shown with ShowDialog.
        Me.DialogResult = DialogResult.OK
    End Sub


    ''' <summary>
    ''' The form receives key presses from its child controls only when KeyPreview is on.
    ''' </summary>
    Private Sub frmVerzija_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.DialogResult = DialogResult.OK
        End Select
    End Sub
End Class
