' A modal catalogue form for the goods of one client, identified by PIB. Setting PIB loads the
' typed dataset through clsSifarnikRobeUser and binds its SifarnikRobe table to the grid, and the
' Load handler closes the form if nothing was loaded. Adding and deleting go to the backend at
' once, while field edits stay in the dataset until SnimiSifarnik sends GetChanges and accepts
' them; the Closing handler asks about any changes still pending. Grid row indexes are used as
' DefaultView indexes throughout, which holds because the grid shows the table's default view,
' including its filter and sort. Choosing a row copies its fields into read-only properties and
' ends the dialog with OK; the form also checks entries against shared code lists and exports them
' to a delimited text file with duty and VAT rates.
Imports Logistic.General.DSSifarnikRobeKomintent
Imports Logistic.User
Imports LogisticPro2.SharedModule
Imports Logistic.General
Imports System.IO

Public Class frmSifarnikRobe

#Region "Klasa StavkaGreska"
    ''' <summary>
    ''' One entry per table row that failed a check in ProveriStavkeSifarnika. Index is the row's
    ''' position in the SifarnikRobe table, not in the filtered view, and OpisGreske collects one
    ''' line per failed check.
    ''' </summary>
    Private Class StavkaGreska
        Public Property Index As Integer
        Public Property OpisGreske As String
        Public Property SifraRobe As String
    End Class
#End Region

#Region "Konstanta"
#End Region

#Region "Private membere"
    ''' <summary>
    ''' Client identifier, set only through the PIB property, which also reloads the data.
    ''' </summary>
    Private _PIB As String = ""
    ''' <summary>
    ''' True while txtNaziv_Enter clears the other filter boxes, so txtFilter_TextChanged ignores
    ''' those changes made from code.
    ''' </summary>
    Private _ciscenje As Boolean

    'Kolone
    Private colSifraRobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Private colNazivRobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Private colTarifnaOznaka As System.Windows.Forms.DataGridViewTextBoxColumn
    Private colJM As System.Windows.Forms.DataGridViewTextBoxColumn
    Private colZemljaPorekla As System.Windows.Forms.DataGridViewTextBoxColumn

    'Stilovi kolona
    Private StilTekstCentar As DataGridViewCellStyle
    Private StilTekstDesno As DataGridViewCellStyle
    Private StilTekstLevo As DataGridViewCellStyle

    ''' <summary>
    ''' Dataset shared by every method. It is Nothing until a load succeeds, which the Load and
    ''' Closing handlers test.
    ''' </summary>
    Private _SifarnikRobe As DSSifarnikRobeKomintent

    ''' <summary>
    ''' Values of the chosen row, copied by IzaberiRobu. They stay empty strings unless a row was
    ''' chosen, so callers should read them only after an OK result.
    ''' </summary>
    Private _SifraRobe As String = ""
    Private _NazivRobe As String = ""
    Private _TarifnaOznaka As String = ""
    Private _JM As String = ""
    Private _ZemljaPorekla As String = ""
#End Region

    ''' <summary>
    ''' The grid and filters are built here, but no data is loaded until PIB is set. A form shown
    ''' without a PIB has a Nothing dataset and closes itself on Load.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Inicijalizacija()
    End Sub

#Region "Properties"
    Public Property PIB As String
        Get
            Return _PIB
        End Get
        Set(ByVal Value As String)
            _PIB = Value
            ' Each assignment reloads and rebinds, replacing the dataset and dropping any edits
            ' not yet saved, even when the same value is set again.
            UcitajPodatke()
        End Set
    End Property

    Public ReadOnly Property SifraRobe As String
        Get
            Return (_SifraRobe)
        End Get
    End Property

    Public ReadOnly Property NazivRobe As String
        Get
            Return _NazivRobe
        End Get
    End Property

    Public ReadOnly Property TarifnaOznaka As String
        Get
            Return _TarifnaOznaka
        End Get
    End Property

    Public ReadOnly Property JM As String
        Get
            Return _JM
        End Get
    End Property

    Public ReadOnly Property ZemljaPorekla As String
        Get
            Return _ZemljaPorekla
        End Get
    End Property

#End Region

#Region "Metode za CRUD operacije nad formom"

    Private Sub Inicijalizacija()
        ' The order matters. The columns take the styles as their DefaultCellStyle, so the styles
        ' must exist first, and PodesiFiltere reads the column widths, so the columns must exist
        ' before it runs.
        PodesiStilKolone()
        PodesiGrid()
        PodesiFiltere()
    End Sub

    Private Sub PodesiStilKolone()
        ' These style objects are shared by reference, so a later change to one shows in every
        ' column that uses it as DefaultCellStyle.
        StilTekstCentar = New System.Windows.Forms.DataGridViewCellStyle()
        StilTekstDesno = New System.Windows.Forms.DataGridViewCellStyle()
        StilTekstLevo = New System.Windows.Forms.DataGridViewCellStyle()

        StilTekstCentar.Alignment = DataGridViewContentAlignment.MiddleCenter
        StilTekstCentar.SelectionBackColor = System.Drawing.Color.LightSteelBlue

        StilTekstDesno.Alignment = DataGridViewContentAlignment.MiddleRight
        StilTekstDesno.Format = "#0.00#"
        StilTekstDesno.SelectionBackColor = System.Drawing.Color.LightSteelBlue

        StilTekstLevo.Alignment = DataGridViewContentAlignment.MiddleLeft
        StilTekstLevo.WrapMode = DataGridViewTriState.True
        StilTekstLevo.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        StilTekstLevo.DataSourceNullValue = "" 'ali da se ispise prazan string kada je NULL
    End Sub

    Private Sub PodesiGrid()
        ' Without this the grid would add a column for every table field when DataSource is set.
        ' Only the five columns below are shown, linked to table fields through DataPropertyName.
        dtgvSifarnik.AutoGenerateColumns = False

        'Definisanje kolona
        colSifraRobe = New DataGridViewTextBoxColumn()
        colNazivRobe = New DataGridViewTextBoxColumn()
        colTarifnaOznaka = New DataGridViewTextBoxColumn()
        colJM = New DataGridViewTextBoxColumn()
        colZemljaPorekla = New DataGridViewTextBoxColumn()

        'SifraRobe
        colSifraRobe.DataPropertyName = "SifraRobe"
        colSifraRobe.HeaderText = "Šifra robe"
        colSifraRobe.Name = "colSifraRobe"
        colSifraRobe.ReadOnly = False
        colSifraRobe.Resizable = DataGridViewTriState.True
        colSifraRobe.ToolTipText = "Šifra robe dodeljena od strane uvoznika."
        colSifraRobe.Width = 55
        colSifraRobe.DefaultCellStyle = StilTekstLevo
        colSifraRobe.SortMode = DataGridViewColumnSortMode.Automatic

        'NazivRobe
        colNazivRobe.DataPropertyName = "NazivRobe"
        colNazivRobe.HeaderText = "Naziv robe"
        colNazivRobe.Name = "colNazivRobe"
        colNazivRobe.ReadOnly = False
        colNazivRobe.Resizable = DataGridViewTriState.True
        colNazivRobe.ToolTipText = "Naziv robe koja se carini."
        colNazivRobe.Width = 180
        colNazivRobe.DefaultCellStyle = StilTekstLevo
        colNazivRobe.SortMode = DataGridViewColumnSortMode.Automatic
        colNazivRobe.FillWeight = 100
        colNazivRobe.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        'TarifnaOznaka
        colTarifnaOznaka.DataPropertyName = "TarifnaOznaka"
        colTarifnaOznaka.HeaderText = "Tarifna oznaka"
        colTarifnaOznaka.Name = "colTarifnaOznaka"
        colTarifnaOznaka.ReadOnly = False
        colTarifnaOznaka.Resizable = DataGridViewTriState.True
        colTarifnaOznaka.ToolTipText = "Tarifna oznaka prema kojoj se roba svrstava u carinskoj tarifi."
        colTarifnaOznaka.Width = 90
        colTarifnaOznaka.DefaultCellStyle = StilTekstCentar
        colTarifnaOznaka.SortMode = DataGridViewColumnSortMode.Automatic
        ' MaxInputLength limits typing in the cell editor only; values written into cells from
        ' code or from lookups are not cut to this length.
        colTarifnaOznaka.MaxInputLength = 12

        'ZemljaPorekla
        colZemljaPorekla.DataPropertyName = "ZemljaPorekla"
        colZemljaPorekla.HeaderText = "Zemlja porekla"
        colZemljaPorekla.Name = "colZemljaPorekla"
        colZemljaPorekla.ReadOnly = False
        colZemljaPorekla.Resizable = DataGridViewTriState.True
        colZemljaPorekla.ToolTipText = "Zemlja porekla robe."
        colZemljaPorekla.Width = 30
        colZemljaPorekla.DefaultCellStyle = StilTekstCentar
        colZemljaPorekla.SortMode = DataGridViewColumnSortMode.Automatic
        colZemljaPorekla.MaxInputLength = 2

        'JM
        colJM.DataPropertyName = "JM"
        colJM.HeaderText = "JM"
        colJM.Name = "colJM"
        colJM.ReadOnly = False
        colJM.Resizable = DataGridViewTriState.True
        colJM.ToolTipText = "Jedinica mere po kojoj se roba carini."
        colJM.Width = 30
        colJM.DefaultCellStyle = StilTekstCentar
        colJM.SortMode = DataGridViewColumnSortMode.Automatic
        colJM.MaxInputLength = 2

        'dodavanje kolona u grid
        dtgvSifarnik.Columns.Add(colSifraRobe)
        dtgvSifarnik.Columns.Add(colNazivRobe)
        dtgvSifarnik.Columns.Add(colTarifnaOznaka)
        dtgvSifarnik.Columns.Add(colZemljaPorekla)
        dtgvSifarnik.Columns.Add(colJM)

    End Sub

    Private Sub PodesiFiltere()
        'sirine filtera
        txtSifra.Left = dtgvSifarnik.RowHeadersWidth
        txtSifra.Width = colSifraRobe.Width
        txtNaziv.Left = txtSifra.Left + txtSifra.Width + 1
        txtNaziv.Width = colNazivRobe.Width
        txtTarifa.Left = txtNaziv.Left + txtNaziv.Width + 1
        txtTarifa.Width = colTarifnaOznaka.Width
    End Sub

    ''' <summary>
    ''' If loading fails the error is shown and the form is closed, or closed on Load when it is
    ''' not shown yet.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim u As New clsSifarnikRobeUser

        Try
            _SifarnikRobe = u.UcitajSifarnik(_PIB)
            ' Binding the table makes the grid show its DefaultView, so grid row indexes,
            ' filtering and column sorting all follow that view; the other methods rely on this
            ' when they index DefaultView by grid row.
            dtgvSifarnik.DataSource = _SifarnikRobe.SifarnikRobe
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If IsHandleCreated Then Close()
        End Try
    End Sub

    Private Sub SifraLeave(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub DodajNovuRobu()
        Dim u As New clsSifarnikRobeUser
        Dim Roba As SifarnikRobeRow

        ' The new row is built with empty fields and sent to the backend before it joins the
        ' table, so a failed insert leaves the table unchanged.
        Roba = _SifarnikRobe.SifarnikRobe.NewSifarnikRobeRow
        With Roba
            .RobaID = 0
            .PIB = _PIB
            .SifraRobe = ""
            .NazivRobe = ""
            .TarifnaOznaka = ""
            .JM = ""
            .ZemljaPorekla = ""
        End With

        Try
            u.InsertRobaKomintent(Roba)
            _SifarnikRobe.SifarnikRobe.AddSifarnikRobeRow(Roba)
            ' AcceptChanges marks the row Unchanged, so the next save does not send it again as an
            ' insert; later edits make it Modified.
            Roba.AcceptChanges()
            ''takodje je bitno da se promeni i CurrentCell na Grid-u za prvu kolonu
            ''u dotičnom redu što će izazvati da taj novi red postane selektovan red
            Dim noviRed As DataGridViewRow = SharedModule._Shared.NadjiRedGrida(dtgvSifarnik, Roba)
            ' With a filter active, the empty new row may be hidden. In that case no grid row is
            ' found and the selection stays where it was.
            If noviRed IsNot Nothing Then dtgvSifarnik.CurrentCell = noviRed.Cells(0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SnimiSifarnik()
        Dim u As New clsSifarnikRobeUser

        Try
            ' EndEdit commits a cell that is still being edited into its row; without it the last
            ' typed value would be missing from GetChanges.
            dtgvSifarnik.EndEdit()
            Cursor = Cursors.WaitCursor
            ' GetChanges returns Nothing when there is nothing to save; the success message is
            ' shown either way.
            If _SifarnikRobe.GetChanges IsNot Nothing Then
                u.UpdateRobaKomintent(_SifarnikRobe.GetChanges)
                ' Once the backend has taken the changes, accepting them clears HasChanges, so the
                ' prompt on closing does not ask again.
                _SifarnikRobe.AcceptChanges()
            End If
            MessageBox.Show("Snimanje uspešno!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failed save rolls back every unsaved edit in the dataset to the last accepted
            ' state, not only the rows that failed.
            _SifarnikRobe.RejectChanges()
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Obrisi()
        Dim ListaStavki As List(Of Integer)
        Dim Row As DataGridViewRow

        ' Only whole selected rows count; selected cells alone do not.
        If dtgvSifarnik.SelectedRows.Count = 0 Then
            MessageBox.Show("Morate označiti stavke koje želite da brišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If MessageBox.Show("Da li ste sigurni da želite da brišete " & dtgvSifarnik.SelectedRows.Count.ToString & " stavki?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ListaStavki = New List(Of Integer)

        ' Grid row indexes are collected first, because deleting changes the rows and the
        ' selection while the loop runs.
        For Each Row In dtgvSifarnik.SelectedRows
            ListaStavki.Add(Row.Index)
        Next

        ' If one delete throws, the rows already handled stay deleted and the rest remain; the
        ' error is shown once.
        Try
            'brisanje od poslednjeg reda ka prvom, da se indeksi preostalih ne pomeraju
            For Each r As Integer In ListaStavki.OrderByDescending(Function(i) i)
                ObrisiRobu(r)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The backend delete runs first, so when it throws the local row stays. ndx is a DefaultView
    ''' index, which is the same as the grid row index.
    ''' </summary>
    Private Sub ObrisiRobu(ByVal ndx As Integer)
        Dim u As New clsSifarnikRobeUser

        'delete pozivi
        u.ObrisiRobaKomintent(_SifarnikRobe.SifarnikRobe.DefaultView(ndx)("RobaID"))

        Dim red As System.Data.DataRow = _SifarnikRobe.SifarnikRobe.DefaultView(ndx).Row
        _SifarnikRobe.SifarnikRobe.DefaultView.Delete(ndx)
        ' Deleting a row still in the Added state detaches it instead of marking it Deleted. Only
        ' a Deleted row needs AcceptChanges, which removes it from the table so a later save does
        ' not send the delete again.
        If red.RowState = System.Data.DataRowState.Deleted Then red.AcceptChanges()
    End Sub

    Private Sub IzaberiRobu()
        If dtgvSifarnik.CurrentRow Is Nothing Then Exit Sub
        Dim index As Integer = dtgvSifarnik.CurrentRow.Index

        If index = -1 Then Exit Sub
        ' The row is read from DefaultView by grid index, so with a filter or sort active it is
        ' still the row the user sees.
        _SifraRobe = _SifarnikRobe.SifarnikRobe.DefaultView(index)("SifraRobe")
        _NazivRobe = _SifarnikRobe.SifarnikRobe.DefaultView(index)("NazivRobe")
        _TarifnaOznaka = _SifarnikRobe.SifarnikRobe.DefaultView(index)("TarifnaOznaka")
        _JM = _SifarnikRobe.SifarnikRobe.DefaultView(index)("JM")
        _ZemljaPorekla = _SifarnikRobe.SifarnikRobe.DefaultView(index)("ZemljaPorekla")
        ' Setting DialogResult ends a modal ShowDialog. The Closing handler still runs and may ask
        ' to save first.
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' F6: the current row in frmStavkaSifarnikRobe, with the client's name and address from the
    ''' address book. Ok writes the goods fields back into the row, which is saved like any grid
    ''' edit (F9, or the question on closing).
    ''' </summary>
    Private Sub PrikaziStavku()
        If dtgvSifarnik.CurrentRow Is Nothing Then Exit Sub
        Dim red As DataRowView = _SifarnikRobe.SifarnikRobe.DefaultView(dtgvSifarnik.CurrentRow.Index)
        Dim frm As New frmStavkaSifarnikRobe

        frm.txtPIB.Text = _PIB
        ' The first address-book entry with the same PIB fills the name and the address, the
        ' address shown as Mesto, a comma and space, then Adresa. With no match, these boxes keep
        ' whatever the dialog set.
        For Each k As DSAdresar.KomintentRow In _Shared.Sifarnici.Adresar.Komintent
            If k.PIB = _PIB Then frm.txtNaziv.Text = k.Naziv : frm.txtAdresa.Text = k.Mesto & ", " & k.Adresa : Exit For
        Next
        frm.txtSifraRobe.Text = red("SifraRobe") : frm.txtNazivRobe.Text = red("NazivRobe")
        frm.txtTarifnaOznaka.Text = red("TarifnaOznaka") : frm.txtJM.Text = red("JM") : frm.txtZemlja.Text = red("ZemljaPorekla")
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            red("SifraRobe") = frm.txtSifraRobe.Text : red("NazivRobe") = frm.txtNazivRobe.Text
            red("TarifnaOznaka") = frm.txtTarifnaOznaka.Text : red("JM") = frm.txtJM.Text : red("ZemljaPorekla") = frm.txtZemlja.Text
            ' EndEdit on the view row commits all five assignments at once, leaving the row
            ' Modified for the next save.
            red.EndEdit()
        End If
    End Sub

#End Region

#Region "Pozivanje raznih sifarnika i forma"
    ''' <summary>
    ''' F4 lookup for the tariff column. On OK, the cell gets the value formed with + from the
    ''' dialog's R33P1 and R33P2; otherwise the cell is left alone.
    ''' </summary>
    Private Sub PrikaziTarifu(ByVal cell As DataGridViewCell)
        Dim frm As New frmCarinskaTarifa

        frm.Posao = 1
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            cell.Value = frm.R33P1 + frm.R33P2
        End If
    End Sub

    ''' <summary>
    ''' Shared, so other forms can open the same code-list lookup for a TextBoxEx. On OK the chosen
    ''' code replaces the text and is selected, so further typing overwrites it. The dialog title is
    ''' the name of the list type in upper case.
    ''' </summary>
    Friend Shared Sub PrikaziSifarnik(ByVal txtPolje As Logistic.Controls.TextBoxEx, ByVal TipSifarnika As Integer)
        Dim frm As New frmSifarnik

        frm.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frm.SifarnikTip = TipSifarnika
        frm.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(TipSifarnika).ToUpper

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPolje.Text = frm.Sifra
            txtPolje.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Grid version of the lookup above: the chosen code goes into the cell instead of a text box.
    ''' The grid calls it with type 2 for the country column and type 10 for the JM column.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal cell As DataGridViewCell, ByVal TipSifarnika As Integer)
        Dim frm As New frmSifarnik

        frm.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frm.SifarnikTip = TipSifarnika
        frm.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(TipSifarnika).ToUpper

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            cell.Value = frm.Sifra
        End If
    End Sub

    ''' <summary>
    ''' Checks every row of the table, including rows hidden by the current filter, against three
    ''' shared checks: unit, tariff code, and whether the unit agrees with the tariff code. The
    ''' index counts table rows.
    ''' </summary>
    Private Sub ProveriStavkeSifarnika()
        Dim Stavke As New List(Of StavkaGreska)
        Dim Stavka As StavkaGreska = Nothing
        Dim index As Integer = 0

        For Each row As SifarnikRobeRow In _SifarnikRobe.SifarnikRobe

            'Provera jedinice mere
            If Not _Shared.Sifarnici.ProveriJM(row.JM) Then
                ' A new entry is made only when the last entry belongs to an earlier row; since
                ' index only grows, a second failure on the same row reuses the entry. For
                ' example, row 3 failing the unit and tariff checks gives one entry with Index 3
                ' and two lines of text.
                If Stavka Is Nothing OrElse Not Stavka.Index = index Then
                    Stavka = New StavkaGreska
                    Stavke.Add(Stavka)
                End If
                Stavka.OpisGreske += "Neispravno uneta jedinica mere!" & vbNewLine
                Stavka.Index = index
            End If

            'Provera tarifnog broja
            If Not _Shared.Sifarnici.ProveriTarifnuOznaku(row.TarifnaOznaka) Then
                If Stavka Is Nothing OrElse Not Stavka.Index = index Then
                    Stavka = New StavkaGreska
                    Stavke.Add(Stavka)
                End If
                Stavka.OpisGreske += "Neispravno uneta tarifna oznaka!" & vbNewLine
                Stavka.Index = index
            End If

            'Provera usaglasenosti JM i tarifnog broja
            If Not _Shared.Sifarnici.ProveriJMTarifniBroj(row.JM, row.TarifnaOznaka) Then
                If Stavka Is Nothing OrElse Not Stavka.Index = index Then
                    Stavka = New StavkaGreska
                    Stavke.Add(Stavka)
                End If
                Stavka.OpisGreske += "Neusklađena JM i tarifna oznaka!" & vbNewLine
                Stavka.Index = index
            End If

            index += 1
        Next

        'Prikaz grešaka
        If Stavke.Count > 0 Then
            For Each gr As StavkaGreska In Stavke
                ' Marks the grid row bound to the table row at the stored table index.
                Dim red As DataGridViewRow = SharedModule._Shared.NadjiRedGrida(dtgvSifarnik, _SifarnikRobe.SifarnikRobe(gr.Index))
                ' Rows hidden by the filter have no grid row and are skipped, though they still
                ' count toward the warning shown below.
                If red Is Nothing Then Continue For
                ' The red back colour and the tooltip, which holds every line of the description,
                ' are set on the grid row, not on the data.
                red.DefaultCellStyle.BackColor = Drawing.Color.Tomato
                For Each c As DataGridViewCell In red.Cells
                    c.ToolTipText = gr.OpisGreske
                Next
            Next
            MessageBox.Show("Postoje greške u šifarniku roba!" & vbNewLine & "Stavke sa greškama su označene crvenom bojom.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("Kontrola završena! Nema grešaka u šifarniku.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#Region "Export podataka"
    Private Sub ExportujUFajl()
        ' Pending edits are saved first, with the save's own message, so the file is written from
        ' stored values; after a failed save, the rolled-back values are exported.
        SnimiSifarnik()

        Dim frm As New frmSpecifikacijaExport
        ' The suggested file name joins Sifarnik, the PIB and csv with dots.
        frm.SpecifikacijaOpis = "Sifarnik." & _PIB & ".csv"

        If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        Export(frm.NazivFajla, frm.DecimalniSeparator, frm.SeparatorPolja, frm.KodnaStrana)
    End Sub

    Private Sub Export(ByVal nazivFajla As String, ByVal decimalniSeparator As String, ByVal separatorPolja As String, ByVal kodnaStrana As Integer)
        Dim sw As StreamWriter = Nothing
        Dim myString As String
        Dim separator As Char
        ' Directory part of the full name, e.g. "C:\Izvoz\Sifarnik.123.csv" gives "C:\Izvoz".
        Dim putanjaFajla As String = Path.GetDirectoryName(nazivFajla)

        ' A bare file name gives an empty directory part, which Directory.Exists reports as
        ' missing, so the chosen name must include an existing folder.
        If Not Directory.Exists(putanjaFajla) Then
            MessageBox.Show("Neispravna putanja za snimanje fajla!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' Passing False overwrites any existing file. The encoding comes from the chosen code
            ' page number.
            sw = New StreamWriter(nazivFajla, False, System.Text.Encoding.GetEncoding(kodnaStrana))
            ' Only Tab, semicolon and comma set the separator.
            Select Case separatorPolja
                Case "Tab"
                    separator = vbTab
                Case ";"
                    separator = ";"
                Case ","
                    separator = ","
            End Select

            ' The header has eight fields, the same count and order as each data line, and every
            ' line ends with a bare line feed.
            myString = ""
            myString &= "Šifra robe" & separator
            myString &= "Naziv robe" & separator
            myString &= "Tarifna oznaka" & separator
            myString &= "ZP" & separator
            myString &= "JM" & separator
            myString &= "Stopa" & separator
            myString &= "Stopa pref." & separator
            myString &= "PDV" & vbLf
            sw.Write(myString)

            ' Exports every table row, including those hidden by the filter, in table order.
            For Each row As SifarnikRobeRow In _SifarnikRobe.SifarnikRobe
                myString = Nothing

                myString &= row.SifraRobe & separator
                myString &= row.NazivRobe & separator
                myString &= row.TarifnaOznaka & separator
                myString &= row.ZemljaPorekla & separator
                myString &= row.JM & separator

                Dim stopa As Decimal = _Shared.Sifarnici.CarinskaStopaZaTB(row.TarifnaOznaka)
                ' Decimal.ToString uses the current culture, so its decimal separator is swapped
                ' for the chosen one: with a comma culture and "." chosen, 7,5 becomes 7.5.
                myString &= stopa.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator) & separator

                ' The preferential rate is chosen in this order. EU origin reduces the rate by the
                ' EU percentage for the tariff code, so rate 10 with 40 gives 10 × 0.6 = 6. Origin
                ' TW, in any letter case, multiplies the rate by 1.7, so 10 gives 17. Otherwise
                ' the agreement rate for code and country is used, and -1 from that lookup falls
                ' back to the base rate.
                Dim stopaSaPreferencom As Decimal = stopa
                If _Shared.Sifarnici.ProveriZemljuEU(row.ZemljaPorekla) Then
                    stopaSaPreferencom = stopa * (1 - (_Shared.Sifarnici.CarinskaStopaProcenatEUZaTB(row.TarifnaOznaka) / 100))
                ElseIf row.ZemljaPorekla.ToUpper = "TW" Then
                    stopaSaPreferencom = (stopa * 1.7)
                Else
                    stopaSaPreferencom = _Shared.Sifarnici.CarinskaStopaSporazum2(row.TarifnaOznaka, row.ZemljaPorekla)
                    If stopaSaPreferencom = -1 Then
                        stopaSaPreferencom = stopa
                    End If
                End If
                myString &= stopaSaPreferencom.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator) & separator

                Dim pdvStopa As Decimal = _Shared.Sifarnici.PDVStopaZaTB(row.TarifnaOznaka)
                ' The VAT rate ends the line, so it is followed by the line feed instead of a
                ' separator.
                myString &= pdvStopa.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator) & vbLf
                sw.Write(myString)
            Next

            MessageBox.Show("Završeno eksportovanje podataka!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closing in Finally releases the file even when a row fails halfway; the lines
            ' written before the error stay in the file.
            If sw IsNot Nothing Then
                sw.Close() 'close the file
            End If
        End Try
    End Sub
#End Region
#End Region

#Region "KeyDown dogadjaji svakog pojedinacnog polja"

#Region "KeyDown dogadjaji kolona Grid-a"

    ''' <summary>
    ''' Handlers attached to the cell editor; they open the same F4 lookups as dtgvSifarnik_KeyDown
    ''' while a cell is being edited.
    ''' </summary>
    Private Sub TarifaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4
                PrikaziTarifu(dtgvSifarnik.CurrentCell)
        End Select
    End Sub
    Private Sub ZemljaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4
                PrikaziSifarnik(dtgvSifarnik.CurrentCell, 2)
        End Select
    End Sub
    Private Sub JMKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4
                PrikaziSifarnik(dtgvSifarnik.CurrentCell, 10)
        End Select
    End Sub

#End Region


    Private Sub dtgvSifarnik_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dtgvSifarnik.EditingControlShowing
        Dim txt As TextBox

        ' The grid's text editing control derives from TextBox, so this conversion succeeds for
        ' all five text columns.
        txt = e.Control
        'dodavanje KeyDown eventa za svako polje
        If Not txt Is Nothing Then
            Dim currKeeColumnName As String = dtgvSifarnik.Columns(dtgvSifarnik.CurrentCell.ColumnIndex).Name

            ' The DataGridView reuses one editing control across cells. Removing all handlers
            ' first stops a handler from staying attached or being attached twice.
            RemoveHandler txt.KeyDown, AddressOf TarifaKeyDown
            RemoveHandler txt.KeyDown, AddressOf ZemljaKeyDown
            RemoveHandler txt.KeyDown, AddressOf JMKeyDown
            Select Case currKeeColumnName
                Case colTarifnaOznaka.Name : AddHandler txt.KeyDown, AddressOf TarifaKeyDown
                Case colZemljaPorekla.Name : AddHandler txt.KeyDown, AddressOf ZemljaKeyDown
                Case colJM.Name : AddHandler txt.KeyDown, AddressOf JMKeyDown
            End Select
        End If
    End Sub

    ''' <summary>
    ''' F4 when the grid itself has focus and no cell is being edited. The three lookup columns open
    ''' their dialogs, and the other columns ignore the key.
    ''' </summary>
    Private Sub dtgvSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgvSifarnik.KeyDown
        Select Case e.KeyCode
            Case Keys.F4
                Dim currKeeColumnName As String = dtgvSifarnik.Columns(dtgvSifarnik.CurrentCell.ColumnIndex).Name

                Select Case currKeeColumnName
                    Case colTarifnaOznaka.Name : PrikaziTarifu(dtgvSifarnik.CurrentCell)
                    Case colZemljaPorekla.Name : PrikaziSifarnik(dtgvSifarnik.CurrentCell, 2)
                    Case colJM.Name : PrikaziSifarnik(dtgvSifarnik.CurrentCell, 10)
                End Select

        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Lets the filter boxes move the grid selection with Up, Down, PageUp and PageDown while focus
    ''' stays in the box, so the user can type and browse at once. curRowIndex stays -1 when no row
    ''' is current.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifra.KeyDown, txtNaziv.KeyDown, txtTarifa.KeyDown
        Dim curRowIndex As Integer = -1

        If dtgvSifarnik.CurrentRow IsNot Nothing Then
            curRowIndex = dtgvSifarnik.CurrentRow.Index
        End If

        Select Case e.KeyCode
            Case Keys.Up
                Try
                    ' Handled stops the text box from also acting on the key.
                    e.Handled = True
                    ' At the top row nothing moves. With no current row, Rows(-2) throws and the
                    ' empty Catch ignores it.
                    If Not curRowIndex = 0 Then
                        dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(curRowIndex - 1).Cells(0)
                    End If
                Catch
                End Try

                ' Setting CurrentCell can move focus to the grid; this returns it to the box the
                ' key came from.
                If Not sender.Focused Then
                    sender.focus()
                End If

            Case Keys.Down
                Try
                    e.Handled = True
                    ' At the last row of the view nothing moves. With no current row this selects
                    ' row 0, and with an empty view -1 equals Count - 1, so nothing happens.
                    If Not curRowIndex = _SifarnikRobe.SifarnikRobe.DefaultView.Count - 1 Then
                        dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(curRowIndex + 1).Cells(0)
                    End If
                Catch
                End Try

                If Not sender.Focused Then
                    sender.focus()
                End If

            Case Keys.PageUp
                If curRowIndex = -1 Then Exit Sub

                ' Moves one page less one row, so the old top row stays visible: from row 30 with
                ' 10 rows shown, the new row is 21. From row 5 the result would be negative, so
                ' row 0 is used.
                If curRowIndex - dtgvSifarnik.DisplayedRowCount(False) < 0 Then
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(0).Cells(0)
                Else
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(curRowIndex - dtgvSifarnik.DisplayedRowCount(False) + 1).Cells(0)
                End If

                If Not sender.Focused Then
                    sender.focus()
                End If

            Case Keys.PageDown
                If curRowIndex = -1 Then Exit Sub

                ' From row 30 with 10 rows shown and 100 rows in the view, the target is row 39.
                ' From row 95, 105 passes 100, so the last row, 99, is taken.
                If curRowIndex + dtgvSifarnik.DisplayedRowCount(False) > _SifarnikRobe.SifarnikRobe.DefaultView.Count Then
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(_SifarnikRobe.SifarnikRobe.DefaultView.Count - 1).Cells(0)
                Else
                    dtgvSifarnik.CurrentCell = dtgvSifarnik.Rows(curRowIndex + dtgvSifarnik.DisplayedRowCount(False) - 1).Cells(0)
                End If

                If Not sender.Focused Then
                    sender.focus()
                End If

            Case Keys.Return
        End Select
    End Sub

    ''' <summary>
    ''' Each box filters its own field by prefix, replacing any filter set by another box;
    ''' EscapeLike is applied to the trimmed text before the trailing wildcard. Typing 84 in the
    ''' tariff box gives TarifnaOznaka LIKE '84*'.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.TextChanged, txtNaziv.TextChanged, txtTarifa.TextChanged
        If _ciscenje Then Exit Sub

        Select Case sender.Name
            Case txtSifra.Name : _SifarnikRobe.SifarnikRobe.DefaultView.RowFilter = "SifraRobe LIKE '" & SharedModule._Shared.EscapeLike(txtSifra.Text.Trim) & "*'"
            Case txtNaziv.Name : _SifarnikRobe.SifarnikRobe.DefaultView.RowFilter = "NazivRobe LIKE '" & SharedModule._Shared.EscapeLike(txtNaziv.Text.Trim) & "*'"
            Case txtTarifa.Name : _SifarnikRobe.SifarnikRobe.DefaultView.RowFilter = "TarifnaOznaka LIKE '" & SharedModule._Shared.EscapeLike(txtTarifa.Text.Trim) & "*'"
        End Select
    End Sub

    Private Sub txtNaziv_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Enter, txtNaziv.Enter, txtTarifa.Enter
        ' Only one filter box is used at a time, so entering a box clears the other two. The flag
        ' suppresses their TextChanged, so the previous box's filter stays on the view until the
        ' text in the entered box changes.
        _ciscenje = True
        Select Case sender.Name
            Case txtSifra.Name : txtNaziv.Clear() : txtTarifa.Clear()
            Case txtNaziv.Name : txtSifra.Clear() : txtTarifa.Clear()
            Case txtTarifa.Name : txtSifra.Clear() : txtNaziv.Clear()
        End Select
        _ciscenje = False
    End Sub

    Private Sub cmdNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        DodajNovuRobu()
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiSifarnik()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        Obrisi()
    End Sub

    Private Sub cmdIzbor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        IzaberiRobu()
    End Sub

    Private Sub cmdKontrola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKontrola.Click
        ProveriStavkeSifarnika()
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        ExportujUFajl()
    End Sub

    Private Sub frmSifarnikRobe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F4 and F5 do nothing here; F4 is handled by the grid and by the cell editors.
        Select Case e.KeyCode
            Case Keys.F7
                DodajNovuRobu()

            Case Keys.F8
                Obrisi()

            Case Keys.F9
                SnimiSifarnik()

            Case Keys.F3
                If Not txtSifra.Focused Then
                    txtSifra.Focus()
                End If

            Case Keys.Return
                IzaberiRobu()
            Case Keys.Escape
                ' Cancel ends a modal ShowDialog; the Closing handler still asks about unsaved
                ' changes.
                DialogResult = Windows.Forms.DialogResult.Cancel

            Case Keys.F4


            Case Keys.F5

            Case Keys.F6
                PrikaziStavku()

        End Select
    End Sub

    Private Sub frmSifarnikRobe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Commits a cell still being edited so that HasChanges sees it.
        dtgvSifarnik.EndEdit()

        ' The Nothing test covers a form closed from Load, or after a failed load, when no dataset
        ' exists.
        If _SifarnikRobe IsNot Nothing AndAlso _SifarnikRobe.HasChanges Then
            Dim ret As DialogResult = MessageBox.Show("Da li želite da snimite izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            Select Case ret
                Case Windows.Forms.DialogResult.Yes
                    ' If this save fails, SnimiSifarnik rolls the edits back, and the form still
                    ' closes because Cancel is not set.
                    SnimiSifarnik()
                Case Windows.Forms.DialogResult.No

                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub frmSifarnikRobe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closes when no data was loaded, either because PIB was never set or because loading
        ' failed before the form had a handle.
        If _SifarnikRobe Is Nothing Then Close()
    End Sub
End Class
