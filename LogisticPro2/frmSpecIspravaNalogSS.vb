Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Specifikacija prethodnih isprava uz nalog spoljnoj službi (carinska ispostava, vrsta, broj i
''' godina isprave, bruto masa). Redovi se čitaju i snimaju po broju naloga; snimaju se pri
''' zatvaranju, osim kad je forma samo za čitanje.
''' </summary>
Public Class frmSpecIspravaNalogSS
    Inherits System.Windows.Forms.Form

#Region " Polja "

    ''' <summary>
    ''' Order number used as the key for both loading and saving, and written into every new row.
    ''' Set it before the form is shown, because it is read in Load.
    ''' </summary>
    Private _BrojNaloga As String = ""
    ''' <summary>
    ''' When True, the grid and the Snimi button are locked at load time. SnimiSpecifikaciju also
    ''' returns without saving, including when the form closes.
    ''' </summary>
    Private _SamoZaCitanje As Boolean
    ''' <summary>
    ''' The instance created here is replaced by the dataset loaded in UcitajSpecifikaciju. The grid
    ''' binding and the new-row handler attach to that loaded dataset.
    ''' </summary>
    Public objDSSpecifikacija As New DSSpecIspravaNalogSS

    Friend WithEvents dtgvIsprave As DataGridView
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

#End Region

#Region " Metode "

    Public Sub New()
        Me.Text = "Specifikacija prethodnih isprava"
        Me.Size = New Size(560, 360)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.KeyPreview = True
        dtgvIsprave = New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False}
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colCarinskaIspostava", .DataPropertyName = "CarinskaIspostava", .HeaderText = "Carinska ispostava", .Width = 110})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colVrstaIsprave", .DataPropertyName = "VrstaIsprave", .HeaderText = "Vrsta isprave", .Width = 90})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colBrojIsprave", .DataPropertyName = "BrojIsprave", .HeaderText = "Broj isprave", .Width = 120})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colGodina", .DataPropertyName = "Godina", .HeaderText = "Godina", .Width = 60})
        dtgvIsprave.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colBrutoMasa", .DataPropertyName = "BrutoMasa", .HeaderText = "Bruto masa", .Width = 90})
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        cmdIzlaz = New Button With {.Text = "Izlaz"}
        cmdSnimi = New Button With {.Text = "Snimi"}
        pnl.Controls.Add(cmdIzlaz)
        pnl.Controls.Add(cmdSnimi)
        Me.Controls.Add(dtgvIsprave)
        Me.Controls.Add(pnl)
    End Sub

    Private Sub UcitajSpecifikaciju()
        objDSSpecifikacija = New clsNalogSSUser().UcitajSpecifikacijuIsprava(_BrojNaloga)
        ' The handler is attached to the freshly loaded table. It fires when the grid starts its
        ' blank new row, so every added row gets the order number and a sequence number before the
        ' user types anything.
        AddHandler objDSSpecifikacija.SpecIspravaNalogSS.TableNewRow, AddressOf DodatRed
        dtgvIsprave.DataSource = objDSSpecifikacija.SpecIspravaNalogSS
        ' These four settings reflect SamoZaCitanje as it stands at Load. Changing the property
        ' afterwards does not relock or unlock the grid.
        dtgvIsprave.ReadOnly = _SamoZaCitanje
        dtgvIsprave.AllowUserToAddRows = Not _SamoZaCitanje
        dtgvIsprave.AllowUserToDeleteRows = Not _SamoZaCitanje
        cmdSnimi.Enabled = Not _SamoZaCitanje
    End Sub

    Private Sub DodatRed(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
        e.Row("BrojNaloga") = _BrojNaloga
        ' When TableNewRow fires, the new row is not yet in the table, so Count is the number of
        ' rows already there. With 3 loaded rows, the next row gets RedniBroj 4. Rows only marked
        ' as deleted still count, so their numbers are not reused before a save.
        e.Row("RedniBroj") = objDSSpecifikacija.SpecIspravaNalogSS.Count + 1
    End Sub

    Public Sub SnimiSpecifikaciju()
        If _SamoZaCitanje Then Exit Sub
        ' EndEdit pushes the cell being edited into its row, and EndCurrentEdit commits that row
        ' into the table. Without both calls, the last typed value would be missed by Select,
        ' HasChanges and the save.
        dtgvIsprave.EndEdit()
        BindingContext(objDSSpecifikacija.SpecIspravaNalogSS).EndCurrentEdit()
        ' Prazan red (bez broja isprave) se ne snima.
        For Each red As DataRow In objDSSpecifikacija.SpecIspravaNalogSS.Select("BrojIsprave = ''")
            red.Delete()
        Next
        ' The whole dataset, including rows marked deleted, goes to the user layer together with
        ' the order number. The form itself does not call AcceptChanges.
        Call New clsNalogSSUser().SnimiSpecifikacijuIsprava(_BrojNaloga, objDSSpecifikacija)
    End Sub

#End Region

#Region " Dogadjaji "

    Private Sub frmSpecIspravaNalogSS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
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

    Private Sub frmSpecIspravaNalogSS_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The save is skipped when nothing has changed. If it fails, the error is shown but
            ' the close is not cancelled, so the form still closes.
            If Not _SamoZaCitanje AndAlso objDSSpecifikacija.HasChanges Then SnimiSpecifikaciju()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmSpecIspravaNalogSS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' KeyPreview, set in the constructor, lets Escape reach this handler even while a grid
            ' cell has focus. Closing this way still runs the save in FormClosing.
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

#End Region

End Class
