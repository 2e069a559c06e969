Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Specifikacija vozila uz nalog spoljnoj službi (registarski broj, prikolica, zemlja). Redovi se
''' čitaju i snimaju po broju naloga; snimaju se pri zatvaranju, osim kad je forma samo za čitanje.
''' F2 u koloni zemlje otvara šifarnik tipa TipSifarnika.
''' </summary>
Public Class frmSpecVozilaNalogSS
    Inherits System.Windows.Forms.Form

#Region " Polja "

    ''' <summary>
    ''' Order number used as the key for loading and saving, and stamped into each new row. It must
    ''' be set before Load runs.
    ''' </summary>
    Private _BrojNaloga As String = ""
    ''' <summary>
    ''' Read at Load to lock the grid and Snimi. It is also checked again on save, on close and on
    ''' F2.
    ''' </summary>
    Private _SamoZaCitanje As Boolean
    ''' <summary>
    ''' Code-list type handed to frmSifarnik on F2. It stays 2 unless the caller sets TipSifarnika
    ''' before showing the form.
    ''' </summary>
    Private _TipSifarnika As Integer = 2
    ''' <summary>
    ''' Replaced on Load by the dataset from the user layer. The grid and the new-row handler bind
    ''' to that loaded instance.
    ''' </summary>
    Public objDSSepcifikacija As New DSSpecVozilaNalogSS

    Friend WithEvents dtgvVozila As DataGridView
    Friend WithEvents cmdSnimi As Button
    Friend WithEvents cmdIzlaz As Button

#End Region

#Region " Properties "

    Public Property BrojNaloga() As String
        Get
            Return _BrojNaloga
        End Get
        Set(ByVal value As String)
            _BrojNaloga = value
        End Set
    End Property

    Public Property SamoZaCitanje() As Boolean
        Get
            Return _SamoZaCitanje
        End Get
        Set(ByVal value As Boolean)
            _SamoZaCitanje = value
        End Set
    End Property

    Public Property TipSifarnika() As Integer
        Get
            Return _TipSifarnika
        End Get
        Set(ByVal value As Integer)
            _TipSifarnika = value
        End Set
    End Property

#End Region

#Region " Metode "

    Public Sub New()
        Me.Text = "Specifikacija vozila"
        Me.Size = New Size(520, 360)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.KeyPreview = True
        dtgvVozila = New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False}
        dtgvVozila.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colRegBroj", .DataPropertyName = "RegBroj", .HeaderText = "Reg. broj", .Width = 150})
        dtgvVozila.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colRegBrojPrikolice", .DataPropertyName = "RegBrojPrikolice", .HeaderText = "Reg. broj prikolice", .Width = 150})
        dtgvVozila.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colZemlja", .DataPropertyName = "Zemlja", .HeaderText = "Zemlja (F2)", .Width = 100})
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        cmdIzlaz = New Button With {.Text = "Izlaz"}
        cmdSnimi = New Button With {.Text = "Snimi"}
        pnl.Controls.Add(cmdIzlaz)
        pnl.Controls.Add(cmdSnimi)
        Me.Controls.Add(dtgvVozila)
        Me.Controls.Add(pnl)
    End Sub

    Private Sub UcitajSpecifikaciju()
        objDSSepcifikacija = New clsNalogSSUser().UcitajSpecifikacijuVozila(_BrojNaloga)
        ' Attached to the loaded table, this handler fills BrojNaloga and RedniBroj as soon as the
        ' grid begins its new row.
        AddHandler objDSSepcifikacija.SpecVozilaNalogSS.TableNewRow, AddressOf DodatRed
        dtgvVozila.DataSource = objDSSepcifikacija.SpecVozilaNalogSS
        ' The lock follows SamoZaCitanje as it was at Load; setting the property later has no
        ' effect on the grid.
        dtgvVozila.ReadOnly = _SamoZaCitanje
        dtgvVozila.AllowUserToAddRows = Not _SamoZaCitanje
        dtgvVozila.AllowUserToDeleteRows = Not _SamoZaCitanje
        cmdSnimi.Enabled = Not _SamoZaCitanje
    End Sub

    Private Sub DodatRed(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
        e.Row("BrojNaloga") = _BrojNaloga
        ' The row is not yet in the table when TableNewRow fires, so with 2 existing rows the new
        ' one gets RedniBroj 3. Rows marked deleted but not yet saved are still counted.
        e.Row("RedniBroj") = objDSSepcifikacija.SpecVozilaNalogSS.Count + 1
    End Sub

    Public Sub SnimiSpecifikaciju()
        If _SamoZaCitanje Then Exit Sub
        ' Both commits are needed so that a value still being typed, or one set by F2, is in the
        ' table before Select and the save read it.
        dtgvVozila.EndEdit()
        BindingContext(objDSSepcifikacija.SpecVozilaNalogSS).EndCurrentEdit()
        ' Prazan red (bez registarskog broja) se ne snima.
        For Each red As DataRow In objDSSepcifikacija.SpecVozilaNalogSS.Select("RegBroj = ''")
            red.Delete()
        Next
        ' The dataset goes to the user layer as a whole, deletions included, together with the
        ' order number.
        Call New clsNalogSSUser().SnimiSpecifikacijuVozila(_BrojNaloga, objDSSepcifikacija)
    End Sub

#End Region

#Region " Dogadjaji "

    Private Sub frmSpecVozilaNalogSS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            UcitajSpecifikaciju()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSnimi.Click
        Try
            SnimiSpecifikaciju()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdIzlaz.Click
        Me.Close()
    End Sub

    Private Sub frmSpecVozilaNalogSS_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only a dataset with pending changes triggers a save on close. A save error is
            ' reported, but the form closes anyway.
            If Not _SamoZaCitanje AndAlso objDSSepcifikacija.HasChanges Then SnimiSpecifikaciju()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmSpecVozilaNalogSS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' KeyPreview routes these keys to the form even while a grid cell has focus or is
            ' being edited.
            Case Keys.Escape : Me.Close()
            Case Keys.F2
                ' F2 does nothing on a locked form or when the grid has no current cell.
                If _SamoZaCitanje OrElse dtgvVozila.CurrentCell Is Nothing Then Exit Sub
                ' The lookup opens only on the country column, which is identified by its column
                ' Name set in the constructor.
                If dtgvVozila.Columns(dtgvVozila.CurrentCell.ColumnIndex).Name <> "colZemlja" Then Exit Sub
                Dim frm As New frmSifarnik
                frm.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
                frm.SifarnikTip = _TipSifarnika
                If frm.ShowDialog = DialogResult.OK Then
                    ' The chosen code is written straight into the cell; a cancelled dialog leaves
                    ' the cell unchanged.
                    dtgvVozila.CurrentCell.Value = frm.Sifra
                    ' This marks the current cell as changed, so the grid treats the value set in
                    ' code like a user edit and commits it on EndEdit.
                    dtgvVozila.NotifyCurrentCellDirty(True)
                End If
        End Select
    End Sub

#End Region

End Class
