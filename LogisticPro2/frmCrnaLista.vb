Imports Logistic.General
Imports Logistic.User

''' <summary>
''' The black and grey list of firms (PIB, name, status 1 grey / 2 black) that the declaration
''' checks (ProveriCrnuListu). Rows are added, changed and deleted in the grid and saved with Snimi;
''' with SamoPregled the list can only be viewed.
''' </summary>
Public Class frmCrnaLista

#Region "Deklaracije"
    Private _CrnaLista As DataTable
    Private _SamoPregled As Boolean = False
#End Region

#Region "Properties"
    ''' <summary>
    ''' True while ERP is on: the list then comes from ERP and is not edited here.
    ''' </summary>
    Public Property SamoPregled() As Boolean
        Get
            Return _SamoPregled
        End Get
        Set(ByVal value As Boolean)
            _SamoPregled = value
            dtgvCrnaLista.ReadOnly = value
            dtgvCrnaLista.AllowUserToAddRows = Not value
            dtgvCrnaLista.AllowUserToDeleteRows = Not value
            cmdSnimi.Enabled = Not value
            lblStatus.Text = IIf(value, "(Esc) Izlaz", "(F9) Snimi    (Del) Briši red    (Esc) Izlaz")
        End Set
    End Property
#End Region

#Region "Inicijalizacija"
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        Inicijalizacija()
    End Sub

    Private Sub Inicijalizacija()
        Dim statusi As New List(Of KeyValuePair(Of Integer, String))
        statusi.Add(New KeyValuePair(Of Integer, String)(1, "Siva lista"))
        statusi.Add(New KeyValuePair(Of Integer, String)(2, "Crna lista"))
        colStatus.DataSource = statusi
        colStatus.ValueMember = "Key"
        colStatus.DisplayMember = "Value"

        UcitajPodatke()
    End Sub

    Private Sub UcitajPodatke()
        Dim objKomintentUser As New clsKomintentUser
        _CrnaLista = objKomintentUser.UcitajCrnuListu()
        ' A new row starts on the black list.
        _CrnaLista.Columns("Status").DefaultValue = 2
        dtgvCrnaLista.DataSource = _CrnaLista
    End Sub
#End Region

#Region "Snimanje"
    Private Sub Snimi()
        If _SamoPregled Then Exit Sub
        Try
            dtgvCrnaLista.EndEdit()
            Me.BindingContext(_CrnaLista).EndCurrentEdit()

            Dim objKomintentUser As New clsKomintentUser
            objKomintentUser.SnimiCrnuListu(_CrnaLista)
            MessageBox.Show("Crna lista je snimljena.", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Handlers"
    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSnimi.Click
        Snimi()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdIzlaz.Click
        Me.Close()
    End Sub

    Private Sub frmCrnaLista_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Snimi()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
#End Region

End Class
