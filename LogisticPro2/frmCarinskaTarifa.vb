Imports Logistic.General

''' <summary>
''' The customs tariff from _Shared.Sifarnici, also opened as "Imenik roba". Enter or a double-click
''' on a tariff line closes it with OK; the caller then reads the declaration fields (R31P3,
''' R33P1 to R33P5I) and the rates of that line.
''' </summary>
Public Class frmCarinskaTarifa

#Region "Deklaracije"
    Private _Tarifa As DataView

    Private _Posao As Integer
    Private _R31P3 As String = ""
    Private _R33P1 As String = ""
    Private _R33P2 As String = ""
    Private _R33P3 As String = ""
    Private _R33P4 As String = ""
    Private _R33P5I As String = ""
    Private _StopaCarine As Decimal
    Private _SifraAkciza As String = ""
    Private _PovlasticaEU As String = ""
#End Region

#Region "Properties"
    ''' <summary>
    ''' 1 (export) gives the export regime in R33P4 and no tax code in R33P5I; any other value gives
    ''' the import regime and the tax code, as clsSifarnik.VratiVrednostiZaTarifnuOznaku does.
    ''' </summary>
    Public Property Posao() As Integer
        Get
            Return _Posao
        End Get
        Set(ByVal value As Integer)
            _Posao = value
        End Set
    End Property

    ''' <summary>
    ''' The description with its headings, as _Shared.GenerisiTarifniTekst builds it.
    ''' </summary>
    Public ReadOnly Property R31P3() As String
        Get
            Return _R31P3
        End Get
    End Property

    ''' <summary>
    ''' The first 8 digits of the tariff mark.
    ''' </summary>
    Public ReadOnly Property R33P1() As String
        Get
            Return _R33P1
        End Get
    End Property

    ''' <summary>
    ''' The last 2 digits of the tariff number and the 2-digit extension.
    ''' </summary>
    Public ReadOnly Property R33P2() As String
        Get
            Return _R33P2
        End Get
    End Property

    ''' <summary>
    ''' Unit of measure.
    ''' </summary>
    Public ReadOnly Property R33P3() As String
        Get
            Return _R33P3
        End Get
    End Property

    ''' <summary>
    ''' Regime (RezimIzvoz or RezimUvoz by Posao).
    ''' </summary>
    Public ReadOnly Property R33P4() As String
        Get
            Return _R33P4
        End Get
    End Property

    ''' <summary>
    ''' Tax code (SifraPorez); empty for export.
    ''' </summary>
    Public ReadOnly Property R33P5I() As String
        Get
            Return _R33P5I
        End Get
    End Property

    Public ReadOnly Property StopaCarine() As Decimal
        Get
            Return _StopaCarine
        End Get
    End Property

    Public ReadOnly Property SifraAkciza() As String
        Get
            Return _SifraAkciza
        End Get
    End Property

    Public ReadOnly Property PovlasticaEU() As String
        Get
            Return _PovlasticaEU
        End Get
    End Property
#End Region

#Region "Inicijalizacija"
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' The view is ready before the caller fills txtTarifniBroj, so that text already filters.
        Inicijalizacija()
    End Sub

    Private Sub Inicijalizacija()
        ' A view of its own leaves the shared table's DefaultView to the other forms.
        _Tarifa = New DataView(_Shared.Sifarnici.CarinskaTarifa.vCarinskaTarifa)
        dtgvTB.AutoGenerateColumns = False
        dtgvTB.DataSource = _Tarifa
        PodesiFiltere()
    End Sub

    Private Sub PodesiFiltere()
        txtTarifniBroj.Left = dtgvTB.Left + dtgvTB.RowHeadersWidth
        txtTarifniBroj.Width = colTarifnaOznaka.Width
        txtNaimenovanje.Left = txtTarifniBroj.Left + txtTarifniBroj.Width
        txtNaimenovanje.Width = colNaimenovanje.Width
    End Sub
#End Region

#Region "Izbor"
    Private Sub IzaberiTarifu()
        If dtgvTB.CurrentRow Is Nothing Then Exit Sub

        Try
            Dim red As DSTarifa.vCarinskaTarifaRow = CType(_Tarifa(dtgvTB.CurrentRow.Index).Row, DSTarifa.vCarinskaTarifaRow)

            ' Headings have no tariff mark, and a description ending in ":" only introduces the lines
            ' below it.
            If red.TarifnaOznaka.Trim = "" OrElse red.Naimenovanje.Trim.EndsWith(":") Then
                MessageBox.Show("Možete izabrati samo tarifnu oznaku!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            _R33P1 = red.TB.Substring(0, 8)
            _R33P2 = red.TB.Substring(8, 2) & red.ExBroj
            _R31P3 = _Shared.GenerisiTarifniTekst(_Shared.Sifarnici.CarinskaTarifa, red.TB, red.ExBroj)
            _R33P3 = red.JM
            If _Posao = 1 Then
                _R33P4 = red.RezimIzvoz
                _R33P5I = ""
            Else
                _R33P4 = red.RezimUvoz
                _R33P5I = red.SifraPorez
            End If
            _StopaCarine = red.Stopa
            _SifraAkciza = red.SifraAkciza
            _PovlasticaEU = red.EUPovlastica

            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Handlers"
    ''' <summary>
    ''' Only one filter works at a time: the tariff number as a prefix of TB and the extension (spaces
    ''' dropped, so "0901 21" finds 0901210000), or the description anywhere in the text.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTarifniBroj.TextChanged, txtNaimenovanje.TextChanged
        Try
            If sender Is txtTarifniBroj Then
                _Tarifa.RowFilter = "TB + ExBroj LIKE '" & SharedModule._Shared.EscapeLike(txtTarifniBroj.Text.Replace(" ", "")) & "*'"
            Else
                _Tarifa.RowFilter = "Naimenovanje LIKE '*" & SharedModule._Shared.EscapeLike(txtNaimenovanje.Text.Trim) & "*'"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtTarifniBroj.KeyDown, txtNaimenovanje.KeyDown
        If dtgvTB.CurrentRow Is Nothing Then Exit Sub
        Dim ndx As Integer = dtgvTB.CurrentRow.Index

        ' Up and Down move the grid row while the caret stays in the filter box.
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                If ndx > 0 Then dtgvTB.CurrentCell = dtgvTB.Rows(ndx - 1).Cells(0)
            Case Keys.Down
                e.Handled = True
                If ndx < dtgvTB.RowCount - 1 Then dtgvTB.CurrentCell = dtgvTB.Rows(ndx + 1).Cells(0)
        End Select
    End Sub

    Private Sub frmCarinskaTarifa_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                IzaberiTarifu()
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
        End Select
    End Sub

    Private Sub dtgvTB_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dtgvTB.CellDoubleClick
        If e.RowIndex >= 0 Then IzaberiTarifu()
    End Sub

    Private Sub dtgvTB_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles dtgvTB.ColumnWidthChanged
        PodesiFiltere()
    End Sub

    Private Sub frmCarinskaTarifa_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        txtTarifniBroj.Focus()
    End Sub
#End Region

End Class
