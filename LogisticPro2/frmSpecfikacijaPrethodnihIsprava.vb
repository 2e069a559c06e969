Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Specifikacija prethodnih isprava za jedno naimenovanje deklaracije; (F7) Novi dodaje red,
''' (F9) Snimi upisuje specifikaciju u bazu, (Esc) izlaz.
''' </summary>
Public Class frmSpecfikacijaPrethodnihIsprava
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Together with RBNaimenovanje, this selects which rows are loaded and which are deleted in
    ''' the database before saving. It is also the default for new rows.
    ''' </summary>
    Private _BrojDeklaracije As String = ""
    ''' <summary>
    ''' Starts at 1 unless the caller sets it. It is used both as RBNaimenovanje and as Naimenovanje
    ''' in new rows.
    ''' </summary>
    Private _RBNaimenovanje As Integer = 1
    ''' <summary>
    ''' Replaced on Load by the dataset from clsJCIUser; the grid binds to that loaded instance.
    ''' </summary>
    Public objDSSpecifikacija As New DSSpecifikacijaIsprava
    Friend WithEvents dtgvIsprave As DataGridView
    Friend WithEvents cmdNovi As Button
    Friend WithEvents cmdSnimi As Button
    Friend WithEvents cmdIzlaz As Button

    Public Property BrojDeklaracije() As String
        Get
            Return _BrojDeklaracije
        End Get
        Set(ByVal value As String)
            _BrojDeklaracije = value
        End Set
    End Property

    Public Property RBNaimenovanje() As Integer
        Get
            Return _RBNaimenovanje
        End Get
        Set(ByVal value As Integer)
            _RBNaimenovanje = value
        End Set
    End Property

    Public Sub New()
        ' The grid cannot add rows by itself, so rows appear only through Novi or F7 and always
        ' get the column defaults set in Load.
        dtgvIsprave = New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False}
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "RedniBroj", .HeaderText = "RB", .Width = 40, .ReadOnly = True})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "CarinskaIspostava", .HeaderText = "CI", .Width = 60})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "VrstaIsprave", .HeaderText = "Vrsta", .Width = 60})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "BrojIsprave", .HeaderText = "Broj isprave", .Width = 120})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "Godina", .HeaderText = "Godina", .Width = 60})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "BrutoMasa", .HeaderText = "Bruto masa", .Width = 90})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "BrojKoleta", .HeaderText = "Koleta", .Width = 60})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "MRN", .HeaderText = "MRN", .Width = 150})
        Dim pnlDugmad As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        cmdSnimi = New Button With {.Text = "Snimi", .Width = 90, .Left = 8, .Top = 6}
        ' DialogResult Cancel on this button, together with CancelButton below, closes a modally
        ' shown form on a click or on Escape and returns Cancel, without saving.
        cmdIzlaz = New Button With {.Text = "Izlaz", .Width = 90, .Left = 104, .Top = 6, .DialogResult = DialogResult.Cancel}
        cmdNovi = New Button With {.Text = "Novi", .Width = 90, .Left = 200, .Top = 6}
        pnlDugmad.Controls.AddRange(New Control() {cmdSnimi, cmdIzlaz, cmdNovi})
        Me.Controls.Add(dtgvIsprave)
        Me.Controls.Add(pnlDugmad)
        Me.Text = "SPECIFIKACIJA PRETHODNIH ISPRAVA"
        Me.Size = New Size(720, 400)
        Me.StartPosition = FormStartPosition.CenterParent
        ' KeyPreview lets F7 and F9 reach the form's KeyDown handler while focus is in the grid.
        Me.KeyPreview = True
        Me.CancelButton = cmdIzlaz
    End Sub

    Private Sub frmSpecfikacijaPrethodnihIsprava_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            objDSSpecifikacija = New clsJCIUser().UcitajSpecifikacijuIsprava(_BrojDeklaracije, _RBNaimenovanje)
            With objDSSpecifikacija.SpecifikacijaIsprava
                .RedniBrojColumn.AutoIncrement = True
                ' Numbering continues after the loaded rows. With 3 rows loaded, the seed is 4, so
                ' the next added rows get RedniBroj 4, 5 and so on.
                .RedniBrojColumn.AutoIncrementSeed = .Rows.Count + 1
                ' Column defaults fill the declaration, the item number and the Naimenovanje
                ' column in every row created by NewSpecifikacijaIspravaRow. Because of this,
                ' DodajRed does not have to set them.
                .BrojDeklaracijeColumn.DefaultValue = _BrojDeklaracije
                .RBNaimenovanjeColumn.DefaultValue = _RBNaimenovanje
                .NaimenovanjeColumn.DefaultValue = _RBNaimenovanje
            End With
            dtgvIsprave.DataSource = objDSSpecifikacija.SpecifikacijaIsprava
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DodajRed()
        Try
            objDSSpecifikacija.SpecifikacijaIsprava.AddSpecifikacijaIspravaRow(objDSSpecifikacija.SpecifikacijaIsprava.NewSpecifikacijaIspravaRow())
            ' Focus moves to column 1 (CI) of the last row, because column 0 (RB) is read-only and
            ' filled automatically.
            dtgvIsprave.CurrentCell = dtgvIsprave.Rows(dtgvIsprave.Rows.Count - 1).Cells(1)
            dtgvIsprave.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Snimi()
        Try
            dtgvIsprave.EndEdit()
            Dim user As New clsJCIUser
            ' Saving replaces the whole set: the database rows for this declaration and item are
            ' deleted first, then all rows in the dataset are written again.
            user.ObrisiSpecifikacijuIspravaZaNaimenovanje(_BrojDeklaracije, _RBNaimenovanje)
            user.SnimiSpecifikacijuIsprava(objDSSpecifikacija)
            ' AcceptChanges marks every row as unchanged once the write has succeeded.
            objDSSpecifikacija.SpecifikacijaIsprava.AcceptChanges()
            ' Setting DialogResult closes a modal form with OK. If an exception occurs earlier,
            ' the form stays open with the data as it was.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSnimi.Click
        Snimi()
    End Sub

    Private Sub cmdNovi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNovi.Click
        DodajRed()
    End Sub

    Private Sub frmSpecfikacijaPrethodnihIsprava_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F7 adds a row and F9 saves; both keys reach this handler thanks to KeyPreview.
        If e.KeyCode = Keys.F7 Then DodajRed()
        If e.KeyCode = Keys.F9 Then Snimi()
    End Sub
End Class
