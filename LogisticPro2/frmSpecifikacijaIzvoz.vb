' Prints an export specification as a landscape table with one row per declaration. A caller sets
' BrojeviDeklaracija, and the OK button loads the matching rows into TabelaIzvestaj and then
' builds a PrintDocument, shown through frmStampaTabele, whose PrintPage event runs Stampaj.
' Stampaj draws one page per call and keeps the next row index and the page number in Static
' variables, so each page continues where the last one stopped. Loading must come before printing,
' because Stampaj reads the table straight from its backing field.
Imports Logistic.Biznis
Imports Logistic.General
Imports Logistic.User
Imports System.Drawing.Printing

Public Class frmSpecifikacijaIzvoz

    Private Sub frmSpecifikacijaIzvoz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private _brojeviDeklaracija As String
    ''' <summary>
    ''' Passed unchanged to UcitajSpecifikacijuIzvoz, so it must be set before OK is clicked.
    ''' </summary>
    Public Property BrojeviDeklaracija() As String
        Get
            Return _brojeviDeklaracija
        End Get
        Set(ByVal value As String)
            _brojeviDeklaracija = value
        End Set
    End Property

    Private _TabelaIzvestaj As DataTable
    ''' <summary>
    ''' Stampaj reads the columns RB, BrojVozila, DokumentSifra, CarinskaOznaka, Datum, RUB6P1,
    ''' Bruto, OpisRobe, RUB17P1 and Fakture from this table.
    ''' </summary>
    Public Property TabelaIzvestaj() As DataTable
        Get
            Return _TabelaIzvestaj
        End Get
        Set(ByVal value As DataTable)
            _TabelaIzvestaj = value
        End Set
    End Property

    ''' <summary>
    ''' Each OK click replaces the table with a fresh query result.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim util As New clsPregledDokumenataUser
        TabelaIzvestaj = util.UcitajSpecifikacijuIzvoz(BrojeviDeklaracija)
    End Sub

    ''' <summary>
    ''' Shared with Stampaj, which takes its paper size and margins from this document's
    ''' DefaultPageSettings.
    ''' </summary>
    Private prnDok As PrintDocument
    Private Sub StampajIzvestaj()
        ' A new document and handler are made on each call, with 40 hundredths of an inch on every
        ' margin. The handler is attached before the dialog opens, so any preview or print it
        ' starts raises Stampaj.
        prnDok = New PrintDocument
        prnDok.DefaultPageSettings.Margins.Right = 40
        prnDok.DefaultPageSettings.Margins.Left = 40
        prnDok.DefaultPageSettings.Margins.Bottom = 40
        prnDok.DefaultPageSettings.Margins.Top = 40
        prnDok.DefaultPageSettings.Landscape = True


        AddHandler prnDok.PrintPage, AddressOf Stampaj

        Dim frm As New frmStampaTabele
        frm.Document = prnDok
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Draws the page number, company header, note, column titles and as many rows as fit, then
    ''' either requests another page or resets the Static counters.
    ''' </summary>
    Private Sub Stampaj(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim kol As Integer
        Dim red As Integer = 22
        Dim sirinaCT As Integer
        Dim pageHeight As Integer
        Dim y As Integer = 210
        ' PaperSize keeps portrait dimensions in landscape, so pageHeight is the horizontal extent
        ' and sirinaCT the vertical one. A paper 850 by 1100 gives pageHeight 1020 and sirinaCT
        ' 770.
        With prnDok.DefaultPageSettings
            pageHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            sirinaCT = .PaperSize.Width - .Margins.Left - .Margins.Right
        End With

        ' Statics survive between PrintPage calls: rbBr is the next row to draw and brStrane is
        ' the current page number.
        Static rbBr As Integer
        Static brStrane As Integer = 1

        Dim SlovaBrush As System.Drawing.SolidBrush
        Dim rec As RectangleF
        Dim font As Font
        Dim stFormat As StringFormat

        SlovaBrush = New SolidBrush(Color.Black)
        font = New Font("Arial", 10, FontStyle.Bold)
        stFormat = New StringFormat
        stFormat.Alignment = StringAlignment.Center

        ' Centered across the full width, 30 above the bottom of the printable height.
        rec = New RectangleF(0, sirinaCT - 30, pageHeight, font.Height * 2 + 4)
        e.Graphics.DrawString("Strana " + brStrane.ToString(), font, SlovaBrush, rec, stFormat)

        font = New Font("Arial", 9, FontStyle.Regular)
        stFormat.Alignment = StringAlignment.Near
        rec = New RectangleF(60, 50, 760, font.Height + 4)
        e.Graphics.DrawString(_Shared.OsnovnaPodesavanja.NazivPreduzeca, font, SlovaBrush, rec, stFormat)
        rec = New RectangleF(60, 50 + font.Height, 760, font.Height * 2 + 4)
        e.Graphics.DrawString(_Shared.OsnovnaPodesavanja.AdresaPreduzeca, font, SlovaBrush, rec, stFormat)

        font = New Font("Arial", 9, FontStyle.Bold)

     
        stFormat.Alignment = StringAlignment.Near

        ' These rules frame the header band; the column titles sit at 120, and rows start at 150,
        ' just under the second rule.
        e.Graphics.DrawLine(New Pen(Color.Black, 1.0F), 60, 118, pageHeight - 40, 118)
        e.Graphics.DrawLine(New Pen(Color.Black, 1.0F), 60, 150, pageHeight - 40, 150)

        stFormat.Alignment = StringAlignment.Center

        font = New Font("Arial", 9, FontStyle.Bold)

        ' The note from txtNapomena is centered across the width above the table header.
        rec = New RectangleF(0, 90, pageHeight, 50)
        e.Graphics.DrawString(txtNapomena.Text, font, SlovaBrush, rec, stFormat)


        Dim visTabele As Integer = 120
        rec = New RectangleF(60, visTabele, 40, 28)
        e.Graphics.DrawString("RB", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(100, visTabele, 120, 28)
        e.Graphics.DrawString("Reg. broj kamiona", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(220, visTabele, 60, 28)
        e.Graphics.DrawString("JCI", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(280, visTabele, 80, 28)
        e.Graphics.DrawString("Broj", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(360, visTabele, 100, 28)
        e.Graphics.DrawString("Datum", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(460, visTabele, 80, 28)
        e.Graphics.DrawString("Koleta", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(540, visTabele, 90, 28)
        e.Graphics.DrawString("Bruto", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(630, visTabele, 180, 28)
        e.Graphics.DrawString("Naziv robe", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(810, visTabele, 80, 28)
        e.Graphics.DrawString("Zemlja kupac", font, SlovaBrush, rec, stFormat)

        rec = New RectangleF(890, visTabele, 200, 28)
        e.Graphics.DrawString("Broj računa", font, SlovaBrush, rec, stFormat)

        font = New Font("Arial", 8, FontStyle.Regular)

        y = visTabele + 30

        Try

            While rbBr <= _TabelaIzvestaj.Rows.Count - 1
                ' The row height starts at 22 and grows to fit the wrapped text. If OpisRobe
                ' measures 40 high at width 180, red becomes 46; a taller Fakture at width 200 can
                ' raise it again.
                red = 22

                Dim velMax As SizeF = e.Graphics.MeasureString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("OpisRobe")), font, 180, stFormat)
                If velMax.Height > red Then red = CInt(velMax.Height + 6)

                ' Fakture is the only column checked for DBNull. CStr on a DBNull in any other
                ' column throws and lands in the Catch below.
                If _TabelaIzvestaj.Rows(rbBr).Item("Fakture") IsNot DBNull.Value Then
                    Dim maksFaktura As SizeF = e.Graphics.MeasureString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("Fakture")), font, 200, stFormat)
                    If maksFaktura.Height > red Then red = CInt(maksFaktura.Height + 6)
                End If

                ' The check runs before the row is drawn, so a row is never split. A row that would
                ' end within 28 of the printable height (over the page number) starts the next page,
                ' unless it is the first on this one; a 22 high row may start up to 50 above it.
                If y > visTabele + 30 AndAlso (y + red + 28) > sirinaCT Then
                    ' HasMorePages makes the PrintDocument call Stampaj again, and rbBr still
                    ' points at the row that did not fit.
                    brStrane += 1
                    e.HasMorePages = True
                    Exit While
                End If
                
                stFormat.Alignment = StringAlignment.Center
                rec = New RectangleF(60, y + 4, 40, red)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("RB")), font, SlovaBrush, rec, stFormat)

                rec = New RectangleF(100, y + 4, 120, red)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("BrojVozila")), font, SlovaBrush, rec, stFormat)

                rec = New RectangleF(220, y + 4, 60, red)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("DokumentSifra")), font, SlovaBrush, rec, stFormat)

                rec = New RectangleF(280, y + 4, 80, red)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("CarinskaOznaka")), font, SlovaBrush, rec, stFormat)

                ' Dates print as day.month.year.
                Dim dat As Date = CDate(_TabelaIzvestaj.Rows(rbBr).Item("Datum"))
                rec = New RectangleF(360, y + 4, 100, red)
                e.Graphics.DrawString(dat.ToString("dd.MM.yyyy"), font, SlovaBrush, rec, stFormat)

                stFormat.Alignment = StringAlignment.Center
                rec = New RectangleF(460, y + 4, 80, 25)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("RUB6P1")), font, SlovaBrush, rec, stFormat)

                ' stFormat is shared by all columns, so each column sets its alignment before
                ' drawing; Bruto is right-aligned.
                stFormat.Alignment = StringAlignment.Far
                rec = New RectangleF(540, y + 4, 90, red)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("Bruto")), font, SlovaBrush, rec, stFormat)

                stFormat.Alignment = StringAlignment.Near
                rec = New RectangleF(630, y + 4, 180, red)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("OpisRobe")), font, SlovaBrush, rec, stFormat)

                stFormat.Alignment = StringAlignment.Center
                rec = New RectangleF(810, y + 4, 80, red)
                e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("RUB17P1")), font, SlovaBrush, rec, stFormat)

                stFormat.Alignment = StringAlignment.Near
                rec = New RectangleF(890, y + 4, 200, red)
                If _TabelaIzvestaj.Rows(rbBr).Item("Fakture") IsNot DBNull.Value Then
                    e.Graphics.DrawString(CStr(_TabelaIzvestaj.Rows(rbBr).Item("Fakture")), font, SlovaBrush, rec, stFormat)
                Else
                End If


                ' A thin rule under each row at its computed height.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2F), 60, y + red, pageHeight - 40, y + red)

                rbBr += 1
                y += red
            End While
            
            ' A heavy rule closes the table at the last row. The vertical rules run from the
            ' header top down to that rule and use the same x positions as the column titles, with
            ' the right edge at pageHeight - 40.
            e.Graphics.DrawLine(New Pen(Color.Black, 1.5F), 60, y, pageHeight - 40, y)

            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 60, 118, 60, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 100, 118, 100, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 220, 118, 220, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 280, 118, 280, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 360, 118, 360, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 460, 118, 460, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 540, 118, 540, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 630, 118, 630, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 810, 118, 810, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), 890, 118, 890, y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), pageHeight - 40, 118, pageHeight - 40, y)

            ' Once every row is drawn, the counters go back to row 0 and page 1, so a later print
            ' from the same dialog starts fresh. With an empty table, the loop is skipped and this
            ' branch runs on the first page.
            If rbBr > _TabelaIzvestaj.Rows.Count - 1 Then
                rbBr = 0
                y = 145
                e.HasMorePages = False
                brStrane = 1
            Else
                y = 200
            End If

        Catch exp As Exception
            ' A failure while drawing shows the message and leaves the page with whatever was
            ' drawn so far.
            MessageBox.Show("Greška štampanje!" & vbCr & exp.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Loading must finish first, because printing reads the loaded table. Errors from either
        ' step are shown in a message box.
        Try
            UcitajPodatke()
            StampajIzvestaj()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.Close()
    End Sub

    Private Sub frmPromet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form; Enter and all other keys do nothing.
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter

            Case Else

        End Select
    End Sub

End Class
