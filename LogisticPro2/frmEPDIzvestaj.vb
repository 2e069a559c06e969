' Shows the result of sending a declaration document. The sent XML and the XML reply appear as raw
' text, the reply's code and description go into labels, and the reply's ErrorResponse entries for
' one declaration number fill a grid. The constructor builds the grid's table style before any
' property is set. Setting XMLOdgovor fills the labels and the grid at that moment, so
' BrojDeklaracije has to be set first. Printing reads the rows back from the grid's data source,
' and static counters in the page handler keep track of the position from one page to the next.
Imports System.Xml
Imports System.Drawing.Printing
Imports Logistic.Controls
Imports Logistic.General
Imports LogisticPro2.SharedModule

Public Class frmEPDIzvestaj

    ''' <summary>
    ''' Assigning this field directly does not refresh the view; only the XMLOdgovor setter fills
    ''' the labels and the grid.
    ''' </summary>
    Private _XMLOdgvor As Xml.XmlDocument
    Private _XMLDokument As Xml.XmlDocument
    ''' <summary>
    ''' Compared as text with each ErrorResponse's DocumentNumber attribute when the reply is
    ''' assigned; changing it later does not filter the grid again.
    ''' </summary>
    Private _BrojDeklaracije As String = ""

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Runs after InitializeComponent because PodesiGrid reads the HeaderFont and Width of
        ' dtgListaGresaka, which exist only once the designer code has run.
        Inicijalizacija()
    End Sub

    ''' <summary>
    ''' Its MappingName "ListaGresaka" must match the name of the bound table, or the grid ignores
    ''' these column styles.
    ''' </summary>
    Friend WithEvents Stil As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents KolonaBrojNaimenovanja As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaBrojRubrike As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaBrojGreske As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaOpisGreske As Logistic.Controls.DataGridNoControlColumn
    ''' <summary>
    ''' Has its SetCellFormat event handled at the end of the class, where the cell text becomes an
    ''' icon.
    ''' </summary>
    Friend WithEvents KolonaTezinaGreske As Logistic.Controls.DataGridIconColumnStyle

    Public Property BrojDeklaracije() As String
        Get
            Return _BrojDeklaracije
        End Get
        Set(ByVal value As String)
            _BrojDeklaracije = value
        End Set
    End Property

    Public Property XMLOdgovor() As Xml.XmlDocument
        Get
            Return _XMLOdgvor
        End Get
        Set(ByVal value As Xml.XmlDocument)
            _XMLOdgvor = value
            ' The getter runs after the field assignment, so it returns the new document.
            rchOdgovor.Text = XMLOdgovor.InnerXml
            ' The reply must contain Code and Description under CusResMessage/Body/Response; for a
            ' missing node SelectSingleNode returns Nothing and reading InnerText throws out of
            ' the setter.
            lblSifra.Text = _XMLOdgvor.SelectSingleNode("//CusResMessage/Body/Response/Code").InnerText
            ' The lookup gets the bare code, because the appended text is added only after the
            ' call returns.
            lblSifra.Text &= " ," & _Shared.VratiTekstZaSifruEPDOdgovora(lblSifra.Text)
            lblOpis.Text = _XMLOdgvor.SelectSingleNode("//CusResMessage/Body/Response/Description").InnerText
            ' DS is reused, so rows from a reply assigned earlier stay in the table alongside the
            ' new ones.
            PrikaziListuGresaka()
        End Set
    End Property

    Public Property XMLDokument() As Xml.XmlDocument
        Get
            Return _XMLDokument
        End Get
        Set(ByVal value As Xml.XmlDocument)
            _XMLDokument = value
            ' Only shown as text; nothing in this class parses the sent document.
            rchDokument.Text = _XMLDokument.InnerXml
        End Set
    End Property

    Private Sub Inicijalizacija()
        PodesiGrid()
    End Sub

    Private Sub PodesiGrid()

        Stil = New DataGridTableStyle
        ' The shared styling is applied first, so the header font set below overrides whatever it
        ' chose.
        _Shared.PodesiStilGrida(Stil)
        KolonaBrojNaimenovanja = New DataGridNoControlColumn()
        KolonaBrojRubrike = New DataGridNoControlColumn()
        KolonaBrojGreske = New DataGridNoControlColumn()
        KolonaOpisGreske = New DataGridNoControlColumn()
        KolonaTezinaGreske = New DataGridIconColumnStyle()

        Stil.HeaderFont = dtgListaGresaka.HeaderFont

        Dim Asemblie = System.Reflection.Assembly.GetAssembly(Me.GetType())
        ' The icon must be embedded under the assembly name followed by ".ALERT.ico"; it is loaded
        ' once here and shared by every weight cell.
        Dim strImageStream = Asemblie.GetManifestResourceStream(Asemblie.GetName.Name & ".ALERT.ico")
        IkonaNG = New Icon(strImageStream, 16, 16)

        With KolonaBrojNaimenovanja
            .Format = ""
            .HeaderText = "Naim."
            .MappingName = "BrojNaimenovanja"
            .NullText = ""
            .ReadOnly = True
            .Width = 40
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaBrojRubrike
            .Format = ""
            .HeaderText = "Rubrika"
            .MappingName = "BrojRubrike"
            .ReadOnly = True
            .Width = 60
        End With

        With KolonaBrojGreske
            .Format = ""
            .HeaderText = "Šifra"
            .MappingName = "BrojGreske"
            .Width = 70
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaOpisGreske
            .Format = ""
            .HeaderText = "Opis"
            .MappingName = "OpisGreske"
            .NullText = ""
            .ReadOnly = True
            .Width = 480
            .Alignment = HorizontalAlignment.Left
        End With

        With KolonaTezinaGreske
            .HeaderText = "Težina"
            .MappingName = "TezinaGreske"
            .ReadOnly = True
            .Width = 50
            .Alignment = HorizontalAlignment.Center
        End With

        ' Overrides the 480 set above. Example: a 700-pixel grid gives 700 − 40 − 60 − 50 − 18 =
        ' 532.
        KolonaOpisGreske.Width = dtgListaGresaka.Width - KolonaBrojNaimenovanja.Width - KolonaBrojRubrike.Width - _
                                            KolonaTezinaGreske.Width - 18

        ' Display order differs from creation order: description before weight, and the code
        ' column last.
        Stil.GridColumnStyles.AddRange(New DataGridColumnStyle() {KolonaBrojNaimenovanja, KolonaBrojRubrike, KolonaOpisGreske, _
                                             KolonaTezinaGreske, KolonaBrojGreske})
        Stil.MappingName = "ListaGresaka"
        dtgListaGresaka.TableStyles.Add(Stil)

    End Sub

    Private Sub PrikaziListuGresaka()
        ' Created on the first reply and kept for the life of the form.
        If DS Is Nothing Then DS = New DSListaGresaka()
        Dim GreskaElement As Xml.XmlElement
        ' The loop variable is typed XmlElement, so every child of Body must be an element.
        ' DocumentNumber is read only on ErrorResponse children.
        For Each GreskaElement In _XMLOdgvor.SelectSingleNode("//CusResMessage/Body").ChildNodes
            If GreskaElement.Name = "ErrorResponse" AndAlso _
                    GreskaElement.Attributes("DocumentNumber").InnerText = _BrojDeklaracije Then
                Dim NovaGreska As DSListaGresaka.ListaGresakaRow = DS.ListaGresaka.NewRow()
                With NovaGreska
                    ' The GoodsItemNumber, DeclarationBoxNumber and MessageNumber attributes are
                    ' required; a missing one yields Nothing and the loop throws.
                    .BrojNaimenovanja = GreskaElement.Attributes("GoodsItemNumber").InnerText
                    .BrojRubrike = GreskaElement.Attributes("DeclarationBoxNumber").InnerText
                    .SifraGreske = GreskaElement.Attributes("MessageNumber").InnerText
                    ' Positional: the second child node holds the description and the first holds
                    ' the weight (shown as an icon when it is "NG"). Any extra node in front
                    ' shifts both values.
                    .OpisGreske = GreskaElement.ChildNodes(1).InnerText
                    .TezinaGreske = GreskaElement.ChildNodes(0).InnerText
                End With
                DS.ListaGresaka.Rows.Add(NovaGreska)
            End If
        Next
        ' Bound once the rows are in: the grid shows the rows it finds when it is bound.
        dtgListaGresaka.DataSource = DS.ListaGresaka

    End Sub

    Dim IkonaNG As Icon
    Private DS As DSListaGresaka

    ''' <summary>
    ''' Kept in a field because StampajListuGresaka reads its page settings during printing.
    ''' </summary>
    Dim PrnDok As PrintDocument

    Private Sub OtpocniStampanjeListe()

        ' Margins are in hundredths of an inch, so 40 means 0.4 inch on each side.
        If PrnDok Is Nothing Then PrnDok = New Printing.PrintDocument()
        PrnDok.DefaultPageSettings.Margins.Right = 40
        PrnDok.DefaultPageSettings.Margins.Left = 40
        PrnDok.DefaultPageSettings.Margins.Bottom = 40
        PrnDok.DefaultPageSettings.Margins.Top = 40
        ' The handler is attached once per document, because PrnDok is cleared at the end and
        ' recreated on the next call.
        AddHandler PrnDok.PrintPage, AddressOf Me.StampajListuGresaka

        Dim PrnDlg As PrintDialog = New PrintDialog()
        Dim PrnPrev As PrintPreviewDialog = New PrintPreviewDialog()

        PrnPrev.Document = PrnDok
        PrnPrev.WindowState = FormWindowState.Maximized
        ' The preview already runs StampajListuGresaka over all pages. Its static counters must be
        ' back at zero afterwards, so that Print starts again at page 1, row 0.
        ' The preview closes with Cancel also when it is simply closed, so the print dialog comes
        ' after it whatever it returned. The preview leaves its own controller on the document
        ' (Mono); the print goes through the program's printer controller, as the other printouts do.
        PrnPrev.ShowDialog()
        PrnDok.PrintController = New clsKontrolerStampe
        'Pokreni dijalog za štampu...
        PrnDlg.Document = PrnDok
        Dim PrnRes As DialogResult = PrnDlg.ShowDialog
        If PrnRes = Windows.Forms.DialogResult.OK Then
            PrnDok.Print()
        End If
        ' Dropping the document means the next print creates a new one with a single PrintPage
        ' handler.
        PrnDok = Nothing

    End Sub

    ''' <summary>
    ''' Called once per page. Static locals keep the page number and the next row index between
    ''' calls, and they reset only on the page that prints the total.
    ''' </summary>
    Private Sub StampajListuGresaka(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Static BrojPrintanaStrana As Integer
        Static ListaBroja As Integer
        Static UkupanIznos As Decimal

        Dim mRed As DSListaGresaka.ListaGresakaRow

        Dim _
            PageBounds, FooterSpace, AvailableHeight, AvailableWidth, XPosition, YPosition, _
            RowHeight As Integer
        Dim PageFont, FooterFont As System.Drawing.Font
        Dim PageBrush, FooterBrush, HeaderBackBrush, ForeBrush, GridBackBrush As Color
        Dim StringForm As StringFormat
        Dim PageBackBrush As SolidBrush
        Dim PageRect, FooterRect As RectangleF
        Dim Fits As Boolean
        Dim DataTable As DSListaGresaka.ListaGresakaDataTable

        PageBounds = e.PageBounds.Height

        Dim PrnSet As PageSettings = PrnDok.DefaultPageSettings
        ' Paper sizes are in hundredths of an inch. Letter (850 × 1100) gives 1100 − 80 = 1020
        ' here and 850 − 80 = 770 on the next line.
        AvailableHeight = PrnSet.PaperSize.Height - PrnSet.Margins.Top - PrnSet.Margins.Bottom
        AvailableWidth = PrnSet.PaperSize.Width - PrnSet.Margins.Left - PrnSet.Margins.Right
        PrnSet = Nothing

        YPosition = 150
        PageBrush = System.Drawing.Color.Black
        PageBackBrush = New SolidBrush(PageBrush)
        Fits = True

        ' Rows come from the grid's data source, so a reply must already have been shown. Without
        ' one, the failure surfaces inside the Try below as the message box.
        DataTable = CType(dtgListaGresaka.DataSource, DSListaGresaka.ListaGresakaDataTable)

        PageFont = New Font("Arial", 12, FontStyle.Bold)
        StringForm = New StringFormat()
        StringForm.Alignment = StringAlignment.Near
        PageRect = New RectangleF(50, 40, AvailableHeight, PageFont.Height * 2 + 4)
        e.Graphics.DrawString("Lista grešaka za dokument: " & Me.BrojDeklaracije, PageFont, PageBackBrush, _
                PageRect, StringForm)

        PageFont = New Font("Arial", 8, FontStyle.Bold)

        StringForm.Alignment = StringAlignment.Center
        ' The header x positions and widths match the row cells drawn in the loop; headers sit at
        ' y 120 and rows start at y 150.
        PageRect = New RectangleF(40, 120, 50, 25)
        e.Graphics.DrawString("Br.naim.", PageFont, PageBackBrush, PageRect, StringForm)

        StringForm.Alignment = StringAlignment.Center
        PageRect = New RectangleF(95, 120, 80, 25)
        e.Graphics.DrawString("Rubrika", PageFont, PageBackBrush, PageRect, StringForm)

        StringForm.Alignment = StringAlignment.Near
        PageRect = New RectangleF(180, 120, 350, 25)
        e.Graphics.DrawString("Opis greške", PageFont, PageBackBrush, PageRect, StringForm)

        StringForm.Alignment = StringAlignment.Center
        PageRect = New RectangleF(635, 120, 50, 25)
        e.Graphics.DrawString("Br.greške", PageFont, PageBackBrush, PageRect, StringForm)

        StringForm.Alignment = StringAlignment.Center
        PageRect = New RectangleF(690, 120, 50, 25)
        e.Graphics.DrawString("Težina", PageFont, PageBackBrush, PageRect, StringForm)

        StringForm.Alignment = StringAlignment.Center
        PageRect = New RectangleF(CSng((AvailableHeight - 20) / 2), AvailableWidth + 25, 150, 20)
        ' The page number is the static counter plus one, so the first page reads "Strana 1".
        e.Graphics.DrawString("Strana " & (BrojPrintanaStrana + 1).ToString, PageFont, PageBackBrush, PageRect, StringForm)

        PageFont = New Font("Arial", 8, FontStyle.Regular)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.2), 50, YPosition - 2, 710, YPosition - 2)

        Try
            ' The loop stops either when every row is drawn or when Fits is cleared after a row
            ' passes the limit.
            While ListaBroja <= DataTable.DefaultView.Count - 1 And Fits = True

                StringForm.Alignment = StringAlignment.Center
                PageRect = New RectangleF(40, YPosition, 50, 18)
                e.Graphics.DrawString(DataTable.DefaultView(ListaBroja)("BrojNaimenovanja"), PageFont, PageBackBrush, PageRect, StringForm)

                StringForm.Alignment = StringAlignment.Center
                PageRect = New RectangleF(95, YPosition, 80, 18)
                e.Graphics.DrawString(DataTable.DefaultView(ListaBroja)("BrojRubrike"), PageFont, PageBackBrush, PageRect, StringForm)

                StringForm.Alignment = StringAlignment.Near
                PageRect = New RectangleF(180, YPosition, 450, 18)
                e.Graphics.DrawString(DataTable.DefaultView(ListaBroja)("OpisGreske"), PageFont, PageBackBrush, PageRect, StringForm)

                StringForm.Alignment = StringAlignment.Center
                PageRect = New RectangleF(635, YPosition, 50, 18)
                e.Graphics.DrawString(DataTable.DefaultView(ListaBroja)("SifraGreske"), PageFont, PageBackBrush, PageRect, StringForm)

                StringForm.Alignment = StringAlignment.Center
                PageRect = New RectangleF(690, YPosition, 50, 18)
                e.Graphics.DrawString(DataTable.DefaultView(ListaBroja)("TezinaGreske"), PageFont, PageBackBrush, PageRect, StringForm)

                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), 50, YPosition + 18, 710, YPosition + 18)

                ' Each row advances by the font height plus 8. On Letter paper, rows stop once
                ' YPosition exceeds 770.
                YPosition += PageFont.Height + 8
                ' The row that crossed the limit has already been drawn, and ListaBroja still
                ' increments below, so the next page starts at the following row.
                If YPosition > AvailableWidth Then
                    e.HasMorePages = True
                    BrojPrintanaStrana += 1
                    YPosition = 150
                    Fits = False
                End If

                ListaBroja += 1

            End While

            ' The total is drawn only when the last row fits. If the last row itself overflowed,
            ' another page prints with just the headers and the total, because the loop is skipped
            ' and HasMorePages starts False.
            If ListaBroja > DataTable.DefaultView.Count - 1 And e.HasMorePages = False Then 'Zavrseno
                BrojPrintanaStrana = 0
                ListaBroja = 0
                PageFont = New Font("Arial", 10, FontStyle.Bold)
                PageRect = New RectangleF(450, YPosition + 20, 170, 20)
                e.Graphics.DrawString("Ukupno grešaka:  ", PageFont, PageBackBrush, PageRect, StringForm)

                StringForm.Alignment = StringAlignment.Center
                PageRect = New RectangleF(600, YPosition + 20, 100, 20)
                e.Graphics.DrawString(DataTable.DefaultView.Count.ToString, PageFont, PageBackBrush, PageRect, StringForm)

                e.HasMorePages = False
            End If
        Catch ex As Exception
            MessageBox.Show("Greška štampanje!" & vbCr & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Stampaj()

        ' Only the first tab prints anything, namely the error list.
        Select Case tabEPDIzvestaj.SelectedIndex
            Case 0
                OtpocniStampanjeListe()
            Case 1
            Case 2
        End Select

    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        Stampaj()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        [Close]()
    End Sub

    Private Sub KolonaTezinaGreske_SetCellFormat(ByVal sender As Object, ByVal e As Logistic.Controls.DataGridIconColumnStyle.DataGridIconCellEventArgs) Handles KolonaTezinaGreske.SetCellFormat
        Dim Vrednost As Object = e.CurrentCellValue
        ' Only the value "NG" shows the alert icon; any other weight shows no icon at all.
        If Vrednost = "NG" Then
            e.Ikona = IkonaNG
        Else
            e.Ikona = Nothing
        End If
    End Sub
End Class
