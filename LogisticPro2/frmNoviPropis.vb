' Lets the user choose a file from disk, PDF by default, read its bytes into a buffer that
' PropisDATA exposes, and enter a name before closing the form. cmdFile_Click fills the buffer and
' shows the chosen path, and it can be run again to replace the earlier file. Both the OK button
' and the Enter key run ProveriNaziv and close with OK only when the name passes. Both the exit
' button and Escape close with Cancel.
Imports LogisticPro2.ModGlobal
Imports Logistic.General.Dialog

Public Class frmNoviPropis
    ''' <summary>
    ''' Starts as a one-element array holding a single zero byte, and stays that way until a file is
    ''' read.
    ''' </summary>
    Dim _PropisDATA(0) As Byte
    ''' <summary>
    ''' Returns the buffer itself, so the caller sees the same array that cmdFile_Click last filled.
    ''' </summary>
    Public ReadOnly Property PropisDATA() As Byte()
        Get
            Return _PropisDATA
        End Get
    End Property
    Private Sub cmdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFile.Click
        Dim FileDlg As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Dim FileName As String
        With FileDlg
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "pdf"
            .DereferenceLinks = True
            .Filter = "PDF fajlovi (*.pdf)|*.pdf|All files|*.*"
            .Multiselect = False
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Izaberite fajl:"
            .ValidateNames = True
            .RestoreDirectory = True
            '===============================================================================================================
            ' REAGUJ NA PRITISAK DUGMETA "OK" ILI "CANCEL" U OKVIRU ISPRAVNOG (MODAL) DIALOGA ZA OTVARANJE FAJLA
            '===============================================================================================================
            If .ShowDialog() = DialogResult.OK Then
                '===========================================================================================================
                ' KORISNIK JE ODABRAO FILE I KLIKNUO DUGME "OK"
                '===========================================================================================================
                FileName = .FileName
                '===========================================================================================================
                ' CITANJE PDF-DOKUMENTA U _PropisDATA POMOCU FILESTREAMA
                '===========================================================================================================
                Dim fDataStream As New IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)
                ' VB ReDim takes the upper bound, not the count, so the bound is Length - 1 and a
                ' 1000-byte file gives elements 0 to 999.
                ReDim _PropisDATA(CInt(fDataStream.Length) - 1)
                Dim procitano As Integer = 0
                ' Read can return fewer bytes than requested, so the loop keeps reading into the
                ' rest of the array until it is full.
                Do While procitano < _PropisDATA.Length
                    Dim n As Integer = fDataStream.Read(_PropisDATA, procitano, _PropisDATA.Length - procitano)
                    ' A return of zero means the stream has ended, so the loop stops even if the
                    ' array is not yet full.
                    If n = 0 Then Exit Do
                    procitano += n
                Loop
                ' Trims the array to the bytes actually read: 1000 expected but 800 read leaves
                ' elements 0 to 799, and 0 read leaves an empty array.
                If procitano < _PropisDATA.Length Then ReDim Preserve _PropisDATA(procitano - 1)
                Me.Cursor = Cursors.WaitCursor() : fDataStream.Close()
                Me.Cursor = Cursors.Default
            Else
                '===========================================================================================================
                ' KORISNIK JE KLIKNUO DUGME "CANCEL": NEMA NIKAKVOG UCITAVANJA
                '===========================================================================================================
            End If
        End With
        ' After Cancel FileName is Nothing, so the path box keeps the earlier file that is still loaded.
        If FileName IsNot Nothing Then txtPutanja.Text = FileName
    End Sub
    Private Function ProveriNaziv() As Boolean
        ' The name fails if it is blank after trimming or contains any of \ / : * < > ? " or |.
        ' For example "Propis 1" passes and "a:b" fails.
        If txtNaziv.Text.Trim = "" Or txtNaziv.Text.IndexOf("\") <> -1 Or txtNaziv.Text.IndexOf("/") <> -1 Or txtNaziv.Text.IndexOf(":") <> -1 Or txtNaziv.Text.IndexOf("*") <> -1 Or txtNaziv.Text.IndexOf("<") <> -1 Or txtNaziv.Text.IndexOf(">") <> -1 Or txtNaziv.Text.IndexOf("?") <> -1 Or txtNaziv.Text.IndexOf("""") <> -1 Or txtNaziv.Text.IndexOf("|") <> -1 Then
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Not ProveriNaziv() Then
            MessageBox.Show("Naziv nije unet ili je neispravno unet!" + vbCrLf + "Ne smete unositi karaktere "":*<>?""|\/'"" !", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Setting DialogResult on a form shown modally closes it and hands OK back to the
            ' ShowDialog caller. A failed check leaves the form open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Enter runs the same name check as cmdOK_Click, and Escape cancels the same way as
    ''' cmdIzlaz_Click.
    ''' </summary>
    Private Sub frmNoviFormular_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If Not ProveriNaziv() Then
                    MessageBox.Show("Naziv nije unet ili je neispravno unet!" + vbCrLf + "Ne smete unositi karaktere "":*<>?""|\/'"" !", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            Case Keys.Escape : Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

End Class
