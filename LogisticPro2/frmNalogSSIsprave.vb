Imports Logistic.General

''' <summary>
''' Priložene isprave naloga spoljnoj službi (šifra, broj, napomena). Radi direktno nad tabelom
''' NalogSSIsprave datog naloga: OK zadržava izmene, Odustani ih vraća.
''' </summary>
Public Class frmNalogSSIsprave
    Inherits System.Windows.Forms.Form

#Region " Polja "

    ''' <summary>
    ''' Data set whose NalogSSIsprave table the grid edits in place, so edits land in the caller's
    ''' data set, not in a copy; it must be set before the form is shown or closed, because
    ''' FormClosed uses it.
    ''' </summary>
    Private _Nalog As DSNalogSS

    Friend WithEvents dtgvIsprave As DataGridView
    Friend WithEvents cmdOK As Button
    Friend WithEvents cmdIzlaz As Button

#End Region

#Region " Properties "

    Public Property Nalog() As DSNalogSS
        Get
            Return _Nalog
        End Get
        Set(ByVal value As DSNalogSS)
            _Nalog = value
            ' Each new row the grid creates is pre-filled by DodatRed.
            AddHandler _Nalog.NalogSSIsprave.TableNewRow, AddressOf DodatRed
            dtgvIsprave.DataSource = _Nalog.NalogSSIsprave
        End Set
    End Property

#End Region

#Region " Metode "

    Public Sub New()
        Me.Text = "Priložene isprave"
        Me.Size = New Size(560, 320)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.KeyPreview = True
        ' Columns are bound by DataPropertyName to the table's columns; only these three are
        ' shown.
        dtgvIsprave = New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False}
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colSifraIsprave", .DataPropertyName = "SifraIsprave", .HeaderText = "Šifra", .Width = 70})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colBrojIsprave", .DataPropertyName = "BrojIsprave", .HeaderText = "Broj isprave", .Width = 180})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colNapomena", .DataPropertyName = "Napomena", .HeaderText = "Napomena", .Width = 230})
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        cmdIzlaz = New Button With {.Text = "Odustani"}
        cmdOK = New Button With {.Text = "OK"}
        pnl.Controls.Add(cmdIzlaz)
        pnl.Controls.Add(cmdOK)
        Me.Controls.Add(dtgvIsprave)
        Me.Controls.Add(pnl)
    End Sub

    ''' <summary>
    ''' The new row is not yet in the table when TableNewRow fires, so with 2 rows already present
    ''' RedniBroj becomes 3; this requires NalogSS to hold at least one row.
    ''' </summary>
    Private Sub DodatRed(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
        e.Row("BrojNaloga") = _Nalog.NalogSS(0).BrojNaloga
        e.Row("RedniBroj") = _Nalog.NalogSSIsprave.Count + 1
        ' An empty code is what marks the row as blank for the cleanup in cmdOK_Click.
        e.Row("SifraIsprave") = ""
    End Sub

#End Region

#Region " Dogadjaji "

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        dtgvIsprave.EndEdit()
        ' Commits the grid's pending edit and new row into the table, so the Select below sees
        ' them.
        BindingContext(_Nalog.NalogSSIsprave).EndCurrentEdit()
        ' Prazan red (bez šifre) nije isprava. Obrisani redovi se odmah uklanjaju, jer nalog snima
        ' isprave iznova (svi redovi tabele) i prikaz ih čita redom.
        For Each red As DSNalogSS.NalogSSIspraveRow In _Nalog.NalogSSIsprave.Select("SifraIsprave = ''")
            ' Deleting an Added row removes it outright; other rows are only marked until
            ' AcceptChanges.
            red.Delete()
        Next
        ' Makes the edits permanent, so the RejectChanges in FormClosed no longer undoes them.
        _Nalog.NalogSSIsprave.AcceptChanges()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmNalogSSIsprave_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler _Nalog.NalogSSIsprave.TableNewRow, AddressOf DodatRed
        ' Cancel, Escape or closing the window reverts the table to its last accepted state.
        If Me.DialogResult <> DialogResult.OK Then _Nalog.NalogSSIsprave.RejectChanges()
    End Sub

    Private Sub frmNalogSSIsprave_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets Escape reach the form even while the grid has focus.
        If e.KeyCode = Keys.Escape Then Me.DialogResult = DialogResult.Cancel
    End Sub

#End Region

End Class
