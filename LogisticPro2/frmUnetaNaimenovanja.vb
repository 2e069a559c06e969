Imports Logistic.User

''' <summary>
''' Ranije uneta naimenovanja (F7 na R31P4): obrazac frmPregledUnetihNaimenovanja sa podacima.
''' Lista se filtrira po trgovačkom nazivu; (Enter) ili Izbor vraća izabrano naimenovanje, a uz
''' čekirano chkPrilozeneIsprave i njegove priložene isprave (TabelaIsprava).
''' </summary>
Public Class frmUnetaNaimenovanja
    Inherits frmPregledUnetihNaimenovanja

#Region "Polja"
    Private _Filter As String = ""
    Private _Naimenovanje As String = ""
    Private _TrgNaziv As String = ""
    Private _TarifnaOznaka As String = ""
    ''' <summary>
    ''' Holds the attached documents of the most recently displayed item. PrikaziIzabrano replaces
    ''' it on every row change, so after Izaberi it belongs to the selected item.
    ''' </summary>
    Private _TabelaIsprava As New DataTable("NaimPrilozeneIsprave")
    ''' <summary>
    ''' Stays Nothing until the first load. The TextChanged handler uses this to skip reloads while
    ''' Load is still setting the filter text.
    ''' </summary>
    Private _Naimenovanja As DataTable
    Friend WithEvents chkPrilozeneIsprave As CheckBox
#End Region

#Region "Properties"
    Public Property Filter() As String
        Get
            Return _Filter
        End Get
        Set(ByVal value As String)
            _Filter = value
        End Set
    End Property

    Public ReadOnly Property Naimenovanje() As String
        Get
            Return _Naimenovanje
        End Get
    End Property

    Public ReadOnly Property TrgNaziv() As String
        Get
            Return _TrgNaziv
        End Get
    End Property

    Public ReadOnly Property TarifnaOznaka() As String
        Get
            Return _TarifnaOznaka
        End Get
    End Property

    Public ReadOnly Property TabelaIsprava() As DataTable
        Get
            Return _TabelaIsprava
        End Get
    End Property
#End Region

    Public Sub New()
        MyBase.New()
        ' The check box is added on top of the inherited layout at a fixed position.
        chkPrilozeneIsprave = New CheckBox With {.Text = "Preuzmi priložene isprave", .Location = New Point(404, 334), .AutoSize = True}
        Me.Controls.Add(chkPrilozeneIsprave)
        ' KeyPreview lets Enter and Escape reach the form's handler even while the list or the
        ' filter box has focus.
        Me.KeyPreview = True
    End Sub

    Private Sub frmUnetaNaimenovanja_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Setting the text fires TextChanged, but at this point _Naimenovanja is still
            ' Nothing, so the list loads only once, in the call below.
            TextBoxEx1.Text = _Filter
            UcitajNaimenovanja()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UcitajNaimenovanja()
        ' Each call queries the user layer again with the current filter and rebinds the grid,
        ' then shows the current row.
        _Naimenovanja = New clsJCIUser().UcitajUnetaNaimenovanja(_Filter)
        dtgNaimenovanja.DataSource = _Naimenovanja
        PrikaziIzabrano()
    End Sub

    Private Sub TextBoxEx1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxEx1.TextChanged
        ' Every keystroke after the first load reloads the list with the new text as the filter.
        If _Naimenovanja Is Nothing Then Exit Sub
        _Filter = TextBoxEx1.Text
        UcitajNaimenovanja()
    End Sub

    Private Sub dtgNaimenovanja_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtgNaimenovanja.CurrentCellChanged
        PrikaziIzabrano()
    End Sub

    Private Function IzabraniRed() As DataRow
        ' An empty or missing table gives Nothing, and callers then leave the fields and the
        ' result unchanged.
        If _Naimenovanja Is Nothing OrElse _Naimenovanja.Rows.Count = 0 Then Return Nothing
        Dim i As Integer = dtgNaimenovanja.CurrentRowIndex
        ' The grid's current row index is used directly as the table row index. A negative or
        ' too-large index gives Nothing.
        If i < 0 OrElse i >= _Naimenovanja.Rows.Count Then Return Nothing
        Return _Naimenovanja.Rows(i)
    End Function

    Private Sub PrikaziIzabrano()
        Dim red As DataRow = IzabraniRed()
        If red Is Nothing Then Exit Sub
        R31P3.Text = red("Naimenovanje").ToString
        R31P4.Text = red("TrgNaziv").ToString
        Dim tarifa As String = red("TarifnaOznaka").ToString
        ' The first 8 characters of the tariff code go to R33P1, and the rest goes to R33P2. For
        ' example, a 10-character code fills R33P1 with 8 characters and R33P2 with 2, while a
        ' 6-character code goes whole into R33P1 and leaves R33P2 empty.
        R33P1.Text = IIf(tarifa.Length >= 8, tarifa.Substring(0, Math.Min(8, tarifa.Length)), tarifa)
        R33P2.Text = IIf(tarifa.Length > 8, tarifa.Substring(Math.Min(8, tarifa.Length)), "")
        R33P3.Text = red("RUB33P3").ToString
        R33P4I.Text = red("RUB33P4I").ToString
        R33P4II.Text = red("RUB33P4II").ToString
        R33P5I.Text = red("RUB33P5I").ToString
        R33P5II.Text = red("RUB33P5II").ToString
        ' The attached documents are loaded for the row's document number and sequence number on
        ' every row change, not only when the item is chosen.
        _TabelaIsprava = New clsJCIUser().UcitajIspraveZaNaimenovanje(red("BrojDokumenta").ToString, CInt(red("RedniBroj")))
        Dim isprave As New List(Of String)
        For Each i As DataRow In _TabelaIsprava.Rows
            isprave.Add(i("Sifra").ToString & " " & i("BrojDok").ToString)
        Next
        ' Each document is shown as "code number", and documents are joined with "/".
        R44P1.Text = String.Join("/", isprave.ToArray())
    End Sub

    Private Sub Izaberi()
        Dim red As DataRow = IzabraniRed()
        If red Is Nothing Then Exit Sub
        _Naimenovanje = red("Naimenovanje").ToString
        _TrgNaziv = red("TrgNaziv").ToString
        _TarifnaOznaka = red("TarifnaOznaka").ToString
        ' Setting OK closes the modal form. The caller then reads Naimenovanje, TrgNaziv,
        ' TarifnaOznaka and TabelaIsprava.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdIzbor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdIzbor.Click
        Izaberi()
    End Sub

    Private Sub dtgNaimenovanja_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgNaimenovanja.ItemActivated
        Izaberi()
    End Sub

    Private Sub frmUnetaNaimenovanja_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' If no row is current, Enter does nothing and the form stays open.
            Case Keys.Enter
                Izaberi()
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
        End Select
    End Sub
End Class
