Imports Logistic.Controls

Public Class frmOJSifarnik

#Region "Polja"

    'Stil tabele grid-a.
    Private Stil As DataGridTableStyle

    'Sprečava filtriranje podataka dok se tekst boksovi čiste.
    Private _Ciscenje As Boolean = False

    'Data tabela loajuta koja se koristi kao izvor podataka.
    Private _orgJed As Logistic.General.DSOrgJed.OrgJedDataTable

#End Region

#Region "Propertiji"

    ''' <summary>
    ''' VRednost šifre vraćene iz sifarnika.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Sifra() As String
        Get
            Return _Sifra
        End Get
    End Property

    ''' <summary>
    ''' This stays empty unless a row is returned with Enter.
    ''' </summary>
    Dim _Sifra As String = ""

    ''' <summary>
    ''' VRednost naziva vraćene iz sifarnika.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Naziv() As String
        Get
            Return _Naziv
        End Get
    End Property

    Dim _Naziv As String = ""

#End Region

#Region "Metode"

    ''' <summary>
    ''' Metoda koja vrši definisanje kolona u grid-u pri otvaranju.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PodesiGrid()
        ' Both columns are created before either width is set, because setting a width raises
        ' WidthChanged, which calls PodesiFilter, and that reads both columns.
        Stil = New DataGridTableStyle
        KolonaSifra = New DataGridNoControlColumn
        KolonaNaziv = New DataGridNoControlColumn

        LogisticPro2.SharedModule._Shared.PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgSifarnik.HeaderFont

        With KolonaSifra
            ' MappingName must match the column name in the OrgJed table, or the column stays
            ' empty.
            .HeaderText = "Šifra" : .MappingName = "OrgJedID" : .NullText = "" : .Width = 80
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaNaziv
            .Format = ""
            .HeaderText = "Naziv" : .MappingName = "Naziv" : .NullText = "" : .Width = 430
            .Alignment = HorizontalAlignment.Left
            .AutoVisina = True
        End With

        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaNaziv)
        ' The style only applies when this matches the TableName of the bound table.
        Stil.MappingName = "OrgJed"
        dtgSifarnik.TableStyles.Add(Stil)
    End Sub

    ''' <summary>
    ''' Vrši filtriranje tekst boksova.
    ''' </summary>
    ''' <param name="sender">Kontrola koja opaljuje događaj.</param>
    ''' <param name="e">Argumenti događaja.</param>
    ''' <remarks></remarks>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifra.KeyDown, txtNaziv.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    ' Marking the key handled keeps the caret in the text box from moving.
                    e.Handled = True
                    If dtgSifarnik.CurrentRowIndex <> 0 Then dtgSifarnik.CurrentRowIndex -= 1
                Catch
                End Try
                ' Focus goes back to the filter box so that typing keeps filtering.
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    If dtgSifarnik.CurrentRowIndex <> _orgJed.DefaultView.Count - 1 Then dtgSifarnik.CurrentRowIndex += 1
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                If (dtgSifarnik.CurrentRowIndex - dtgSifarnik.VisibleRowCount) < 0 Then
                    dtgSifarnik.CurrentRowIndex = 0
                Else
                    ' The step is one less than a page, so the old top row stays visible. For
                    ' example, row 30 with 10 visible rows goes to 21. The result is clamped at 0.
                    dtgSifarnik.CurrentRowIndex = dtgSifarnik.CurrentRowIndex - dtgSifarnik.VisibleRowCount + 1
                End If

                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                If (dtgSifarnik.CurrentRowIndex + dtgSifarnik.VisibleRowCount) > _orgJed.DefaultView.Count Then
                    dtgSifarnik.CurrentRowIndex = _orgJed.DefaultView.Count - 1
                Else
                    ' For example, row 5 with 10 visible rows goes to 14. When a full page would
                    ' pass the end, the last row is selected.
                    dtgSifarnik.CurrentRowIndex = dtgSifarnik.CurrentRowIndex + dtgSifarnik.VisibleRowCount - 1
                End If

                If Not sender.Focused Then sender.focus()
            Case Keys.Enter
                PrebaciPodatke()
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                ' F11 and F12 change the opacity in steps of 0.01, kept between 0 and 1.
                If Me.Opacity > 0.0 Then Me.Opacity -= 0.01
            Case Keys.F12
                If Me.Opacity < 1.0 Then Me.Opacity += 0.01
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Vrši kopiranje podatka u data table iz tekst boxa i vrši filtriranje podataka.
    ''' </summary>
    ''' <param name="sender">Kontrola koja opaljuje događaj.</param>
    ''' <param name="e">Argumenti događaja.</param>
    ''' <remarks></remarks>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.TextChanged, txtNaziv.TextChanged
        If _Ciscenje Then Exit Sub

        Select Case sender.Name
            Case txtSifra.Name
                ' This is a prefix match, and doubling single quotes keeps the RowFilter literal
                ' valid. For example, "AB" gives OrgJedID LIKE 'AB*'. Each box's filter replaces
                ' the other's.
                _orgJed.DefaultView.RowFilter = " OrgJedID LIKE '" & SharedModule._Shared.EscapeLike(txtSifra.Text.Trim) & "*'"
            Case txtNaziv.Name
                ' This matches the text anywhere in the name.
                _orgJed.DefaultView.RowFilter = " Naziv LIKE '*" & SharedModule._Shared.EscapeLike(txtNaziv.Text.Trim) & "*'"
        End Select
    End Sub

    ''' <summary>
    ''' Ucitava podatke u grid.
    ''' </summary>
    ''' <param name="sender">Forma koja opaljuje događaj.</param>
    ''' <param name="e">Argumenti događaja.</param>
    ''' <remarks></remarks>
    Private Sub frmSifarnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _orgJed = LogisticPro2.SharedModule._Shared.Sifarnici.OrgJedinice.OrgJed
        dtgSifarnik.DataSource = _orgJed
        PodesiGrid()
    End Sub

    ''' <summary>
    ''' VRši prebacivanje podatka iz izabranog reda u polja koja vraćaju podatke.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PrebaciPodatke()
        DialogResult = Windows.Forms.DialogResult.OK

        ' An empty view still returns OK, with empty Sifra and Naziv.
        If _orgJed.DefaultView.Count = 0 Then
            _Sifra = ""
            _Naziv = ""
        Else
            ' The index is taken from DefaultView, because the grid rows follow the filtered view
            ' and not the table.
            _Sifra = _orgJed.DefaultView.Item(Me.dtgSifarnik.CurrentRowIndex)("OrgJedID")
            _Naziv = _orgJed.DefaultView.Item(Me.dtgSifarnik.CurrentRowIndex)("Naziv")
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Obrađuje pritiske tastera.
    ''' </summary>
    ''' <param name="sender">Forma koja opaljuje događaj.</param>
    ''' <param name="e">Argumenti događaja.</param>
    ''' <remarks></remarks>
    Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                PrebaciPodatke()
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                If Me.Opacity > 0.0 Then Me.Opacity -= 0.01
                e.Handled = True
            Case Keys.F12
                If Me.Opacity < 1.0 Then Me.Opacity += 0.01
                e.Handled = True
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' OBrađuje dešavanje ulaska u tekst boks.
    ''' </summary>
    ''' <param name="sender">Kontrola koja opaljuje događaj.</param>
    ''' <param name="e">Argument događaja.</param>
    ''' <remarks></remarks>
    Private Sub txtNaziv_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaziv.Enter, txtSifra.Enter
        ' Clearing the other box raises its TextChanged, and without this flag that would replace
        ' the current filter with a match-all one. The previous filter stays until the user types.
        _Ciscenje = True

        Select Case sender.Name
            Case txtSifra.Name
                txtNaziv.Clear()
            Case txtNaziv.Name
                txtSifra.Clear()
            Case Else
        End Select

        _Ciscenje = False
    End Sub

    ''' <summary>
    ''' Vrši podešavanje kontrola za unos podataka na neke prozvoljne vrednosti.
    ''' </summary>
    ''' <remarks>Ako se promeni razmestaj kolona u grid-u, ovu metodu je potrebno doraditi da ne bude po pretpostavci, poput trenutne.</remarks>
    Private Sub PodesiFilter()
        With txtSifra
            .Width = KolonaSifra.Width
        End With

        With txtNaziv
            ' The box is placed one pixel after the code box. For example, left 2 and width 80
            ' give 83.
            .Left = txtSifra.Left + txtSifra.Width + 1
            .Width = KolonaNaziv.Width
        End With
    End Sub

    Private Sub Kolona_WidthChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KolonaSifra.WidthChanged, KolonaNaziv.WidthChanged
        PodesiFilter()
    End Sub

#End Region

End Class
