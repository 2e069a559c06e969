' Shows a set of duty rows in a grid and lets the user change one row at a time through a separate
' modal options form, then save the whole set. The caller assigns the dataset through the
' PostupakDazbine property, which binds it to the grid. The grid's column layout is then built
' once when the form loads. Enter, the Izmeni button and grid activation all lead to PodesiOpciju,
' which edits the bound table in place. F9 or the Snimi button persists the dataset through
' SnimiIzmene, and Escape or Ok only closes the form. PodesiOpciju reads _PostupakDazbine, so the
' property must be set before the user edits anything.
Imports Logistic.General.Glob

Partial Public Class frmPostupakDazbine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built by PodesiGrid and added to the grid's TableStyles, so it decides which columns appear
    ''' and in what order.
    ''' </summary>
    Private Stil As DataGridTableStyle
    Private KolonaSifra As Logistic.Controls.DataGridNoControlColumn
    Private KolonaNaziv As Logistic.Controls.DataGridNoControlColumn
    Private KolonaVrsta As Logistic.Controls.DataGridBoolColumnEx
    Private KolonaRacunaSe As Logistic.Controls.DataGridBoolColumnEx
    Private KolonaOsnovica As Logistic.Controls.DataGridBoolColumnEx
    Private KolonaStopa As Logistic.Controls.DataGridBoolColumnEx
    Private KolonaIznos As Logistic.Controls.DataGridBoolColumnEx
    Private KolonaSamoPrvo As Logistic.Controls.DataGridBoolColumnEx
    Private KolonaIznosDazbine As Logistic.Controls.DataGridNoControlColumn
    ''' <summary>
    ''' The grid, the editing code and the save code all work on this one dataset object. Changes
    ''' made in PodesiOpciju therefore show in the grid and are what SnimiIzmene saves.
    ''' </summary>
    Private _PostupakDazbine As Logistic.General.DSPostupakDazbine

    Public Property PostupakDazbine() As Logistic.General.DSPostupakDazbine
        Get
            Return _PostupakDazbine
        End Get
        Set(ByVal Value As Logistic.General.DSPostupakDazbine)
            _PostupakDazbine = Value
            ' Marks every incoming row as unchanged. Only edits made on this form then show up as
            ' Modified rows.
            _PostupakDazbine.AcceptChanges()
            ' Stops the grid from offering a blank new row, so the user can only change rows that
            ' came with the dataset.
            _PostupakDazbine.PostupakDazbine.DefaultView.AllowNew = False
            Me.dtgPostupak.DataSource = _PostupakDazbine.PostupakDazbine
        End Set
    End Property
    ''' <summary>
    ''' Called from the Load handler. It is the single place where one-time grid setup runs.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGrid()
    End Sub

    ''' <summary>
    ''' Creates a fresh table style and fresh column styles, sets each column, then attaches the
    ''' style to dtgPostupak. It runs once per form load.
    ''' </summary>
    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        KolonaSifra = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaziv = New Logistic.Controls.DataGridNoControlColumn
        KolonaVrsta = New Logistic.Controls.DataGridBoolColumnEx
        KolonaRacunaSe = New Logistic.Controls.DataGridBoolColumnEx
        KolonaOsnovica = New Logistic.Controls.DataGridBoolColumnEx
        KolonaStopa = New Logistic.Controls.DataGridBoolColumnEx
        KolonaIznos = New Logistic.Controls.DataGridBoolColumnEx
        KolonaSamoPrvo = New Logistic.Controls.DataGridBoolColumnEx
        KolonaIznosDazbine = New Logistic.Controls.DataGridNoControlColumn

        'POSTAVI PARAMETRE STILA GRIDA
        _Shared.PodesiStilGrida(Stil)

        'MOGUCNOST EDITOVANJA STAVKI
        Stil.ReadOnly = False
        'KREIRAJ IKONE
        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetAssembly(Me.GetType)
        Dim ikonaZabrana As System.IO.Stream = asm.GetManifestResourceStream(asm.GetName.Name & ".forbidden.ico")
        Dim ikonaPotvrda As System.IO.Stream = asm.GetManifestResourceStream(asm.GetName.Name & ".check.ico")
        '' podesi kolone grida
        ''''Šifra
        With KolonaSifra
            .HeaderText = "Šifra"
            ' MappingName must equal a column name in the bound table, or the column shows no
            ' data. The same holds for every column below.
            .MappingName = "SifraDazbine"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            ' Every column up to IznosDazbina is read-only. Those flags are changed only through
            ' the options form opened by PodesiOpciju.
            .ReadOnly = True
            .FixedWidth = 60
        End With
        ''''Naziv 
        With KolonaNaziv
            .HeaderText = "Naziv"
            .MappingName = "NazivDazbine"
            .NullText = ""
            .Width = 220
            .Alignment = HorizontalAlignment.Left
            .ReadOnly = True
            .FixedWidth = 220
        End With
        '''''Racuna Se
        With KolonaRacunaSe
            .HeaderText = "Obracunava Se"
            .MappingName = "ObracunavaSe"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Center
            .ReadOnly = True
        End With

        ''''Vrsta
        With KolonaVrsta
            .HeaderText = "Vrsta"
            .MappingName = "Vrsta"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Center
            .ReadOnly = True
        End With

        ''''Osnovica
        With KolonaOsnovica
            .HeaderText = "Osnovica"
            .MappingName = "Osnovica"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Center
            .ReadOnly = True
        End With

        ''''Stopa
        With KolonaStopa
            .HeaderText = "Stopa"
            .MappingName = "Stopa"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Center
            .ReadOnly = True
        End With

        ''''Iznos
        With KolonaIznos
            .HeaderText = "Iznos"
            .MappingName = "Iznos"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Center
            .ReadOnly = True
        End With

        ''''Prvo
        With KolonaSamoPrvo
            .HeaderText = "Prvo"
            .MappingName = "SamoPrvoNaim"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Center
            .ReadOnly = True
        End With

        ''''Iznos dažbine
        With KolonaIznosDazbine
            .HeaderText = "Dažbina"
            .MappingName = "IznosDazbina"
            .NullText = ""
            ' The "n" format shows thousands separators and two decimals by default. For example,
            ' 1234.5 shows as 1,234.50 under an en-US culture.
            .Format = "n"
            .Width = 80
            .Alignment = HorizontalAlignment.Right
        End With


        ' The order of the Add calls, not the order of the With blocks, sets the on-screen order.
        ' That is why ObracunavaSe appears before Vrsta.
        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaNaziv)
        Stil.GridColumnStyles.Add(KolonaRacunaSe)
        Stil.GridColumnStyles.Add(KolonaVrsta)
        Stil.GridColumnStyles.Add(KolonaOsnovica)
        Stil.GridColumnStyles.Add(KolonaStopa)
        Stil.GridColumnStyles.Add(KolonaIznos)
        Stil.GridColumnStyles.Add(KolonaSamoPrvo)
        Stil.GridColumnStyles.Add(KolonaIznosDazbine)
        ' The DataGrid applies a table style only when its MappingName matches the name of the
        ' bound table.
        Stil.MappingName = "PostupakDazbine"
        dtgPostupak.TableStyles.Add(Me.Stil)
    End Sub
    Private Sub frmPostupakDazbine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicijalizacija()
    End Sub

    ''' <summary>
    ''' Copies the selected row into a new options form and writes every field back only if that
    ''' form returns OK.
    ''' </summary>
    Private Sub PodesiOpciju()
        ' Red starts as the grid position in the default view and is turned into the table index,
        ' so the right row is picked whatever the sort order.
        Dim Red As Integer = dtgPostupak.CurrentRowIndex
        ' CurrentRowIndex is -1 when nothing is selected, for example when the table is empty.
        If Red = -1 Then
            MessageBox.Show("Morate označiti stavku koju želite da menjate!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Red = _PostupakDazbine.PostupakDazbine.Rows.IndexOf(_PostupakDazbine.PostupakDazbine.DefaultView(Red).Row)

        Dim PodDazb As New frmPostupakDazbineOpcije
        PodDazb.lblSifra.Text = _PostupakDazbine.PostupakDazbine(Red).SifraDazbine
        PodDazb.lblNazivDazbine.Text = _PostupakDazbine.PostupakDazbine(Red).NazivDazbine
        PodDazb.chkObracunavaSe.Checked = _PostupakDazbine.PostupakDazbine(Red).ObracunavaSe
        PodDazb.chkVrsta.Checked = _PostupakDazbine.PostupakDazbine(Red).Vrsta
        PodDazb.chkOsnovica.Checked = _PostupakDazbine.PostupakDazbine(Red).Osnovica
        PodDazb.chkStopa.Checked = _PostupakDazbine.PostupakDazbine(Red).Stopa
        PodDazb.chkIznos.Checked = _PostupakDazbine.PostupakDazbine(Red).Iznos
        PodDazb.chkPrvo.Checked = _PostupakDazbine.PostupakDazbine(Red).SamoPrvoNaim
        ' CStr formats the decimal by the current culture, and CDec below parses it back the same
        ' way.
        PodDazb.txtIznos.Text = CStr(_PostupakDazbine.PostupakDazbine(Red).IznosDazbina)


        ' Any result other than OK leaves the row exactly as it was.
        If PodDazb.ShowDialog = DialogResult.OK Then
            _PostupakDazbine.PostupakDazbine(Red).SifraDazbine = PodDazb.lblSifra.Text
            _PostupakDazbine.PostupakDazbine(Red).NazivDazbine = PodDazb.lblNazivDazbine.Text
            _PostupakDazbine.PostupakDazbine(Red).ObracunavaSe = PodDazb.chkObracunavaSe.Checked
            _PostupakDazbine.PostupakDazbine(Red).Vrsta = PodDazb.chkVrsta.Checked
            _PostupakDazbine.PostupakDazbine(Red).Osnovica = PodDazb.chkOsnovica.Checked
            _PostupakDazbine.PostupakDazbine(Red).Stopa = PodDazb.chkStopa.Checked
            _PostupakDazbine.PostupakDazbine(Red).Iznos = PodDazb.chkIznos.Checked
            _PostupakDazbine.PostupakDazbine(Red).SamoPrvoNaim = PodDazb.chkPrvo.Checked
            ' CDec uses the current culture. Under a Serbian Latin culture, "1.234,50" gives
            ' 1234.5.
            _PostupakDazbine.PostupakDazbine(Red).IznosDazbina = CDec(PodDazb.txtIznos.Text)

        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, hands the whole dataset to clsPodesavanjeRubrikaUser to save, and
    ''' reports the outcome.
    ''' </summary>
    Private Sub SnimiIzmene()
        If MessageBox.Show("Snimate izmene?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Dim PodesavanjeRubrikaUser As New Logistic.User.clsPodesavanjeRubrikaUser

        Try
            PodesavanjeRubrikaUser.SnimiPostupakDazbine(_PostupakDazbine)
            ' Runs only if the save did not throw. After a failure, the rows keep their Modified
            ' state and can be saved again.
            _PostupakDazbine.AcceptChanges()

            MessageBox.Show("Izmene uspešno snimljene!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Only the exception message is shown. The in-memory edits stay in place.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmPostupakDazbine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Form-level shortcuts: Enter edits the current row, Escape closes the form, F9 saves.
        Select Case e.KeyCode
            Case Keys.Enter
                PodesiOpciju()
            Case Keys.Escape
                ' Setting DialogResult closes a modal form. Unsaved edits remain in the dataset
                ' object the caller passed in.
                DialogResult = DialogResult.Cancel
            Case Keys.F9
                SnimiIzmene()
        End Select
    End Sub


    Private Sub cmdIzmeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzmeni.Click
        PodesiOpciju()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Closes the form with OK without saving. Saving happens only through SnimiIzmene.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub dtgPostupak_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgPostupak.ItemActivated
        ' Activating a grid item opens the same editor as Enter and the Izmeni button.
        PodesiOpciju()
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiIzmene()
    End Sub

End Class
