' Shows the shared list of copied entries (_Shared.ListaKopiranihNaimenovanja) in a grid and lets
' the user pick one, delete one or clear them all. The constructor builds the grid's table style
' before binding the list, so the columns are in place when data first appears. Choosing a row
' stores the item in IzabranoNaimenovanje and closes the dialog with OK; Escape closes it with
' Cancel. Deletions change the shared list itself, not a copy held by the form.
Imports ld = Logistic.Documents
Imports lc = Logistic.Controls
Imports lb = Logistic.Biznis

Public Class frmKopiranjeNaimenovanja
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Inicijalizacija()
    End Sub

#Region " Svojstva "
    Public ReadOnly Property IzabranoNaimenovanje() As ld.clsNaimenovanje
        Get
            Return Me._IzabranoNaimenovanje
        End Get
    End Property
#End Region

    Private Sub Inicijalizacija()
        PodesiGrid()
        ' When the shared list is Nothing, the grid stays unbound and shows no rows.
        If Not _Shared.ListaKopiranihNaimenovanja Is Nothing Then
            Me.dtgNaimenovanja.DataSource = _Shared.ListaKopiranihNaimenovanja
        End If
    End Sub

    Private Stil As DataGridTableStyle
    Private KolonaTarifnaOznaka As lc.DataGridNoControlColumn
    Private KolonaTrgNaziv As lc.DataGridNoControlColumn
    Private KolonaBruto As lc.DataGridNoControlColumn
    Private KolonaCena As lc.DataGridNoControlColumn
    Private _IzabranoNaimenovanje As ld.clsNaimenovanje
    Private Sub PodesiGrid()

        Me.Stil = New DataGridTableStyle
        Me.KolonaTarifnaOznaka = New lc.DataGridNoControlColumn
        Me.KolonaTrgNaziv = New lc.DataGridNoControlColumn
        Me.KolonaBruto = New lc.DataGridNoControlColumn
        Me.KolonaCena = New lc.DataGridNoControlColumn
        ' The shared styling is applied first, so the header font set next replaces whatever
        ' PodesiStilGrida gave it.
        _Shared.PodesiStilGrida(Me.Stil)
        Stil.HeaderFont = Me.dtgNaimenovanja.HeaderFont
        With KolonaTarifnaOznaka
            .HeaderText = "T.Oznaka"
            .MappingName = "TarifnaOznaka"
            .NullText = ""
            .Width = 95
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaTrgNaziv
            .HeaderText = "Trg.naziv"
            .MappingName = "RUB31P4"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Left
        End With

        With KolonaBruto
            ' The "n" format shows a number with group separators and two decimals, e.g. 1234.5
            ' becomes "1,234.50" under en-US settings.
            CType(KolonaBruto, DataGridTextBoxColumn).Format = "n"
            .HeaderText = "Neto"
            .MappingName = "RUB38P1"
            .NullText = ""
            .Width = 80
            .Alignment = HorizontalAlignment.Right
        End With

        With KolonaCena
            CType(KolonaCena, DataGridTextBoxColumn).Format = "n"
            .HeaderText = "Cena"
            .MappingName = "RUB42P1"
            .NullText = ""
            .Alignment = HorizontalAlignment.Right
            .Width = 80
        End With

        ' The name column takes whatever width the other three leave. For example, a 400-pixel
        ' grid gives 400 - 18 - 95 - 80 - 80 = 127.
        KolonaTrgNaziv.Width = Me.dtgNaimenovanja.Width - 18 - KolonaTarifnaOznaka.Width - KolonaBruto.Width - KolonaCena.Width

        Stil.GridColumnStyles.Add(KolonaTarifnaOznaka)
        Stil.GridColumnStyles.Add(KolonaTrgNaziv)
        Stil.GridColumnStyles.Add(KolonaBruto)
        Stil.GridColumnStyles.Add(KolonaCena)
        ' The DataGrid applies a table style only when its MappingName matches the bound list's
        ' name. If the bound list doesn't match, the grid falls back to default columns.
        Stil.MappingName = "NamenovanjeCollection"
        Me.dtgNaimenovanja.TableStyles.Add(Stil)
    End Sub

    Private Sub ObrisiNaimenovanje()
        ' CurrentRowIndex is -1 when the grid has no current row, for example when the list is
        ' empty or unbound.
        Dim Indeks As Integer = Me.dtgNaimenovanja.CurrentRowIndex
        If Indeks = -1 Then
            MessageBox.Show("Morate označiti naimenovanje koje želite da obrišete!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If MessageBox.Show("Da li ste sigurni da želite da obrišete namenovanje iz liste za kopiranje?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Indeks was read before the row is reset to 0, so the removal still targets the row
            ' the user chose. Unbinding and rebinding makes the grid show the shortened list.
            Me.dtgNaimenovanja.CurrentRowIndex = 0
            Me.dtgNaimenovanja.DataSource = Nothing
            _Shared.ListaKopiranihNaimenovanja.RemoveAt(Indeks)
            Me.dtgNaimenovanja.DataSource = _Shared.ListaKopiranihNaimenovanja
        End If
    End Sub

    Private Sub IzaberiNaimenovanje()
        Dim Indeks As Integer = Me.dtgNaimenovanja.CurrentRowIndex
        If Indeks = -1 Then
            MessageBox.Show("Morate označiti naimenovanje koje birate!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Setting DialogResult on a modal form closes it. The caller reads IzabranoNaimenovanje
        ' afterwards, and it stays Nothing if nothing was chosen.
        Me._IzabranoNaimenovanje = _Shared.ListaKopiranihNaimenovanja.Item(Indeks)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BrisiSvaNaimenovanja()
        If MessageBox.Show("Da li ste sigurni da želite da obrišete sva namenovanja iz liste za kopiranje?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If Not _Shared.ListaKopiranihNaimenovanja Is Nothing Then
                Try
                    ' Uses the same detach, change and rebind order as single deletion, so the
                    ' grid ends up showing an empty list.
                    Me.dtgNaimenovanja.CurrentRowIndex = 0
                    Me.dtgNaimenovanja.DataSource = Nothing
                    _Shared.ListaKopiranihNaimenovanja.Clear()
                    Me.dtgNaimenovanja.DataSource = _Shared.ListaKopiranihNaimenovanja
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
#Region " Eventi "
    Private Sub frmKopiranjeNaimenovanja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter and F8 act only while the grid has focus, so those keys in other controls
                ' don't select or delete. Escape cancels from anywhere.
                If Me.dtgNaimenovanja.Focused Then
                    IzaberiNaimenovanje()
                End If
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
            Case Keys.F8
                If Me.dtgNaimenovanja.Focused Then
                    ObrisiNaimenovanje()
                End If
        End Select
    End Sub

    Private Sub cmdIzbor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        IzaberiNaimenovanje()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        ObrisiNaimenovanje()
    End Sub

    Private Sub cmdBrisiSve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisiSve.Click
        BrisiSvaNaimenovanja()
    End Sub

    ''' <summary>
    ''' Activating a row in the grid takes the same path as the select button and the Enter key.
    ''' </summary>
    Private Sub dtgNaimenovanja_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgNaimenovanja.ItemActivated
        IzaberiNaimenovanje()
    End Sub

#End Region


End Class
