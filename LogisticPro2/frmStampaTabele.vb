' Print preview and print dialog for a PrintDocument. Assigning Document attaches the document to
' the preview control, forces A4 paper with zero margins, and fills the zoom and printer lists. On
' load, the zoom is set from the preview width. Page navigation moves the preview's StartPage and
' shows "n od m". The total m comes from counting PrintPage events, and that count is reset only
' when printing starts.
Imports System.Drawing.Printing
Public Class frmStampaTabele
    ''' <summary>
    ''' WithEvents ties the PrintPage and EndPrint handlers below to whatever document is assigned
    ''' through Document.
    ''' </summary>
    Private WithEvents _PrnDoc As PrintDocument
    ''' <summary>
    ''' Counts PrintPage events on the document. Only Stampaj resets it, and it drives the last-page
    ''' button and the page label.
    ''' </summary>
    Private _BrojStrana As Integer
    ''' <summary>
    ''' Copy count parsed from txtBrojKopija, which Stampaj copies into PrinterSettings.
    ''' </summary>
    Private _brojKopija As Integer

    Public Property Document() As PrintDocument
        Get
            Return _PrnDoc
        End Get
        Set(ByVal Value As PrintDocument)
            ' The field must be set before Inicijalizacija, which uses _PrnDoc. Setting
            ' txtBrojKopija.Text raises TextChanged, so _brojKopija starts from the document's own
            ' copy count.
            _PrnDoc = Value
            txtBrojKopija.Text = _PrnDoc.PrinterSettings.Copies
            Me.PrnPrw.Document = _PrnDoc
            Inicijalizacija()
        End Set
    End Property

    Private Sub Inicijalizacija()
        ' With OriginAtMargins on and all margins set to 0 below, drawing coordinates start at the
        ' page corner.
        _PrnDoc.OriginAtMargins = True
        ' Takes the first A4 size the printer reports. If there is none, the paper size stays
        ' unchanged.
        For Each pprsize As System.Drawing.Printing.PaperSize In _PrnDoc.PrinterSettings.PaperSizes
            If pprsize.Kind = System.Drawing.Printing.PaperKind.A4 Then
                _PrnDoc.DefaultPageSettings.PaperSize = pprsize
                Exit For
            End If
        Next
        _PrnDoc.DefaultPageSettings.Margins.Left = 0
        _PrnDoc.DefaultPageSettings.Margins.Right = 0
        _PrnDoc.DefaultPageSettings.Margins.Top = 0
        _PrnDoc.DefaultPageSettings.Margins.Bottom = 0
        ' Items are percentages as text, and cboZoom_SelectedIndexChanged divides them by 100.
        Me.cboZoom.Items.Clear()
        Me.cboZoom.Items.Add("500")
        Me.cboZoom.Items.Add("200")
        Me.cboZoom.Items.Add("150")
        Me.cboZoom.Items.Add("100")
        Me.cboZoom.Items.Add("75")
        Me.cboZoom.Items.Add("50")
        Me.cboZoom.Items.Add("25")
        Me.cboZoom.Items.Add("10")
	    Me.PopuniListuStampaca()
	End Sub

    Private Sub PopuniListuStampaca()
        Me.cboStampac.Items.Clear()
        ' If listing printers fails, the error is shown and the form closes.
        Try
            Dim strnaz As String
            For Each strnaz In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                Me.cboStampac.Items.Add(strnaz)
            Next
            Me.OznaciDefaultStampac()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Close()
        End Try
    End Sub

    Private Sub OznaciDefaultStampac()
        ' A new PrinterSettings carries the system default printer's name, so the loop counts that
        ' printer's position in the list. If nothing matches, the count equals the number of
        ' printers, and the index setter's exception is swallowed, leaving no selection.
        Dim ps As PrinterSettings = New PrinterSettings
        Dim BrojDefaultStampaca As Integer = 0
        For Each strnaz As String In PrinterSettings.InstalledPrinters
            If ps.PrinterName = strnaz Then Exit For
            BrojDefaultStampaca += 1
        Next
        Try
            If BrojDefaultStampaca >= 0 Then
                Me.cboStampac.SelectedIndex = BrojDefaultStampaca
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboZoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboZoom.SelectedIndexChanged
        ' The selected string is converted implicitly, so "150" becomes a zoom of 1.5.
        Me.PrnPrw.Zoom = (Me.cboZoom.SelectedItem / 100)
    End Sub

    Private Sub cboZoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboZoom.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Typed text that is not a positive number is ignored.
                Dim zoom As Double
                ' Pressing Enter applies a typed zoom, so "120" becomes 1.2.
                If Double.TryParse(Me.cboZoom.Text, zoom) AndAlso zoom > 0 Then
                    Me.PrnPrw.Zoom = zoom / 100
                End If
            Case Else
        End Select
    End Sub

    Private Sub frmStampaTabele_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ps As PaperSize = _PrnDoc.DefaultPageSettings.PaperSize
        Dim uvecanje As Decimal
        ' The zoom is (preview width − 30) divided by the paper height in hundredths of an inch.
        ' For example, a width of 900 on A4 (height 1169) gives 870/1169 ≈ 0.744, and the combo
        ' shows 75.
        Dim sir As Integer = PrnPrw.Width - 30
        uvecanje = sir / ps.Height
        Me.cboZoom.Text = Math.Ceiling(uvecanje * 100)
        Me.PrnPrw.Zoom = uvecanje
        Me.PrnPrw.Focus()
    End Sub

    Private Sub PrnPrw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrnPrw.Click
        Me.PrnPrw.Focus()
    End Sub

    Private Sub Stampaj()
        ' Restarts the page count so it reflects only this print run.
        _BrojStrana = 0
        _PrnDoc.PrinterSettings.Copies = Me._brojKopija
        ' If no printer text is chosen, the document keeps its current printer.
        If Not String.IsNullOrEmpty(cboStampac.Text) Then
            _PrnDoc.DefaultPageSettings.PrinterSettings.PrinterName = Me.cboStampac.Text
        End If
        _PrnDoc.PrintController = New clsKontrolerStampe
        _PrnDoc.Print()
    End Sub

    Private _StampaDokumenta As clsStampaDokumenta
    Private Sub PrikaziSledecuStranu()
        Me.PrnPrw.StartPage += 1
        Me.IspisiBrojStrane()
    End Sub

    Private Sub PrikaziPrethodnuStranu()
        ' Stops at the first page, index 0.
        If Me.PrnPrw.StartPage > 0 Then
            Me.PrnPrw.StartPage -= 1
        End If
        Me.IspisiBrojStrane()
    End Sub

    Private Sub PrikaziPrvuStranu()
        PrnPrw.StartPage = 0
        Me.IspisiBrojStrane()
    End Sub

    Private Sub PrikaziPoslednjuStranu()
        ' StartPage is zero-based, so a count of 5 pages shows index 4.
        PrnPrw.StartPage = _BrojStrana - 1
        Me.IspisiBrojStrane()
    End Sub
    Private Sub IspisiBrojStrane()
        ' For example, StartPage 0 with 3 counted pages shows "1 od 3".
        txtBrojStrane.Text = (PrnPrw.StartPage + 1).ToString & " od " & _BrojStrana.ToString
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

    Private Sub _PrnDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles _PrnDoc.PrintPage
        _BrojStrana += 1
    End Sub

    Private Sub _PrnDoc_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles _PrnDoc.EndPrint
        ' Refreshes the label once a full pass has set the total.
        Me.IspisiBrojStrane()
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        Me.Stampaj()
    End Sub

    Private Sub txtBrojKopija_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrojKopija.TextChanged
        ' An empty box means one copy. Non-numeric text keeps the previous value.
        If Me.txtBrojKopija.Text.Trim = "" Then
            Me._brojKopija = 1
        Else
            Dim kopije As Integer
            If Integer.TryParse(Me.txtBrojKopija.Text, kopije) Then
                Me._brojKopija = kopije
            End If
        End If
    End Sub

    Private Sub txtBrojKopija_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrojKopija.Leave
        If Me.txtBrojKopija.Text.Trim = "" Then
            ' Restores the last valid copy count into a box left blank.
            Me.txtBrojKopija.Text = Me._brojKopija
        End If
    End Sub
End Class
