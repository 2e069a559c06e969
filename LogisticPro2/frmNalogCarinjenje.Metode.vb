Imports System.Drawing.Printing
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Specifikacija za carinjenje: učitavanje i prikaz naloga, snimanje, rad sa stavkama (dodavanje,
''' brisanje, sortiranje, kopiranje i lepljenje, ukupno), izbor iz šifarnika, kreiranje JCI i štampa.
''' </summary>
Partial Public Class frmNalogCarinjenje

#Region " Properties "

    ''' <summary>
    ''' The setter expects a dataset whose NalogCarinjenje table has a row at index 0, because it
    ''' reads NalogID and PIB from that row. It throws if the table is empty.
    ''' </summary>
    Public Property Nalog() As DSNalogCarinjenje
        Get
            Return _Nalog
        End Get
        Set(ByVal value As DSNalogCarinjenje)
            ' The handler comes off the previous table before it goes on the new one. Only the
            ' current item table then calls DodatRed, and assigning again never leaves two
            ' subscriptions.
            If _Tabela IsNot Nothing Then RemoveHandler _Tabela.TableNewRow, AddressOf DodatRed
            _Nalog = value
            _Tabela = _Nalog.NalogCarinjenjeStavka
            AddHandler _Tabela.TableNewRow, AddressOf DodatRed
            ' Tag carries the order's NalogID, and SnimanjeNaloga sets it again from the row after
            ' every save.
            Me.Tag = _Nalog.NalogCarinjenje(0).NalogID
            Try
                _SifarnikRobe = New clsSifarnikRobeUser().UcitajSifarnik(_Nalog.NalogCarinjenje(0).PIB)
            Catch ex As Exception
                ' Any failure while loading falls back to an empty catalogue. SnimiUSifarnik then
                ' still has a SifarnikRobe table to search, and every code counts as new.
                _SifarnikRobe = New DSSifarnikRobeKomintent
            End Try
        End Set
    End Property

#End Region

#Region " Inicijalizacija i prikaz "

    ''' <summary>
    ''' This must run after the field initializer NapraviKolone, because it styles and adds the
    ''' column objects that call creates. The order passed to AddRange is the on-screen order, which
    ''' NalepiPodatke follows when it spreads pasted values across columns.
    ''' </summary>
    Private Sub Inicijalizacija()
        StilTekstCentar = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleCenter}
        ' Format "n" shows numbers with group separators and two decimals in the current culture,
        ' so 1234.5 becomes 1,234.50 in an English culture.
        StilTekstDesno = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleRight, .Format = "n"}
        StilTekstLevo = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleLeft}

        colRBFaktura.DefaultCellStyle = StilTekstCentar
        For Each kolona As DataGridViewColumn In New DataGridViewColumn() {colBrojFakture, colSifraRobe, colNazivRobe, colTarifnaOznaka, colZemljaPorekla, colJM, colC7, colRedniBroj}
            kolona.DefaultCellStyle = StilTekstLevo
        Next
        For Each kolona As DataGridViewColumn In New DataGridViewColumn() {colKolicina, colTezina, colCena, colBruto}
            kolona.DefaultCellStyle = StilTekstDesno
        Next
        ' Null cells in the two image columns then draw no image instead of the column's default
        ' placeholder.
        colEUR.DefaultCellStyle.NullValue = Nothing
        colIsprave.DefaultCellStyle.NullValue = Nothing

        ' With automatic generation off, binding the table in PrikaziNalog shows only these
        ' fifteen columns, each tied to its field through DataPropertyName.
        dtgvStavke.AutoGenerateColumns = False
        dtgvStavke.VirtualMode = False
        dtgvStavke.Columns.AddRange(New DataGridViewColumn() {colBrojFakture, colRBFaktura, colSifraRobe, colNazivRobe, colTarifnaOznaka,
            colZemljaPorekla, colEUR, colJM, colKolicina, colTezina, colCena, colBruto, colIsprave, colC7, colRedniBroj})

        cmbPosaoVrsta.Items.Clear()
        ' Index 0 is Izvoz and index 1 is Uvoz. PrikaziNalog selects index 1 only when
        ' VrstaPoslaID is 2.
        cmbPosaoVrsta.Items.AddRange(New Object() {"Izvoz", "Uvoz"})
    End Sub

    ''' <summary>
    ''' Kolone mreže stavki. Prave se pre InitializeComponent (inicijalizator polja), jer promena
    ''' veličine mreže u njemu već poravnava filtere po širinama kolona (PodesiSirineFilter).
    ''' </summary>
    Private _KoloneStavki As Boolean = NapraviKolone()

    ''' <summary>
    ''' It returns True only so that it can run as the initializer of _KoloneStavki. Text columns
    ''' come from NovaKolona, while numeric and image columns are built inline and keep their
    ''' default sort mode.
    ''' </summary>
    Private Function NapraviKolone() As Boolean
        colBrojFakture = NovaKolona("colBrojFakture", "BrojFakture", "Broj fakture", 90)
        colRBFaktura = New DataGridViewNumericTextBoxColumn With {.Name = "colRBFaktura", .DataPropertyName = "RBFaktura", .HeaderText = "Stavka", .Width = 50}
        colSifraRobe = NovaKolona("colSifraRobe", "SifraRobe", "Šifra robe", 80)
        colNazivRobe = NovaKolona("colNazivRobe", "NazivRobe", "Naziv robe", 220)
        colTarifnaOznaka = NovaKolona("colTarifnaOznaka", "TarifnaOznaka", "Tarifna oznaka", 95)
        colZemljaPorekla = NovaKolona("colZemljaPorekla", "ZemljaPorekla", "ZP", 35)
        colEUR = New DataGridViewImageColumn With {.Name = "colEUR", .DataPropertyName = "EUR", .HeaderText = "EUR", .Width = 35}
        colJM = NovaKolona("colJM", "JM", "JM", 40)
        colKolicina = New DataGridViewNumericTextBoxColumn With {.Name = "colKolicina", .DataPropertyName = "Kolicina", .HeaderText = "Količina", .Width = 75}
        colTezina = New DataGridViewNumericTextBoxColumn With {.Name = "colTezina", .DataPropertyName = "Tezina", .HeaderText = "Neto", .Width = 75}
        colCena = New DataGridViewNumericTextBoxColumn With {.Name = "colCena", .DataPropertyName = "Cena", .HeaderText = "Cena", .Width = 85}
        colBruto = New DataGridViewNumericTextBoxColumn With {.Name = "colBruto", .DataPropertyName = "BrutoTezina", .HeaderText = "Bruto", .Width = 75}
        colIsprave = New DataGridViewImageColumn With {.Name = "colIsprave", .DataPropertyName = "Isprave", .HeaderText = "Isprave", .Width = 50}
        ' The column named colC7 shows the PrethIsprava field.
        colC7 = NovaKolona("colC7", "PrethIsprava", "Preth. isprava", 110)
        colRedniBroj = NovaKolona("colRedniBroj", "RedniBroj", "RB", 35)
        ' Because this column is hidden, NalepiPodatke never pastes into it. SortirajNalog fills
        ' it, and printing orders rows by it.
        colRedniBroj.Visible = False
        Return True
    End Function

    ''' <summary>
    ''' For these text columns, NotSortable stops a header click from sorting the view.
    ''' SortirajNalog reorders by rewriting row values instead, so grid position keeps matching
    ''' table order, which ProveriIspravnostTekstaZaJCI and PopuniIsprave rely on when they index
    ''' rows by position.
    ''' </summary>
    Private Function NovaKolona(ByVal Ime As String, ByVal Polje As String, ByVal Naslov As String, ByVal Sirina As Integer) As DataGridViewTextBoxColumn
        Return New DataGridViewTextBoxColumn With {.Name = Ime, .DataPropertyName = Polje, .HeaderText = Naslov, .Width = Sirina,
                                                   .SortMode = DataGridViewColumnSortMode.NotSortable}
    End Function

    ''' <summary>
    ''' It assumes header row 0 exists. The typed accessors used here throw if a field holds DBNull.
    ''' </summary>
    Private Sub PrikaziNalog()
        With _Nalog.NalogCarinjenje(0)
            Me.Text = "Specifikacija za carinjenje [" & .NalogID & "], " & .NazivFirme
            txtNazivPreduzeca.Text = .NazivFirme
            txtAdresaPreduzeca.Text = .AdresaFirme
            txtPIBPreduzeca.Text = .PIB
            txtPozicija.Text = .Pozicija
            txtValuta.Text = .Valuta
            txtNapomena.Text = .Napomena
            txtParitet.Text = .Paritet
            txtMestoPariteta.Text = .MestoPariteta
            txtMetodVrednovanja.Text = .MetodVrednovanja
            txtNamenaUvoza.Text = .NamenaUvoza
            txtKontrolnik.Text = .Kontrolnik
            dtDatum.Value = .Datum
            ' IIf returns Object, which is converted to the index. VrstaPoslaID 2 selects Uvoz,
            ' and any other value, such as 1, selects Izvoz.
            cmbPosaoVrsta.SelectedIndex = IIf(.VrstaPoslaID = 2, 1, 0)
        End With
        ' Binding the table makes the grid show its DefaultView, the same view that the filtered
        ' totals in IspisiUkupno read.
        dtgvStavke.DataSource = _Nalog.NalogCarinjenjeStavka
        IspisiUkupno()
        ' Prikaz samo prepisuje snimljene vrednosti u polja, pa nalog ostaje bez izmena.
        _Nalog.AcceptChanges()
    End Sub

    ''' <summary>
    ''' It computes two sets of totals for Kolicina, Tezina and Cena. The first covers every row not
    ''' marked deleted, and the second covers only the rows the DefaultView shows after any row
    ''' filter. For example, rows with Kolicina 10 and 5.5 give 15.5, shown as 15.50.
    ''' </summary>
    Private Sub IspisiUkupno()
        Dim kolicina, tezina, cena As Decimal
        For Each stavka As DSNalogCarinjenje.NalogCarinjenjeStavkaRow In _Nalog.NalogCarinjenjeStavka
            ' Reading a column of a deleted row throws, so such rows are skipped.
            If stavka.RowState = DataRowState.Deleted Then Continue For
            ' The typed accessors throw on DBNull, so every row needs all three numbers set.
            kolicina += stavka.Kolicina : tezina += stavka.Tezina : cena += stavka.Cena
        Next
        txtKolicinaUk.Text = kolicina.ToString("n")
        txtTezinaUk.Text = tezina.ToString("n")
        txtCenaUk.Text = cena.ToString("n")

        kolicina = 0 : tezina = 0 : cena = 0
        ' The view's default row state filter already leaves out deleted rows, so no check is
        ' needed here. CDec of a DBNull value throws InvalidCastException.
        For Each red As DataRowView In _Nalog.NalogCarinjenjeStavka.DefaultView
            kolicina += CDec(red("Kolicina")) : tezina += CDec(red("Tezina")) : cena += CDec(red("Cena"))
        Next
        txtKolicinaFilterUk.Text = kolicina.ToString("n")
        txtTezinaFilterUk.Text = tezina.ToString("n")
        txtCenaFilterUk.Text = cena.ToString("n")
    End Sub

#End Region

#Region " Snimanje "

    ''' <summary>
    ''' This wrapper is used where a failed save should only be reported. KreirajJCI and
    ''' StampajNalogZaJCI call SnimanjeNaloga directly, so a failed save stops them in their own
    ''' Catch.
    ''' </summary>
    Private Sub SnimiNalog()
        Try
            SnimanjeNaloga()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SnimanjeNaloga()
        ' Both commits push a value that is still being typed into the row. Without them, that
        ' edit would be missing from the save.
        dtgvStavke.EndEdit()
        BindingContext(_Nalog.NalogCarinjenjeStavka).EndCurrentEdit()
        Dim objNalog As New clsNalogUser
        objNalog.SnimiNalog(_Nalog)
        ' This line is reached only if SnimiNalog returns normally. On an exception the pending
        ' changes stay, so the next save sends them again.
        _Nalog.AcceptChanges()
        ' The title and Tag are rebuilt from the row after the save, so they show whatever NalogID
        ' it now holds.
        Me.Tag = _Nalog.NalogCarinjenje(0).NalogID
        Me.Text = "Specifikacija za carinjenje [" & _Nalog.NalogCarinjenje(0).NalogID & "], " & _Nalog.NalogCarinjenje(0).NazivFirme
        IspisiUkupno()
    End Sub

#End Region

#Region " Stavke "

    ''' <summary>
    ''' Errors are shown here, not rethrown. DodajViseStavki and PasteNoveRedove therefore keep
    ''' looping after a failed add.
    ''' </summary>
    Private Sub DodajStavku()
        Try
            ' NewNalogCarinjenjeStavkaRow raises TableNewRow, so DodatRed runs here, before
            ' NalogID is assigned and before the row joins the table.
            Dim stavka As DSNalogCarinjenje.NalogCarinjenjeStavkaRow = _Nalog.NalogCarinjenjeStavka.NewNalogCarinjenjeStavkaRow
            stavka.NalogID = _Nalog.NalogCarinjenje(0).NalogID
            _Nalog.NalogCarinjenjeStavka.AddNalogCarinjenjeStavkaRow(stavka)
            If dtgvStavke.Rows.Count > 0 Then
                ' The new row is taken to be the last grid row, which holds only while the view is
                ' neither filtered nor sorted.
                dtgvStavke.CurrentCell = dtgvStavke.Rows(dtgvStavke.Rows.Count - 1).Cells(colBrojFakture.Index)
                dtgvStavke.Focus()
            End If
            IspisiUkupno()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DodajViseStavki()
        Dim frm As New frmDodajStavkeBroj
        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' CDbl throws for text that is not a number, and this method does not catch it. Negative
        ' counts are clamped to 0, so nothing is added. CInt rounds half to even, so 2.5 adds two
        ' items and 3.5 adds four.
        For i As Integer = 1 To CInt(Math.Max(0, CDbl(frm.txtBrojStavki.Text)))
            DodajStavku()
        Next
    End Sub

    ''' <summary>
    ''' It collects the distinct bound rows behind the selected cells before deleting any. For
    ''' example, five cells selected across two rows give a prompt for 2 items.
    ''' </summary>
    Private Sub Obrisi()
        Dim redovi As New List(Of DataRowView)
        For Each celija As DataGridViewCell In dtgvStavke.SelectedCells
            Dim red As DataRowView = TryCast(dtgvStavke.Rows(celija.RowIndex).DataBoundItem, DataRowView)
            ' A grid row with no DataRowView behind it, such as the new-row placeholder, is
            ' skipped.
            If red IsNot Nothing AndAlso Not redovi.Contains(red) Then redovi.Add(red)
        Next
        If redovi.Count = 0 Then Exit Sub
        If MessageBox.Show("Da li želite da obrišete označene stavke (" & redovi.Count & ")?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        For Each red As DataRowView In redovi
            ' A row added since the last AcceptChanges disappears at once. A saved row stays in
            ' the table, marked Deleted, until the next save.
            red.Row.Delete()
        Next
        IspisiUkupno()
    End Sub

    ''' <summary>
    ''' Redja stavke po tarifnoj oznaci, zemlji porekla, fakturi i stavci fakture i numeriše ih iznova.
    ''' </summary>
    Private Sub SortirajNalog()
        ' Each live DataRow stays in its place, and only its contents move into sort order. For
        ' example, if row 1 holds tariff 8471 and row 2 holds 0101, row 1 receives all of row 2's
        ' values and gets RedniBroj 1.
        dtgvStavke.EndEdit()
        Dim redovi As New List(Of DataRow)
        For Each red As DataRow In _Nalog.NalogCarinjenjeStavka.Rows
            If red.RowState <> DataRowState.Deleted Then redovi.Add(red)
        Next
        ' Select leaves out deleted rows, so this list and redovi have the same count. ItemArray
        ' returns a copy of each row's values, and all copies are taken before any row is
        ' overwritten.
        Dim vrednosti As List(Of Object()) = _Nalog.NalogCarinjenjeStavka.Select("", "TarifnaOznaka, ZemljaPorekla, BrojFakture, RBFaktura").Select(Function(r) r.ItemArray).ToList()
        For i As Integer = 0 To redovi.Count - 1
            redovi(i).ItemArray = vrednosti(i)
            ' The numbering 1 to n replaces whatever RedniBroj was copied in through ItemArray.
            redovi(i)("RedniBroj") = i + 1
        Next
        ' Setting Sortirano changes the header row, so the flag is stored with the next save.
        _Nalog.NalogCarinjenje(0).Sortirano = True
        dtgvStavke.Refresh()
    End Sub

    ''' <summary>
    ''' A negative index, as from a header click, does nothing. CBool of a DBNull EUR value throws.
    ''' EndEdit commits the toggle to the row, and InvalidateRow repaints the image cell.
    ''' </summary>
    Private Sub ObeleziZaEUR(ByVal ndx As Integer)
        If ndx < 0 Then Exit Sub
        Dim red As DataRowView = TryCast(dtgvStavke.Rows(ndx).DataBoundItem, DataRowView)
        If red Is Nothing Then Exit Sub
        red("EUR") = Not CBool(red("EUR"))
        red.EndEdit()
        dtgvStavke.InvalidateRow(ndx)
    End Sub

    ''' <summary>
    ''' GetClipboardContent returns Nothing when no cell is selected, and SetDataObject then throws.
    ''' The message box reports that error.
    ''' </summary>
    Private Sub KopirajPodatke()
        Try
            Clipboard.SetDataObject(dtgvStavke.GetClipboardContent())
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška pri kopiranju podataka", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Lepi tabelu iz Clipboard-a (kolone odvojene tabom) od tekuće ćelije nadesno i nadole, preko
    ''' vidljivih kolona; redovi preko kraja tabele se odbacuju.
    ''' </summary>
    Private Sub NalepiPodatke()
        Try
            If Not Clipboard.ContainsText OrElse dtgvStavke.CurrentCell Is Nothing Then Exit Sub
            Dim redIndex As Integer = dtgvStavke.CurrentCell.RowIndex
            ' TrimEnd drops trailing line breaks, so the final newline adds no empty line, and
            ' both CRLF and bare LF end a line. For example, "A", Tab, "B", CRLF, "C", Tab, "D"
            ' pasted at Šifra robe of row 3 fills Šifra robe and Naziv robe of rows 3 and 4.
            For Each linija As String In Clipboard.GetText.TrimEnd(vbCr, vbLf).Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                If redIndex >= dtgvStavke.Rows.Count Then Exit For
                ' Each line starts again at the current cell's column.
                Dim kolona As DataGridViewColumn = dtgvStavke.Columns(dtgvStavke.CurrentCell.ColumnIndex)
                For Each vrednost As String In linija.Split(vbTab)
                    ' GetNextColumn returns Nothing after the last visible column, so extra values
                    ' on a line are dropped.
                    If kolona Is Nothing Then Exit For
                    ' Columns of any other type, such as the image columns, stay unchanged but
                    ' still use up one value. Later values therefore stay under their own columns.
                    If TypeOf kolona Is DataGridViewTextBoxColumn Then dtgvStavke.Rows(redIndex).Cells(kolona.Index).Value = vrednost.Trim
                    ' Display order decides where each value goes.
                    kolona = dtgvStavke.Columns.GetNextColumn(kolona, DataGridViewElementStates.Visible, DataGridViewElementStates.None)
                Next
                redIndex += 1
            Next
            dtgvStavke.EndEdit()
            ' Totals are refreshed because pasted quantities, weights or prices may have changed.
            IspisiUkupno()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška pri kopiranju podataka", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Svaki red Clipboard-a postaje nova stavka, pa se lepi od prve kolone.</summary>
    Private Sub PasteNoveRedove()
        ' For example, with 5 rows and 3 clipboard lines, rows 5, 6 and 7 are added and pasting
        ' starts at row index 5. Text made only of line breaks still yields one empty line, and so
        ' one empty item.
        Try
            If Not Clipboard.ContainsText Then Exit Sub
            Dim linije() As String = Clipboard.GetText.TrimEnd(vbCr, vbLf).Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            ' The row count before adding is the index of the first new row, because DodajStavku
            ' appends at the end.
            Dim prvi As Integer = dtgvStavke.Rows.Count
            For Each linija As String In linije
                DodajStavku()
            Next
            If dtgvStavke.Rows.Count = 0 Then Exit Sub
            dtgvStavke.CurrentCell = dtgvStavke.Rows(prvi).Cells(colBrojFakture.Index)
            NalepiPodatke()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška pri kopiranju podataka", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' CStr of a DBNull Isprave value throws. The string changes only when the dialog returns OK,
    ''' and it is then committed and the row repainted.
    ''' </summary>
    Private Sub PrikaziIsprave(ByVal ndx As Integer)
        If ndx < 0 Then Exit Sub
        Dim red As DataRowView = TryCast(dtgvStavke.Rows(ndx).DataBoundItem, DataRowView)
        If red Is Nothing Then Exit Sub
        Dim frm As New frmIspraveSpecifikacija
        frm.Isprave = CStr(red("Isprave"))
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            red("Isprave") = frm.Isprave
            red.EndEdit()
            dtgvStavke.InvalidateRow(ndx)
        End If
    End Sub

#End Region

#Region " Sifarnici "

    ''' <summary>
    ''' Both overloads open the shared code list of the given type. This overload writes the chosen
    ''' code into a grid cell, and the other writes it into a text box.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal cell As DataGridViewCell, ByVal TipSifarnika As Integer)
        Dim frm As New frmSifarnik
        frm.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frm.SifarnikTip = TipSifarnika
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then cell.Value = frm.Sifra
    End Sub

    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal TipSifarnika As Integer)
        Dim frm As New frmSifarnik
        frm.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frm.SifarnikTip = TipSifarnika
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPolje.Text = frm.Sifra
            ' Selecting the text lets the next keystroke replace the chosen code.
            txtPolje.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' ndx must be a valid row index, because this method has no check for -1. Only code, name,
    ''' tariff, unit and origin come from the catalogue, so quantities and prices stay as they are.
    ''' </summary>
    Private Sub PrikaziSifarnikRobe(ByVal ndx As Integer)
        Dim red As DataRowView = TryCast(dtgvStavke.Rows(ndx).DataBoundItem, DataRowView)
        If red Is Nothing Then Exit Sub
        Dim frm As New frmSifarnikRobe
        frm.PIB = _Nalog.NalogCarinjenje(0).PIB
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The open edit is committed first, so its text cannot later overwrite the values
            ' copied in below.
            dtgvStavke.EndEdit()
            red("SifraRobe") = frm.SifraRobe
            red("NazivRobe") = frm.NazivRobe
            red("TarifnaOznaka") = frm.TarifnaOznaka
            red("JM") = frm.JM
            red("ZemljaPorekla") = frm.ZemljaPorekla
            red.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' The tariff dialog receives the order's VrstaPoslaID as Posao. On OK, the cell receives R33P1
    ''' + R33P2 from it.
    ''' </summary>
    Private Sub PrikaziTarifu(ByVal cell As DataGridViewCell)
        Dim frm As New frmCarinskaTarifa
        frm.Posao = _Nalog.NalogCarinjenje(0).VrstaPoslaID
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then cell.Value = frm.R33P1 + frm.R33P2
    End Sub

    Private Sub PrikaziKalkulator(ByVal cell As DataGridViewCell)
        Dim frm As New frmKalkulator
        frm.ZaPrebacivanje = True
        ' Decimal.Parse uses the current culture and throws FormatException for text that is not a
        ' number, and that exception is not caught here.
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then cell.Value = Decimal.Parse(frm.txtDisplej.Text.Trim)
    End Sub

    Private Sub PrikaziAdresar(ByVal txtPIB As TextBoxEx, ByVal txtNaziv As TextBoxEx, ByVal txtAdresa As TextBoxEx)
        Dim frm As New frmAdresar
        frm.IzborZaObrazac = True
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPIB.Text = frm.txtPIB.Text
            txtNaziv.Text = frm.txtNaziv.Text
            Dim adresa As String = frm.txtMesto.Text
            ' The comma goes in only when both place and street are non-blank. For example, place
            ' P and street S give "P, S", while a blank place gives just S.
            If adresa.Trim <> "" And frm.txtAdresa.Text.Trim <> "" Then adresa += ", "
            txtAdresa.Text = adresa & frm.txtAdresa.Text
        End If
    End Sub

    ''' <summary>Ranije uneta naimenovanja (JCI) za tekuću stavku; izbor upisuje naziv i tarifnu oznaku.</summary>
    Private Sub PrikaziUnetaNaimenovanja()
        ' There must be a current grid row, because unlike SnimiUSifarnik this method does not
        ' check for one. CStr throws if the item's name is DBNull.
        Dim red As DataRowView = TryCast(dtgvStavke.CurrentRow.DataBoundItem, DataRowView)
        If red Is Nothing Then Exit Sub
        Dim frm As New frmUnetaNaimenovanja
        frm.Filter = CStr(red("NazivRobe"))
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtgvStavke.EndEdit()
            red("NazivRobe") = frm.TrgNaziv
            red("TarifnaOznaka") = frm.TarifnaOznaka
            red.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Upisuje tekuću stavku u šifarnik robe komintenta (PIB preduzeća sa specifikacije). Roba sa istom
    ''' šifrom koja je već u šifarniku se ažurira ili ostaje kakva je, kako se izabere u frmPrenosUSifarnik.
    ''' </summary>
    Private Sub SnimiUSifarnik()
        If dtgvStavke.CurrentRow Is Nothing Then Exit Sub
        Dim red As DataRowView = TryCast(dtgvStavke.CurrentRow.DataBoundItem, DataRowView)
        If red Is Nothing Then Exit Sub
        Dim frmPrenos As New frmPrenosUSifarnik
        If frmPrenos.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            ' Catalogue rows with an empty code never match, so an item with an empty SifraRobe is
            ' always inserted as a new entry.
            Dim roba As DSSifarnikRobeKomintent.SifarnikRobeRow = _SifarnikRobe.SifarnikRobe.FirstOrDefault(Function(r) r.SifraRobe <> "" AndAlso r.SifraRobe = CStr(red("SifraRobe")))
            Dim nova As Boolean = roba Is Nothing
            ' It exits before any field is copied, so neither the local catalogue nor the database
            ' changes.
            If Not nova AndAlso frmPrenos.radioNeAzuriraj.Checked Then Exit Sub
            If nova Then
                roba = _SifarnikRobe.SifarnikRobe.NewSifarnikRobeRow
                roba.RobaID = 0
                roba.PIB = _Nalog.NalogCarinjenje(0).PIB
            End If
            roba.SifraRobe = CStr(red("SifraRobe"))
            roba.NazivRobe = CStr(red("NazivRobe"))
            roba.TarifnaOznaka = CStr(red("TarifnaOznaka"))
            roba.JM = CStr(red("JM"))
            roba.ZemljaPorekla = CStr(red("ZemljaPorekla"))
            If nova Then
                ' The row joins the local table only after the insert returns, so a failed insert
                ' leaves the local catalogue unchanged.
                Call New clsSifarnikRobeUser().InsertRobaKomintent(roba)
                _SifarnikRobe.SifarnikRobe.AddSifarnikRobeRow(roba)
            Else
                ' GetChanges passes only rows changed since the last AcceptChanges, such as the
                ' entry just edited.
                Call New clsSifarnikRobeUser().UpdateRobaKomintent(_SifarnikRobe.GetChanges)
            End If
            ' Accepting the changes keeps the next GetChanges limited to later edits.
            _SifarnikRobe.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " JCI i stampa "

    ''' <summary>
    ''' Posle kontrole stavki i snimanja pravi JCI iz specifikacije: postojeći JCI (BrojJCI) se na
    ''' zahtev puni iznova i otvara, inače se novi JCI potvrđuje u dijalogu, snima i otvara.
    ''' </summary>
    Private Sub KreirajJCI()
        Try
            ' Count is the table's row count, which still includes rows marked deleted but not yet
            ' saved.
            If _Nalog.NalogCarinjenjeStavka.Count = 0 Then
                MessageBox.Show("Specifikacija nema stavki!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' A failed check saves nothing, and a failed save jumps to Catch before any
            ' declaration is built.
            If Not ProveriStavkeSpecifikacije() Then Exit Sub
            If Not ProveriIspravnostTekstaZaJCI() Then Exit Sub
            SnimanjeNaloga()

            Dim objJCIUser As New clsJCIUser
            Dim BrojJCI As String = _Nalog.NalogCarinjenje(0).BrojJCI
            ' Otherwise a new declaration is built, even when BrojJCI holds a number that
            ' ProveriDeklaraciju rejects.
            If BrojJCI.Trim <> "" AndAlso objJCIUser.ProveriDeklaraciju(BrojJCI) Then
                If MessageBox.Show("Postoji JCI povezan sa specifikacijom!" & vbCrLf & "Da li želite da ga popunite podacima iz specifikacije?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                Dim JCI As clsDeklaracija = objJCIUser.OtvoriDeklraciju(BrojJCI)
                ' The items are cleared so the declaration holds only what GenerisiJCI adds next,
                ' and PopuniJCIZaNalogSS then writes into item 0.
                JCI.Naimenovanja.Clear()
                GenerisiJCI(JCI)
                PopuniJCIZaNalogSS(JCI)
                ' The save happens before OtvoriPostojeciJCI runs. The stored declaration is
                ' therefore refilled even when an already open form for it is only brought
                ' forward.
                objJCIUser.SnimiDeklaraciju(JCI)
                OtvoriPostojeciJCI(JCI)
            Else
                ' Nothing is stored for a new declaration until the user confirms it in
                ' OtvoriNoviJCI. Cancelling there leaves BrojJCI unchanged.
                Dim JCI As New clsDeklaracija(0, False)
                JCI.Posao = _Nalog.NalogCarinjenje(0).VrstaPoslaID
                JCI.Opis = _Nalog.NalogCarinjenje(0).NazivFirme
                GenerisiJCI(JCI)
                PopuniJCIZaNalogSS(JCI)
                OtvoriNoviJCI(JCI)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This is the index of the next item to print, kept across the PrintPage calls of one run.
    ''' While it is 0, the page also gets the header block.
    ''' </summary>
    Private _StampaRed As Integer

    Private Sub StampajNalogZaJCI()
        Try
            ' Saving first makes the printout match stored data, and a failed save prints nothing.
            SnimanjeNaloga()
            _StampaRed = 0
            ' A fresh document on each run keeps PrintPage handlers from piling up on one object.
            prnDok = New PrintDocument
            prnDok.DefaultPageSettings.Landscape = True
            AddHandler prnDok.PrintPage, AddressOf StampajStranu
            Dim frm As New frmStampaTabele
            frm.Document = prnDok
            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Zaglavlje specifikacije i tabela stavki, koliko stane na stranu; ukupno na kraju.</summary>
    Private Sub StampajStranu(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim slova As New Font("Arial", 8)
        Dim naslov As New Font("Arial", 12, FontStyle.Bold)
        Dim levo As Integer = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top
        ' The three arrays are parallel, so entry i of each gives a field, its heading and its
        ' width. A column change must touch all three, and the widths add up to 920 page units.
        Dim kolone() As String = {"BrojFakture", "RBFaktura", "SifraRobe", "NazivRobe", "TarifnaOznaka", "ZemljaPorekla", "JM", "Kolicina", "Tezina", "BrutoTezina", "Cena"}
        Dim nazivi() As String = {"Faktura", "St.", "Šifra", "Naziv robe", "Tarifna oznaka", "ZP", "JM", "Količina", "Neto", "Bruto", "Cena"}
        Dim sirine() As Integer = {90, 30, 70, 260, 95, 30, 35, 75, 75, 75, 85}

        ' _StampaRed is 0 only on the first page of a run, so the header prints once, while column
        ' headings repeat on every page.
        If _StampaRed = 0 Then
            With _Nalog.NalogCarinjenje(0)
                e.Graphics.DrawString("SPECIFIKACIJA ZA CARINJENJE  " & .NalogID, naslov, Brushes.Black, levo, y) : y += naslov.Height + 6
                e.Graphics.DrawString(.NazivFirme & ", " & .AdresaFirme & "   PIB: " & .PIB, slova, Brushes.Black, levo, y) : y += slova.Height + 2
                e.Graphics.DrawString("Pozicija: " & .Pozicija & "   Valuta: " & .Valuta & "   Paritet: " & .Paritet & " " & .MestoPariteta & "   Datum: " & .Datum.ToString("dd.MM.yyyy"), slova, Brushes.Black, levo, y)
                y += slova.Height + 8
            End With
        End If

        Dim x As Integer = levo
        For i As Integer = 0 To kolone.Length - 1
            e.Graphics.DrawString(nazivi(i), slova, Brushes.Black, x, y) : x += sirine(i)
        Next
        y += slova.Height + 2
        ' The rule runs from the left margin to x, which is the left margin plus 920 after the
        ' loop.
        e.Graphics.DrawLine(Pens.Black, levo, y, x, y)

        ' Select leaves out deleted rows and orders by the RedniBroj that SortirajNalog assigned.
        Dim stavke As DataRow() = _Nalog.NalogCarinjenjeStavka.Select("", "RedniBroj")
        Dim naStrani As Integer = 0
        ' A page ends once one more line would reach into the last two line heights above the
        ' bottom margin, which are kept for the totals. For example, with bottom 800 and line
        ' height 13, it stops once y exceeds 761.
        While _StampaRed < stavke.Length
            ' Bar jedan red po strani, da štampa uvek napreduje.
            If naStrani > 0 AndAlso y + slova.Height > e.MarginBounds.Bottom - 2 * slova.Height Then
                e.HasMorePages = True
                Exit Sub
            End If
            x = levo
            For i As Integer = 0 To kolone.Length - 1
                Dim vrednost As Object = stavke(_StampaRed)(kolone(i))
                ' Decimal values get format "n". CStr turns other values into text and throws for
                ' DBNull.
                Dim tekst As String = If(TypeOf vrednost Is Decimal, CDec(vrednost).ToString("n"), CStr(vrednost))
                ' Drawing into a one-line rectangle two units narrower than the column clips long
                ' text, so it does not run into the next column.
                e.Graphics.DrawString(tekst, slova, Brushes.Black, New RectangleF(x, y, sirine(i) - 2, slova.Height))
                x += sirine(i)
            Next
            y += slova.Height + 1
            _StampaRed += 1
            naStrani += 1
        End While
        e.Graphics.DrawLine(Pens.Black, levo, y, x, y)
        ' The totals come from the boxes that IspisiUkupno filled during the save at the start of
        ' the print. They cover every item not marked deleted, whatever filter is set.
        e.Graphics.DrawString("UKUPNO  količina: " & txtKolicinaUk.Text & "   neto: " & txtTezinaUk.Text & "   cena: " & txtCenaUk.Text, slova, Brushes.Black, levo, y + 2)
        ' Resetting lets any later run of the same document start again from the first item and
        ' the header.
        _StampaRed = 0
        e.HasMorePages = False
    End Sub

#End Region

End Class
