Imports Logistic.Documents
Public Class frmGrupnaStampa
    ''' <summary>
    ''' The one PrintDocument serves the preview control, through the DokumentiZaStampu setter, and
    ''' the Stampaj print pass. Its PrintPage handler draws every page for both.
    ''' </summary>
    Private WithEvents _PrnDoc As New Printing.PrintDocument
    ''' <summary>
    ''' Counts the pages drawn by PrintPage. Stampaj resets it to zero. Navigation uses it as the
    ''' total page count, both for the "x od n" text and for the index of the last page.
    ''' </summary>
    Private _BrojStrana As Integer
    Private _dokumentiZaStampu As List(Of clsDokumentZaStampu)
    Private _nazivStampaca As String
    Private _pageNumbers As String
    ''' <summary>
    ''' startPage and endPage are zero-based, inclusive indices into DokumentiZaStampu. PrintPage
    ''' moves startPage forward as each document finishes, so the range must be worked out again
    ''' before each pass.
    ''' </summary>
    Private startPage As Integer
    Private endPage As Integer
    ''' <summary>
    ''' Position in the current document's ListePodataka. Each page of that document uses one entry,
    ''' and the index goes back to zero after the last entry.
    ''' </summary>
    Private indeksListePolja As Integer = 0
    ''' <summary>
    ''' Set in PrintPage while the current document still has ListePodataka entries left, so the
    ''' next page stays on the same document and startPage does not move.
    ''' </summary>
    Private novaStranaZaNaimenovanja As Boolean = False

    Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it fills cboZoom, which the designer creates.
        Inicijalizacija()
    End Sub

    ''' <summary>
    ''' Lista dokumenata čiji se sadržaj štampa.
    ''' </summary>
    Public Property DokumentiZaStampu() As List(Of clsDokumentZaStampu)
        Get
            Return _dokumentiZaStampu
        End Get
        Set(ByVal value As List(Of clsDokumentZaStampu))
            _dokumentiZaStampu = value
            Try
                ' The range comes from whatever txtPageNumbers holds at this moment. Stampaj
                ' parses it again later, so edits made afterwards still apply to printing.
                startPage = DajIndeksPrveStrane()
                endPage = DajIndeksPoslednjeStrane()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' A range that is badly formed or larger than the list shows the message and
                ' closes the form.
                Me.Close()
            End Try

            ' Attaching the document lets the preview control draw its pages through
            ' _PrnDoc_PrintPage, starting from the startPage set above.
            Me.PrnPrw.Document = _PrnDoc
        End Set
    End Property

    ''' <summary>
    ''' Naziv štampača na koji se šalje lista dokumenata.
    ''' </summary>
    Public Property NazivStampaca() As String
        Get
            Return _nazivStampaca
        End Get
        Set(ByVal value As String)
            _nazivStampaca = value
            ' Works through PrnPrw.Document, which only the DokumentiZaStampu setter assigns, so
            ' that list must be set first. The printer name then applies to both preview and
            ' printing.
            Me.PrnPrw.Document.PrinterSettings.PrinterName = _nazivStampaca
        End Set
    End Property

    Public Property PageNumbers() As String
        Get
            Return _pageNumbers
        End Get
        Set(ByVal value As String)
            _pageNumbers = value
            ' Only the text box is written. Both range parsers read txtPageNumbers, so anything
            ' the user types there later takes precedence.
            Me.txtPageNumbers.Text = _pageNumbers
        End Set
    End Property

    Private Sub Inicijalizacija()
        ' Uses the printer's A4 paper size if the printer lists one; if not, the default size
        ' stays.
        For Each PP As System.Drawing.Printing.PaperSize In Me._PrnDoc.PrinterSettings.PaperSizes
            If PP.Kind = Printing.PaperKind.A4 Then
                Me._PrnDoc.DefaultPageSettings.PaperSize = PP
                Exit For
            End If
        Next
        ' Margins are cleared; each field is placed by its own PozicijaX and PozicijaY.
        Me._PrnDoc.DefaultPageSettings.Margins.Left = 0
        Me._PrnDoc.DefaultPageSettings.Margins.Right = 0
        Me._PrnDoc.DefaultPageSettings.Margins.Top = 0
        Me._PrnDoc.DefaultPageSettings.Margins.Bottom = 0

        'zoom
        Me.cboZoom.Items.Clear()
        ' Items are percentages. cboZoom_SelectedIndexChanged divides the chosen item by 100, so
        ' "150" gives a Zoom of 1.5.
        Me.cboZoom.Items.Add("500")
        Me.cboZoom.Items.Add("200")
        Me.cboZoom.Items.Add("150")
        Me.cboZoom.Items.Add("100")
        Me.cboZoom.Items.Add("75")
        Me.cboZoom.Items.Add("50")
        Me.cboZoom.Items.Add("25")
        Me.cboZoom.Items.Add("10")
    End Sub

    ''' <summary>
    ''' Štampanje po stranama
    ''' </summary>
    Private Sub _PrnDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles _PrnDoc.PrintPage
        ' Each call draws one page: the fixed PoljaZaStampu of document startPage, then, if the
        ' document has ListePodataka, the next list from it. Example: document A has no lists,
        ' document B has 3 lists, range 0-1. The pass prints A on page 1, then B with lists 0, 1
        ' and 2 on pages 2 to 4. After that, startPage becomes 2, which is past endPage, so the
        ' pass stops with 4 pages.
        Dim brush As New SolidBrush(Color.Black)
        Dim font As Font
        Dim prectangle As RectangleF

        ' Counted before drawing, so a page that fails while drawing is still counted.
        _BrojStrana += 1
        Try
            novaStranaZaNaimenovanja = False
            'Stampaju se polja koja se ne menaju.
            For Each polje As clsPoljeZaStampu In DokumentiZaStampu(startPage).PoljaZaStampu
                If polje.StampaSe Then
                    font = New Font(polje.NazivFonta, polje.VelicinaFonta, polje.StilFonta)
                    prectangle.X = polje.PozicijaX
                    prectangle.Y = polje.PozicijaY
                    prectangle.Width = polje.Sirina
                    prectangle.Height = polje.Visina
                    Dim format As New StringFormat
                    format.Alignment = polje.UravnanjeFonta
                    ' Text is drawn inside the field's rectangle and aligned horizontally by
                    ' UravnanjeFonta.
                    e.Graphics.DrawString(polje.Data, font, brush, prectangle, format)
                    font.Dispose()
                    format.Dispose()
                End If
            Next

            If Not DokumentiZaStampu(startPage).ListePodataka Is Nothing Then
                'Stampaju se polja koja se razlikuju.
                Dim listaPodataka = DokumentiZaStampu(startPage).ListePodataka(indeksListePolja)
                ' Moved forward right after reading, so the next page of the same document takes
                ' the next list.
                indeksListePolja += 1

                For Each polje As clsPoljeZaStampu In listaPodataka
                    If polje.StampaSe Then
                        font = New Font(polje.NazivFonta, polje.VelicinaFonta, polje.StilFonta)
                        prectangle.X = polje.PozicijaX
                        prectangle.Y = polje.PozicijaY
                        prectangle.Width = polje.Sirina
                        prectangle.Height = polje.Visina
                        Dim format As New StringFormat
                        format.Alignment = polje.UravnanjeFonta
                        e.Graphics.DrawString(polje.Data, font, brush, prectangle, format)
                        font.Dispose()
                        format.Dispose()
                    End If
                Next

                ' If lists remain, another page is requested and the flag below keeps startPage on
                ' this document.
                If indeksListePolja < DokumentiZaStampu(startPage).ListePodataka.Count Then
                    e.HasMorePages = True
                    novaStranaZaNaimenovanja = True
                Else
                    e.HasMorePages = False
                    ' Reset so the next document that has lists starts from its first one.
                    indeksListePolja = 0
                End If
            End If

            ' Once the document is finished, the HasMorePages value set in the list branch is
            ' replaced. The pass then goes on to the next document, up to and including endPage.
            If novaStranaZaNaimenovanja = False Then
                startPage = startPage + 1
                If startPage <= endPage Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If
            End If
        Catch ex As Exception
            ' Errors are reported for each page; the brush is disposed in every case.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            brush.Dispose()
        End Try
    End Sub

    Private Sub Stampaj()
        Try
            ' Worked out again because drawing the preview has already moved startPage past
            ' endPage.
            startPage = DajIndeksPrveStrane()
            endPage = DajIndeksPoslednjeStrane()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Reset so the count covers only this print pass.
        _BrojStrana = 0
        Me._PrnDoc.PrintController = New clsKontrolerStampe
        Me._PrnDoc.Print()
    End Sub


    Private Function DajIndeksPrveStrane() As Integer
        ' Text is 1-based and the result is 0-based. Empty gives 0, "3" gives 2, and "2-5" gives
        ' 1.
        If String.IsNullOrEmpty(txtPageNumbers.Text) Then
            Return 0
        Else
            ' "-3" passes IsNumeric but fails the > 0 test. It falls through to the range branch,
            ' splits into "" and "3", and is rejected because "" is not numeric.
            If IsNumeric(txtPageNumbers.Text.Trim) AndAlso CInt(txtPageNumbers.Text) > 0 Then
                Return CInt(txtPageNumbers.Text) - 1
            ElseIf txtPageNumbers.Text.Contains("-") Then
                ' Spaces are removed so "2 - 5" reads as "2-5". Text with two dashes, such as
                ' "1-2-3", gives three tokens and is rejected.
                Dim tmpTokens = txtPageNumbers.Text.Replace(" ", "").Split("-"c)
                If tmpTokens.Length <> 2 Then
                    Throw New Exception("Neispravan format za raspon strana!")
                End If

                If IsNumeric(tmpTokens(0)) Then
                    Dim startPage = CInt(tmpTokens(0))
                    ' Only the first token was checked as numeric. A non-numeric end makes CInt
                    ' throw, and the caller shows that message.
                    Dim endPage = CInt(tmpTokens(1))

                    'Provera stranice
                    If startPage - 1 < 0 Then
                        Throw New Exception("Početna strana ne sme biti manja od nule!")
                    End If

                    If startPage > endPage Then
                        Throw New Exception("Početna strana mora biti manja ili jednaka krajnjoj!")
                    End If

                    Return startPage - 1
                Else
                    Throw New Exception("Neispravan format za raspon strana!")
                End If
            Else
                Throw New Exception("Neispravan format za raspon strana!")
            End If
        End If
    End Function

    ''' <summary>
    ''' The end index matches the start parsing. For example, empty gives Count - 1, "3" gives 2,
    ''' and "2-5" gives 4. The end may not exceed the number of documents.
    ''' </summary>
    Private Function DajIndeksPoslednjeStrane() As Integer
        ' An empty box means everything through the last document.
        If String.IsNullOrEmpty(txtPageNumbers.Text) Then
            Return DokumentiZaStampu.Count - 1
        Else
            If IsNumeric(txtPageNumbers.Text.Trim) AndAlso CInt(txtPageNumbers.Text) > 0 Then
                ' A single number above the document count is rejected; for example, "6" with 5
                ' documents.
                If CInt(txtPageNumbers.Text) > Me.DokumentiZaStampu.Count Then
                    Throw New Exception("Krajnja strana ne sme biti veća od ukupnog broja dokumenata!")
                End If
                Return CInt(txtPageNumbers.Text) - 1
            ElseIf txtPageNumbers.Text.Contains("-") Then
                Dim tmpTokens = txtPageNumbers.Text.Replace(" ", "").Split("-"c)
                If tmpTokens.Length <> 2 Then
                    Throw New Exception("Neispravan format za raspon strana!")
                End If

                ' Callers run DajIndeksPrveStrane first, so a bad start token has already raised
                ' its error before this check.
                If IsNumeric(tmpTokens(1)) Then
                    Dim startPage = CInt(tmpTokens(0))
                    Dim endPage = CInt(tmpTokens(1))

                    'Provera stranice
                    If endPage > Me.DokumentiZaStampu.Count Then
                        Throw New Exception("Krajnja strana ne sme biti veća od ukupnog broja dokumenata!")
                    End If

                    If startPage > endPage Then
                        Throw New Exception("Početna strana mora biti manja ili jednaka krajnjoj!")
                    End If

                    Return endPage - 1
                Else
                    Throw New Exception("Neispravan format za raspon strana!")
                End If
            Else
                Throw New Exception("Neispravan format za raspon strana!")
            End If
        End If
    End Function


    Private Sub cboZoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZoom.SelectedIndexChanged
        ' SelectedItem is a percentage string, converted by division, so "75" gives 0.75.
        Me.PrnPrw.Zoom = Me.cboZoom.SelectedItem / 100
    End Sub

    Private Sub cboZoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboZoom.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Typed text that is not a positive number is ignored.
                Dim zoom As Double
                If Double.TryParse(cboZoom.Text, zoom) AndAlso zoom > 0 Then
                    ' A typed "120" gives a Zoom of 1.2.
                    Me.PrnPrw.Zoom = zoom / 100
                End If
        End Select
    End Sub

    Private Sub frmStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PP As System.Drawing.Printing.PaperSize = Me._PrnDoc.DefaultPageSettings.PaperSize
        ' Fit to width: the preview width less 30 is divided by the paper width. For example, 797
        ' over A4's 827 gives about 0.9637, the box shows 97, and Zoom uses the exact ratio.
        Dim Wr As Integer = Me.PrnPrw.Width - 30
        Dim Ppr As Decimal = (Wr / PP.Width)
        Me.cboZoom.Text = Math.Ceiling(Ppr * 100)
        Me.PrnPrw.Zoom = Ppr
        Me.PrnPrw.Focus()
    End Sub

    Private Sub PrnPrw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrnPrw.Click
        Me.PrnPrw.Focus()
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        Stampaj()
    End Sub

    Private Sub frmStampa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' With KeyPreview on, Enter anywhere on the form except the zoom box starts printing.
            Case Keys.Enter
                ' Enter in the zoom box is left to cboZoom_KeyDown, which applies the typed zoom.
                If Not Me.cboZoom.Focused Then
                    Stampaj()
                    e.Handled = True
                End If
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub PrnPrw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PrnPrw.KeyDown
        Select Case e.KeyCode
            ' Keys that reach the preview control: Enter prints and Escape closes.
            Case Keys.Enter : Stampaj()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub PrikaziSledecuStranu()
        ' PodesiNavigaciju disables the buttons at each end, which keeps StartPage between 0 and
        ' _BrojStrana - 1.
        Me.PrnPrw.StartPage += 1
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub

    Private Sub PrikaziPrethodnuStranu()
        Me.PrnPrw.StartPage -= 1
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub

    Private Sub PrikaziPrvuStranu()
        Me.PrnPrw.StartPage = 0
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub

    Private Sub PrikaziPoslednjuStranu()
        ' The last index comes from _BrojStrana, the number of pages drawn.
        Me.PrnPrw.StartPage = _BrojStrana - 1
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub

    Private Sub PodesiNavigaciju()
        Me.cmdPrethodni.Enabled = True
        Me.cmdPrvi.Enabled = True
        Me.cmdPoslednji.Enabled = True
        Me.cmdSledeci.Enabled = True

        ' The two checks are separate, so with a single page all four buttons are disabled.
        If Me.PrnPrw.StartPage = 0 Then
            Me.cmdPrethodni.Enabled = False
            Me.cmdPrvi.Enabled = False
        End If

        If Me.PrnPrw.StartPage = _BrojStrana - 1 Then
            Me.cmdPoslednji.Enabled = False
            Me.cmdSledeci.Enabled = False
        End If
    End Sub

    Private Sub IspisiBrojStrane()
        ' Shows a 1-based position; StartPage 0 of 4 pages reads "1 od 4".
        Me.txtBrojStrane.Text = (Me.PrnPrw.StartPage + 1).ToString & " od " & _BrojStrana.ToString
    End Sub

    Private Sub cmdPoslednji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPoslednji.Click
        PrikaziPoslednjuStranu()
    End Sub

    Private Sub cmdSledeci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSledeci.Click
        PrikaziSledecuStranu()
    End Sub

    Private Sub cmdPrethodni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrethodni.Click
        PrikaziPrethodnuStranu()
    End Sub

    Private Sub cmdPrvi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrvi.Click
        PrikaziPrvuStranu()
    End Sub

    Private Sub _PrnDoc_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles _PrnDoc.EndPrint
        ' Runs once a pass over the document ends, so the page counter and buttons update after
        ' _BrojStrana is final.
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPageNumbers.Click

    End Sub


End Class
