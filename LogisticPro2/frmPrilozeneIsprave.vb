Imports Logistic.Documents

''' <summary>
''' Priložene isprave (rubrika 44) jednog naimenovanja: unos u tabeli, OK ih prenosi u
''' naimenovanje. (F7) Novi dodaje red; valuta i PIB se nude kao podrazumevane vrednosti novih redova.
''' Kopiraj stavlja isprave u listu kopiranih isprava, Nalepi dodaje izabrane iz te liste.
''' </summary>
Public Class frmPrilozeneIsprave
    Inherits System.Windows.Forms.Form

#Region "Polja"
    ''' <summary>
    ''' Load reads this item's isprave and Prenesi replaces them. It must be set before the form is
    ''' shown, because Load dereferences it.
    ''' </summary>
    Private _Naimenovanje As clsNaimenovanje
    ''' <summary>
    ''' This may stay Nothing. It is read only in NalepiIsprave to refuse pasting for the ele
    ''' document type.
    ''' </summary>
    Private _JCI As clsDeklaracija
    ''' <summary>
    ''' Valuta and PIB become column defaults in Load, so they must be set before the form loads.
    ''' PIB is also passed to frmSifarnikKC.
    ''' </summary>
    Private _Valuta As String = ""
    Private _PIB As String = ""
    Private _Postupak As String = ""
    ''' <summary>
    ''' These three are set only by PrikaziSifarnikKC and keep their initial values if no KC
    ''' decision is chosen.
    ''' </summary>
    Private _ImaResenjeKC As Boolean = False
    Private _TarifniTekst As String = ""
    Private _TarifniBroj As String = ""
    ''' <summary>
    ''' All editing happens in this table. The item's collection is untouched until Prenesi.
    ''' </summary>
    Private _Tabela As DataTable
    ''' <summary>
    ''' The order here must match the value order in both Rows.Add calls (Load and NalepiIsprave). A
    ''' new column also needs a line in IspraveIzTabele.
    ''' </summary>
    Private Shared ReadOnly _Kolone() As String = {"Sifra", "Zbirni", "OriginalDok", "BrojDok", "Datum", "Godina", "CI", "PIB", "Proizvod", "Valuta", "Iznos", "VrstaIsprave"}
    Friend WithEvents dtgvIsprave As DataGridView
    Friend WithEvents cmdNovi As Button
    Friend WithEvents cmdKopiraj As Button
    Friend WithEvents cmdNalepi As Button
    Friend WithEvents cmdOk As Button
    Friend WithEvents cmdIzlaz As Button
    Friend WithEvents cmdResenjeKC As Button
#End Region

#Region "Properties"
    Public Property Naimenovanje() As clsNaimenovanje
        Get
            Return _Naimenovanje
        End Get
        Set(ByVal value As clsNaimenovanje)
            _Naimenovanje = value
        End Set
    End Property

    Public Property JCI() As clsDeklaracija
        Get
            Return _JCI
        End Get
        Set(ByVal value As clsDeklaracija)
            _JCI = value
        End Set
    End Property

    Public Property Valuta() As String
        Get
            Return _Valuta
        End Get
        Set(ByVal value As String)
            _Valuta = value
        End Set
    End Property

    Public Property PIB() As String
        Get
            Return _PIB
        End Get
        Set(ByVal value As String)
            _PIB = value
        End Set
    End Property

    Public Property Postupak() As String
        Get
            Return _Postupak
        End Get
        Set(ByVal value As String)
            _Postupak = value
        End Set
    End Property

    ''' <summary>
    ''' True kada je izabrano rešenje KC (F4); JCI tada upisuje njegov TarifniBroj i TarifniTekst u rubrike 31 i 33.
    ''' </summary>
    Public ReadOnly Property ImaResenjeKC() As Boolean
        Get
            Return _ImaResenjeKC
        End Get
    End Property

    Public ReadOnly Property TarifniTekst() As String
        Get
            Return _TarifniTekst
        End Get
    End Property

    Public ReadOnly Property TarifniBroj() As String
        Get
            Return _TarifniBroj
        End Get
    End Property
#End Region

    Public Sub New()
        ' The grid's own new-row line is off, so rows come only from DodajRed, pasting or the KC
        ' dialog.
        dtgvIsprave = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        Dim pnlDugmad As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        cmdOk = New Button With {.Text = "OK", .Width = 90, .Left = 8, .Top = 6}
        ' Izlaz closes with Cancel and skips Prenesi, so the item keeps its isprave unchanged.
        cmdIzlaz = New Button With {.Text = "Izlaz", .Width = 90, .Left = 104, .Top = 6, .DialogResult = DialogResult.Cancel}
        cmdNovi = New Button With {.Text = "Novi", .Width = 90, .Left = 200, .Top = 6}
        cmdKopiraj = New Button With {.Text = "Kopiraj", .Width = 90, .Left = 296, .Top = 6}
        cmdNalepi = New Button With {.Text = "Nalepi", .Width = 90, .Left = 392, .Top = 6}
        cmdResenjeKC = New Button With {.Text = "Rešenje KC (F4)", .Width = 130, .Left = 488, .Top = 6}
        pnlDugmad.Controls.AddRange(New Control() {cmdOk, cmdIzlaz, cmdNovi, cmdKopiraj, cmdNalepi, cmdResenjeKC})
        Me.Controls.Add(dtgvIsprave)
        Me.Controls.Add(pnlDugmad)
        Me.Text = "PRILOŽENE ISPRAVE (RUBRIKA 44)"
        Me.Size = New Size(900, 400)
        Me.StartPosition = FormStartPosition.CenterParent
        ' KeyPreview lets the form see F4, F7 and F9 before the focused control. While a cell is
        ' being edited, F4 still needs celija_KeyDown.
        Me.KeyPreview = True
        Me.CancelButton = cmdIzlaz
    End Sub

    Private Sub frmPrilozeneIsprave_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        _Tabela = New DataTable("PrilozeneIsprave")
        For Each k As String In _Kolone
            ' Every column is a String defaulting to "", so an untouched cell reads back as ""
            ' rather than DBNull.
            _Tabela.Columns.Add(k, GetType(String)).DefaultValue = ""
        Next
        ' New rows start with the given currency and PIB. For example, with _Valuta "EUR", Novi
        ' adds a row whose Valuta is "EUR". Rows loaded from existing isprave keep their own
        ' values.
        _Tabela.Columns("Valuta").DefaultValue = _Valuta
        _Tabela.Columns("PIB").DefaultValue = _PIB
        For Each pi As clsPrilozeneIsprave In _Naimenovanje.PrilozeneIsprave
            _Tabela.Rows.Add(pi.Sifra, pi.Zbirni, pi.OriginalDok, pi.BrojDok, pi.Datum, pi.Godina, pi.CI, pi.PIB, pi.Proizvod, pi.Valuta, pi.Iznos, pi.VrstaIsprave)
        Next
        dtgvIsprave.DataSource = _Tabela
    End Sub

    Private Sub DodajRed()
        Try
            ' NewRow takes the column defaults. The grid's last row is then made current, starting
            ' at its first column.
            _Tabela.Rows.Add(_Tabela.NewRow())
            dtgvIsprave.CurrentCell = dtgvIsprave.Rows(dtgvIsprave.Rows.Count - 1).Cells(0)
            dtgvIsprave.Focus()
        Catch ex As Exception
            ' An error is shown, not rethrown, so callers continue. PrikaziSifarnikKC then uses
            ' the table's last row.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Prenesi()
        ' This commits the cell still being typed so its value reaches _Tabela before the rows are
        ' read.
        dtgvIsprave.EndEdit()
        ' The collection is cleared and refilled, so rows deleted from the grid or left without
        ' Sifra drop out of the item.
        _Naimenovanje.PrilozeneIsprave.Clear()
        For Each pi As clsPrilozeneIsprave In IspraveIzTabele()
            _Naimenovanje.PrilozeneIsprave.Add(pi)
        Next
        ' This closes the dialog with OK. F9 takes the same path.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Redovi tabele sa šifrom, kao isprave ovog naimenovanja numerisane od 1.
    ''' </summary>
    Private Function IspraveIzTabele() As PrilozeneIspraveCollection
        Dim isprave As New PrilozeneIspraveCollection
        ' rb counts only the rows that are kept. For example, rows with Sifra "A", "" and "B" get
        ' RedniBroj 1 and 2.
        Dim rb As Integer = 1
        For Each red As DataRow In _Tabela.Rows
            ' Reading columns of a deleted DataRow throws, so such rows are skipped.
            If red.RowState = DataRowState.Deleted Then Continue For
            If red("Sifra").ToString.Trim = "" Then Continue For
            Dim pi As New clsPrilozeneIsprave
            ' Each isprava is tied to the current item's declaration number and item number.
            pi.BrojDeklaracije = _Naimenovanje.BrojDeklaracije
            pi.NaimRBr = _Naimenovanje.RedniBroj
            pi.RedniBroj = rb
            ' Only Sifra is trimmed. The other fields are taken as typed.
            pi.Sifra = red("Sifra").ToString.Trim
            pi.Zbirni = red("Zbirni").ToString
            pi.OriginalDok = red("OriginalDok").ToString
            pi.BrojDok = red("BrojDok").ToString
            pi.Datum = red("Datum").ToString
            pi.Godina = red("Godina").ToString
            pi.CI = red("CI").ToString
            pi.PIB = red("PIB").ToString
            pi.Proizvod = red("Proizvod").ToString
            pi.Valuta = red("Valuta").ToString
            pi.Iznos = red("Iznos").ToString
            pi.VrstaIsprave = red("VrstaIsprave").ToString
            isprave.Add(pi)
            rb += 1
        Next
        Return isprave
    End Function

    ''' <summary>
    ''' Isprave iz tabele idu u zajedničku listu kopiranih isprava, kao kopirana naimenovanja
    ''' (frmJCI.KopirajNaimenovanje).
    ''' </summary>
    Private Sub KopirajIsprave()
        dtgvIsprave.EndEdit()
        ' The shared list is created on first use. Later copies append to it, so copying twice
        ' adds the same isprave twice.
        If _Shared.ListaKopiranihIsprava Is Nothing Then
            _Shared.ListaKopiranihIsprava = New PrilozeneIspraveCollection
        End If
        ' The copies carry this item's BrojDeklaracije, NaimRBr and RedniBroj.
        For Each pi As clsPrilozeneIsprave In IspraveIzTabele()
            _Shared.ListaKopiranihIsprava.Add(pi)
        Next
    End Sub

    ''' <summary>
    ''' Isprave izabrane u listi kopiranih isprava (frmKopiranjeIsprava) dodaju se na kraj tabele.
    ''' </summary>
    Private Sub NalepiIsprave()
        ' With _JCI Nothing, pasting is allowed.
        If _JCI IsNot Nothing AndAlso _JCI.TipDokumenta = TipDokumenta.ele Then
            MessageBox.Show("Isprave možete kopirati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim frmKopiranje As New frmKopiranjeIsprava
        If frmKopiranje.ShowDialog = DialogResult.OK Then
            For Each pi As clsPrilozeneIsprave In frmKopiranje.IzabraneIsprave
                ' Pasted isprave only join the table. They reach the item on OK, where they are
                ' renumbered with the rest.
                _Tabela.Rows.Add(pi.Sifra, pi.Zbirni, pi.OriginalDok, pi.BrojDok, pi.Datum, pi.Godina, pi.CI, pi.PIB, pi.Proizvod, pi.Valuta, pi.Iznos, pi.VrstaIsprave)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rešenje KC komintenta (PIB, postupak) iz šifarnika rešenja: upisuje se u tekući red isprave
    ''' (CI/vrsta/broj/godina), a tarifni broj (12 cifara) i njegov tekst iz tarife vraćaju se JCI-ju.
    ''' </summary>
    Private Sub PrikaziSifarnikKC()
        Dim frm As New frmSifarnikKC
        ' PIB and Postupak are set before UcitajPodatke, which runs before the dialog is shown.
        frm.PIB = _PIB
        frm.Postupak = _Postupak
        frm.UcitajPodatke()
        If frm.ShowDialog = DialogResult.OK Then
            ' Red koji se upravo kuca (npr. njegova šifra) prvo se upisuje u tabelu, pa prima rešenje.
            dtgvIsprave.EndEdit()
            ' EndCurrentEdit finishes the pending DataRowView edit in the form's binding, so a row
            ' still being entered is committed before the decision is written into it.
            Me.BindingContext(_Tabela).EndCurrentEdit()
            Dim red As DataRow = Nothing
            ' The grid row's bound DataRowView gives the underlying DataRow.
            If dtgvIsprave.CurrentRow IsNot Nothing AndAlso TypeOf dtgvIsprave.CurrentRow.DataBoundItem Is DataRowView Then red = CType(dtgvIsprave.CurrentRow.DataBoundItem, DataRowView).Row
            ' With no current row, a new row is added and the table's last row receives the
            ' decision.
            If red Is Nothing Then DodajRed() : red = _Tabela.Rows(_Tabela.Rows.Count - 1)
            red("CI") = frm.CIResenja : red("VrstaIsprave") = frm.VrstaResenja
            red("BrojDok") = frm.BrojResenja : red("Godina") = frm.Godina
            ' The number is padded with zeros to 12 characters and split into the first 10 and the
            ' last 2. For example, "87032310" becomes "870323100000", giving "8703231000" and
            ' "00".
            _TarifniBroj = frm.TarifniBroj.PadRight(12, "0"c)
            _TarifniTekst = _Shared.GenerisiTarifniTekst(_Shared.Sifarnici.CarinskaTarifa, _TarifniBroj.Substring(0, 10), _TarifniBroj.Substring(10, 2))
            ' Nothing in this form resets the flag. A later choice overwrites TarifniBroj and
            ' TarifniTekst, and the values stay readable even after the form is closed with Izlaz.
            _ImaResenjeKC = True
        End If
    End Sub

    Private Sub cmdResenjeKC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdResenjeKC.Click
        PrikaziSifarnikKC()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        Prenesi()
    End Sub

    Private Sub cmdNovi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNovi.Click
        DodajRed()
    End Sub

    Private Sub cmdKopiraj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdKopiraj.Click
        KopirajIsprave()
    End Sub

    Private Sub cmdNalepi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNalepi.Click
        NalepiIsprave()
    End Sub

    Private Sub frmPrilozeneIsprave_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F7 adds a row and F9 transfers the rows and closes with OK.
        If e.KeyCode = Keys.F7 Then DodajRed()
        If e.KeyCode = Keys.F9 Then Prenesi()
        ' Handled stops the focused control from also processing F4.
        If e.KeyCode = Keys.F4 Then e.Handled = True : PrikaziSifarnikKC()
    End Sub

    ''' <summary>
    ''' F4 iz ćelije koja se menja: tabela taj taster zadržava za sebe, pa ga forma ne dobija.
    ''' </summary>
    Private Sub dtgvIsprave_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dtgvIsprave.EditingControlShowing
        ' The grid can reuse the same editing control for several cells. Removing the handler
        ' first keeps one subscription, so F4 opens the dialog once.
        RemoveHandler e.Control.KeyDown, AddressOf celija_KeyDown
        AddHandler e.Control.KeyDown, AddressOf celija_KeyDown
    End Sub

    Private Sub celija_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' F4 pressed while a cell is being edited opens the same KC dialog as the button.
        If e.KeyCode = Keys.F4 Then e.Handled = True : PrikaziSifarnikKC()
    End Sub
End Class
