Imports Logistic.User
Imports LogisticPro2.SharedModule

''' <summary>
''' Pregled prometa: dokumenta organizacione jedinice prijavljenog korisnika u periodu (vrsta, broj,
''' datum, opis, primalac, carinska oznaka) i ukupan broj po vrsti, u pregledu štampe.
''' </summary>
Public Class frmPregledPrometa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A fixed dialog collects a report title and a date range. Clicking Štampaj builds the report
    ''' text with RedoviIzvestaja and passes it to StampajLinije, which pages it into the
    ''' frmStampaTabele preview. Any exception in either step becomes a message box, and the dialog
    ''' stays open.
    ''' </summary>
    Friend WithEvents txtNaslov As New TextBox
    Friend WithEvents dtDatumOD As New DateTimePicker
    Friend WithEvents dtDatumDO As New DateTimePicker
    Friend WithEvents cmdOk As New Button
    Friend WithEvents cmdIzlaz As New Button

    Public Sub New()
        MyBase.New()
        Dim lblNaslov As New Label With {.Text = "Naslov izveštaja:", .Location = New Point(12, 15), .AutoSize = True}
        Dim lblPeriod As New Label With {.Text = "Period od - do:", .Location = New Point(12, 45), .AutoSize = True}
        txtNaslov.SetBounds(120, 12, 290, 21)
        txtNaslov.Text = "PREGLED PROMETA"
        dtDatumOD.SetBounds(120, 42, 140, 21)
        dtDatumOD.Format = DateTimePickerFormat.Short
        ' The start date defaults to the first day of the current month, for example 17 March
        ' gives 1 March.
        dtDatumOD.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        dtDatumDO.SetBounds(270, 42, 140, 21)
        dtDatumDO.Format = DateTimePickerFormat.Short
        cmdOk.Text = "Štampaj"
        cmdOk.SetBounds(240, 80, 80, 26)
        cmdIzlaz.Text = "Izlaz"
        cmdIzlaz.SetBounds(330, 80, 80, 26)
        cmdIzlaz.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {lblNaslov, txtNaslov, lblPeriod, dtDatumOD, dtDatumDO, cmdOk, cmdIzlaz})
        ' Esc and the Izlaz button both close the dialog with DialogResult.Cancel.
        Me.CancelButton = cmdIzlaz
        Me.ClientSize = New Size(424, 120)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "PREGLED PROMETA"
    End Sub

    ''' <summary>Redovi izveštaja: zaglavlje, po jedan red za dokument, pa broj dokumenata po vrsti.</summary>
    Public Function RedoviIzvestaja() As List(Of String)
        ' Only the period and the logged-in organisational unit vary here; the other arguments are
        ' always the same fixed values.
        Dim dokumenta As DataTable = New clsPregledDokumenataUser().UcitajDokumenta(0, dtDatumOD.Value, dtDatumDO.Value, _Shared.UlogovanaOrgJed.OrgJedID, "", 0, "")
        Dim linije As New List(Of String) From {_Shared.OsnovnaPodesavanja.NazivPreduzeca, txtNaslov.Text, _
            "Period: " & dtDatumOD.Value.ToString("dd.MM.yyyy") & " - " & dtDatumDO.Value.ToString("dd.MM.yyyy"), "", _
            String.Format("{0,-5}{1,-20}{2,-7}{3,-12}{4,-30}{5,-25}{6}", "RB", "Broj", "Vrsta", "Datum", "Opis", "Primalac", "Carinska oznaka")}
        ' The counts are keyed by type ID in a SortedDictionary, so the summary lists types in
        ' ascending ID order, for example types 3, 1, 3 give 1 first with count 1, then 3 with
        ' count 2.
        Dim poVrsti As New SortedDictionary(Of Integer, Integer)
        For i As Integer = 0 To dokumenta.Rows.Count - 1
            Dim red As DataRow = dokumenta.Rows(i)
            Dim vrsta As Integer = CInt(red("VrstaDokumentaID"))
            poVrsti(vrsta) = If(poVrsti.ContainsKey(vrsta), poVrsti(vrsta), 0) + 1
            ' The format widths pad but never cut, so a number longer than 20 characters shifts
            ' the later columns. Opis and Primalac are cut one character short of their column
            ' width, which keeps a space before the next column.
            linije.Add(String.Format("{0,-5}{1,-20}{2,-7}{3,-12}{4,-30}{5,-25}{6}", i + 1, red("BrojDokumenta"), vrsta, CDate(red("Datum")).ToString("dd.MM.yyyy"), _
                Skrati(red("Opis"), 29), Skrati(red("Primalac"), 24), red("CarinskaOznaka")))
        Next
        linije.Add("")
        For Each par As KeyValuePair(Of Integer, Integer) In poVrsti
            linije.Add(frmPregled.NazivVrste(par.Key) & ": " & par.Value)
        Next
        linije.Add("Ukupno dokumenata: " & dokumenta.Rows.Count)
        Return linije
    End Function

    ''' <summary>
    ''' DBNull gives empty text here. For example, 35 characters with duzina 29 keep only the first
    ''' 29.
    ''' </summary>
    Private Shared Function Skrati(ByVal vrednost As Object, ByVal duzina As Integer) As String
        Dim tekst As String = vrednost.ToString()
        Return If(tekst.Length > duzina, tekst.Substring(0, duzina), tekst)
    End Function

    ''' <summary>Redovi teksta stranu po stranu (Courier New 8, ivica 40), u pregledu štampe frmStampaTabele.</summary>
    Friend Shared Sub StampajLinije(ByVal linije As List(Of String))
        Dim prnDok As New Drawing.Printing.PrintDocument
        ' The handler closes over sledeca, so each PrintPage call resumes where the previous page
        ' stopped.
        Dim sledeca As Integer = 0
        AddHandler prnDok.PrintPage, Sub(s As Object, ev As Drawing.Printing.PrintPageEventArgs)
                                         Dim font As New Font("Courier New", 8)
                                         Dim y As Single = 40
                                         ' A line is drawn only if its full height fits above the
                                         ' 40-pixel bottom margin.
                                         While sledeca < linije.Count AndAlso y + font.Height <= ev.PageBounds.Height - 40
                                             ev.Graphics.DrawString(linije(sledeca), font, Brushes.Black, 40, y)
                                             y += font.Height
                                             sledeca += 1
                                         End While
                                         ev.HasMorePages = sledeca < linije.Count
                                         ' After the last page the counter goes back to 0, so the
                                         ' preview can be rendered again or printed and still
                                         ' start at line one.
                                         If Not ev.HasMorePages Then sledeca = 0
                                     End Sub
        Dim frm As New frmStampaTabele
        frm.Document = prnDok
        frm.ShowDialog()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        Try
            StampajLinije(RedoviIzvestaja())
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
