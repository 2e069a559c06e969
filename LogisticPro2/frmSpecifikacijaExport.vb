' Collects export settings for a specification (target file, decimal separator, field separator,
' code page) in a modal dialog and exposes them through public properties. Load fills the three
' combo boxes. The browse button picks the file through a save dialog. OK or Enter copies the
' current selections into the properties and sets DialogResult to OK, which closes the form.
' FormClosing then keeps the form open for any non-Cancel close while no file name is set.
' SpecifikacijaOpis should be set before showing, since it seeds the suggested file name.
Imports System.ComponentModel

Public Class frmSpecifikacijaExport

#Region "Property"
    Public Property NazivFajla As String
    Public Property DecimalniSeparator As String
    Public Property SeparatorPolja As String
    Public Property KodnaStrana As Integer
    Public Property SpecifikacijaOpis As String
#End Region

#Region "Private declarations"
    Dim _listaDecSeparatora As New List(Of DecimalniSeparator)
    Dim _listaSeparatoraPolja As New List(Of SeparatorPolja)
#End Region

#Region "Private methods"
    Private Sub PopuniListe()
        ' ValueMember "Separator" makes SelectedValue return the Char itself, which Potvrdi turns
        ' into a one-character string with CStr. The field-separator value "Tab" is the literal
        ' word, not a tab character, so the consumer must interpret it.
        _listaDecSeparatora.Add(New DecimalniSeparator() With {.Separator = "."c, .Opis = "Tačka"})
        _listaDecSeparatora.Add(New DecimalniSeparator() With {.Separator = ","c, .Opis = "Zarez"})

        _listaSeparatoraPolja.Add(New SeparatorPolja() With {.Separator = "Tab", .Opis = "Tab"})
        _listaSeparatoraPolja.Add(New SeparatorPolja() With {.Separator = ";", .Opis = "Tačka zarez"})
        _listaSeparatoraPolja.Add(New SeparatorPolja() With {.Separator = ",", .Opis = "Zarez"})

        cmbDecimalniSeparator.DataSource = _listaDecSeparatora
        cmbDecimalniSeparator.DisplayMember = "Opis"
        cmbDecimalniSeparator.ValueMember = "Separator"

        cmbSeparatorPolja.DataSource = _listaSeparatoraPolja
        cmbSeparatorPolja.DisplayMember = "Opis"
        cmbSeparatorPolja.ValueMember = "Separator"

        cmbKodnaStrana.DataSource = System.Text.Encoding.GetEncodings()
        cmbKodnaStrana.DisplayMember = "DisplayName"
        cmbKodnaStrana.ValueMember = "CodePage"
        ' 65001 is the UTF-8 code page; setting SelectedValue after binding selects the matching
        ' EncodingInfo entry as the default.
        cmbKodnaStrana.SelectedValue = 65001
    End Sub

    Private Sub IzaberiFajl()
        Dim objSaveDialog As New SaveFileDialog
        With objSaveDialog
            .AddExtension = True
            .CheckFileExists = False
            .CheckPathExists = True
            .DefaultExt = "csv"
            .DereferenceLinks = True
            .Filter = "CSV fajlovi (*.csv)|*.csv|All files|*.*"
            .ShowHelp = True
            .Title = "Snimanje:"
            .ValidateNames = True
            ' If the save dialog is cancelled, NazivFajla and the text box keep their previous
            ' values.
            .FileName = SpecifikacijaOpis
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                NazivFajla = .FileName
                txtNazivFajla.Text = NazivFajla
            End If
        End With
    End Sub

    Private Sub Potvrdi()
        ' Reading the text box means a manually typed path is accepted as well as one chosen
        ' through the dialog.
        NazivFajla = txtNazivFajla.Text
        DecimalniSeparator = CStr(cmbDecimalniSeparator.SelectedValue)
        SeparatorPolja = CStr(cmbSeparatorPolja.SelectedValue)
        KodnaStrana = CInt(cmbKodnaStrana.SelectedValue)
        ' Setting DialogResult on a modal form starts closing it, so FormClosing runs next and may
        ' veto the close.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

#End Region

#Region "Form events"

    Private Sub frmSpecifikacijaExport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel closes (Escape, the exit button, or a failed load) skip validation, so the user
        ' can always leave without choosing a file.
        If Me.DialogResult <> DialogResult.Cancel Then
            If String.IsNullOrEmpty(NazivFajla) Then
                MessageBox.Show("Niste izabrali fajl za izvoz podataka!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub frmSpecifikacijaExport_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Potvrdi()
            Case Keys.Escape
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Case Else
                Exit Sub
        End Select
    End Sub

    Private Sub frmSpecifikacijaExport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            PopuniListe()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' If the lists cannot be filled, the dialog closes as cancelled instead of showing
            ' empty choices.
            Me.DialogResult = DialogResult.Cancel
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Potvrdi()
    End Sub

    Private Sub cmdIzlaz_Click(sender As System.Object, e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdOpenFile_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenFile.Click
        IzaberiFajl()
    End Sub

#End Region

End Class
