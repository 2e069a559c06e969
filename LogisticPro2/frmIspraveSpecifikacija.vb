' Edits the list of documents attached to a record, which is kept as one delimited string of code
' and number pairs. The caller assigns Isprave, and the setter parses the string into a
' BindingList that a BindingSource shows in the grid. Rows are added and removed with F7/F8 or the
' buttons, and F4 in the first column opens the code lookup. Enter or OK rebuilds the string from
' the list and closes the form with OK if the text fits, while Escape closes it with Cancel.
' _ListaIsprava and _strIsprave are shared by parsing, editing and saving.
Imports Logistic.Documents.clsPrilozeneIsprave

Public Class frmIspraveSpecifikacija
    ''' <summary>
    ''' Rows shown in the grid. The list is created on the first parse and reused afterwards, so the
    ''' BindingSource always points at the same list.
    ''' </summary>
    Private _ListaIsprava As System.ComponentModel.BindingList(Of Logistic.Documents.clsPrilozeneIsprave)
    ''' <summary>
    ''' Delimited text handed in by the caller and rebuilt by PrenesiPodatke. The caller reads it
    ''' back through Isprave after an OK close.
    ''' </summary>
    Private _strIsprave As String = ""
    Private bindingSource1 As BindingSource

    Public Sub New()
        InitializeComponent()
        ' Must run after InitializeComponent because it touches dtgvIsprave. It also creates
        ' bindingSource1, which the Isprave setter needs.
        Inicijalizacija()
    End Sub

    Public Property Isprave() As String
        Get
            Return _strIsprave
        End Get
        Set(ByVal value As String)
            _strIsprave = value

            ' Assigning the property replaces every row: the list is cleared and refilled from the
            ' value before being rebound.
            KreirajTabeluIsprava(_strIsprave)

            bindingSource1.DataSource = _ListaIsprava
        End Set
    End Property

    Private Sub KreirajTabeluIsprava(ByVal prmIsprave As String)

        ' Only the first call creates the list. Later calls empty and refill the same instance.
        If _ListaIsprava Is Nothing Then
            _ListaIsprava = New System.ComponentModel.BindingList(Of Logistic.Documents.clsPrilozeneIsprave)
        End If

        _ListaIsprava.Clear()

        ' An empty input leaves the grid with zero rows.
        If prmIsprave = "" Then Exit Sub

        'treba parsirati string i napuniti _ListaIsprava SA VRREDNOSTIMA
        'Svaka pojedina povezana isprava je odvojena znakom "|"
        'Svaki pojedini atribut povezane isprave je odvojen znakom "#"
        Dim arrIsprave() As String = prmIsprave.Split("|")

        ' Every stored row ends with "|", so the last split segment is empty. For example,
        ' "A#1|B#22|" splits into "A#1", "B#22" and "". Empty segments are skipped.
        If arrIsprave.Length > 0 Then
            For Each sIsprava In arrIsprave
                If sIsprava = "" Then Continue For 'Da u slucaju da je polje POVEZANE_ISPRAVE prazno, preskoci izvrsavanje narednog koda

                Dim Isprava As New Logistic.Documents.clsPrilozeneIsprave

                ' A segment without "#" gets an empty document number.
                Dim arrPodaci() As String = sIsprava.Split("#")

                ' Fields after the second one are ignored, so "A#1#x" gives Sifra "A" and
                ' OriginalDok "1".
                Isprava.Sifra = arrPodaci(0)
                Isprava.OriginalDok = If(arrPodaci.Length > 1, arrPodaci(1), "")

                _ListaIsprava.Add(Isprava)

            Next
        End If
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is off, so the grid shows only the columns built in PodesiGrid, matched
    ''' to list items by DataPropertyName.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGrid()


        bindingSource1 = New BindingSource()
        dtgvIsprave.AutoGenerateColumns = False
        dtgvIsprave.DataSource = bindingSource1
    End Sub

    ''' <summary>
    ''' Builds the columns in code. Only the Sifra and OriginalDok columns are added to the grid, so
    ''' column index 0 is the code column that the F4 handlers test.
    ''' </summary>
    Private Sub PodesiGrid()
        colRedniBroj = New DataGridViewTextBoxColumn()
        colSifra = New DataGridViewTextBoxColumn()
        colBrojDokumenta = New DataGridViewTextBoxColumn()

        '
        'colRedniBroj
        '
        colRedniBroj.DataPropertyName = "RedniBroj"
        colRedniBroj.FillWeight = 40.0F
        colRedniBroj.HeaderText = "RB"
        colRedniBroj.Name = "colRedniBroj"
        colRedniBroj.ReadOnly = True
        colRedniBroj.Resizable = DataGridViewTriState.[True]
        colRedniBroj.ToolTipText = "Redni broj."
        colRedniBroj.Width = 40
        colRedniBroj.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        '
        'colSifra
        '
        colSifra.DataPropertyName = "Sifra"
        colSifra.FillWeight = 40.0F
        colSifra.HeaderText = "Šifra"
        colSifra.Name = "colSifra"
        colSifra.ReadOnly = False
        colSifra.Resizable = DataGridViewTriState.[True]
        colSifra.ToolTipText = "Šifra isprave."
        colSifra.Width = 40
        colSifra.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' DataSourceNullValue "" makes a cleared cell write an empty string to the item instead of
        ' Nothing, so Trim in PrenesiPodatke gets a string.
        colSifra.DefaultCellStyle.DataSourceNullValue = ""

        '
        'colBrojDokumenta
        '
        colBrojDokumenta.DataPropertyName = "OriginalDok"
        colBrojDokumenta.FillWeight = 100.0F
        colBrojDokumenta.HeaderText = "Broj isprave"
        colBrojDokumenta.Name = "colBrojDokumenta"
        colBrojDokumenta.ReadOnly = False
        colBrojDokumenta.Resizable = DataGridViewTriState.[True]
        colBrojDokumenta.ToolTipText = "Broj priložene isprave."
        colBrojDokumenta.Width = 100
        colBrojDokumenta.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        colBrojDokumenta.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        colBrojDokumenta.DefaultCellStyle.DataSourceNullValue = ""

        ' Clearing first leaves exactly these two columns, whatever the designer added.
        dtgvIsprave.Columns.Clear()
        dtgvIsprave.Columns.Add(colSifra)
        dtgvIsprave.Columns.Add(colBrojDokumenta)

    End Sub

    ''' <summary>
    ''' A new row has both fields set to empty strings, so saving produces "#|" for it.
    ''' </summary>
    Private Sub DodajStavku()
        Dim New_Isprava As New Logistic.Documents.clsPrilozeneIsprave
        Try

            With New_Isprava
                .OriginalDok = ""
                .Sifra = ""
            End With
            _ListaIsprava.Add(New_Isprava)

            ' Moves the cursor to the first cell of the last grid row so typing starts in the code
            ' column.
            Me.dtgvIsprave.CurrentCell = dtgvIsprave.Rows(dtgvIsprave.Rows.Count - 1).Cells(0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' At least one selected row is required, and the confirmation shows the count. Items are
    ''' removed from the bound list by the grid row index, and errors go to a message box.
    ''' </summary>
    Private Sub ObrisiStavku()
        If dtgvIsprave.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate obeležiti stavke koje želite da obrišete!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else

            If MessageBox.Show("Da li ste sigurni da želite da obrišete " &
                          dtgvIsprave.SelectedRows.Count.ToString & " stavke?", "Potvrdi",
                              MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try

                    For Each Red As DataGridViewRow In dtgvIsprave.SelectedRows
                        _ListaIsprava.RemoveAt(Red.Index)
                    Next

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    Private Sub PrenesiPodatke()
        ' Commits a pending cell edit to the bound item, so the value being typed is included in
        ' the text.
        Me.dtgvIsprave.EndEdit()

        'prebacuje podatke o prilozenim ispravama iz liste na gridu u string _strIsprave
        _strIsprave = ""

        ' Each row becomes "code#number|" with both parts trimmed. Rows ("A","1") and (" B ","22")
        ' give "A#1|B#22|", which is 9 characters long.
        For Each isprava In _ListaIsprava
            _strIsprave &= isprava.Sifra.Trim & "#"
            _strIsprave &= isprava.OriginalDok.Trim & "|"
        Next
        ' Text of 200 or more characters keeps the dialog open with a warning. _strIsprave still
        ' holds the longer text at that point.
        If _strIsprave.Length > 199 Then

            MessageBox.Show("Prekoračili ste maksimalnu moguću dužinu teksta koja se može upisati " &
                         "u kolonu isprave!Pokušajete da skratite tekst ili obrišete neku od " &
                         "isprava i pokušajte ponovo!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Setting DialogResult on the modal form closes it, and the caller then reads Isprave.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBox, ByVal TipSifarnika As Integer)
        Dim frmSifarnik As New frmSifarnik

        frmSifarnik.Sifarnik = SharedModule._Shared.Sifarnici.Sifarnik.Sifarnik
        frmSifarnik.SifarnikTip = TipSifarnika
        frmSifarnik.Text = SharedModule._Shared.Sifarnici.VratiNazivZaTipSifarnika(TipSifarnika).ToUpper

        If frmSifarnik.ShowDialog = Windows.Forms.DialogResult.OK Then

            txtPolje.Text = frmSifarnik.Sifra
            txtPolje.SelectAll()

        End If
    End Sub

    ''' <summary>
    ''' Opens the lookup of the given type modally. On OK it writes the chosen code into the current
    ''' cell, and the lookup form is disposed either way.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal TipSifarnika As Integer)
        Dim frmSifarnik As New frmSifarnik

        frmSifarnik.Sifarnik = SharedModule._Shared.Sifarnici.Sifarnik.Sifarnik
        frmSifarnik.SifarnikTip = TipSifarnika
        frmSifarnik.Text = SharedModule._Shared.Sifarnici.VratiNazivZaTipSifarnika(TipSifarnika).ToUpper

        If frmSifarnik.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Writing the cell value passes the code through the binding to the current list item.
            dtgvIsprave.CurrentCell.Value = frmSifarnik.Sifra

        End If
        frmSifarnik.Dispose()
    End Sub

    ''' <summary>
    ''' Form-level keys: F7 adds a row, F8 deletes the selected rows, and Enter saves.
    ''' </summary>
    Private Sub frmPrilozeneIsprave_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode

            Case Keys.F7 'Nova stavka
                Me.DodajStavku()

            Case Keys.F8 'Obrisi stavku
                Me.ObrisiStavku()

            Case Keys.Enter
                Me.PrenesiPodatke()

        End Select

    End Sub
    Private Sub cmdBrisi_Click(sender As Object, e As EventArgs) Handles cmdBrisi.Click
        Me.ObrisiStavku()
    End Sub

    Private Sub cmdNovi_Click(sender As Object, e As EventArgs) Handles cmdNovi.Click
        Me.DodajStavku()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        Me.PrenesiPodatke()
    End Sub

    ''' <summary>
    ''' Runs each time a cell editor appears and hooks KeyDown on its TextBox. Removing the handler
    ''' before adding it keeps one subscription when the same editing control is shown again.
    ''' </summary>
    Private Sub dtgvIsprave_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dtgvIsprave.EditingControlShowing

        Dim txt As TextBox = CType(e.Control, TextBox)
        If Not (txt Is Nothing) Then

            ' With AcceptsReturn off, Enter does not insert a line break and reaches
            ' KolonaKeyDown, which saves.
            txt.AcceptsReturn = False

            RemoveHandler txt.KeyDown, AddressOf Me.KolonaKeyDown
            AddHandler txt.KeyDown, AddressOf Me.KolonaKeyDown
        End If

    End Sub
    ''' <summary>
    ''' Keys pressed while a cell is being edited are handled the same way as in
    ''' dtgvIsprave_KeyDown, so F4, Escape and Enter work in both modes.
    ''' </summary>
    Private Sub KolonaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Dim txt As TextBox = CType(sender, DataGridViewTextBoxEditingControl)

        Select Case e.KeyCode

            Case Keys.F4 'Prikaz sifarnika
                ' The lookup is offered only in the code column. F4 in any other column does
                ' nothing.
                Select Case dtgvIsprave.CurrentCell.ColumnIndex
                    Case 0 '  kolona Šifra isprave
                        Me.PrikaziSifarnik(24) 'Tip sifarnika - Sifre isprava koje se prilazu uz DC

                End Select

            Case Keys.Escape
                ' Cancel closes the form without rebuilding _strIsprave, so Isprave keeps the
                ' value assigned by the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            Case Keys.Enter
                Me.PrenesiPodatke()

        End Select

    End Sub
    ''' <summary>
    ''' Handles the same keys when the grid has focus and no cell is being edited.
    ''' </summary>
    Private Sub dtgvIsprave_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgvIsprave.KeyDown
        Select Case e.KeyCode

            Case Keys.F4 'Prikaz sifarnika
                Select Case dtgvIsprave.CurrentCell.ColumnIndex
                    Case 0 '  kolona Šifra isprave
                        Me.PrikaziSifarnik(24) 'Tip sifarnika - Sifre isprava koje se prilazu uz DC

                End Select

            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            Case Keys.Enter
                Me.PrenesiPodatke()

        End Select
    End Sub
End Class
