' Handles the item list of a customs order form. It imports items from a tab-separated text file
' and exports them, with looked-up rates, to a delimited file. It also estimates duty and VAT and
' wires buttons, shortcut keys and header fields to the order data. All work goes through _Nalog:
' its header row NalogCarinjenje(0) and item table NalogCarinjenjeStavka are read and written by
' the handlers here. Header text boxes copy each edit straight into row 0, which the closing
' prompt later detects as unsaved changes. Rates and charges come from the _Shared.Sifarnici
' lookups keyed by tariff code.
Imports Logistic.Biznis.AppSettings
Imports System.IO
Imports Logistic.Biznis
Imports System.ComponentModel
Imports Logistic.General
Imports Logistic.User.DataModel
Imports Logistic.Biznis.ExcelFile
Imports Logistic.Documents
Partial Public Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form


#Region " Izvoz carinjenje "

    ''' <summary>
    ''' Reads the file line by line as UTF-8, splits each line on tabs and appends one item row per
    ''' line. Fields are taken by position: 0 invoice number, 1 item on invoice, 2 waybill, 3 goods
    ''' code, 4 name, 5 tariff code, 6 origin country, 8 unit, 9 quantity, 10 weight, 11 price.
    ''' Index 7 is not read, so a line needs at least 12 fields. Any failure is rethrown with the
    ''' line number and the column being filled, and rows added from earlier lines stay in the
    ''' table.
    ''' </summary>
    Private Sub ObradiImportovaniFajl(ByVal FileName As String)
        Dim sr As New StreamReader(FileName, System.Text.Encoding.UTF8)
        Dim s As String
        Dim vred As String()
        Dim nOva As DSNalogCarinjenje.NalogCarinjenjeStavkaRow
        Dim i, j As Integer
        Dim Kolona As String = ""
        Try
            Do
                ' j counts lines from 1 and Kolona names the field being set, so the error message
                ' can point at both; until the first field is set, the column reported is 0.
                j += 1
                Kolona = 0
                s = sr.ReadLine
                If s Is Nothing Then Exit Do
                vred = s.Split(vbTab)
                nOva = _Nalog.NalogCarinjenjeStavka.NewNalogCarinjenjeStavkaRow
                With nOva
                    Kolona = "Redni broj"
                    ' Numbered after the rows already in the table, so an order holding 3 rows
                    ' gives the first imported line number 4 and the next one 5.
                    .RedniBroj = _Nalog.NalogCarinjenjeStavka.Count + 1
                    Kolona = "Nalog ID"
                    .NalogID = _Nalog.NalogCarinjenje(0).NalogID
                    Kolona = "Broj fakture"
                    .BrojFakture = vred(0)
                    Kolona = "Redni broj stavke sa fakture"
                    .RBFaktura = vred(1)
                    Kolona = "Tovarni list"
                    .TovarniList = vred(2)
                    Kolona = "Šifra robe"
                    .SifraRobe = vred(3)
                    Kolona = "Naziv robe"
                    .NazivRobe = vred(4)
                    .NazivRobe = .NazivRobe.ToUpper
                    Kolona = "Tarifna oznaka"
                    .TarifnaOznaka = vred(5)
                    ' Short tariff codes are filled with trailing zeros to 12 characters, e.g.
                    ' "8471" becomes "847100000000"; codes of 12 or more characters are kept as
                    ' they are.
                    If .TarifnaOznaka.Length < 12 Then .TarifnaOznaka = .TarifnaOznaka.PadRight(12, "0")
                    Kolona = "Zemlja porekla"
                    .ZemljaPorekla = vred(6).ToUpper
                    .ZemljaPorekla = .ZemljaPorekla.ToUpper
                    Kolona = "Jedinica mere"
                    .JM = vred(8)
                    Kolona = "Količina"
                    ' Text fields are assigned to typed columns, so a value that cannot convert,
                    ' such as a non-numeric quantity, throws here and is reported under this
                    ' column name.
                    .Kolicina = vred(9)
                    Kolona = "Težina"
                    .Tezina = vred(10)
                    Kolona = "Cena"
                    .Cena = vred(11)
                    Kolona = "Isprave"
                    ' Imported items start with no documents and with the EUR flag set, which
                    ' Export later uses to choose the preferential rate.
                    .Isprave = ""
                    Kolona = "EUR"
                    .EUR = True
                End With

                ' The row joins the table only after every field is set, so a line that fails is
                ' not added.
                _Nalog.NalogCarinjenjeStavka.AddNalogCarinjenjeStavkaRow(nOva)
            Loop
            ' Reached only when every line was read without error.
            IspisiUkupno()
        Catch ex As Exception
            Throw New Exception(ex.Message & vbNewLine & "Greška se pojavila prilikom čitanja reda broj " & j.ToString & " u koloni: " & Kolona & "!")
        Finally
            ' Closes the reader whether reading finished or failed.
            sr.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Saves the order first, then offers a file name of the form "Specifikacija.&lt;company
    ''' name&gt;.&lt;order ID&gt;.csv". The export runs only when the dialog returns OK.
    ''' </summary>
    Private Sub ExportujUFajl()
        SnimiNalog()
        Dim f As New frmSpecifikacijaExport
        f.SpecifikacijaOpis = "Specifikacija." & _Nalog.NalogCarinjenje(0).NazivFirme & "." & _Nalog.NalogCarinjenje(0).NalogID & ".csv"
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Export(f.NazivFajla, f.DecimalniSeparator, f.SeparatorPolja, f.KodnaStrana)
        End If
    End Sub

    ''' <summary>
    ''' Writes a header line and one line per item, each with 17 fields and ending in a line feed,
    ''' using the chosen code page, field separator and decimal separator. Besides the item values,
    ''' each line carries the duty rate, preferential rate, VAT rate, PP charge and excise looked up
    ''' by tariff code. Errors while writing are shown in a message box rather than thrown, and the
    ''' writer is closed in every case; lines written before a failure remain in the file.
    ''' </summary>
    Private Sub Export(ByVal nazivFajla As String, ByVal decimalniSeparator As String, ByVal separatorPolja As String, ByVal kodnaStrana As Integer)
        Dim separator As Char
        ' Cuts everything from the last directory separator onward to get the folder. For example,
        ' "C:\Exports\spec.csv" gives "C:\Exports".
        Dim putanja As String = nazivFajla.Replace(nazivFajla.Substring(nazivFajla.LastIndexOf(Path.DirectorySeparatorChar), nazivFajla.Length - nazivFajla.LastIndexOf(Path.DirectorySeparatorChar)), "")
        ' The folder is checked before the writer is created, so a missing folder leaves no file
        ' behind.
        If Not Directory.Exists(putanja) Then
            MessageBox.Show("Neispravna putanja za snimanje fajla!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' Passing False overwrites an existing file instead of appending.
        Dim Fajl As New StreamWriter(nazivFajla, False, System.Text.Encoding.GetEncoding(kodnaStrana))
        Try
            ' Maps the dialog's choice to a one-character separator; "Tab" becomes a tab
            ' character.
            Select Case separatorPolja
                Case "Tab" : separator = vbTab
                Case ";" : separator = ";"
                Case "," : separator = ","
            End Select
            ' A field that holds the separator, a quote or a line break is written in quotes, with
            ' its quotes doubled, so it stays one column. For example, with "," the name KAFA, ZRNO
            ' is written as "KAFA, ZRNO".
            Dim Polje = Function(v As String) If(v.IndexOfAny({separator, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0, """" & v.Replace("""", """""") & """", v)
            Dim linija As String = ""
            linija &= "Broj fakutre" & separator
            linija &= "Stavka" & separator
            linija &= "Šifra robe" & separator
            linija &= "Naziv robe" & separator
            linija &= "Tarifna oznaka" & separator
            linija &= "Tražena TO" & separator
            linija &= "ZP" & separator
            linija &= "JM" & separator
            linija &= "Količina" & separator
            linija &= "Težina" & separator
            linija &= "Cena" & separator
            linija &= "Stopa" & separator
            linija &= "Stopa pref." & separator
            linija &= "PDV" & separator
            linija &= "PP" & separator
            linija &= "Akciza" & separator
            linija &= "Isprave" & vbLf
            Fajl.Write(linija)
            ' Item fields follow the header order exactly, so adding or moving a column means
            ' changing both lists.
            For Each red As DSNalogCarinjenje.NalogCarinjenjeStavkaRow In _Nalog.NalogCarinjenjeStavka
                linija = Nothing
                ' A leading line feed is removed from the invoice number.
                linija &= Polje(red.BrojFakture.TrimStart(vbLf)) & separator
                ' The item number is written as is, without quoting.
                linija &= red.RBFaktura.ToString & separator
                linija &= Polje(red.SifraRobe) & separator
                linija &= Polje(red.NazivRobe) & separator
                linija &= Polje(red.TarifnaOznaka) & separator
                linija &= Polje(red.TarifnaOznakaK) & separator
                linija &= Polje(red.ZemljaPorekla) & separator
                linija &= Polje(red.JM) & separator
                ' Numbers are formatted in the current culture, and its decimal separator is
                ' swapped for the chosen one. For example, 12,5 under a comma culture becomes 12.5
                ' when "." is chosen.
                linija &= Polje(red.Kolicina.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator
                linija &= Polje(red.Tezina.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator
                linija &= Polje(red.Cena.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator
                Dim stopa As Decimal = _Shared.Sifarnici.CarinskaStopaZaTB(red.TarifnaOznaka)
                linija &= Polje(stopa.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator
                ' The preferential rate equals the normal rate unless the item has the EUR flag.
                Dim preferencijal As Decimal = stopa
                If red.EUR Then
                    If _Shared.Sifarnici.ProveriZemljuEU(red.ZemljaPorekla) Then
                        ' For an EU origin the rate is cut by the percentage the lookup returns,
                        ' e.g. rate 10 with 40 gives 10 × (1 − 0.4) = 6.
                        preferencijal = stopa * (1 - (_Shared.Sifarnici.CarinskaStopaProcenatEUZaTB(red.TarifnaOznaka) / 100))
                    ElseIf red.ZemljaPorekla.ToUpper = "TW" Then
                        ' Origin TW raises the rate by 70%, e.g. 10 gives 17.
                        preferencijal = stopa * 1.7
                    Else
                        ' Other origins take the agreement rate for that tariff code and country,
                        ' and a -1 from the lookup falls back to the normal rate.
                        preferencijal = _Shared.Sifarnici.CarinskaStopaSporazum2(red.TarifnaOznaka, red.ZemljaPorekla)
                        If preferencijal = -1 Then preferencijal = stopa 'Zemlja ne postoji u šifarniku
                    End If
                End If
                linija &= Polje(preferencijal.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator
                Dim pdv As Decimal = _Shared.Sifarnici.PDVStopaZaTB(red.TarifnaOznaka)
                linija &= Polje(pdv.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator

                Dim PPDazbina As Decimal = _Shared.Sifarnici.PPDazbinaZaTBroj(red.TarifnaOznaka)
                ' A PP charge of -1 from the lookup is written as 0.
                If PPDazbina = -1 Then PPDazbina = 0
                linija &= Polje(PPDazbina.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator

                Dim akciza As Decimal = _Shared.Sifarnici.AkcizaZaTBroj(red.TarifnaOznaka)
                linija &= Polje(akciza.ToString.Replace(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator, decimalniSeparator)) & separator

                ' Isprave holds entries separated by "|", each in the form "code#details". Only
                ' the code part is written, joined with commas, and empty entries are skipped.
                ' For example, "A#x|B#y" is written as "A,B".
                Dim listaISPV As String() = red.Isprave.Split("|")
                Dim tisp() As String
                Dim tmp As String = ""
                If listaISPV.Length > 0 Then
                    For Each isp As String In listaISPV
                        If isp = "" Then Continue For
                        tisp = isp.Split("#")
                        tmp &= tisp(0) & ","
                    Next
                End If
                ' The trailing comma is removed, and the item line is closed with a line feed.
                linija &= Polje(tmp.TrimEnd(",")) & vbLf
                Fajl.Write(linija)
            Next
            MessageBox.Show("Završeno eksportovanje podataka!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' The error is only shown, so ExportujUFajl does not learn that the export failed.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not Fajl Is Nothing Then
                Fajl.Close()
            End If
        End Try
    End Sub

    Private Function VratiStopuZaOznaku(ByVal tarifnaOznaka As String) As Double

    End Function

    Private Function VratiPrefStopuZaOznaku(ByVal tarifnaOznaka As String, ByVal zp As String) As Double

    End Function

#End Region

#Region " Obracun troskova "

    ''' <summary>
    ''' Builds a plain-text report of estimated duty and VAT, per item and in total, and shows it in
    ''' a dialog. Duty is price × duty rate / 100, and VAT is charged on price plus duty. For
    ''' example, price 1000 with duty rate 10 gives duty 100, and with VAT rate 20 gives (1000 +
    ''' 100) × 0.2 = 220 VAT. An error on any item stops the whole report and shows a message naming
    ''' the invoice and item.
    ''' </summary>
    Private Sub ObracunajTroskove()
        Dim carina As Decimal = 0
        Dim pdv As Decimal = 0
        Dim carinaStavka As Decimal = 0
        Dim pdvStavja As Decimal = 0

        Dim tekst As String
        Dim linija As String

        Try
            linija = "PRIBLIŽAN IZNOS DAŽBINA PREMA SPECIFIKACIJI:"
            ' tekst starts as Nothing, which VB string concatenation treats as empty.
            tekst &= linija & vbNewLine & vbNewLine

            For Each red As DSNalogCarinjenje.NalogCarinjenjeStavkaRow In _Nalog.NalogCarinjenjeStavka
                ' Rows marked deleted are skipped, because reading their fields would throw.
                If red.RowState = DataRowState.Deleted Then Continue For
                Try

                    'izračunavamo iznos carine

                    carinaStavka = red.Cena * (_Shared.Sifarnici.CarinskaStopaZaTB(red.TarifnaOznaka) / 100)
                    linija = "Faktura br: " & red.BrojFakture.ToString & ", stavka: " & red.RBFaktura.ToString & "(" & red.Cena.ToString("n") & "), Carina: "
                    ' Dots pad the amount so every line ends at character 65; a longer label gets
                    ' no dots.
                    tekst &= linija & carinaStavka.ToString("n").PadLeft(Math.Max(0, 65 - linija.Length), ".") & vbNewLine

                    'izračunavamo iznos PDV-a
                    pdvStavja = (red.Cena + carinaStavka) * (_Shared.Sifarnici.PDVStopaZaTB(red.TarifnaOznaka) / 100)
                    linija = "Faktura br: " & red.BrojFakture.ToString & ", stavka: " & red.RBFaktura.ToString & "(" & red.Cena.ToString("n") & "), PDV: "
                    tekst &= linija & pdvStavja.ToString("n").PadLeft(Math.Max(0, 65 - linija.Length), ".") & vbNewLine

                    carina += carinaStavka
                    pdv += pdvStavja
                Catch ex As Exception
                    Throw New Exception(ex.Message & vbNewLine & "Faktura: " & red.BrojFakture.ToString & ", Stavka broj: " & red.RBFaktura.ToString)
                End Try
            Next
            ' A line of 65 dashes separates items from totals, matching the 65-character width of
            ' every amount line.
            tekst &= "".PadLeft(65, "-") & vbNewLine

            linija = "Iznos carine:"
            ' The total labels are far shorter than 65 characters, so the padding count stays
            ' positive without a Math.Max guard.
            tekst &= linija & carina.ToString("n").PadLeft(65 - linija.Length, ".") & vbNewLine
            linija = "Iznos PDV-a:"
            tekst &= linija & pdv.ToString("n").PadLeft(65 - linija.Length, ".") & vbNewLine

            tekst &= "".PadLeft(65, "-") & vbNewLine

            linija = "Ukupno (Carina + Porez) (u valuti):"
            ' The grand total is the sum of duty and VAT over all items not deleted.
            tekst &= linija & (pdv + carina).ToString("n").PadLeft(65 - linija.Length, ".") & vbNewLine
            Dim f As New frmIznosDazbinaSpecifikacija
            f.rchDazbine.Text = tekst
            f.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " Metode "

    ''' <summary>
    ''' Places the filter text boxes above the grid so each one matches its column's width and left
    ''' edge. Placement starts after the row header and chains left to right in column order. It
    ''' returns at once while _filtering is set. In a release build layout errors are swallowed; in
    ''' a debug build the Try is compiled out and they surface.
    ''' </summary>
    Private Sub PodesiSirineFilter()
        If _filtering Then Return
#If Not Debug Then
        Try
#End If
        txtBrojFaktureFilter.Width = colBrojFakture.Width
        txtRBFaktureFilter.Width = colRBFaktura.Width
        txtSifraFilter.Width = colSifraRobe.Width
        txtNazivFilter.Width = colNazivRobe.Width
        txtTOznakaFilter.Width = colTarifnaOznaka.Width
        txtZPFilter.Width = colZemljaPorekla.Width
        txtEURFilter.Width = colEUR.Width
        txtJMFilter.Width = colJM.Width
        txtKolFilter.Width = colKolicina.Width
        txtTezinaFilter.Width = colTezina.Width
        txtCenaFilter.Width = colCena.Width

        txtBrojFaktureFilter.Left = dtgvStavke.RowHeadersWidth
        txtRBFaktureFilter.Left = txtBrojFaktureFilter.Left + txtBrojFaktureFilter.Width
        txtSifraFilter.Left = txtRBFaktureFilter.Left + txtRBFaktureFilter.Width
        txtNazivFilter.Left = txtSifraFilter.Left + txtSifraFilter.Width
        txtTOznakaFilter.Left = txtNazivFilter.Left + txtNazivFilter.Width
        txtZPFilter.Left = txtTOznakaFilter.Left + txtTOznakaFilter.Width
        txtEURFilter.Left = txtZPFilter.Left + txtZPFilter.Width
        ' Same as the EUR filter's right edge, since that box was given the EUR column's width.
        txtJMFilter.Left = txtZPFilter.Left + txtZPFilter.Width + colEUR.Width
        txtKolFilter.Left = txtJMFilter.Left + txtJMFilter.Width
        txtTezinaFilter.Left = txtKolFilter.Left + txtKolFilter.Width
        txtCenaFilter.Left = txtTezinaFilter.Left + txtTezinaFilter.Width
#If Not Debug Then
        Catch ex As Exception
        End Try
#End If

    End Sub

    ''' <summary>
    ''' Empties all eleven filter boxes.
    ''' </summary>
    Private Sub ResetujFilter()
        txtBrojFaktureFilter.Clear()
        txtRBFaktureFilter.Clear()
        txtSifraFilter.Clear()
        txtNazivFilter.Clear()
        txtTOznakaFilter.Clear()
        txtZPFilter.Clear()
        txtEURFilter.Clear()
        txtJMFilter.Clear()
        txtKolFilter.Clear()
        txtTezinaFilter.Clear()
        txtCenaFilter.Clear()
    End Sub

#End Region

#Region " Dogadjaji forme "

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        StampajNalogZaJCI()
    End Sub

    Private Sub cmdDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDodaj.Click
        DodajStavku()
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiNalog()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        Obrisi()
    End Sub

    Private Sub cmdJCI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJCI.Click
        KreirajJCI()
    End Sub

    Private Sub cmdKontrola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKontrola.Click
        IzvrsiKontrolu()
    End Sub

    ''' <summary>
    ''' Prepares and then shows the order; if either step fails, the error is shown and the form
    ''' closes.
    ''' </summary>
    Private Sub frmNalogCarinjenje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SnimanjeNaloga()
            PrikaziNalog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    Private Sub txtAdresaPreduzeca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdresaPreduzeca.TextChanged
        ' Header edits go straight into row 0 of the order, so each change marks the data set as
        ' changed.
        _Nalog.NalogCarinjenje(0).AdresaFirme = txtAdresaPreduzeca.Text
    End Sub

    Private Sub cmbPosaoVrsta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPosaoVrsta.SelectedIndexChanged
        ' The list position maps to the job type ID, the first item giving 1; with nothing
        ' selected, index -1 gives 0.
        _Nalog.NalogCarinjenje(0).VrstaPoslaID = cmbPosaoVrsta.SelectedIndex + 1
    End Sub

    Private Sub txtValuta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValuta.TextChanged
        _Nalog.NalogCarinjenje(0).Valuta = txtValuta.Text
    End Sub

    Private Sub txtPozicija_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPozicija.TextChanged
        _Nalog.NalogCarinjenje(0).Pozicija = txtPozicija.Text
    End Sub

    Private Sub txtPIBPreduzeca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPIBPreduzeca.TextChanged
        _Nalog.NalogCarinjenje(0).PIB = txtPIBPreduzeca.Text
    End Sub

    Private Sub txtNazivPreduzeca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNazivPreduzeca.TextChanged
        _Nalog.NalogCarinjenje(0).NazivFirme = txtNazivPreduzeca.Text
    End Sub

    Private Sub txtNapomena_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNapomena.TextChanged
        _Nalog.NalogCarinjenje(0).Napomena = txtNapomena.Text
    End Sub

    Private Sub txtParitet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParitet.TextChanged
        _Nalog.NalogCarinjenje(0).Paritet = txtParitet.Text
    End Sub

    Private Sub txtMestoPariteta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMestoPariteta.TextChanged
        _Nalog.NalogCarinjenje(0).MestoPariteta = txtMestoPariteta.Text
    End Sub

    Private Sub txtMetodVrednovanja_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMetodVrednovanja.TextChanged
        _Nalog.NalogCarinjenje(0).MetodVrednovanja = txtMetodVrednovanja.Text
    End Sub

    Private Sub txtNamenaUvoza_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNamenaUvoza.TextChanged
        _Nalog.NalogCarinjenje(0).NamenaUvoza = txtNamenaUvoza.Text
    End Sub

    Private Sub txtKontrolnik_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKontrolnik.TextChanged
        _Nalog.NalogCarinjenje(0).Kontrolnik = txtKontrolnik.Text
    End Sub

    Private Sub dtDatum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDatum.ValueChanged
        _Nalog.NalogCarinjenje(0).Datum = dtDatum.Value
    End Sub

    Private Sub SifraKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            ' F4 opens the goods lookup for the grid's current row.
            Case Keys.F4 : PrikaziSifarnikRobe(dtgvStavke.CurrentRow.Index)
        End Select
    End Sub

    Private Sub ZemljaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            ' F4 opens a lookup bound to the grid's current cell.
            Case Keys.F4 : PrikaziSifarnik(dtgvStavke.CurrentCell, 2)
        End Select
    End Sub

    Private Sub JMKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4 : PrikaziSifarnik(dtgvStavke.CurrentCell, 10)
        End Select
    End Sub

    Private Sub TezinaKolicinaCenaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            ' F4 opens a calculator bound to the grid's current cell.
            Case Keys.F4 : PrikaziKalkulator(dtgvStavke.CurrentCell)
        End Select
    End Sub
    ''' <summary>
    ''' F4 opens the tariff lookup. F10 lists entered names, but only when the current cell is in
    ''' the tariff code column.
    ''' </summary>
    Private Sub TarifaKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F4 : PrikaziTarifu(dtgvStavke.CurrentCell)
            Case Keys.F10
                Select Case dtgvStavke.Columns(dtgvStavke.CurrentCell.ColumnIndex).Name
                    Case colTarifnaOznaka.Name : PrikaziUnetaNaimenovanja()
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Form-wide shortcuts: F11 adds several items and F7 one item. F8 deletes only while the grid
    ''' has focus, so elsewhere it does nothing. F6 saves to the lookup list, F9 saves the order and
    ''' Escape closes.
    ''' </summary>
    Private Sub frmNalogCarinjenje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F11 : DodajViseStavki()
            Case Keys.F7 : DodajStavku()
            Case Keys.F8 : If dtgvStavke.Focused Then Obrisi()
            Case Keys.F6 : SnimiUSifarnik()
            Case Keys.F9 : SnimiNalog()
            Case Keys.Escape : Me.Close()
            Case Keys.F10
        End Select
    End Sub

    ''' <summary>
    ''' Asks only when the data set has unsaved changes. Yes saves and closes, and No closes without
    ''' saving. Cancel keeps the form open and moves to the first cell when the grid has rows.
    ''' </summary>
    Private Sub frmNalogCarinjenje_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        If _Nalog.HasChanges() Then
            Select Case MessageBox.Show("Da li želite da snimite izmene na dokumentu?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes : SnimiNalog()
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Cancel : e.Cancel = True : If dtgvStavke.Rows.Count > 0 Then dtgvStavke.CurrentCell = dtgvStavke.Rows(0).Cells(0)
            End Select
        End If
    End Sub

    Private Sub cmdAdresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdresar.Click
        ' Passes the three company boxes for the address book to fill.
        PrikaziAdresar(txtPIBPreduzeca, txtNazivPreduzeca, txtAdresaPreduzeca)
    End Sub

    Private Sub txtValuta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValuta.KeyDown
        Select Case e.KeyCode
            ' F4 opens a lookup bound to the currency box itself.
            Case Keys.F4 : PrikaziSifarnik(CType(sender, Logistic.Controls.TextBoxEx), 3)
        End Select
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ImportujIzFajla()
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        ExportujUFajl()
    End Sub

    Private Sub cmdSortiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSortiraj.Click
        SortirajNalog()
    End Sub

#End Region

End Class
