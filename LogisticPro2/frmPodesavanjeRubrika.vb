' Lets the user pick a job type, subtype and procedure from three linked combo boxes, and shows
' the field settings of the chosen procedure in a read-only grid. Each change of selection narrows
' the next list through a RowFilter on the catalog tables in Sifarnici.VrstaPosla, then reloads
' the grid. Rows are edited one at a time in the modal frmPodesiRubriku. The edits stay in the
' dataset objPodesavanjeRubrika until they are saved through clsPodesavanjeRubrikaUser. Changing
' the procedure or closing the form first asks what to do with unsaved edits.
Imports Logistic.Biznis
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Documents
Imports Logistic.Controls
Imports LogisticPro2.SharedModule
Public Class frmPodesavanjeRubrika
    Private _PrikazivanjeObrasca As Boolean
    ''' <summary>
    ''' Settings dataset for the procedure now shown, replaced on every procedure change and Nothing
    ''' before the first load. Both save prompts test its GetChanges to detect unsaved edits.
    ''' </summary>
    Private objPodesavanjeRubrika As DSPodesavanjeRubrika

#Region "Grid"
    Dim Stil As DataGridTableStyle
    Dim WithEvents KolonaOznaka As DataGridNoControlColumn
    Dim WithEvents KolonaPravilnik As DataGridNoControlColumn
    ''' <summary>
    ''' Declared WithEvents so that KolonaBlokada_SetCellFormat can choose an icon for each cell of
    ''' this column.
    ''' </summary>
    Dim WithEvents KolonaBlokada As DataGridIconColumnStyle
    ''' <summary>
    ''' Loaded once in PodesiGrid and handed out by SetCellFormat for every cell.
    ''' </summary>
    Dim IkonaBlokirano As Icon, IkonaOdblokirano As Icon

    ''' <summary>
    ''' Builds the grid's single table style with three read-only columns: a fixed-width code, a
    ''' stretching rule text, and a fixed-width blocked icon. Sorting is turned off, so a grid row
    ''' index stays equal to the DefaultView index that PrikaziPodatkeZaRubriku reads and writes.
    ''' </summary>
    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        KolonaOznaka = New DataGridNoControlColumn
        KolonaPravilnik = New DataGridNoControlColumn
        KolonaBlokada = New DataGridIconColumnStyle

        Dim asm As Reflection.Assembly = Reflection.Assembly.GetAssembly(Me.GetType())
        ' Resource names are the assembly name plus the file name, and a 16×16 image is requested
        ' from each icon file.
        Dim File As System.IO.Stream = asm.GetManifestResourceStream(asm.GetName.Name & ".check2.ico")
        IkonaOdblokirano = New Icon(File, 16, 16)

        File = asm.GetManifestResourceStream(asm.GetName.Name & ".STOP.ico")
        IkonaBlokirano = New Icon(File, 16, 16)

        PodesiStilGrida(Stil)
        Stil.ReadOnly = True
        Stil.AllowSorting = False

        With KolonaOznaka
            .HeaderText = "Oznaka"
            .MappingName = "Oznaka"
            .NullText = ""
            .Width = 80
            .Alignment = HorizontalAlignment.Center
            .ReadOnly = True
            .FixedWidth = 80
        End With
        With KolonaPravilnik
            .HeaderText = "Pravilnik"
            .MappingName = "Pravilnik"
            .NullText = ""
            .Width = 220
            .Alignment = HorizontalAlignment.Left
            .ReadOnly = True
        End With

        With KolonaBlokada
            .HeaderText = "Blokirana"
            .MappingName = "Blokirana"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .ReadOnly = True
            .FixedWidth = 60
        End With
        ' Pravilnik takes whatever width is left. For example, a 400-pixel grid gives 400 - 20 -
        ' 80 - 60 = 240. The Resize handler later uses 18 instead of 20.
        KolonaPravilnik.Width = dtgPostupak.Width - 20 - KolonaOznaka.Width - KolonaBlokada.Width

        Stil.GridColumnStyles.Add(KolonaOznaka)
        Stil.GridColumnStyles.Add(KolonaPravilnik)
        Stil.GridColumnStyles.Add(KolonaBlokada)

        ' The style applies only while the bound table is named PodesavanjeRubrika, the table that
        ' PrikaziPoljaZaPostupak binds.
        Stil.MappingName = "PodesavanjeRubrika"

        dtgPostupak.TableStyles.Add(Stil)


    End Sub
#End Region

    ''' <summary>
    ''' The grid style must exist before PopuniListe runs, because setting the combo selections
    ''' fires the change handlers, which already bind data to the grid.
    ''' </summary>
    Private Sub frmPodesavanjeRubrika_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PodesiGrid()
        PopuniListe()
    End Sub

#Region "Funkcije/Proceduru"


    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so that the binding picks them up.
    ''' The code then selects the first type, filters subtypes to that type, selects the first
    ''' subtype and filters procedures to it. Each list must hold at least one row at its step;
    ''' otherwise SelectedValue is Nothing and the ToString call throws.
    ''' </summary>
    Private Sub PopuniListe()
        cmbPosaoVrsta.DisplayMember = "Naziv"
        cmbPosaoVrsta.ValueMember = "PosaoVrstaID"

        cmbPosaoPodvrsta.DisplayMember = "NazivID"
        cmbPosaoPodvrsta.ValueMember = "PodvrstaID"

        cmbPostupak.DisplayMember = "NazivID"
        cmbPostupak.ValueMember = "PostupakID"

        cmbPosaoVrsta.DataSource = Sifarnici.VrstaPosla.PosaoVrsta.DefaultView
        cmbPosaoPodvrsta.DataSource = Sifarnici.VrstaPosla.PosaoPodvrsta.DefaultView
        cmbPostupak.DataSource = Sifarnici.VrstaPosla.PosaoPostupak.DefaultView
        cmbPostupak.SelectedIndex = 0
        cmbPosaoVrsta.SelectedIndex = 0
        ' With PosaoVrstaID 2 selected, the filter becomes "PosaoVrstaID=2".
        Sifarnici.VrstaPosla.PosaoPodvrsta.DefaultView.RowFilter = "PosaoVrstaID=" & cmbPosaoVrsta.SelectedValue.ToString
        cmbPosaoPodvrsta.SelectedIndex = 0
        Sifarnici.VrstaPosla.PosaoPostupak.DefaultView.RowFilter = "PodvrstaID=" & cmbPosaoPodvrsta.SelectedValue.ToString
        cmbPostupak.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Cascades a type change: subtypes are refiltered and the first one selected, then procedures
    ''' are refiltered. Type IDs 1 and 2 show both lower lists, 3 shows only the subtype, and any
    ''' other type hides both. The grid is reloaded in every case, even when the procedure list is
    ''' hidden.
    ''' </summary>
    Private Sub cmbPosaoVrsta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPosaoVrsta.SelectedIndexChanged
        Try
            Dim PostupakID As Integer

            Sifarnici.VrstaPosla.PosaoPodvrsta.DefaultView.RowFilter = "PosaoVrstaID=" & cmbPosaoVrsta.SelectedValue.ToString
            cmbPosaoPodvrsta.SelectedIndex = 0
            Sifarnici.VrstaPosla.PosaoPostupak.DefaultView.RowFilter = "PodvrstaID=" & cmbPosaoPodvrsta.SelectedValue.ToString

            Select Case cmbPosaoVrsta.SelectedValue.ToString
                Case "1", "2"
                    lblPodvrsta.Show()
                    lblPostupak.Show()
                    cmbPosaoPodvrsta.Show()
                    cmbPostupak.Show()
                Case "3"
                    lblPostupak.Hide()
                    cmbPostupak.Hide()
                    lblPodvrsta.Show()
                    cmbPosaoPodvrsta.Show()

                Case Else
                    lblPodvrsta.Hide()
                    lblPostupak.Hide()
                    cmbPosaoPodvrsta.Hide()
                    cmbPostupak.Hide()


            End Select

            ' With Option Strict off the Object converts implicitly. If the filtered procedure
            ' list is empty, SelectedValue is Nothing and becomes 0, so settings are loaded for
            ' PostupakID 0.
            PostupakID = cmbPostupak.SelectedValue

            PrikaziPoljaZaPostupak(PostupakID)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cascades a subtype change down to the procedure list and reloads the grid. Unlike the type
    ''' handler, it reports errors to the user.
    ''' </summary>
    Private Sub cmbPosaoPodvrsta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPosaoPodvrsta.SelectedIndexChanged
        Try
            Dim PostupakID As Integer

            Sifarnici.VrstaPosla.PosaoPostupak.DefaultView.RowFilter = "PodvrstaID=" & cmbPosaoPodvrsta.SelectedValue.ToString
            PostupakID = cmbPostupak.SelectedValue

            PrikaziPoljaZaPostupak(PostupakID)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Widens the drop-down to the widest item text so that long procedure names are not cut off.
    ''' An empty list measures 0, which leaves the width as it is.
    ''' </summary>
    Private Sub cmbPostupak_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPostupak.DropDown
        Dim Sirina As Integer = IzracunajSirinuPostupak()
        If Sirina > 0 Then cmbPostupak.DropDownWidth = Sirina
    End Sub

    ''' <summary>
    ''' Measures each item's display text in the combo's own font and keeps the maximum.
    ''' MeasureString returns a Single, which VB rounds on assignment to the Integer. The Graphics
    ''' object is released in Finally even if measuring fails.
    ''' </summary>
    Private Function IzracunajSirinuPostupak() As Integer
        Dim iWidth As Integer, iMaxWidth As Integer
        Dim PostojacaLista As Object
        Dim g As System.Drawing.Graphics = Me.cmbPostupak.CreateGraphics
        Try
            For Each PostojacaLista In Me.cmbPostupak.Items
                iWidth = g.MeasureString(Me.cmbPostupak.GetItemText( _
                   PostojacaLista), Me.cmbPostupak.Font).Width
                If iWidth > iMaxWidth Then iMaxWidth = iWidth
            Next
        Finally
            g.Dispose()
        End Try
        Return iMaxWidth
    End Function

    ''' <summary>
    ''' Every procedure selection reloads the grid, after the unsaved-edits prompt inside
    ''' PrikaziPoljaZaPostupak.
    ''' </summary>
    Private Sub cmbPostupak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPostupak.SelectedIndexChanged
        Dim PostupakID As Integer

        PostupakID = cmbPostupak.SelectedValue

        PrikaziPoljaZaPostupak(PostupakID)
    End Sub

    Private Sub PrikaziPoljaZaPostupak(ByVal PostupakID As Integer)
        ' Unsaved edits must be resolved before the set is replaced below. Yes saves, No rejects.
        ' If the save fails, the edits are kept and no reload happens; otherwise the set is then
        ' reloaded for the new PostupakID.
        If Not objPodesavanjeRubrika Is Nothing Then
            If Not objPodesavanjeRubrika.GetChanges Is Nothing Then

                Select Case MessageBox.Show("Napravili ste izmene u podešavanju rubrika obrazaca." & _
                "Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Yes
                        SnimiPodesavanjeRubrika()
                        If Not objPodesavanjeRubrika.GetChanges Is Nothing Then Exit Sub
                    Case Windows.Forms.DialogResult.No
                        objPodesavanjeRubrika.RejectChanges()
                End Select

            End If
        End If

        ' A new user object is created per load. The returned set replaces the old one, so the
        ' grid never mixes rows of two procedures.
        Dim User As New clsPodesavanjeRubrikaUser

        ObjPodesavanjeRubrika = User.UcitajPodesavanjeRubrika(PostupakID)
        ' Turning off AllowNew stops the grid from offering an empty new-row line, so settings can
        ' only be edited, never added.
        ObjPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.AllowNew = False
        Me.dtgPostupak.DataSource = ObjPodesavanjeRubrika.PodesavanjeRubrika

        ' Selects the first row so that Enter or cmdOpcije has a row to work on. An empty set
        ' leaves no current row.
        If ObjPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Count > 0 Then dtgPostupak.CurrentRowIndex = 0

    End Sub

    ''' <summary>
    ''' Saves the whole set. AcceptChanges runs only after a successful save and clears GetChanges.
    ''' On failure the error is shown and the edits remain, which is what both save prompts test to
    ''' abort their switch or close.
    ''' </summary>
    Private Sub SnimiPodesavanjeRubrika()
        Dim User As New clsPodesavanjeRubrikaUser

        Try
            User.SnimiPodesavanjeRubrika(objPodesavanjeRubrika)
            objPodesavanjeRubrika.AcceptChanges()

            MessageBox.Show("Izmene uspešno snimljene!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Yes saves and keeps the form open if the save failed. No discards the edits. Cancel keeps
    ''' the form open. It relies on objPodesavanjeRubrika having been loaded by the selection
    ''' handlers during Load.
    ''' </summary>
    Private Sub frmPodesavanjeRubrika_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not objPodesavanjeRubrika.GetChanges Is Nothing Then

            Select Case MessageBox.Show("Napravili ste izmene u podešavanju rubrika obrazaca." & _
            "Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    SnimiPodesavanjeRubrika()
                    If Not objPodesavanjeRubrika.GetChanges Is Nothing Then e.Cancel = True
                Case Windows.Forms.DialogResult.No
                    objPodesavanjeRubrika.RejectChanges()
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Opens the modal editor for the current grid row. The fields are copied into the dialog, and
    ''' they are copied back only when the dialog returns OK. CurrentRowIndex is -1 when no row is
    ''' selected.
    ''' </summary>
    Private Sub PrikaziPodatkeZaRubriku()
        Dim CurrentRed As Integer

        CurrentRed = dtgPostupak.CurrentRowIndex

        If CurrentRed = -1 Then
            MessageBox.Show("Morate označiti rubriku koju želite da promenite!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim oFrmPodesiRubriku As New frmPodesiRubriku

        With oFrmPodesiRubriku
            .lblObrazacPostupak.Text = cmbPostupak.Text
            .lblRubrika.Text = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Oznaka")
            ' The stored Blokirana number is used directly as the combo index. For example, 1
            ' selects the second entry, which SetCellFormat shows with the STOP icon.
            .cboBlokada.SelectedIndex = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Blokirana")
            .cboKalkulator.SelectedIndex = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Kalkulator")
            .cboSifarnik.SelectedValue = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("SifarnikTip")
            .txtSifra.Text = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Sifra")
            .txtNaziv.Text = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("naziv")
            .txtPredefinisanTekst.Text = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Tekst")
            .txtPravilnik.Text = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Pravilnik")
            .txtMaxDuzina.Text = objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("DuzinaTeksta")

        End With

        If oFrmPodesiRubriku.ShowDialog = Windows.Forms.DialogResult.OK Then
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Blokirana") = oFrmPodesiRubriku.cboBlokada.SelectedIndex
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Kalkulator") = oFrmPodesiRubriku.cboKalkulator.SelectedIndex
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("SifarnikTip") = oFrmPodesiRubriku.cboSifarnik.SelectedValue
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Sifra") = oFrmPodesiRubriku.txtSifra.Text
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("naziv") = oFrmPodesiRubriku.txtNaziv.Text
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Tekst") = oFrmPodesiRubriku.txtPredefinisanTekst.Text
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("Pravilnik") = oFrmPodesiRubriku.txtPravilnik.Text
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).Item("DuzinaTeksta") = oFrmPodesiRubriku.txtMaxDuzina.Text
            ' EndEdit commits the row edit, so the dataset now reports changes and the save
            ' prompts will fire.
            objPodesavanjeRubrika.PodesavanjeRubrika.DefaultView.Item(CurrentRed).EndEdit()
        End If
        oFrmPodesiRubriku.Dispose()

    End Sub

    ''' <summary>
    ''' Loads the levies for the selected procedure into a modal dialog. The dialog is disposed in
    ''' Finally even when loading fails, and nothing is read back from it here.
    ''' </summary>
    Private Sub PodesiDazbineZaPostupak()
        Dim oFrmPostupakDazbine As New frmPostupakDazbine
        Dim User As New clsPodesavanjeRubrikaUser

        Try
            oFrmPostupakDazbine.PostupakDazbine = User.UcitajDazbineZaPostupak(cmbPostupak.SelectedValue)
            oFrmPostupakDazbine.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            oFrmPostupakDazbine.Dispose()
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Activating a row, pressing Enter, and cmdOpcije all open the same row editor.
    ''' </summary>
    Private Sub dtgPostupak_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgPostupak.ItemActivated
        PrikaziPodatkeZaRubriku()
    End Sub

    Private Sub dtgPostupak_KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.Keys) Handles dtgPostupak.KeyPressed
        Select Case e
            Case Keys.Enter
                PrikaziPodatkeZaRubriku()
        End Select
    End Sub
    ''' <summary>
    ''' Keeps Pravilnik filling the remaining width, with 18 pixels left for the scrollbar. For
    ''' example, a 500-pixel grid gives 500 - 18 - 80 - 60 = 342. Resize can fire before PodesiGrid
    ''' has created the columns, and the Try keeps that case from raising.
    ''' </summary>
    Private Sub dtgPostupak_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgPostupak.Resize
        Try
            KolonaPravilnik.Width = dtgPostupak.Width - 18 - KolonaOznaka.Width - KolonaBlokada.Width 'To na kraju zato jer scroll oduzima oko 18
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdDazbine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDazbine.Click
        PodesiDazbineZaPostupak()
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiPodesavanjeRubrika()
    End Sub

    Private Sub cmdOpcije_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpcije.Click
        PrikaziPodatkeZaRubriku()
    End Sub
    ''' <summary>
    ''' Picks the icon for each Blokirana cell: 1 gives the STOP icon, 0 gives the check icon, and
    ''' any other value, null included, gives no icon.
    ''' </summary>
    Private Sub KolonaBlokada_SetCellFormat(ByVal sender As Object, ByVal e As Logistic.Controls.DataGridIconColumnStyle.DataGridIconCellEventArgs) Handles KolonaBlokada.SetCellFormat
        Select Case e.CurrentCellValue
            Case 1
                e.Ikona = IkonaBlokirano
            Case 0
                e.Ikona = IkonaOdblokirano
            Case Else
                e.Ikona = Nothing
        End Select
    End Sub

End Class
