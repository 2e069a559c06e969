' Shows the EU country list from the shared catalogue dataset in a read-only grid, with two filter
' boxes above it for code and name. Typing in either box sets the row filter on the view's
' DefaultView, so only one filter is active at a time, and entering a box clears the other. While
' a filter box has focus, arrow and page keys move the grid's current row without taking focus
' away. Changing a column's width realigns the boxes over their columns. Escape closes the form,
' and F11/F12 lower or raise its opacity by 0.01.
#Region " Imports "

Imports Logistic.Controls
Imports Logistic.General

#End Region

Public Class frmZemljeEU
#Region " Members "

  Friend WithEvents KolonaSifra As DataGridNoControlColumn
  Friend WithEvents KolonaNaziv As DataGridNoControlColumn
  Friend WithEvents KolonaNapomena As DataGridNoControlColumn

  Private Stil As DataGridTableStyle
  Private _Ciscenje As Boolean = False
  Private _ZemljeEU As DSZemljeEU

#End Region

#Region " Constructor "

  ''' <summary>
  ''' PodesiGrid runs before the data source is bound, so the table style is already registered when
  ''' the grid first shows rows.
  ''' </summary>
  Public Sub New()
    MyBase.New()
    Me.InitializeComponent()
    Me.Inicijalizacija()

  End Sub

#End Region

#Region " Inicijalizacija "

  Private Sub Inicijalizacija()
    Call Me.PodesiGrid()

    Me._ZemljeEU = _Shared.Sifarnici.ZemljeEU
    Me.dtgSifarnik.DataSource = Me._ZemljeEU.vZemljeEU

  End Sub

  Private Sub PodesiGrid()
    Me.Stil = New DataGridTableStyle
    Me.KolonaSifra = New DataGridNoControlColumn
    Me.KolonaNaziv = New DataGridNoControlColumn
    Me.KolonaNapomena = New DataGridNoControlColumn

    Call _Shared.PodesiStilGrida(Me.Stil)
    Me.Stil.HeaderFont = Me.dtgSifarnik.HeaderFont
    Me.Stil.PreferredRowHeight = 22

    With Me.KolonaSifra
      .HeaderText = "Šifra"
      .MappingName = "Sifra"
      .NullText = ""
      .Width = 80
      .Alignment = HorizontalAlignment.Center

    End With

    With Me.KolonaNaziv
      .Format = ""
      .HeaderText = "Naziv"
      .MappingName = "Naziv"
      .NullText = ""
      .Width = 430
      .Alignment = HorizontalAlignment.Left
      .AutoVisina = True
    End With

    Me.Stil.GridColumnStyles.Add(Me.KolonaSifra)
    Me.Stil.GridColumnStyles.Add(Me.KolonaNaziv)
    ' The style applies only when this name matches the bound table's name.
    Me.Stil.MappingName = "vZemljeEU"
    Me.dtgSifarnik.TableStyles.Add(Me.Stil)

  End Sub


#End Region

#Region " Handlers "

  Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifra.KeyDown, txtNaziv.KeyDown
    Select Case e.KeyCode
      Case Keys.Up
        Try
          e.Handled = True
          ' Stops at row 0; any grid exception is swallowed so the keystroke is still consumed.
          If Me.dtgSifarnik.CurrentRowIndex <> 0 Then
            Me.dtgSifarnik.CurrentRowIndex -= 1
          End If
        Catch
        End Try
        If Not sender.Focused Then
          sender.focus()
        End If

      Case Keys.Down
        Try
          e.Handled = True
          ' The limit is the filtered DefaultView count, so the selection stops at the last
          ' visible match.
          If Me.dtgSifarnik.CurrentRowIndex <> Me._ZemljeEU.vZemljeEU.DefaultView.Count - 1 Then
            Me.dtgSifarnik.CurrentRowIndex += 1
          End If
        Catch
        End Try
        If Not sender.Focused Then
          sender.focus()
        End If
      Case Keys.PageUp
        ' For example, at row 5 with 10 visible rows the selection jumps to 0, while at row 30 it
        ' moves to 21 (30 − 9).
        If Me.dtgSifarnik.CurrentRowIndex - Me.dtgSifarnik.VisibleRowCount < 0 Then
          Me.dtgSifarnik.CurrentRowIndex = 0
        Else
          Me.dtgSifarnik.CurrentRowIndex -= (Me.dtgSifarnik.VisibleRowCount) - 1
        End If
        If Not sender.Focused Then
          sender.focus()
        End If
      Case Keys.PageDown
        ' For example, at row 30 with 10 visible rows and 35 matches, 40 > 35 selects row 34;
        ' otherwise it advances by visible rows minus one.
        If Me.dtgSifarnik.CurrentRowIndex + Me.dtgSifarnik.VisibleRowCount > Me._ZemljeEU.vZemljeEU.DefaultView.Count Then
          Me.dtgSifarnik.CurrentRowIndex = Me._ZemljeEU.vZemljeEU.DefaultView.Count - 1
        Else
          Me.dtgSifarnik.CurrentRowIndex += Me.dtgSifarnik.VisibleRowCount - 1
        End If
        If Not sender.Focused Then
          sender.focus()
        End If

      Case Keys.Escape
        Me.Close()
      Case Keys.F11
        If Me.Opacity > 0 Then
          Me.Opacity -= 0.01
        End If

      Case Keys.F12
        If Me.Opacity < 1 Then
          Me.Opacity += 0.01
        End If
    End Select
  End Sub

  Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.TextChanged, txtNaziv.TextChanged
    ' Set while txtNaziv_Enter clears the other box, so that programmatic clear leaves the current
    ' filter unchanged.
    If Me._Ciscenje = True Then
      Exit Sub
    End If
    Select Case sender.Name
      Case Me.txtSifra.Name
        ' Code is a prefix match; the trimmed text is escaped before it goes into the LIKE
        ' pattern.
        Me._ZemljeEU.vZemljeEU.DefaultView.RowFilter = " Sifra LIKE '" & SharedModule._Shared.EscapeLike(Me.txtSifra.Text.Trim) & "*'"
      Case Me.txtNaziv.Name
        ' Name matches anywhere in the text, unlike the prefix match on code.
        Me._ZemljeEU.vZemljeEU.DefaultView.RowFilter = " Naziv LIKE '*" & SharedModule._Shared.EscapeLike(Me.txtNaziv.Text.Trim) & "*'"
    End Select
  End Sub

  Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Select Case e.KeyCode
      Case Keys.Escape
        Me.Close()
      Case Keys.F11
        If Me.Opacity > 0 Then
          Me.Opacity -= 0.01
        End If

      Case Keys.F12
        If Me.Opacity < 1 Then
          Me.Opacity += 0.01
        End If
    End Select
  End Sub

  Private Sub txtNaziv_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Enter, txtNaziv.Enter
    ' The filter from the box being left stays in effect until the user types in the newly entered
    ' box.
    Me._Ciscenje = True
    Select Case sender.Name
      Case Me.txtSifra.Name
        Me.txtNaziv.Clear()
      Case Me.txtNaziv.Name
        Me.txtSifra.Clear()
    End Select
    Me._Ciscenje = False
  End Sub

  Private Sub PodesiFilter()
    Me.txtSifra.Width = Me.KolonaSifra.Width
    ' Places the name box one pixel to the right of the code box so both boxes line up with the
    ' grid columns.
    Me.txtNaziv.Left = Me.txtSifra.Left + Me.txtSifra.Width + 1
    Me.txtNaziv.Width = Me.KolonaNaziv.Width
  End Sub

  Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaSifra.WidthChanged, KolonaNaziv.WidthChanged
    Call Me.PodesiFilter()

  End Sub

#End Region

End Class
