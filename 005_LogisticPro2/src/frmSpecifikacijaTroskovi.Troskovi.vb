''' <summary>
''' Troškovi uz specifikaciju (opis i iznos): Dodaj dodaje red, Briši briše tekući red, OK zatvara
''' formu sa DialogResult.OK; pozivalac čita tabelu Troskovi.
''' </summary>
Partial Public Class frmSpecifikacijaTroskovi

    Private _Troskovi As DataTable

    Public ReadOnly Property Troskovi() As DataTable
        Get
            Return _Troskovi
        End Get
    End Property

    Private Sub frmSpecifikacijaTroskovi_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If _Troskovi Is Nothing Then
            _Troskovi = New DataTable("Troskovi")
            _Troskovi.Columns.Add("Opis", GetType(String)).DefaultValue = ""
            _Troskovi.Columns.Add("Iznos", GetType(Decimal)).DefaultValue = 0D
        End If
        Me.KeyPreview = True
        dtgTroskovi.ReadOnly = False
        dtgTroskovi.DataSource = _Troskovi
    End Sub

    Private Sub cmdDodaj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDodaj.Click
        _Troskovi.Rows.Add(_Troskovi.NewRow())
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBrisi.Click
        If dtgTroskovi.CurrentRowIndex < 0 OrElse dtgTroskovi.CurrentRowIndex >= _Troskovi.DefaultView.Count Then Exit Sub
        _Troskovi.DefaultView(dtgTroskovi.CurrentRowIndex).Delete()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub frmSpecifikacijaTroskovi_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : Me.Close()
            Case Keys.F9 : Me.DialogResult = DialogResult.OK
        End Select
    End Sub

End Class
