Imports System.ComponentModel
Imports System.Reflection
Imports Logistic.Controls
Imports Logistic.Documents

''' <summary>
''' Osnova obrazaca koji nemaju nacrtan obrazac (CMR, DCV, FBL): za opis, poziciju i svako svojstvo
''' RUBxPy dokumenta ili trenutnog lista po jedno polje RxPy sa natpisom. Izmena polja se upisuje u
''' dokument; dugmad snimaju, štampaju (polja RxPy, kao kod ostalih obrazaca), menjaju napomenu i
''' listaju listove (strana 0 je zaglavlje, strana i je list i).
''' </summary>
Public MustInherit Class frmJednostavanObrazac
    Inherits System.Windows.Forms.Form

#Region "Promenljive"
    ''' <summary>
    ''' Builds, at run time, a form for a document that has no drawn layout. A toolbar with save,
    ''' print, note and page buttons sits over a two-column table that holds one labelled multiline
    ''' box per field. PostaviDokument must run first: it saves the document, titles the form and
    ''' shows page 0. PrikaziStranu reads the current object by reflection, where page 0 is the
    ''' document and page i is entry i-1 of Listovi. Each box keeps its PropertyInfo in Tag, so
    ''' Polje_TextChanged can write an edit straight back and mark the form unsaved.
    ''' </summary>
    Protected WithEvents tlbObrazac As ToolStrip
    Protected WithEvents cmdSnimi As ToolStripButton
    Protected WithEvents cmdStampaj As ToolStripButton
    Protected WithEvents cmdNapomena As ToolStripButton
    Protected WithEvents cmdPrethodni As ToolStripButton
    Protected WithEvents cmdSledeci As ToolStripButton
    Protected lblStrana As ToolStripLabel
    Protected pnlPolja As TableLayoutPanel

    ''' <summary>
    ''' Typed as Object, so members such as BrojDokumenta and Napomena are resolved by late binding,
    ''' and a document without one throws when that line runs.
    ''' </summary>
    Private _Dokument As Object
    Private _Strana As Integer = 0
    ''' <summary>
    ''' True only while PrikaziStranu rebuilds the table, so any TextChanged raised then writes
    ''' nothing back and leaves NijeSnimljen untouched.
    ''' </summary>
    Private _Ucitavanje As Boolean = False
    Private _nijeSnimljen As Boolean = False
#End Region

    Public Sub New()
        tlbObrazac = New ToolStrip
        cmdSnimi = New ToolStripButton("Snimi")
        cmdStampaj = New ToolStripButton("Štampaj")
        cmdNapomena = New ToolStripButton("Napom.")
        cmdPrethodni = New ToolStripButton("<")
        cmdSledeci = New ToolStripButton(">")
        lblStrana = New ToolStripLabel("")
        tlbObrazac.Items.AddRange(New ToolStripItem() {cmdSnimi, cmdStampaj, cmdNapomena, New ToolStripSeparator, cmdPrethodni, lblStrana, cmdSledeci})

        pnlPolja = New TableLayoutPanel
        pnlPolja.Dock = DockStyle.Fill
        pnlPolja.AutoScroll = True
        pnlPolja.ColumnCount = 2
        ' The label column is fixed at 120 pixels, and the box column takes all remaining width.
        pnlPolja.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 120))
        pnlPolja.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))

        Me.Controls.Add(pnlPolja)
        Me.Controls.Add(tlbObrazac)
        ' KeyPreview lets frmJednostavanObrazac_KeyDown see Escape, F9 and Ctrl+P even while a
        ' field box has focus.
        Me.KeyPreview = True
        Me.Size = New Size(700, 600)
    End Sub

#Region "Dokument"

    Public Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(ByVal value As Boolean)
            _nijeSnimljen = value
        End Set
    End Property

    ''' <summary>Broj strane na ekranu: 0 zaglavlje, i list i.</summary>
    Public ReadOnly Property Strana() As Integer
        Get
            Return _Strana
        End Get
    End Property

    ''' <summary>
    ''' Dokument se snima (novi dobija broj), pa se prikazuje njegovo zaglavlje.
    ''' </summary>
    Protected Sub PostaviDokument(ByVal Dokument As Object, ByVal Naziv As String)
        _Dokument = Dokument
        ' The user ID is set before Snimi, so the first save already carries it.
        _Dokument.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
        Snimi()
        Me.Text = Naziv & ": " & _Dokument.BrojDokumenta & ", " & _Dokument.Pozicija & ", " & _Dokument.Opis
        ' The Closed handler reads this number back from Tag to remove the form from the list of
        ' open documents.
        Me.Tag = _Dokument.BrojDokumenta
        PrikaziStranu(0)
    End Sub

    ''' <summary>Dodatni listovi dokumenta; Nothing kada ih nema.</summary>
    Protected Overridable Function Listovi() As IList
        Return Nothing
    End Function

    Protected MustOverride Sub SnimiDokument()

    Protected MustOverride Sub StampajDokument()

    Protected Sub Snimi()
        Try
            ' If SnimiDokument throws, the error is shown and the next line is skipped, so
            ' NijeSnimljen keeps its previous value.
            SnimiDokument()
            NijeSnimljen = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Polja strane na ekranu (ime RxPy i tekst), za clsStampaDokumenta.</summary>
    Protected Function PoljaZaStampu() As PoljaZaStampuCollection
        Dim Polja As New PoljaZaStampuCollection
        For Each c As Control In pnlPolja.Controls
            ' The type must match exactly, so labels and any subclass of TextBoxEx are skipped;
            ' the names collected are RxPy, Opis or Pozicija.
            If c.GetType Is GetType(TextBoxEx) Then Polja.Add(New clsPoljeZaStampu(c.Name, c.Text))
        Next
        Return Polja
    End Function

    Private Function Objekat() As Object
        If _Strana = 0 Then Return _Dokument
        ' Page i maps to index i-1 of Listovi, and the navigation buttons keep _Strana within 0 to
        ' the sheet count.
        Return Listovi()(_Strana - 1)
    End Function

    Private Sub PrikaziStranu(ByVal Strana As Integer)
        _Ucitavanje = True
        _Strana = Strana
        pnlPolja.SuspendLayout()
        pnlPolja.Controls.Clear()
        pnlPolja.RowCount = 0
        ' OrderBy on a Boolean key puts False first, so Opis and Pozicija come before the RUB
        ' fields.
        For Each p As PropertyInfo In Objekat().GetType().GetProperties().OrderBy(Function(x) x.Name.StartsWith("RUB"))
            If Not (p.Name.StartsWith("RUB") OrElse (Strana = 0 AndAlso (p.Name = "Opis" OrElse p.Name = "Pozicija"))) Then Continue For
            ' Only String and Decimal properties get a box, because only those two types are
            ' parsed back in Polje_TextChanged.
            If p.PropertyType IsNot GetType(String) AndAlso p.PropertyType IsNot GetType(Decimal) Then Continue For
            Dim txt As New TextBoxEx
            ' A property RUB1P2 becomes a box named R1P2 by dropping its first three letters;
            ' other names are kept as they are.
            txt.Name = IIf(p.Name.StartsWith("RUB"), "R" & p.Name.Substring(3), p.Name)
            txt.Multiline = True
            txt.Height = 34
            txt.Dock = DockStyle.Fill
            txt.Text = CStr(p.GetValue(Objekat(), Nothing))
            txt.Tag = p
            AddHandler txt.TextChanged, AddressOf Polje_TextChanged
            Dim lbl As New Label
            lbl.Text = txt.Name
            lbl.AutoSize = True
            pnlPolja.Controls.Add(lbl)
            pnlPolja.Controls.Add(txt)
        Next
        pnlPolja.ResumeLayout()
        Dim BrojStrana As Integer = 1
        ' Example: two sheets give BrojStrana 3, so on page 2 the next button is disabled and the
        ' label reads "3 od 3".
        If Listovi() IsNot Nothing Then BrojStrana += Listovi().Count
        cmdPrethodni.Enabled = _Strana > 0
        cmdSledeci.Enabled = _Strana < BrojStrana - 1
        lblStrana.Text = (_Strana + 1).ToString & " od " & BrojStrana.ToString
        _Ucitavanje = False
    End Sub

    Private Sub Polje_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _Ucitavanje Then Exit Sub
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        Dim p As PropertyInfo = CType(txt.Tag, PropertyInfo)
        If p.PropertyType Is GetType(Decimal) Then
            Dim iznos As Decimal
            ' Text that does not parse as Decimal is ignored: the property keeps its last valid
            ' value and the form is not marked unsaved.
            If Not Decimal.TryParse(txt.Text, iznos) Then Exit Sub
            p.SetValue(Objekat(), iznos, Nothing)
        Else
            p.SetValue(Objekat(), txt.Text, Nothing)
        End If
        NijeSnimljen = True
    End Sub

    Private Sub PrikaziNapomenu()
        Dim frm As New frmNapomena()
        frm.rchPravilnik.Text = _Dokument.Napomena
        ' The note is written and saved only on OK; closing the dialog any other way leaves the
        ' document untouched.
        If frm.ShowDialog() = DialogResult.OK Then
            _Dokument.Napomena = frm.rchPravilnik.Text
            Snimi()
        End If
    End Sub

#End Region

#Region "Komande"

    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSnimi.Click
        Snimi()
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStampaj.Click
        StampajDokument()
    End Sub

    Private Sub cmdNapomena_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    Private Sub cmdPrethodni_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrethodni.Click
        PrikaziStranu(_Strana - 1)
    End Sub

    Private Sub cmdSledeci_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSledeci.Click
        PrikaziStranu(_Strana + 1)
    End Sub

    Private Sub frmJednostavanObrazac_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' The prompt appears only when there are unsaved edits. Cancel keeps the form open, and No
        ' closes it without saving.
        If Not NijeSnimljen Then Exit Sub
        Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes
                Snimi()
            Case DialogResult.Cancel
                e.Cancel = True
        End Select
    End Sub

    Private Sub frmJednostavanObrazac_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(CStr(Tag))
    End Sub

    Private Sub frmJednostavanObrazac_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F9
                Snimi()
            ' P alone does nothing here; only Ctrl+P prints.
            Case Keys.P
                If e.Control Then StampajDokument()
        End Select
    End Sub

#End Region

End Class
