Imports Logistic.Documents

''' <summary>
''' Izbor naimenovanja deklaracije koja ostaju: čekirana dobijaju Izabran = 1, ostala 0.
''' </summary>
Public Class frmIzborNaimenovanja
    Inherits System.Windows.Forms.Form

    Private _Deklaracija As clsDeklaracija
    Friend WithEvents lstNaimenovanja As CheckedListBox
    Friend WithEvents cmdOk As Button
    Friend WithEvents cmdIzlaz As Button

    Public Property Deklaracija() As clsDeklaracija
        Get
            Return _Deklaracija
        End Get
        Set(ByVal value As clsDeklaracija)
            _Deklaracija = value
            ' Each assignment rebuilds the list from scratch, in the same order as Naimenovanja,
            ' and cmdOk_Click relies on that order to match items by index.
            lstNaimenovanja.Items.Clear()
            ' Assigning Nothing leaves the list empty.
            If _Deklaracija Is Nothing Then Exit Property
            For Each n As clsNaimenovanje In _Deklaracija.Naimenovanja
                ' An item starts checked only when its Izabran is 1.
                lstNaimenovanja.Items.Add(n.RedniBroj.ToString & ". " & n.TarifnaOznaka & " " & n.RUB31P3 & " " & n.RUB31P4, n.Izabran = 1)
            Next
        End Set
    End Property

    Public Sub New()
        lstNaimenovanja = New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
        Dim pnlDugmad As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        cmdOk = New Button With {.Text = "OK", .Width = 90, .Left = 8, .Top = 6}
        ' Because cmdIzlaz has a DialogResult of Cancel, clicking it closes the modal form without
        ' running any code.
        cmdIzlaz = New Button With {.Text = "Izlaz", .Width = 90, .Left = 104, .Top = 6, .DialogResult = DialogResult.Cancel}
        pnlDugmad.Controls.AddRange(New Control() {cmdOk, cmdIzlaz})
        Me.Controls.Add(lstNaimenovanja)
        Me.Controls.Add(pnlDugmad)
        Me.Text = "IZBOR NAIMENOVANJA"
        Me.Size = New Size(520, 420)
        Me.StartPosition = FormStartPosition.CenterParent
        ' Escape triggers cmdIzlaz, so it cancels the dialog and leaves every Izabran unchanged.
        Me.CancelButton = cmdIzlaz
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        ' At least one item must stay checked; otherwise nothing is written and the dialog stays
        ' open.
        If lstNaimenovanja.CheckedItems.Count = 0 Then
            MessageBox.Show("Ne možete obrisati sva naimenovanja!" & vbNewLine & "Deklaracija mora imati najmanje jedno naimenovanje.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If _Deklaracija IsNot Nothing Then
            For i As Integer = 0 To _Deklaracija.Naimenovanja.Count - 1
                ' List item i belongs to Naimenovanja(i), and every item is rewritten, so
                ' unchecked items get 0 even if they were 1 before.
                _Deklaracija.Naimenovanja(i).Izabran = IIf(lstNaimenovanja.GetItemChecked(i), 1, 0)
            Next
        End If
        ' Izabran is only written on OK, so the caller can read the new choices after ShowDialog
        ' returns OK.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
