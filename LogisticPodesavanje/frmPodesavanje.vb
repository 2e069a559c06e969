' Lets a user view, change and save the database connection settings kept in an XML file, and run
' database backup, restore, attach and activation-reset actions. The constructor reads the XML
' into the four private connection fields and passes them to GeneralFunctions. The Load handler
' then fills the text boxes and asks clsDBAdminUser for the current data and log file paths. Edits
' set a dirty flag that restore and attach check before they act, because those actions use the
' saved fields rather than the text boxes. Saving writes the XML, reloads the fields,
' reinitialises GeneralFunctions and refreshes the file paths.
Imports Logistic.General
Imports Logistic.User

Public Class frmPodesavanje

#Region " Osnovne METODE Forme "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Inicijalzacija()

    End Sub

    ''' <summary>
    ''' Application.Run receives the My.Forms default instance, so the constructor, and with it
    ''' Inicijalzacija, runs when that instance is first accessed, before the message loop starts.
    ''' </summary>
    <STAThread()> _
    Shared Sub Main()
        Application.Run(My.Forms.frmPodesavanje)
    End Sub

    Private Sub Inicijalzacija()
        Application.EnableVisualStyles()

        ' Ucitavanje vec postojecih parametara za povezivanje na bazu
        Dim XMLDBSetup As New System.Xml.XmlDocument()
        ' The relative path resolves against the process's current directory, not the executable's
        ' folder. The root element must be BazaPodataka and must contain all four child nodes, or
        ' SelectSingleNode returns Nothing and reading InnerText throws out of the constructor.
        XMLDBSetup.Load("../Pomocni/DBSetup.xml")
        _Server = XMLDBSetup.SelectSingleNode("BazaPodataka/Server").InnerText
        _Baza = XMLDBSetup.SelectSingleNode("BazaPodataka/Baza").InnerText
        _Username = XMLDBSetup.SelectSingleNode("BazaPodataka/Username").InnerText
        _Password = XMLDBSetup.SelectSingleNode("BazaPodataka/Password").InnerText

        ' Inicijalizacija klase za generalne funkcije
        GeneralFunctions.Inicijalizacija(_Server, _Baza, _Username, _Password)
    End Sub

#Region " Metode za rad sa bazom podataka "

    Private Sub UpisiParametreZaPovezivanje()
        ' While this flag is True the TextChanged handlers return at once, so filling the boxes
        ' here does not enable the reset button or mark the data as changed.
        _Ucitavanje = True

        txtServer.Text = _Server
        txtBaza.Text = _Baza
        txtUsername.Text = _Username

        ' Character 0 turns off masking so the placeholder is readable. txtPassword_Enter switches
        ' masking back on and clears the box when the field gets focus.
        txtPassword.PasswordChar = ChrW(0)
        ' Napuni polje lozinke da bi se znalo da se nesto nalazi u njemu
        txtPassword.Text = "[Za promenu lozinke kliknite ovde!]"

        _Ucitavanje = False
    End Sub

    Private Sub UpisiPodatkeZaDBFajlove()
        Dim fajlovi As DataTable
        ' Fills the data and log path boxes from the database that the current connection settings
        ' point to. It runs on Load, after a save and after a restore.
        Dim bazaAdmin As New clsDBAdminUser()

        Try
            fajlovi = bazaAdmin.UcitajLokacijuBaze()

            ' The first row is taken as the data file and the second as the log file. With fewer
            ' than two rows, the index throws and the general handler below shows its message.
            txtDataFajl.Text = fajlovi.Rows(0)("filename").ToString().Trim()
            txtLogFajl.Text = fajlovi.Rows(1)("filename").ToString().Trim()

            lblUpozorenjeBaza.Visible = False

            fajlovi.Dispose()

        Catch sqlEx As MySqlConnector.MySqlException
            ' A MySqlException is taken to mean that no database matches the current parameters. It
            ' is shown only as the red label, with no message box.
            lblUpozorenjeBaza.Visible = True

        Catch generalEx As System.Exception
            MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function SnimiParametreZaPovezivanje() As Boolean
        Dim XMLDBSetup As New System.Xml.XmlDocument()

        Try
            ' While the password box still holds the placeholder, the comparison fails unless the
            ' confirmation holds the same text. For example, the placeholder compared with an
            ' empty confirmation returns False here.
            If txtPassword.Text.Trim() <> txtPassPotvrda.Text.Trim() Then
                MessageBox.Show("Lozinka i potvrda lozinke moraju biti identične!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtPassword.SelectAll()
                Return False
            End If

            XMLDBSetup.Load("../Pomocni/DBSetup.xml")
            ' Values are stored trimmed. The fields are then read back from the XML nodes, so they
            ' end up equal to the trimmed text box values.
            XMLDBSetup.SelectSingleNode("BazaPodataka/Server").InnerText = txtServer.Text.Trim()
            XMLDBSetup.SelectSingleNode("BazaPodataka/Baza").InnerText = txtBaza.Text.Trim()
            XMLDBSetup.SelectSingleNode("BazaPodataka/Username").InnerText = txtUsername.Text.Trim()
            XMLDBSetup.SelectSingleNode("BazaPodataka/Password").InnerText = txtPassword.Text.Trim()

            _Server = XMLDBSetup.SelectSingleNode("BazaPodataka/Server").InnerText
            _Baza = XMLDBSetup.SelectSingleNode("BazaPodataka/Baza").InnerText
            _Username = XMLDBSetup.SelectSingleNode("BazaPodataka/Username").InnerText
            _Password = XMLDBSetup.SelectSingleNode("BazaPodataka/Password").InnerText

            ' The file is saved before GeneralFunctions is reinitialised and the file paths are
            ' reloaded, so those calls use the new settings. If the save throws, the fields
            ' already hold the new values but GeneralFunctions keeps the old ones.
            XMLDBSetup.Save("../Pomocni/DBSetup.xml")

            ' Inicijalizacija klase za generalne funkcije
            GeneralFunctions.Inicijalizacija(_Server, _Baza, _Username, _Password)

            ' Upisi vrednosti za fajlove baze
            UpisiPodatkeZaDBFajlove()

            ' Resetuj dugme za reset parametara
            cmdReset.Enabled = False
            ' Clearing the flag here lets restore and attach go ahead after they call this method
            ' themselves.
            _PodaciPromenjeni = False

            MessageBox.Show("Promene uspešno snimljene!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return True

        Catch generalEx As Exception
            MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False

        Finally

        End Try

    End Function

    Private Sub KreirajBazuPodataka()
        Dim porukaUpozorenje As String = ""

        porukaUpozorenje &= "Prilikom kreiranja nove baze podataka možete oštetiti ili potpuno obrisati podatke u postojećoj bazi!"
        porukaUpozorenje &= vbNewLine
        porukaUpozorenje &= "Da li želite da nastavite sa kreiranjem nove baze podataka?"

        ' Answering No returns before a clsDBAdminUser is created. The warning and the question
        ' are joined by one line break.
        If MessageBox.Show(porukaUpozorenje, "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim bazaAdmin As New clsDBAdminUser()

        Try

        Catch generalEx As System.Exception
            MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RestoreBazePodataka()
        ' Only the confirmation box is checked for content, and only after trimming, so a
        ' confirmation made of spaces counts as empty.
        If txtPassPotvrda.Text.Trim() = "" Then
            MessageBox.Show("Morate uneti lozinku za logovanje na SQL server i potvrditi je ako želite" & ControlChars.NewLine & _
                            "da uradite obnavljanje baze podataka iz njene rezervne kopije!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The warning and the restore below use _Baza and _Server, the saved values. Unsaved edits
        ' must therefore be saved first. Choosing No, or a failed save, leaves without restoring.
        If _PodaciPromenjeni Then
            If MessageBox.Show("Morate snimiti napravljene izmene ukoliko želite da nastavite!", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If Not SnimiParametreZaPovezivanje() Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        ' Napravi tekstualnu poruku koju ce da sadrzi podatke o bazi
        ' podataka i upozorenje o brisanju podataka u postojecoj bazi
        Dim porukaUpozorenje As String = ""
        porukaUpozorenje &= "Naziv baze podataka = " & _Baza & vbNewLine
        porukaUpozorenje &= "Naziv servera = " & _Server & vbNewLine

        porukaUpozorenje &= "Prilikom obnove baze podataka iz rezervne kopije podaci postojećoj bazi pod datim nazivom biće potpuno obrisani!"
        porukaUpozorenje &= vbNewLine
        porukaUpozorenje &= "Da li želite da nastavite sa obnovom baze podataka?"

        If MessageBox.Show(porukaUpozorenje, "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim fajlBaze As String = ""
        Dim fajlBazeData As String = ""
        Dim fajlBazeLog As String = ""

        Dim fajlDijalog As New OpenFileDialog()

        With fajlDijalog
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "bak"
            .DereferenceLinks = True
            .Filter = "BAK fajlovi (*.bak)|*.bak|All files|*.*"
            .Multiselect = False
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Izaberite backup file:"
            .ValidateNames = True
            .RestoreDirectory = True
        End With

        ' Prikazi dijalog koji omogucava korisniku da izabere fajl baze
        If fajlDijalog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fajlBaze = fajlDijalog.FileName

            Try
                ' Prikazi drugi dijalog koji omogucava korisniku da specificira lokaciju fajlova baze
                Dim fajloviBaze As New frmFajloviDB()
                Dim bazaAdmin As clsDBAdminUser

                fajlBazeData = txtDataFajl.Text.Trim()
                fajlBazeLog = txtLogFajl.Text.Trim()

                ' An empty path box falls back to a folder relative to the executable. For
                ' example, with _Baza set to X the defaults become
                ' StartupPath\..\SQL\DATA\X_Data.mdf and StartupPath\..\SQL\DATA\X_Log.ldf.
                If fajlBazeData.Trim() = "" Then
                    fajlBazeData = Application.StartupPath & "\..\SQL\DATA\" & _Baza & "_Data.mdf"
                End If

                If fajlBazeLog.Trim() = "" Then
                    fajlBazeLog = Application.StartupPath & "\..\SQL\DATA\" & _Baza & "_Log.ldf"
                End If

                ' The second dialog opens with these paths filled in. After OK, its possibly
                ' edited text is read back and replaces them.
                fajloviBaze.txtDataFajl.Text = fajlBazeData
                fajloviBaze.txtLogFajl.Text = fajlBazeLog

                If fajloviBaze.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    bazaAdmin = New clsDBAdminUser()

                    fajlBazeData = fajloviBaze.txtDataFajl.Text.Trim()
                    fajlBazeLog = fajloviBaze.txtLogFajl.Text.Trim()

                    Me.Cursor = Cursors.WaitCursor

                    ' Runs synchronously on the UI thread under the wait cursor. The Finally block
                    ' restores the cursor whether the restore succeeds, throws or is cancelled.
                    bazaAdmin.RestoreBazePodataka(_Baza, fajlBaze, fajlBazeData, fajlBazeLog)

                    MessageBox.Show("RESTORE baze podataka je uspešno obavljen!", "Restore", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Upisi podatke o lokacijama ovde
                    UpisiPodatkeZaDBFajlove()
                End If

            Catch generalEx As Exception
                MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If


        fajlDijalog = Nothing
    End Sub

    Private Sub BackUpBazePodataka()
        ' Unlike restore and attach, backup needs no confirmation password and no saved changes.
        ' It always uses the saved _Baza field.
        Dim bazaAdmin As clsDBAdminUser
        Dim fajlDijalog As SaveFileDialog
        Dim fajlBaze As String

        Try
            fajlDijalog = New SaveFileDialog()

            With fajlDijalog
                .AddExtension = True
                .CheckFileExists = False
                .CheckPathExists = True
                .DefaultExt = "bak"
                .DereferenceLinks = True
                .Filter = "BAK fajlovi (*.bak)|*.bak|All files|*.*"
                .ShowHelp = True
                .Title = "Izaberite backup file:"
                .ValidateNames = True
                .RestoreDirectory = True

                ' Default fajl je zbirno ime baze plus tekuci datum
                .FileName = GeneralFunctions.NazivBaze() & "_" & Date.Now.ToString("dd.MM.yyyy") & ".bak"

                ' Prikazi dijalog koji omogucava korisniku da izabere fajl baze
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    fajlBaze = .FileName

                    bazaAdmin = New clsDBAdminUser()
                    Me.Cursor = Cursors.WaitCursor

                    ' The backup is written under the wait cursor. Any exception, including one
                    ' from the dialog, reaches the handler below, and Finally resets the cursor.
                    bazaAdmin.BackUpBazePodataka(_Baza, fajlBaze)

                    MessageBox.Show("BACKUP baze podataka je uspešno obavljen!", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End With

        Catch generalEx As Exception
            MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub AttachBaze()
        ' Attach has the same guards as restore: a non-empty confirmation password and, if edits
        ' are pending, a successful save before anything else runs.
        If txtPassPotvrda.Text.Trim() = "" Then
            MessageBox.Show("Morate uneti lozinku za logovanje na SQL server i potvrditi je ako želite" & ControlChars.NewLine & _
                            "da dodate bazu podataka na server!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If _PodaciPromenjeni Then
            If MessageBox.Show("Morate snimiti napravljene izmene ukoliko želite da nastavite!", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If Not SnimiParametreZaPovezivanje() Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        Dim fajlBazeMDF As String = ""
        Dim fajlBazeLDF As String = ""

        ' The MDF file is chosen first, then the LDF file. A cancelled dialog returns an empty
        ' string, which is passed to AttachBazePodataka as is.
        fajlBazeMDF = IzaberiFajl("mdf")
        fajlBazeLDF = IzaberiFajl("ldf")

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim bazaAdmin As clsDBAdminUser = New clsDBAdminUser()
            bazaAdmin.AttachBazePodataka(_Baza, fajlBazeMDF, fajlBazeLDF)

            MessageBox.Show("Fajlovi baze podataka uspešno dodati na server!", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch generalEx As Exception
            MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the filter and title from the extension. For example, "mdf" gives the filter "MDF
    ''' fajlovi (*.mdf)|*.mdf|All files|*.*" and the title "Izaberite MDF file:". It returns the
    ''' chosen path, or an empty string if the user cancels.
    ''' </summary>
    Public Function IzaberiFajl(ByVal Ekstenzija As String) As String
        Dim fajlBaze As String = ""
        Dim fajlDijalog As New OpenFileDialog()

        With fajlDijalog
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = Ekstenzija
            .DereferenceLinks = True
            .Filter = Ekstenzija.ToUpper & " fajlovi (*." & Ekstenzija & ")|*." & Ekstenzija & "|All files|*.*"
            .Multiselect = False
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Izaberite " & Ekstenzija.ToUpper & " file:"
            .ValidateNames = True
            .RestoreDirectory = True

            ' Prikazi dijalog koji omogucava korisniku da izabere fajl
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                fajlBaze = .FileName
            End If

        End With

        Return fajlBaze
    End Function

    Private Sub BrisiKeyFajl()
        If MessageBox.Show("Resetujete aktivaciju programa?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try
            ' The relative name resolves against the current directory. The file's existence
            ' decides which message is shown, and delete failures are reported by the handler
            ' below.
            If System.IO.File.Exists("actv.key") Then
                System.IO.File.Delete("actv.key")

                MessageBox.Show("Deaktivacija završena!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Program nije aktiviran!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch generalEx As Exception
            MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub PrikaziVerzijuPrograma()
        Try
            Dim verzijaForm As New frmVerzija()

            ' Shown modally, so this form waits until the version window closes.
            verzijaForm.ShowDialog()

        Catch generalEx As Exception
            MessageBox.Show(generalEx.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

#End Region

#End Region

#Region " Metode Dogadjaja Forme "

    ''' <summary>
    ''' Order matters: the connection boxes are filled under the loading flag first, then the file
    ''' paths are fetched using the settings that Inicijalzacija already passed to GeneralFunctions.
    ''' </summary>
    Private Sub frmPodesavanje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ucitaj podatke za povezivanje na bazu u forme
        UpisiParametreZaPovezivanje()

        ' Upisi vrednosti za fajlove baze
        UpisiPodatkeZaDBFajlove()
    End Sub

    Private Sub cmdKreirajBazu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKreirajBazu.Click
        KreirajBazuPodataka()
    End Sub

    Private Sub frmPodesavanje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes the form. Keys pressed in child controls reach this form-level handler
        ' only when the form's KeyPreview property is enabled.
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()

        End Select
    End Sub

#End Region

#Region " Podaci za manipulaciju bazom podataka "

    ''' <summary>
    ''' These four fields hold the last loaded or saved connection settings, not the live text box
    ''' contents. Backup, restore, attach and GeneralFunctions all work from them.
    ''' </summary>
    Private _Server As String = ""
    Private _Baza As String = ""
    Private _Username As String = ""
    Private _Password As String = ""

    ''' <summary>
    ''' _Ucitavanje suppresses change tracking while the boxes are filled in code. _PodaciPromenjeni
    ''' records user edits to server, database or username that have not yet been saved.
    ''' </summary>
    Private _Ucitavanje As Boolean = False
    Private _PodaciPromenjeni As Boolean = False

#End Region

    ''' <summary>
    ''' Editing the password enables the confirmation field and the reset button. Unlike the other
    ''' three handlers, it leaves _PodaciPromenjeni unchanged, so a password-only edit does not
    ''' trigger the save prompt in restore or attach.
    ''' </summary>
    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        If _Ucitavanje Then
            Exit Sub
        End If

        lblPotvrdaLozinka.Enabled = True
        txtPassPotvrda.Enabled = True
        cmdReset.Enabled = True
    End Sub

    Private Sub cmdSnimiParametre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimiParametre.Click
        SnimiParametreZaPovezivanje()
    End Sub

    ''' <summary>
    ''' Any user edit here enables the confirmation field and the reset button, and marks the
    ''' settings as changed.
    ''' </summary>
    Private Sub txtUsername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsername.TextChanged
        If _Ucitavanje Then
            Exit Sub
        End If

        lblPotvrdaLozinka.Enabled = True
        txtPassPotvrda.Enabled = True
        cmdReset.Enabled = True
        _PodaciPromenjeni = True
    End Sub

    ''' <summary>
    ''' Same effect as the username handler: the confirmation field and reset button are enabled and
    ''' the settings are marked as changed.
    ''' </summary>
    Private Sub txtBaza_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBaza.TextChanged
        If _Ucitavanje Then
            Exit Sub
        End If

        lblPotvrdaLozinka.Enabled = True
        txtPassPotvrda.Enabled = True
        cmdReset.Enabled = True
        _PodaciPromenjeni = True
    End Sub

    ''' <summary>
    ''' Same effect as the username handler, for the server name.
    ''' </summary>
    Private Sub txtServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServer.TextChanged
        If _Ucitavanje Then
            Exit Sub
        End If

        lblPotvrdaLozinka.Enabled = True
        txtPassPotvrda.Enabled = True
        cmdReset.Enabled = True
        _PodaciPromenjeni = True
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ' Refills the boxes from the saved fields. This also puts the placeholder back in the
        ' password box with masking off, and then clears the dirty state.
        UpisiParametreZaPovezivanje()
        txtServer.Focus()
        cmdReset.Enabled = False
        _PodaciPromenjeni = False
    End Sub

    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        BackUpBazePodataka()
    End Sub

    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        RestoreBazePodataka()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.Close()
    End Sub

    Private Sub txtPassword_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.Enter
        ' Only the exact placeholder text triggers the switch. A real password already typed is
        ' kept as it is when the field regains focus.
        If txtPassword.Text = "[Za promenu lozinke kliknite ovde!]" Then
            txtPassword.PasswordChar = "*"c
            txtPassword.Text = ""
            txtPassword.Font = New Font("Verdana", 9, FontStyle.Regular)
        End If
    End Sub

    Private Sub cmdBrisiRegistraciju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisiRegistraciju.Click
        BrisiKeyFajl()
    End Sub

    Private Sub cmdVerzija_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerzija.Click
        PrikaziVerzijuPrograma()
    End Sub

    Private Sub cmdAttachDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAttachDB.Click
        AttachBaze()
    End Sub

End Class
