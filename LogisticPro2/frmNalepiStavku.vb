''' <summary>
''' Asks how the clipboard text to be pasted is separated. After OK the caller reads
''' DecimalniSeparator ("." or ",") and SeparatorPolja ("Tab", ";" or ","); after Izlaz both stay
''' Nothing.
''' </summary>
Public Class frmNalepiStavku

#Region "Property"
    Public Property DecimalniSeparator As String
    Public Property SeparatorPolja As String
#End Region

#Region "Private declarations"
    Dim _listaDecSeparatora As New List(Of DecimalniSeparator)
    Dim _listaSeparatoraPolja As New List(Of SeparatorPolja)
#End Region

#Region "Private methods"
    Private Sub PopuniListe()
        _listaDecSeparatora.Add(New DecimalniSeparator() With {.Separator = "."c, .Opis = "Tačka"})
        _listaDecSeparatora.Add(New DecimalniSeparator() With {.Separator = ","c, .Opis = "Zarez"})

        ' The word Tab, as in frmSpecifikacijaExport; the caller reads anything but ";" and "," as a tab.
        _listaSeparatoraPolja.Add(New SeparatorPolja() With {.Separator = "Tab", .Opis = "Tab"})
        _listaSeparatoraPolja.Add(New SeparatorPolja() With {.Separator = ";", .Opis = "Tačka zarez"})
        _listaSeparatoraPolja.Add(New SeparatorPolja() With {.Separator = ",", .Opis = "Zarez"})

        ' The decimal list holds Char values, so the culture separator below is turned into a Char
        ' with CChar to match an item, and Potvrdi turns the chosen Char back into a one-character
        ' string with CStr.
        cmbDecimalniSeparator.DataSource = _listaDecSeparatora
        cmbDecimalniSeparator.DisplayMember = "Opis"
        cmbDecimalniSeparator.ValueMember = "Separator"
        ' The decimal separator of the current culture is offered first.
        cmbDecimalniSeparator.SelectedValue = CChar(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator)

        ' This combo gets no preset value, so it stays on the first item of its list, Tab.
        cmbSeparatorPolja.DataSource = _listaSeparatoraPolja
        cmbSeparatorPolja.DisplayMember = "Opis"
        cmbSeparatorPolja.ValueMember = "Separator"
    End Sub

    ''' <summary>
    ''' These are the only lines that fill the two properties. A caller that gets Cancel, whether
    ''' from Izlaz, Escape or a failed load, finds them unchanged.
    ''' </summary>
    Private Sub Potvrdi()
        DecimalniSeparator = CStr(cmbDecimalniSeparator.SelectedValue)
        SeparatorPolja = CStr(cmbSeparatorPolja.SelectedValue)
        ' On a form opened with ShowDialog, setting DialogResult closes it and hands OK to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region "Form events"
    Private Sub frmNalepiStavku_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            PopuniListe()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failure while filling the lists gives the caller Cancel instead of leaving it a
            ' form with empty combos.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Try
    End Sub

    ''' <summary>
    ''' Enter confirms with whatever both combos show at that moment, the same as cmdOK.
    ''' </summary>
    Private Sub frmNalepiStavku_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Potvrdi()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Potvrdi()
    End Sub

    Private Sub cmdIzlaz_Click(sender As Object, e As EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
