#Region " Imports "

Imports Logistic.Controls
Imports Logistic.General

#End Region

''' <summary>
''' View of one EU annex list (_Shared.Sifarnici.AneksEU*), chosen by Povlastica. The annex sets were
''' trimmed when they were loaded, so only the lines with the preference and their headings remain.
''' </summary>
Public Class frmEUPovlastica
#Region " Members "

    Friend WithEvents KolonaOznaka As DataGridNoControlColumn
    Friend WithEvents KolonaNaimenovanje As DataGridNoControlColumn
    Friend WithEvents KolonaPovlastica As DataGridNoControlColumn
    Friend WithEvents KolonaIznos As DataGridNoControlColumn

    Private Stil As DataGridTableStyle
    Private _Ciscenje As Boolean = False
    Private _Povlastica As String = ""
    Private _Aneks As DSEUPovlastica

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        Call Me.PodesiGrid()

    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' The annex code, e.g. "EU01A"; setting it shows that annex. An unknown code throws.
    ''' </summary>
    Public Property Povlastica() As String
        Get
            Return _Povlastica
        End Get
        Set(ByVal value As String)
            _Povlastica = value
            Select Case value
                Case "EU00I" : _Aneks = _Shared.Sifarnici.AneksEU00I
                Case "EU01A" : _Aneks = _Shared.Sifarnici.AneksEU01A
                Case "EU01B" : _Aneks = _Shared.Sifarnici.AneksEU01B
                Case "EU01V" : _Aneks = _Shared.Sifarnici.AneksEU01V
                Case "EU03A" : _Aneks = _Shared.Sifarnici.AneksEU03A
                Case "EU03B" : _Aneks = _Shared.Sifarnici.AneksEU03B
                Case "EU03V" : _Aneks = _Shared.Sifarnici.AneksEU03V
                Case "EU03G" : _Aneks = _Shared.Sifarnici.AneksEU03G
                Case "EU12V" : _Aneks = _Shared.Sifarnici.AneksEU12V
                Case "EU21P" : _Aneks = _Shared.Sifarnici.AneksEU21P
                Case "EU05R" : _Aneks = _Shared.Sifarnici.AneksEU05R
                Case Else
                    Throw New ArgumentException("Ne postoji aneks " & value & "!")
            End Select
            Me._Aneks.EUPovlastica.DefaultView.RowFilter = ""
            Me.dtgSifarnik.DataSource = Me._Aneks.EUPovlastica
        End Set
    End Property

#End Region

#Region " Inicijalizacija "

    Private Sub PodesiGrid()
        Me.Stil = New DataGridTableStyle
        Me.KolonaOznaka = New DataGridNoControlColumn
        Me.KolonaNaimenovanje = New DataGridNoControlColumn
        Me.KolonaPovlastica = New DataGridNoControlColumn
        Me.KolonaIznos = New DataGridNoControlColumn

        Call _Shared.PodesiStilGrida(Me.Stil)
        Me.Stil.HeaderFont = Me.dtgSifarnik.HeaderFont
        Me.Stil.PreferredRowHeight = 22

        With Me.KolonaOznaka
            .HeaderText = "Tarifna oznaka"
            .MappingName = "TarifnaOznaka"
            .NullText = ""
            .Width = 110
            .Alignment = HorizontalAlignment.Left
        End With

        With Me.KolonaNaimenovanje
            .HeaderText = "Naimenovanje"
            .MappingName = "Naimenovanje"
            .NullText = ""
            .Width = 440
            .Alignment = HorizontalAlignment.Left
            .AutoVisina = True
        End With

        With Me.KolonaPovlastica
            .HeaderText = "Povlastica"
            .MappingName = "EUPovlastica"
            .NullText = ""
            .Width = 70
            .Alignment = HorizontalAlignment.Center
        End With

        ' The preference amount in percent; the rate paid is 100 minus this share of the full rate.
        With Me.KolonaIznos
            .HeaderText = "%"
            .MappingName = "EUPovlasticaIznos"
            .Format = "#0.00"
            .NullText = ""
            .Width = 50
            .Alignment = HorizontalAlignment.Right
            .SakriNule = True
        End With

        Me.Stil.GridColumnStyles.Add(Me.KolonaOznaka)
        Me.Stil.GridColumnStyles.Add(Me.KolonaNaimenovanje)
        Me.Stil.GridColumnStyles.Add(Me.KolonaPovlastica)
        Me.Stil.GridColumnStyles.Add(Me.KolonaIznos)
        ' Must match the name of the bound table.
        Me.Stil.MappingName = "EUPovlastica"
        Me.dtgSifarnik.TableStyles.Add(Me.Stil)

    End Sub

#End Region

#Region " Handlers "

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifra.KeyDown, txtNaziv.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    If Me.dtgSifarnik.CurrentRowIndex > 0 Then
                        Me.dtgSifarnik.CurrentRowIndex -= 1
                    End If
                Catch
                End Try
            Case Keys.Down
                Try
                    e.Handled = True
                    If Me.dtgSifarnik.CurrentRowIndex < Me._Aneks.EUPovlastica.DefaultView.Count - 1 Then
                        Me.dtgSifarnik.CurrentRowIndex += 1
                    End If
                Catch
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' The tariff filter is a prefix of TB with spaces dropped; the description filter matches
    ''' anywhere in the text. Only the last-edited box filters.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.TextChanged, txtNaziv.TextChanged
        If Me._Ciscenje OrElse Me._Aneks Is Nothing Then
            Exit Sub
        End If
        If sender Is Me.txtSifra Then
            Me._Aneks.EUPovlastica.DefaultView.RowFilter = "TB LIKE '" & SharedModule._Shared.EscapeLike(Me.txtSifra.Text.Replace(" ", "")) & "*'"
        Else
            Me._Aneks.EUPovlastica.DefaultView.RowFilter = "Naimenovanje LIKE '*" & SharedModule._Shared.EscapeLike(Me.txtNaziv.Text.Trim) & "*'"
        End If
    End Sub

    Private Sub txtFilter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Enter, txtNaziv.Enter
        ' Clearing the other box must not rebuild the filter from its empty text.
        Me._Ciscenje = True
        If sender Is Me.txtSifra Then
            Me.txtNaziv.Clear()
        Else
            Me.txtSifra.Clear()
        End If
        Me._Ciscenje = False
    End Sub

    Private Sub frmEUPovlastica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' The annex set is shared, so its filter is cleared for the next reader.
    ''' </summary>
    Private Sub frmEUPovlastica_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Me._Aneks IsNot Nothing Then Me._Aneks.EUPovlastica.DefaultView.RowFilter = ""
    End Sub

    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaOznaka.WidthChanged, KolonaNaimenovanje.WidthChanged
        ' Keeps each filter box under its grid column.
        Me.txtSifra.Width = Me.KolonaOznaka.Width
        Me.txtNaziv.Left = Me.txtSifra.Left + Me.txtSifra.Width + 1
        Me.txtNaziv.Width = Me.KolonaNaimenovanje.Width
    End Sub

#End Region

End Class
