' Shows the exchange-rate list for a date picked in dtDatum in a DataGrid, and lets the user enter
' a new list, import one from XML, save it and print it. Loading the form styles the grid and sets
' the date; each date change reloads the list through clsKursnaListaUser into _KursnaLista. That
' one table is shared by the grid, new-entry mode, import, save and the PrintPage handler.
' cmdNova.Pushed is the switch for new-entry mode, read by OtpocniUnosNove and flipped by F4.
' cmdSnimi is enabled only while that mode is on.
Imports Logistic.User
Imports Logistic.General
Imports Logistic.Controls
Imports LogisticPro2.SharedModule
Imports System.Xml

Public Class frmKursnaLista
    Inherits System.Windows.Forms.Form

#Region " Member varijable "
    ''' <summary>
    ''' Replaced on every load. OtpocniUnosNove, the import and printing use it directly, so it must
    ''' have been loaded before any of them run.
    ''' </summary>
    Private _KursnaLista As DataTable
    ''' <summary>
    ''' A new document is created for each print request; Stampaj reads its page settings to find
    ''' the usable page height.
    ''' </summary>
    Private prnDok As System.Drawing.Printing.PrintDocument
#End Region

#Region " Privatne metode "
    Private Sub Inicijalizacija()
        PodesiGrid()
        PodesiDatum()
    End Sub

    ''' <summary>
    ''' The DataGrid applies a table style only when its MappingName equals the bound table's
    ''' TableName. If the loader's table has another name, these four columns are ignored and
    ''' default columns appear instead.
    ''' </summary>
    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        KolonaValuta = New DataGridNoControlColumn
        KolonaNaziv = New DataGridNoControlColumn
        ' Only the rate column uses the editable text-box column type. It also starts read-only
        ' until OtpocniUnosNove unlocks it.
        KolonaKurs = New DataGridTextBoxExColumn
        KolonaVaziZa = New DataGridNoControlColumn
        PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgKursnaLista.HeaderFont

        KolonaValuta.HeaderText = "Valuta"
        KolonaValuta.MappingName = "Valuta"
        KolonaValuta.NullText = ""
        KolonaValuta.Width = 70
        KolonaValuta.Alignment = HorizontalAlignment.Center
        KolonaValuta.ReadOnly = True

        KolonaNaziv.HeaderText = "Naziv"
        KolonaNaziv.MappingName = "Naziv"
        KolonaNaziv.NullText = ""
        KolonaNaziv.Width = 240
        KolonaNaziv.Alignment = HorizontalAlignment.Left
        KolonaNaziv.ReadOnly = True

        KolonaKurs.HeaderText = "Kurs"
        KolonaKurs.MappingName = "Kurs"
        KolonaKurs.NullText = ""
        KolonaKurs.Width = 80
        KolonaKurs.Alignment = HorizontalAlignment.Right
        KolonaKurs.Format = "0.000000"
        KolonaKurs.ReadOnly = True
        KolonaKurs.TextBox.NumberOnly = True
        KolonaKurs.TextBox.BrojDecimala = 6

        KolonaVaziZa.HeaderText = "Važi za"
        KolonaVaziZa.MappingName = "VaziZa"
        KolonaVaziZa.Format = "0"
        KolonaVaziZa.NullText = ""
        KolonaVaziZa.Width = 60
        KolonaVaziZa.Alignment = HorizontalAlignment.Center
        KolonaVaziZa.ReadOnly = True

        Stil.GridColumnStyles.Add(KolonaValuta)
        Stil.GridColumnStyles.Add(KolonaNaziv)
        Stil.GridColumnStyles.Add(KolonaKurs)
        Stil.GridColumnStyles.Add(KolonaVaziZa)

        ' Must match the TableName of the DataTable bound in UcitajPodatke for this style to
        ' apply.
        Stil.MappingName = "KursnaLista"

        dtgKursnaLista.TableStyles.Add(Stil)
    End Sub

    ''' <summary>
    ''' Builds the timestamp passed to the loader. For today it uses the current time, e.g. today at
    ''' 14:35 gives today 14:35. For any other date it uses 8:00:00 on that date. After a successful
    ''' load it switches off edit state: save is disabled and cmdNova is unpushed.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim clsKL As New clsKursnaListaUser
        Dim datKL As Date
        Try
            With dtDatum.Value
                datKL = dtDatum.Value
                If .Date = Date.Now.Date Then
                    ' The date is rebuilt from short date and time strings and parsed back with
                    ' CDate, so it relies on the current culture reading its own short formats.
                    datKL = CDate(.ToShortDateString & " " & Date.Now.ToShortTimeString)
                Else
                    datKL = CDate(.ToShortDateString & " 8:00:00")
                End If
            End With
            _KursnaLista = clsKL.UcitajKursnuListu(datKL)
            ' Removes the grid's blank append row, so rows come only from the loader or the
            ' import.
            _KursnaLista.DefaultView.AllowNew = False
            dtgKursnaLista.DataSource = _KursnaLista
            cmdSnimi.Enabled = False
            cmdNova.Pushed = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PodesiDatum()
        dtDatum.CustomFormat = Application.CurrentCulture.DateTimeFormat.ShortDatePattern
        ' Drops the time part, so the picker holds today's date at midnight.
        dtDatum.Value = CDate(Date.Now.ToShortDateString)
    End Sub

    ''' <summary>
    ''' The current cmdNova.Pushed state chooses the branch. When pushed, every rate in memory is
    ''' zeroed, the rate column is unlocked, save is enabled and import is disabled. When not
    ''' pushed, the list is reloaded from storage, which discards anything typed.
    ''' </summary>
    Private Sub OtpocniUnosNove()
        Dim dr As DataRow
        If cmdNova.Pushed Then
            For Each dr In _KursnaLista.Rows
                dr("Kurs") = 0
            Next
            KolonaKurs.ReadOnly = False
            cmdSnimi.Enabled = True
            cmdImport.Enabled = False
            ' With no rows, setting CurrentCell to row 0 would fail, so focus is moved only when
            ' the view has rows.
            If _KursnaLista.DefaultView.Count > 0 Then
                ' Column index 2 is the third column style added in PodesiGrid, the rate column.
                dtgKursnaLista.CurrentCell = New DataGridCell(0, 2)
                KolonaKurs.TextBox.Focus()
                KolonaKurs.TextBox.SelectAll()
            End If
        Else
            cmdImport.Enabled = True
            cmdSnimi.Enabled = False
            KolonaKurs.ReadOnly = True
            UcitajPodatke()
            dtgKursnaLista.CurrentRowIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' AcceptChanges runs before the save call, so every row reaches clsKursnaListaUser in the
    ''' Unchanged state. The whole table is passed, not a set of changes. Errors are shown to the
    ''' user and not rethrown.
    ''' </summary>
    Private Sub SnimiKursnuListu()
        Dim clsKL As New clsKursnaListaUser
        Try
            Me.Cursor = Cursors.WaitCursor
            _KursnaLista.AcceptChanges()
            clsKL.SnimiKursnuListu(_KursnaLista, 0)
            MessageBox.Show("Kursna lista uspešno snimljena!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub StampajKursnuListu()
        ' Margins are in hundredths of an inch. The handler is attached to a fresh document on
        ' each call, so handlers do not pile up on one document.
        prnDok = New System.Drawing.Printing.PrintDocument
        prnDok.DefaultPageSettings.Margins.Right = 40
        prnDok.DefaultPageSettings.Margins.Left = 40
        prnDok.DefaultPageSettings.Margins.Bottom = 40
        prnDok.DefaultPageSettings.Margins.Top = 40
        AddHandler prnDok.PrintPage, AddressOf Stampaj
        Dim frmST As frmStampaTabele = New frmStampaTabele
        frmST.Document = prnDok
        frmST.ShowDialog()
    End Sub

    ''' <summary>
    ''' Called once per printed page. TrenutniRed is Static, so it keeps the row position between
    ''' page calls and carries the printout across pages. Drawing uses fixed page coordinates: the
    ''' title sits at y 40, the column headings at y 120, and the rows start at y 145.
    ''' </summary>
    Private Sub Stampaj(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Static TrenutniRed As Integer
        Dim PageHeight, BorderHeight, BorderWidth, TopEmpty As Integer
        Dim PageWidth As Integer
        Dim RC As RectangleF
        Dim PS As Printing.PageSettings = prnDok.DefaultPageSettings
        ' Usable height is the paper height minus the top and bottom margins. For example, a
        ' 1100-unit page with margins of 40 gives 1020.
        BorderHeight = PS.PaperSize.Height - PS.Margins.Top - PS.Margins.Bottom
        BorderWidth = PS.PaperSize.Width - PS.Margins.Left - PS.Margins.Right
        PS = Nothing
        PageHeight = e.PageBounds.Height
        TopEmpty = 145
        Dim brbBlack As New SolidBrush(Color.Black)
        Dim fntPom As New Font("Arial", 12, FontStyle.Bold)
        Dim sftPom As New StringFormat
        sftPom.Alignment = StringAlignment.Near
        RC = New RectangleF(50, 40, BorderHeight, fntPom.Height * 2 + 4)
        e.Graphics.DrawString("KURSNA LISTA NA DAN " & dtDatum.Value.ToShortDateString, fntPom, brbBlack, RC, sftPom)
        fntPom = New Font("Arial", 10, FontStyle.Bold)
        sftPom.Alignment = StringAlignment.Near
        RC = New RectangleF(80, 120, 380, 25)
        e.Graphics.DrawString("Naziv", fntPom, brbBlack, RC, sftPom)
        sftPom.Alignment = StringAlignment.Center
        RC = New RectangleF(460, 120, 90, 25)
        e.Graphics.DrawString("Valuta", fntPom, brbBlack, RC, sftPom)
        sftPom.Alignment = StringAlignment.Far
        RC = New RectangleF(550, 120, 100, 25)
        e.Graphics.DrawString("Kurs", fntPom, brbBlack, RC, sftPom)
        sftPom.Alignment = StringAlignment.Center
        RC = New RectangleF(650, 120, 100, 25)
        e.Graphics.DrawString("Paritet", fntPom, brbBlack, RC, sftPom)
        fntPom = New Font("Arial", 10, FontStyle.Regular)

        ' Rule under the column headings, just above the first row at y 145.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.2), 75, TopEmpty - 2, 745, TopEmpty - 2)

        Try
            While TrenutniRed <= _KursnaLista.Rows.Count - 1
                sftPom.Alignment = StringAlignment.Near
                RC = New RectangleF(80, TopEmpty, 380, 25)
                e.Graphics.DrawString(_KursnaLista.Rows(TrenutniRed)("Naziv"), fntPom, brbBlack, RC, sftPom)
                sftPom.Alignment = StringAlignment.Center
                RC = New RectangleF(460, TopEmpty, 90, 25)
                e.Graphics.DrawString(_KursnaLista.Rows(TrenutniRed)("Valuta"), fntPom, brbBlack, RC, sftPom)
                sftPom.Alignment = StringAlignment.Far
                RC = New RectangleF(550, TopEmpty, 100, 25)
                e.Graphics.DrawString(_KursnaLista.Rows(TrenutniRed)("Kurs"), fntPom, brbBlack, RC, sftPom)
                sftPom.Alignment = StringAlignment.Center
                RC = New RectangleF(650, TopEmpty, 100, 25)
                ' The unit count is shown without decimals, e.g. 100.0 prints as 100.
                e.Graphics.DrawString(CDbl(_KursnaLista.Rows(TrenutniRed)("VaziZa")).ToString("0"), fntPom, brbBlack, RC, sftPom)

                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), 75, TopEmpty + 18, 745, TopEmpty + 18)

                TrenutniRed += 1
                ' The next row starts one font height plus 10 units lower.
                TopEmpty += fntPom.Height + 10

                ' Breaks the page before a row whose top plus 20 would pass the usable height.
                ' With 1020, the break happens once TopEmpty exceeds 1000. TopEmpty is reset so
                ' the next page starts rows at 145 again.
                If (TopEmpty + 20) > BorderHeight Then
                    e.HasMorePages = True
                    TopEmpty = 145
                    Exit While
                End If
            End While
            ' Once all rows are printed, the row position returns to 0 so the next print starts
            ' from the first row.
            If TrenutniRed > _KursnaLista.Rows.Count - 1 Then
                TrenutniRed = 0
                TopEmpty = 145
                e.HasMorePages = False
            End If
        Catch ex As Exception
            MessageBox.Show("Greška štampanje!" & vbCr & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reads each "item" element of the chosen file, using its Currency, Middle_Rate and Unit
    ''' children. An item whose currency matches a row's Valuta updates only the first such row. An
    ''' item with no match is added as a new row with no Naziv. Rows whose currency is not in the
    ''' file keep their old values. The list is saved right after the loop; if the dialog is
    ''' cancelled, nothing happens.
    ''' </summary>
    Private Sub ImportKursneListe()
        Dim xmlDoc As New XmlDocument
        Dim filepath As String
        Dim ofd As OpenFileDialog
        Dim nl As XmlNodeList
        Dim nadjenaOznaka As Boolean
        Dim rbr As Integer
        Try
            ofd = New OpenFileDialog
            With ofd
                .AddExtension = True
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "xml"
                .DereferenceLinks = True
                .Filter = "XML fajlovi (*.xml)|*.xml|All files|*.*"
                .Multiselect = False
                .ShowHelp = True
                .ShowReadOnly = False
                .Title = "Izaberite fajl:"
                .ValidateNames = True
                .RestoreDirectory = True
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    filepath = .FileName
                    Me.Cursor = Cursors.WaitCursor
                    ' With no resolver, the loader does not fetch external DTDs or entities while
                    ' reading the file.
                    xmlDoc.XmlResolver = Nothing
                    xmlDoc.Load(.FileName)

                    nl = xmlDoc.GetElementsByTagName("item")
                    rbr = 1
                    For Each n As XmlNode In nl
                        nadjenaOznaka = False

                        For Each r As DataRow In _KursnaLista.Rows
                            If r("Valuta") = n("Currency").InnerText Then
                                ' The rate in the file has a decimal point (117.1234), read the same
                                ' under any culture.
                                r("Kurs") = Decimal.Parse(n("Middle_Rate").InnerText, Globalization.CultureInfo.InvariantCulture)
                                r("VaziZa") = n("Unit").InnerText
                                ' Every imported row gets KursnaListaID 0 and an RB equal to the
                                ' item's 1-based position in the file, e.g. the third item gets RB
                                ' 3.
                                r("KursnaListaID") = 0
                                r("RB") = rbr
                                nadjenaOznaka = True
                                Exit For
                            End If
                        Next

                        If Not nadjenaOznaka Then
                            Dim r As DataRow
                            r = _KursnaLista.NewRow
                            r("Valuta") = n("Currency").InnerText
                            r("Kurs") = Decimal.Parse(n("Middle_Rate").InnerText, Globalization.CultureInfo.InvariantCulture)
                            r("VaziZa") = n("Unit").InnerText
                            r("RB") = rbr
                            r("KursnaListaID") = 0
                            _KursnaLista.Rows.Add(r)
                            ' Each new row is accepted at once, so added rows are already
                            ' Unchanged before SnimiKursnuListu accepts the table again.
                            _KursnaLista.AcceptChanges()
                        End If
                        rbr += 1
                    Next
                    ' Saves without entering new-entry mode. Any error in the loop skips the save,
                    ' and the message box reports the error.
                    SnimiKursnuListu()

                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " Dogadjaji forme "
    Private Sub frmKursnaLista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicijalizacija()
        dtgKursnaLista.Focus()
    End Sub

    ''' <summary>
    ''' F4 is left to the form's KeyDown, which toggles cmdNova.Pushed and calls OtpocniUnosNove.
    ''' </summary>
    Private Sub dtgKursnaLista_KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.Keys) Handles dtgKursnaLista.KeyPressed
        Select Case e
            Case Keys.Escape : Me.Close()
            ' Enter saves only while cmdSnimi is enabled, which in this form means new-entry mode
            ' after OtpocniUnosNove.
            Case Keys.Enter : If cmdSnimi.Enabled = True Then SnimiKursnuListu()
        End Select
    End Sub

#End Region

#Region " Dogadjaji kontrola "
    Private Sub frmKursnaLista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : Me.Close()
            Case Keys.Enter : If cmdSnimi.Enabled = True Then SnimiKursnuListu()
            ' Pushed is flipped before the call because OtpocniUnosNove reads the new state to
            ' choose between starting entry and reloading.
            Case Keys.F4 : cmdNova.Pushed = Not cmdNova.Pushed : OtpocniUnosNove()
        End Select
    End Sub
    Private Sub dtDatum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDatum.ValueChanged
        ' Every date change reloads from storage, so unsaved rates are lost and edit state is
        ' switched off.
        UcitajPodatke()
    End Sub
    Private Sub cmdNova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNova.Click
        OtpocniUnosNove()
    End Sub
    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        StampajKursnuListu()
    End Sub
    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiKursnuListu()
    End Sub
    Private Sub cmdImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ImportKursneListe()
    End Sub
#End Region

End Class
