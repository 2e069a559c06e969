' Shows a print preview of a clsStampaDokumenta on A4 paper with zero margins, and prints it
' through a PrintDocument. Each PrintPage call draws every printable field from Podaci. If
' ListePodataka is set, it also draws one list of fields per page and asks for another page until
' all lists are used. Pages are counted in _BrojStrana as they render, and the preview navigation
' buttons move StartPage within that count. StampaDokumenta must be assigned before rendering,
' because the setter attaches the document to the preview and picks the printer.
Imports Logistic.Documents

Public Class frmStampa

    ''' <summary>
    ''' WithEvents lets the PrintPage and EndPrint handlers below run for both preview rendering and
    ''' real printing.
    ''' </summary>
    Private WithEvents _PrnDoc As New Printing.PrintDocument
    ''' <summary>
    ''' When True, each drawn field is also outlined with its bounding rectangle, so the layout can
    ''' be checked on paper.
    ''' </summary>
    Private _Test As Boolean
    Private _StampaDokumenta As clsStampaDokumenta
    ''' <summary>
    ''' Incremented once per rendered page and reset to zero only by Stampaj; navigation uses it as
    ''' the page count.
    ''' </summary>
    Private _BrojStrana As Integer
    ''' <summary>
    ''' Zero-based index of the next entry in ListePodataka to draw; set back to 0 after the last
    ''' list so the next rendering pass starts from the first one.
    ''' </summary>
    Private indeksListePolja As Integer = 0

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicijalizacija()
    End Sub

    Public Property Test() As Boolean
        Get
            Return (_Test)
        End Get
        Set(ByVal value As Boolean)
            _Test = value
        End Set
    End Property
    Public Property StampaDokumenta() As clsStampaDokumenta
        Get
            Return (_StampaDokumenta)
        End Get
        Set(ByVal value As clsStampaDokumenta)
            ' The document is stored before the preview is attached, so PrintPage can read it once
            ' rendering starts.
            _StampaDokumenta = value
            Me.PrnPrw.Document = _PrnDoc
            _PrnDoc.DefaultPageSettings.PrinterSettings.PrinterName = _StampaDokumenta.Stampac
        End Set
    End Property

    Private Sub Inicijalizacija()
        ' Takes the first A4 size the current printer reports; if there is none, the default paper
        ' size stays.
        For Each paper_size As Drawing.Printing.PaperSize In Me._PrnDoc.PrinterSettings.PaperSizes
            If paper_size.Kind = Drawing.Printing.PaperKind.A4 Then
                _PrnDoc.DefaultPageSettings.PaperSize = paper_size
                Exit For
            End If
        Next
        ' Margins are zeroed because fields are placed at their own absolute coordinates rather
        ' than inside MarginBounds.
        _PrnDoc.DefaultPageSettings.Margins.Left = 0
        _PrnDoc.DefaultPageSettings.Margins.Right = 0
        _PrnDoc.DefaultPageSettings.Margins.Top = 0
        _PrnDoc.DefaultPageSettings.Margins.Bottom = 0

        ' Entries are percentages; selecting one divides it by 100 to get the preview zoom factor.
        Me.cboZoom.Items.Clear()
        Me.cboZoom.Items.Add("500")
        Me.cboZoom.Items.Add("200")
        Me.cboZoom.Items.Add("150")
        Me.cboZoom.Items.Add("100")
        Me.cboZoom.Items.Add("75")
        Me.cboZoom.Items.Add("50")
        Me.cboZoom.Items.Add("25")
        Me.cboZoom.Items.Add("10")
    End Sub

    Private Sub _PrnDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles _PrnDoc.PrintPage

        Dim font As Font
        Dim pos As RectangleF
        Dim myBrush As Brush = Brushes.Black
        Dim printFormat As StringFormat
        _BrojStrana += 1

        Try
            ' Podaci is drawn on every page, because this loop runs on each PrintPage call.
            For Each polje As clsPoljeZaStampu In _StampaDokumenta.Podaci
                If polje.StampaSe = True Then
                    ' A new font is built for each field and disposed right after drawing.
                    font = New Drawing.Font(polje.NazivFonta, polje.VelicinaFonta, polje.StilFonta)
                    pos.X = polje.PozicijaX
                    pos.Y = polje.PozicijaY
                    pos.Width = polje.Sirina
                    pos.Height = polje.Visina
                    printFormat = New StringFormat
                    ' Sets horizontal alignment only; the text is laid out inside the field's
                    ' rectangle.
                    printFormat.Alignment = polje.UravnanjeFonta
                    e.Graphics.DrawString(polje.Data, font, myBrush, pos, printFormat)
                    font.Dispose()
                    If _Test Then
                        e.Graphics.DrawRectangle(Pens.Black, pos.X, pos.Y, pos.Width, pos.Height)

                    End If
                End If
            Next

            If Not _StampaDokumenta.ListePodataka Is Nothing Then

                ' Only one list is drawn per page. With 3 lists, pages 1 and 2 leave the index at
                ' 1 and 2, which are below 3, so more pages follow. On page 3 the index becomes 3,
                ' so printing ends and the index resets.
                Dim listaPolja As Object = _StampaDokumenta.ListePodataka.Item(indeksListePolja)
                indeksListePolja += 1

                For Each polje As clsPoljeZaStampu In listaPolja
                    If polje.StampaSe = True Then
                        font = New Drawing.Font(polje.NazivFonta, polje.VelicinaFonta, polje.StilFonta)
                        pos.X = polje.PozicijaX
                        pos.Y = polje.PozicijaY
                        pos.Width = polje.Sirina
                        pos.Height = polje.Visina
                        printFormat = New StringFormat
                        printFormat.Alignment = polje.UravnanjeFonta
                        e.Graphics.DrawString(polje.Data, font, myBrush, pos, printFormat)
                        font.Dispose()
                        If _Test Then
                            e.Graphics.DrawRectangle(Pens.Black, pos.X, pos.Y, pos.Width, pos.Height)

                        End If
                    End If
                Next
                If indeksListePolja < _StampaDokumenta.ListePodataka.Count Then
                    e.HasMorePages = True
                    ' The navigation controls appear only when there is more than one page.
                    PrikaziNavigaciju()
                Else
                    e.HasMorePages = False
                    indeksListePolja = 0
                End If

            End If

        Catch ex As Exception
            ' After an error the page ends without setting HasMorePages, so no further pages
            ' follow.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub Stampaj()
        ' Counters are reset so printing starts from the first list and counts pages from one.
        indeksListePolja = 0
        _BrojStrana = 0
        _PrnDoc.PrintController = New clsKontrolerStampe
        _PrnDoc.Print()
    End Sub


    Private Sub cboZoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZoom.SelectedIndexChanged
        ' The selected string, such as "150", is converted to the factor 1.5.
        PrnPrw.Zoom = cboZoom.SelectedItem / 100
    End Sub

    Private Sub cboZoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboZoom.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Dim zoom As Double
                ' Typed text counts only if it parses to a positive number; anything else leaves
                ' the zoom unchanged.
                If Double.TryParse(cboZoom.Text, zoom) AndAlso zoom > 0 Then
                    PrnPrw.Zoom = zoom / 100
                End If
        End Select
    End Sub

    Private Sub frmStampa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iPaperWidth As Integer
        Dim iWindowWidth As Integer
        Dim dFactor As Decimal
        Dim dZoomFactor As Decimal
        Dim size As System.Drawing.Printing.PaperSize = _PrnDoc.DefaultPageSettings.PaperSize

        ' Fits the page to the preview width. PaperSize.Width is in hundredths of an inch. For
        ' example, an 857 px wide preview gives 827, and A4 width 827 gives a factor of 1.0, so
        ' the box shows 100.
        iWindowWidth = PrnPrw.Width - 30
        dFactor = iWindowWidth / size.Width
        ' Rounded up for the zoom box only; the preview itself uses the unrounded factor.
        dZoomFactor = Math.Ceiling(dFactor * 100)
        cboZoom.Text = dZoomFactor
        PrnPrw.Zoom = dFactor
        PrnPrw.Focus()
    End Sub

    Private Sub PrnPrw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrnPrw.Click

        PrnPrw.Focus()

    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        Stampaj()
    End Sub

    Private Sub frmStampa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                ' With KeyPreview on, Enter in the zoom box only applies the zoom.
                If Not cboZoom.Focused Then
                    Stampaj()
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Handles keys while the preview has focus; Enter prints directly here.
    ''' </summary>
    Private Sub PrnPrw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PrnPrw.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape

                Me.Close()
            Case Keys.Enter
                Stampaj()
        End Select
    End Sub

    Private Sub PrikaziSledecuStranu()
        ' StartPage is zero-based; the label and button states are refreshed after every move.
        PrnPrw.StartPage += 1
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub
    Private Sub PrikaziPrethodnuStranu()
        PrnPrw.StartPage -= 1
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub
    Private Sub PrikaziPrvuStranu()
        PrnPrw.StartPage = 0
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub
    Private Sub PrikaziPoslednjuStranu()
        ' The last page is one less than the count because StartPage starts at 0.
        PrnPrw.StartPage = _BrojStrana - 1
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub

    Private Sub PrikaziNavigaciju()
        cmdPrethodni.Visible = True
        cmdPrvi.Visible = True
        cmdPoslednji.Visible = True
        cmdSledeci.Visible = True
        txtBrojStrane.Visible = True
    End Sub
    Private Sub SakrijNavigaciju()
        cmdPrethodni.Visible = False
        cmdPrvi.Visible = False
        cmdPoslednji.Visible = False
        cmdSledeci.Visible = False
        txtBrojStrane.Visible = False
    End Sub

    Private Sub PodesiNavigaciju()
        cmdPrethodni.Enabled = True
        cmdPrvi.Enabled = True
        cmdPoslednji.Enabled = True
        cmdSledeci.Enabled = True

        ' On a one-page document both checks hold, so all four buttons are disabled.
        If PrnPrw.StartPage = 0 Then
            cmdPrethodni.Enabled = False
            cmdPrvi.Enabled = False
        End If

        If PrnPrw.StartPage = _BrojStrana - 1 Then
            cmdPoslednji.Enabled = False
            cmdSledeci.Enabled = False
        End If

    End Sub
    Private Sub IspisiBrojStrane()
        ' For example, StartPage 1 with 5 pages shows "2 od 5".
        txtBrojStrane.Text = (PrnPrw.StartPage + 1).ToString + " od " + _BrojStrana.ToString
    End Sub
    Private Sub cmdPoslednji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPoslednji.Click
        PrikaziPoslednjuStranu()
    End Sub

    Private Sub cmdSledeci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSledeci.Click
        PrikaziSledecuStranu()
    End Sub

    Private Sub cmdPrethodni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrethodni.Click
        PrikaziPrethodnuStranu()
    End Sub

    Private Sub cmdPrvi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrvi.Click
        PrikaziPrvuStranu()
    End Sub

    ''' <summary>
    ''' Runs after rendering finishes, so the label and buttons use the final page count.
    ''' </summary>
    Private Sub _PrnDoc_EndPrint(ByVal sender As Object, ByVal e As Drawing.Printing.PrintEventArgs) Handles _PrnDoc.EndPrint
        IspisiBrojStrane()
        PodesiNavigaciju()
    End Sub

End Class
