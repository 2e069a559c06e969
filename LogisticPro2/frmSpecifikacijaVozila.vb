Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Specifikacija vozila za deklaraciju (registarski broj, prikolica, zemlja); (F7) Novi dodaje red,
''' (F9) Snimi upisuje specifikaciju u bazu, (Esc) izlaz.
''' </summary>
Public Class frmSpecifikacijaVozila
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaration number used as the key for loading, deleting and saving, and given to new rows
    ''' as a column default. Set it before the form is shown.
    ''' </summary>
    Private _BrojDeklaracije As String = ""
    Private _TipSifarnika As Integer = 0
    ''' <summary>
    ''' Replaced on Load by the dataset from clsJCIUser; the grid binds to the loaded instance.
    ''' </summary>
    Public objDSSepcifikacija As New DSSpecifikacijaVozila
    Friend WithEvents dtgvVozila As DataGridView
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

    ''' <summary>
    ''' Tip šifarnika zemalja (iz podešavanja rubrike 18) za proveru kolone Zemlja.
    ''' </summary>
    Public Property TipSifarnika() As Integer
        Get
            Return _TipSifarnika
        End Get
        Set(ByVal value As Integer)
            _TipSifarnika = value
        End Set
    End Property

    Public Sub New()
        ' Rows can be added only through Novi or F7, so each new row gets the declaration default
        ' and the next RedniBroj.
        dtgvVozila = New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False}
        dtgvVozila.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "RedniBroj", .HeaderText = "RB", .Width = 40, .ReadOnly = True})
        dtgvVozila.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "RegBroj", .HeaderText = "Registarski broj", .Width = 160})
        dtgvVozila.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "RegBrojPrikolice", .HeaderText = "Reg. broj prikolice", .Width = 160})
        dtgvVozila.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "Zemlja", .HeaderText = "Zemlja", .Width = 60})
        Dim pnlDugmad As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        cmdSnimi = New Button With {.Text = "Snimi", .Width = 90, .Left = 8, .Top = 6}
        ' With CancelButton set to this button, Escape or a click ends a modal showing with Cancel
        ' and nothing is saved.
        cmdIzlaz = New Button With {.Text = "Izlaz", .Width = 90, .Left = 104, .Top = 6, .DialogResult = DialogResult.Cancel}
        cmdNovi = New Button With {.Text = "Novi", .Width = 90, .Left = 200, .Top = 6}
        pnlDugmad.Controls.AddRange(New Control() {cmdSnimi, cmdIzlaz, cmdNovi})
        Me.Controls.Add(dtgvVozila)
        Me.Controls.Add(pnlDugmad)
        Me.Text = "SPECIFIKACIJA VOZILA"
        Me.Size = New Size(520, 400)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.KeyPreview = True
        Me.CancelButton = cmdIzlaz
    End Sub

    Private Sub frmSpecifikacijaVozila_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            objDSSepcifikacija = New clsJCIUser().UcitajSpecifikacijuVozila(_BrojDeklaracije)
            objDSSepcifikacija.SpecifikacijaVozila.RedniBrojColumn.AutoIncrement = True
            ' The seed continues numbering after the loaded rows. With 2 loaded vehicles, the next
            ' added row gets RedniBroj 3.
            objDSSepcifikacija.SpecifikacijaVozila.RedniBrojColumn.AutoIncrementSeed = objDSSepcifikacija.SpecifikacijaVozila.Rows.Count + 1
            ' Every row created by NewSpecifikacijaVozilaRow takes the declaration number from
            ' this column default.
            objDSSepcifikacija.SpecifikacijaVozila.BrojDeklaracijeColumn.DefaultValue = _BrojDeklaracije
            dtgvVozila.DataSource = objDSSepcifikacija.SpecifikacijaVozila
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DodajRed()
        Try
            objDSSepcifikacija.SpecifikacijaVozila.AddSpecifikacijaVozilaRow(objDSSepcifikacija.SpecifikacijaVozila.NewSpecifikacijaVozilaRow())
            ' Focus goes to the registration number, column 1, of the newly added row; column 0
            ' (RB) is read-only.
            dtgvVozila.CurrentCell = dtgvVozila.Rows(dtgvVozila.Rows.Count - 1).Cells(1)
            dtgvVozila.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Snimi()
        Try
            dtgvVozila.EndEdit()
            ' All country codes are checked before anything is written, so a bad code leaves the
            ' database untouched.
            For Each red As DSSpecifikacijaVozila.SpecifikacijaVozilaRow In objDSSepcifikacija.SpecifikacijaVozila
                ' Reading fields of a row marked deleted throws an exception, so such rows are
                ' skipped.
                If red.RowState = DataRowState.Deleted Then Continue For
                ' An empty or whitespace-only country is accepted; only a non-empty trimmed code
                ' is checked by ProveriZemlju.
                If Not red.IsNull("Zemlja") AndAlso red("Zemlja").ToString.Trim <> "" AndAlso Not _Shared.Sifarnici.ProveriZemlju(red("Zemlja").ToString.Trim) Then
                    ' This exception is caught separately below and shown as a validation warning;
                    ' the form stays open so the code can be corrected.
                    Throw New DataValidationException("Neispravna šifra zemlje: " & red("Zemlja").ToString & "!", 1)
                End If
            Next
            Dim user As New clsJCIUser
            ' The existing vehicles of the declaration are deleted first and then every row in the
            ' dataset is written, so the grid's contents replace the stored list.
            user.ObrisiSpecifikacijuVozila(_BrojDeklaracije)
            user.SnimiSpecifikacijuVozila(_BrojDeklaracije, objDSSepcifikacija)
            ' AcceptChanges runs only after both database calls succeed, marking all rows as
            ' unchanged.
            objDSSepcifikacija.SpecifikacijaVozila.AcceptChanges()
            ' Setting DialogResult closes the modal form with OK.
            Me.DialogResult = DialogResult.OK
        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Provera podataka", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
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

    Private Sub frmSpecifikacijaVozila_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F7 Then DodajRed()
        If e.KeyCode = Keys.F9 Then Snimi()
    End Sub
End Class
