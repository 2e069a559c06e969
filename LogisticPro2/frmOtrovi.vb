Imports LogisticPro2.SharedModule

''' <summary>
''' Šifarnik otrova (_Shared.Sifarnici.Otrovi): tarifni broj i naziv; pretraga po početku tarifnog
''' broja ili delu naziva, Esc zatvara.
''' </summary>
Public Class frmOtrovi
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTrazi As New TextBox
    Friend WithEvents dtgOtrovi As New DataGridView

    Public Sub New()
        MyBase.New()
        Dim lblTrazi As New Label With {.Text = "Traži:", .Location = New Point(12, 12), .AutoSize = True}
        txtTrazi.SetBounds(60, 9, 250, 21)
        dtgOtrovi.SetBounds(12, 38, 560, 320)
        dtgOtrovi.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        dtgOtrovi.ReadOnly = True
        dtgOtrovi.AllowUserToAddRows = False
        dtgOtrovi.RowHeadersVisible = False
        dtgOtrovi.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dtgOtrovi.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With generated columns off, only the two columns below appear, bound by
        ' DataPropertyName.
        dtgOtrovi.AutoGenerateColumns = False
        dtgOtrovi.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "TarifniBroj", .HeaderText = "Tarifni broj", .FillWeight = 30})
        dtgOtrovi.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "Naziv", .HeaderText = "Naziv", .FillWeight = 70})
        ' The grid shows the shared Otrov table. The search filter is set on that table's
        ' DefaultView, so every other view bound to it sees the filter until FormClosed clears it.
        dtgOtrovi.DataSource = _Shared.Sifarnici.Otrovi.Otrov
        Me.Controls.AddRange(New Control() {lblTrazi, txtTrazi, dtgOtrovi})
        Me.ClientSize = New Size(584, 370)
        Me.KeyPreview = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "OTROVI"
    End Sub

    Private Sub txtTrazi_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTrazi.TextChanged
        Dim tekst As String = SharedModule._Shared.EscapeLike(txtTrazi.Text.Trim)
        ' EscapeLike is applied before the pattern is built. Example: "84 71" gives "TarifniBroj
        ' LIKE '8471*' OR Naziv LIKE '*84 71*'". An empty box removes the filter.
        _Shared.Sifarnici.Otrovi.Otrov.DefaultView.RowFilter = IIf(tekst = "", "", "TarifniBroj LIKE '" & tekst.Replace(" ", "") & "*' OR Naziv LIKE '*" & tekst & "*'")
    End Sub

    Private Sub frmOtrovi_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview makes Escape work while the search box has focus.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmOtrovi_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared filter so later users of the table see all rows.
        _Shared.Sifarnici.Otrovi.Otrov.DefaultView.RowFilter = ""
    End Sub

End Class
