' Shows the shared list _Shared.ListaKopiranihIsprava in a grid so the user can flag entries,
' delete one or all of them, and return the flagged ones to the caller. The constructor builds the
' grid's table style and binds the grid to the shared list. Space, or a left click in the first
' column, toggles each item's Izabrana between 0 and 1, and the icon column draws a check mark for
' 1. The choose button copies the Kopija of every flagged item into IzabraneIsprave and sets
' DialogResult to OK, while Escape sets Cancel. Deletions act on the shared list itself, so they
' also change it outside this form.
Imports Logistic.Controls
Imports Logistic.Documents

Imports System.IO
Imports System.ComponentModel
Imports System.Reflection

Public Class frmKopiranjeIsprava

    Public Sub New()
        InitializeComponent()
        ' Must run after InitializeComponent, because it configures and binds dtgIsprave, which
        ' the designer code creates.
        Inicijalizacija()
    End Sub

    Friend WithEvents Stil As DataGridTableStyle
    Friend WithEvents KolonaRedniBroj As DataGridNoControlColumn
    Friend WithEvents KolonaZbirni As DataGridNoControlColumn
    Friend WithEvents KolonaSifra As DataGridNoControlColumn
    Friend WithEvents KolonaBrojDokumenta As DataGridNoControlColumn
    Friend WithEvents KolonaCI As DataGridNoControlColumn
    Friend WithEvents KolonaDatum As DataGridNoControlColumn
    Friend WithEvents KolonaGodina As DataGridNoControlColumn
    Friend WithEvents KolonaIznos As DataGridNoControlColumn
    Friend WithEvents KolonaOriginalBrDok As DataGridNoControlColumn
    Friend WithEvents KolonaPIB As DataGridNoControlColumn
    Friend WithEvents KolonaProizvod As DataGridNoControlColumn
    Friend WithEvents KolonaVrstaIsprave As DataGridNoControlColumn
    Friend WithEvents KolonaIzbor As DataGridIconColumnStyle

    ''' <summary>
    ''' Stays Nothing until the choose button is first pressed, so a caller reading IzabraneIsprave
    ''' after Escape can get Nothing.
    ''' </summary>
    Private _IzabraneIsprave As PrilozeneIspraveCollection
    ''' <summary>
    ''' Loaded in PodesiGrid and handed out by the SetCellFormat handler for every row whose
    ''' Izabrana is 1.
    ''' </summary>
    Private IkonaIzabran As Icon

    Public ReadOnly Property IzabraneIsprave() As PrilozeneIspraveCollection
        Get
            Return _IzabraneIsprave
        End Get
    End Property

    Private Sub Inicijalizacija()

        PodesiGrid()

        ' With no shared list the grid stays unbound and empty.
        If _Shared.ListaKopiranihIsprava IsNot Nothing Then
            dtgIsprave.DataSource = _Shared.ListaKopiranihIsprava
        End If

    End Sub

    Private Sub PodesiGrid()

        Stil = New DataGridTableStyle
        KolonaRedniBroj = New DataGridNoControlColumn
        KolonaZbirni = New DataGridNoControlColumn
        KolonaSifra = New DataGridNoControlColumn
        KolonaBrojDokumenta = New DataGridNoControlColumn
        KolonaCI = New DataGridNoControlColumn
        KolonaDatum = New DataGridNoControlColumn
        KolonaGodina = New DataGridNoControlColumn
        KolonaIznos = New DataGridNoControlColumn
        KolonaOriginalBrDok = New DataGridNoControlColumn
        KolonaPIB = New DataGridNoControlColumn
        KolonaProizvod = New DataGridNoControlColumn
        KolonaVrstaIsprave = New DataGridNoControlColumn
        KolonaIzbor = New DataGridIconColumnStyle()

        ' The shared helper applies the common look first, and the header font is then taken from
        ' the grid so the style does not override it.
        _Shared.PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgIsprave.HeaderFont

        Dim CurrentAssembly As Reflection.Assembly = Assembly.GetAssembly(Me.GetType())
        ' The resource name is built from the assembly name plus the file name, so it depends on
        ' the icon being embedded under that prefix; a name that does not match gives no stream.
        Dim s As System.IO.Stream = CurrentAssembly.GetManifestResourceStream(CurrentAssembly.GetName().Name + ".check2.ico")

        ' Asks for the 16x16 image inside the icon file so it fits the narrow 30-pixel column.
        IkonaIzabran = New Icon(s, 16, 16)

        KolonaIzbor.HeaderText = "Ok"
        ' Binds to each item's Izabrana property, which ObeleziStavku keeps at 0 or 1 and
        ' IzaberiIspravu tests for 1.
        KolonaIzbor.MappingName = "Izabrana"
        KolonaIzbor.NullText = ""
        KolonaIzbor.Width = 30
        KolonaIzbor.Alignment = HorizontalAlignment.Center

        KolonaRedniBroj.HeaderText = "RB"
        KolonaRedniBroj.MappingName = "RedniBroj"
        KolonaRedniBroj.NullText = ""
        KolonaRedniBroj.Width = 20
        KolonaRedniBroj.Alignment = HorizontalAlignment.Center
        KolonaRedniBroj.ReadOnly = True

        KolonaZbirni.HeaderText = "S"
        KolonaZbirni.MappingName = "Zbirni"
        KolonaZbirni.NullText = ""
        KolonaZbirni.Width = 20
        KolonaZbirni.Alignment = HorizontalAlignment.Center
        KolonaZbirni.TextBox.MaxLength = 1
        KolonaZbirni.TextBox.CharacterCasing = CharacterCasing.Upper

        KolonaSifra.HeaderText = "Šifra"
        KolonaSifra.MappingName = "Sifra"
        KolonaSifra.NullText = ""
        KolonaSifra.Width = 40
        KolonaSifra.Alignment = HorizontalAlignment.Center
        KolonaSifra.TextBox.MaxLength = 3
        KolonaSifra.TextBox.CharacterCasing = CharacterCasing.Upper

        KolonaBrojDokumenta.HeaderText = "Dok.br."
        KolonaBrojDokumenta.MappingName = "BrojDok"
        KolonaBrojDokumenta.NullText = ""
        KolonaBrojDokumenta.Width = 120
        KolonaBrojDokumenta.Alignment = HorizontalAlignment.Center

        KolonaCI.HeaderText = "CI"
        KolonaCI.MappingName = "CI"
        KolonaCI.NullText = ""
        KolonaCI.Width = 60
        KolonaCI.Alignment = HorizontalAlignment.Center
        KolonaCI.TextBox.MaxLength = 5

        KolonaDatum.HeaderText = "Datum"
        KolonaDatum.MappingName = "Datum"
        KolonaDatum.NullText = ""
        KolonaDatum.Width = 100
        KolonaDatum.Alignment = HorizontalAlignment.Center

        KolonaGodina.HeaderText = "Godina"
        KolonaGodina.MappingName = "Godina"
        KolonaGodina.NullText = ""
        KolonaGodina.Width = 50
        KolonaGodina.Alignment = HorizontalAlignment.Center
        KolonaGodina.TextBox.MaxLength = 4

        KolonaIznos.HeaderText = "Iznos"
        KolonaIznos.MappingName = "Iznos"
        KolonaIznos.NullText = ""
        KolonaIznos.Width = 110
        KolonaIznos.Alignment = HorizontalAlignment.Center
        KolonaIznos.Format = "n"

        KolonaOriginalBrDok.HeaderText = "Org.Dok."
        KolonaOriginalBrDok.MappingName = "OriginalDok"
        KolonaOriginalBrDok.NullText = ""
        KolonaOriginalBrDok.Width = 120
        KolonaOriginalBrDok.Alignment = HorizontalAlignment.Center

        KolonaPIB.HeaderText = "PIB"
        KolonaPIB.MappingName = "PIB"
        KolonaPIB.NullText = ""
        KolonaPIB.Width = 90
        KolonaPIB.Alignment = HorizontalAlignment.Center

        KolonaProizvod.HeaderText = "Proizvod"
        KolonaProizvod.MappingName = "Proizvod"
        KolonaProizvod.NullText = ""
        KolonaProizvod.Width = 100
        KolonaProizvod.Alignment = HorizontalAlignment.Center

        KolonaVrstaIsprave.HeaderText = "Vrsta Isprave"
        KolonaVrstaIsprave.MappingName = "VrstaIsprave"
        KolonaVrstaIsprave.NullText = ""
        KolonaVrstaIsprave.Width = 40
        KolonaVrstaIsprave.Alignment = HorizontalAlignment.Center
        KolonaVrstaIsprave.TextBox.MaxLength = 2
        KolonaVrstaIsprave.TextBox.CharacterCasing = CharacterCasing.Upper

        ' Columns appear in the order they are added, which puts the selection column at index 0;
        ' dtgIsprave_MouseUp depends on that index.
        Stil.GridColumnStyles.Clear()
        Stil.GridColumnStyles.Add(KolonaIzbor)
        Stil.GridColumnStyles.Add(KolonaRedniBroj)
        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaZbirni)
        Stil.GridColumnStyles.Add(KolonaOriginalBrDok)
        Stil.GridColumnStyles.Add(KolonaIznos)
        Stil.GridColumnStyles.Add(KolonaCI)
        Stil.GridColumnStyles.Add(KolonaVrstaIsprave)
        Stil.GridColumnStyles.Add(KolonaBrojDokumenta)
        Stil.GridColumnStyles.Add(KolonaGodina)
        Stil.GridColumnStyles.Add(KolonaProizvod)
        Stil.GridColumnStyles.Add(KolonaDatum)
        Stil.GridColumnStyles.Add(KolonaPIB)

        ' The DataGrid applies a table style to a bound list only when MappingName equals the list
        ' type's name, so this must match the collection class.
        Stil.MappingName = "PrilozeneIspraveCollection"

        dtgIsprave.TableStyles.Add(Stil)

    End Sub

    Private Sub ObrisiIspravu()
        Dim Pozicija As Integer

        ' CurrentRowIndex is -1 when the grid has no current row.
        Pozicija = dtgIsprave.CurrentRowIndex

        If Pozicija = -1 Then
            MessageBox.Show("Morate označiti ispravu koju želite da obrišete!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            If MessageBox.Show("Da li ste sigurni da želite da obrišete ispravu iz liste za kopiranje?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' The current row is reset and the grid unbound before the list shrinks, so the
                ' grid holds no position past the new end; rebinding afterwards makes it reread
                ' the list.
                dtgIsprave.CurrentRowIndex = 0
                dtgIsprave.DataSource = Nothing

                ' Uses the index captured before the reset, so the row the user had selected is
                ' removed; this relies on grid rows matching list indices one to one.
                _Shared.ListaKopiranihIsprava.RemoveAt(Pozicija)

                dtgIsprave.DataSource = _Shared.ListaKopiranihIsprava

            End If
        End If

    End Sub

    Private Sub IzaberiIspravu()

        Try
            ' Created on first use and cleared on each press, so pressing the button twice does
            ' not add the same copies twice.
            If _IzabraneIsprave Is Nothing Then _IzabraneIsprave = New PrilozeneIspraveCollection
            _IzabraneIsprave.Clear()

            For Each Isprava As clsPrilozeneIsprave In _Shared.ListaKopiranihIsprava
                ' Only items whose flag is exactly 1 are taken, and their Kopija is returned
                ' instead of the list item itself.
                If Isprava.Izabrana = 1 Then _IzabraneIsprave.Add(Isprava.Kopija)
            Next

            ' Reached only if the loop succeeds; on an exception the message is shown and
            ' DialogResult stays unchanged.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub BrisiSveIsprave()

        If MessageBox.Show("Da li ste sigurni da želite da obrišete sva namenovanja iz liste za kopiranje?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If _Shared.ListaKopiranihIsprava IsNot Nothing Then
                ' Any exception while clearing or rebinding is swallowed, leaving the grid in
                ' whatever binding state it had reached.
                Try

                    dtgIsprave.CurrentRowIndex = 0
                    dtgIsprave.DataSource = Nothing

                    _Shared.ListaKopiranihIsprava.Clear()

                    dtgIsprave.DataSource = _Shared.ListaKopiranihIsprava

                Catch ex As Exception
                End Try


            End If
        End If

    End Sub

    Private Sub frmKopiranjeNaimenovanja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
            Case Keys.Space
                ' Toggles the flag of the grid's current row, the same as clicking its first cell.
                ObeleziStavku(dtgIsprave.CurrentRowIndex)
            Case Keys.F8
                ' Deletes only if focus can be moved to the grid, so the current row it reads is
                ' the grid's.
                If dtgIsprave.Focus() = True Then ObrisiIspravu()
        End Select
    End Sub

    ''' <summary>
    ''' ndx comes from CurrentRowIndex or from a hit test, where -1 means no row; for example a row
    ''' with Izabrana 0 becomes 1 and on a second toggle returns to 0.
    ''' </summary>
    Private Sub ObeleziStavku(ByVal ndx As Integer)

        If Not ndx = (-1) AndAlso _Shared.ListaKopiranihIsprava IsNot Nothing AndAlso _Shared.ListaKopiranihIsprava.Count > 0 Then
            If _Shared.ListaKopiranihIsprava.Item(ndx).Izabrana = 0 Then
                _Shared.ListaKopiranihIsprava.Item(ndx).Izabrana = 1
            Else
                _Shared.ListaKopiranihIsprava.Item(ndx).Izabrana = 0
            End If
        End If

        ' Repainting makes the icon column ask SetCellFormat again, so the check mark follows the
        ' new flag value.
        dtgIsprave.Refresh()

    End Sub


#Region " Handled Events "
    Private Sub cmdIzbor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        IzaberiIspravu()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        ObrisiIspravu()
    End Sub

    Private Sub cmdBrisiSve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisiSve.Click
        BrisiSveIsprave()
    End Sub


    Private Sub dtgIsprave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgIsprave.Click

    End Sub

    Private Sub dtgIsprave_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtgIsprave.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim Info As DataGrid.HitTestInfo = dtgIsprave.HitTest(e.X, e.Y)
            ' A hit in the header or outside the rows gives Row -1, which ObeleziStavku ignores;
            ' only column 0, the selection column, toggles.
            If Info.Column = 0 Then ObeleziStavku(Info.Row)
        End If
    End Sub

    ''' <summary>
    ''' Called per cell while painting: a value of 1 gets the check icon, and anything else,
    ''' including 0 or an empty value, gets no icon.
    ''' </summary>
    Private Sub KolonaIzbor_SetCellFormat(sender As Object, e As Logistic.Controls.DataGridIconColumnStyle.DataGridIconCellEventArgs) Handles KolonaIzbor.SetCellFormat
        Select Case e.CurrentCellValue
            Case 1
                e.Ikona = IkonaIzabran
            Case Else
                e.Ikona = Nothing
        End Select
    End Sub

#End Region

End Class
