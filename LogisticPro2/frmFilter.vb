''' <summary>
''' A dialog that lets the user build a filter over the columns of a bound DataGridView and returns
''' it as a SQL-style condition string. Assigning Grid snapshots the grid's table and adds the first
''' condition row. Each row is a set of controls created in code: an AND/OR operator (except on the
''' first row), a column, a comparison and one or two value boxes. Parallel lists hold these
''' controls by row index, and each control's Tag stores that index so handlers can find the other
''' controls in its row. F7 adds a row, F5 builds the text into TekstPretrage and closes with OK,
''' Escape cancels, and closing disposes every row so the form can be reused.
''' </summary>
Public Class frmFilter

    ''' <summary>
    ''' One column offered in a column combo: HeaderText is shown, DataPropertyName is used in the
    ''' condition, and the DataTable column type decides which comparisons are listed.
    ''' </summary>
    Private Class clsKolonaGrid
        Private _TipPolja As Type
        Property TipPolja() As Type
            Get
                Return _TipPolja
            End Get
            Set(ByVal Value As Type)
                _TipPolja = Value
            End Set
        End Property

        Private _NazivPolja As String
        Property NazivPolja() As String
            Get
                Return _NazivPolja
            End Get
            Set(ByVal Value As String)
                _NazivPolja = Value
            End Set
        End Property

        Private _NaslovPolja As String
        Property NaslovPolja() As String
            Get
                Return _NaslovPolja
            End Get
            Set(ByVal Value As String)
                _NaslovPolja = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One comparison choice. Komanda is the SQL operator put into the condition and Tekst is the
    ''' label shown. BrojKriterijuma selects the input form: 1 is a single value, 2 is a range of
    ''' two values, 3 is a comma-separated list. TipPolja holds the column type name as a string.
    ''' </summary>
    Private Class clsUslovStavka
        Public Sub New(ByVal Kmd As String, ByVal Txt As String, ByVal nmb As Integer, ByVal TPolja As String)
            _Komanda = Kmd
            _Tekst = Txt
            _BrojKriterijuma = nmb
            _TipPolja = TPolja
        End Sub
        Private _Komanda As String
        Property Komanda() As String
            Get
                Return _Komanda
            End Get
            Set(ByVal Value As String)
                _Komanda = Value
            End Set
        End Property

        Private _Tekst As String
        Property Tekst() As String
            Get
                Return _Tekst
            End Get
            Set(ByVal Value As String)
                _Tekst = Value
            End Set
        End Property

        Private _BrojKriterijuma As Integer
        Property BrojKriterijuma() As Integer
            Get
                Return _BrojKriterijuma
            End Get
            Set(ByVal Value As Integer)
                _BrojKriterijuma = Value
            End Set
        End Property

        Private _TipPolja As String
        Property TipPolja() As String
            Get
                Return _TipPolja
            End Get
            Set(ByVal Value As String)
                _TipPolja = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Operator plus up to two operand strings for a single criterion.
    ''' </summary>
    Private Class clsKriterijum

        Private _Znak As String
        Property Znak() As String
            Get
                Return _Znak
            End Get
            Set(ByVal Value As String)
                _Znak = Value
            End Set
        End Property

        Private _Podatak1 As String
        Property Podatak1() As String
            Get
                Return _Podatak1
            End Get
            Set(ByVal Value As String)
                _Podatak1 = Value
            End Set
        End Property

        Private _Podatak2 As String
        Property Podatak2() As String
            Get
                Return _Podatak2
            End Get
            Set(ByVal Value As String)
                _Podatak2 = Value
            End Set
        End Property
    End Class

    Private _Grid As DataGridView
    Private _TekstPretrage As String
    ''' <summary>
    ''' Copy of the grid's table. It is used only to look up column names and types, never to filter
    ''' data.
    ''' </summary>
    Private DTabela As DataTable

    ''' <summary>
    ''' Exposed through ListaKriterijuma; no code here ever assigns it.
    ''' </summary>
    Private _ListaKriterijuma As ArrayList

    ''' <summary>
    ''' Row-parallel control lists: item k of each belongs to row k. _ListaOperatori is shifted by
    ''' one because the first row has no operator, so row k uses operator k-1.
    ''' </summary>
    Private _ListaOperatori As ArrayList
    Private _ListaComboKolone As ArrayList
    Private _ListaComboUslovi As ArrayList
    Private _ListaTxtKriterijum1 As ArrayList
    Private _ListaTxtKriterijum2 As ArrayList

    ''' <summary>
    ''' Y coordinate of the next row to be created; each row moves it down by 30 pixels, and closing
    ''' resets it to 20.
    ''' </summary>
    Private n As Integer = 20

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ReadOnly Property ListaKriterijuma() As ArrayList
        Get
            Return _ListaKriterijuma
        End Get
    End Property
    ''' <summary>
    ''' Setting a non-Nothing grid takes the table snapshot first and then creates the first row.
    ''' That order matters because PopuniKolone reads DTabela.
    ''' </summary>
    Property Grid() As DataGridView
        Get
            Return _Grid
        End Get
        Set(ByVal Value As DataGridView)
            _Grid = Value
            If _Grid IsNot Nothing Then
                SetujTabelu()
                KreirajNoviUslov()
            End If
        End Set
    End Property
    ReadOnly Property TekstPretrage() As String
        Get
            Return _TekstPretrage
        End Get
    End Property

    ''' <summary>
    ''' DataSource may be a DataTable or a DataView. Casting a DataView to DataTable throws, and the
    ''' Catch then copies the view's underlying table instead.
    ''' </summary>
    Private Sub SetujTabelu()
        Try
            DTabela = CType(_Grid.DataSource, DataTable).Copy
        Catch ex As Exception
            DTabela = CType(_Grid.DataSource, DataView).Table.Copy
        End Try
    End Sub
    ''' <summary>
    ''' Lists only columns whose DataPropertyName exists in the table, skipping DateTime and image
    ''' columns. A grid column with no matching table column (for example an unbound one) is dropped
    ''' because the DataColumnCollection string indexer returns Nothing.
    ''' </summary>
    Private Sub PopuniKolone(ByVal cboKolona As ComboBox)
        Dim c As DataGridViewColumn
        Dim item As clsKolonaGrid

        cboKolona.Items.Clear()
        cboKolona.DisplayMember = "NaslovPolja"
        cboKolona.ValueMember = "NazivPolja"


        For Each c In _Grid.Columns

            If DTabela.Columns(c.DataPropertyName) Is Nothing Then Continue For
            If VratiTipKolone(c.DataPropertyName).ToString = "System.DateTime" Then Continue For
            If c.GetType.Equals(GetType(DataGridViewImageColumn)) Then Continue For

            item = New clsKolonaGrid

            item.NaslovPolja = c.HeaderText
            item.NazivPolja = c.DataPropertyName
            item.TipPolja = VratiTipKolone(c.DataPropertyName)

            cboKolona.Items.Add(item)
        Next
    End Sub
    Private Function VratiTipKolone(ByVal Naziv As String) As Type
        Return DTabela.Columns(Naziv).DataType
    End Function
    ''' <summary>
    ''' Builds the comparison list from the column type name. Strings get equality, LIKE/NOT LIKE
    ''' and IN. The numeric types also get greater/less and Between. Booleans get only equal and
    ''' not-equal. DateTime and any other type get no entries at all.
    ''' </summary>
    Private Sub PopuniUslove(ByVal cboUslov As ComboBox, ByVal TipPolja As Type)
        cboUslov.ValueMember = "Komanda"
        cboUslov.DisplayMember = "Tekst"
        cboUslov.Items.Clear()
        Select Case TipPolja.ToString
            Case "System.String"
                cboUslov.Items.Add(New clsUslovStavka("=", "JEDNAKO", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("LIKE", "SADRŽI", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("NOT LIKE", "NE SADRŽI", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("!=", "RAZLIČITO", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("IN", "UNUTAR", 3, TipPolja.ToString))

            Case "System.Int32", "System.Int64", "System.Decimal", "System.Double", "System.Single"
                cboUslov.Items.Add(New clsUslovStavka("=", "JEDNAKO", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("!=", "RAZLIČITO", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka(">", "VEĆE OD", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("<", "MANJE OD", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("IN", "UNUTAR", 3, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("Between", "IZMEĐU", 2, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("NOT Between", "NIJE IZMEĐU", 2, TipPolja.ToString))

            Case "System.Boolean"
                cboUslov.Items.Add(New clsUslovStavka("=", "JEDNAKO", 1, TipPolja.ToString))
                cboUslov.Items.Add(New clsUslovStavka("!=", "RAZLIČITO", 1, TipPolja.ToString))

            Case "System.DateTime"

        End Select

    End Sub
    ''' <summary>
    ''' Sender is late-bound; its Tag gives the row index of the matching condition combo. If the
    ''' new column's type produced no comparisons, setting index 0 throws, and the exception is only
    ''' written to the console.
    ''' </summary>
    Private Sub cboKolona_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            PopuniUslove(CType(_ListaComboUslovi(sender.Tag), ComboBox), CType(sender.SelectedItem, clsKolonaGrid).TipPolja)
            _ListaComboUslovi(sender.Tag).SelectedIndex = 0
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the value boxes the comparison needs. Width 245 lets the first box (x 345) span the
    ''' slot of the second one too, since 345 + 245 = 590 = 470 + 120. Choice 3 (IN) changes nothing
    ''' and keeps the layout left by the previous choice.
    ''' </summary>
    Private Sub cboUslov_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Uslov As clsUslovStavka
        Uslov = CType(sender.SelectedItem, clsUslovStavka)
        Select Case Uslov.BrojKriterijuma
            Case 1
                _ListaTxtKriterijum1(sender.tag).Visible = True
                _ListaTxtKriterijum1(sender.tag).Width = 245
                _ListaTxtKriterijum2(sender.tag).Visible = False
            Case 2
                _ListaTxtKriterijum2(sender.tag).Visible = True
                _ListaTxtKriterijum1(sender.tag).Width = 120
                _ListaTxtKriterijum1(sender.tag).Visible = True
            Case 3
        End Select
    End Sub
    Private Sub DodajNoviUslov()

    End Sub
    Private Sub PopuniOperatore(ByVal cboOperator As ComboBox)
        cboOperator.Items.Clear()
        cboOperator.Items.Add("AND")
        cboOperator.Items.Add("OR")
    End Sub
    ''' <summary>
    ''' Rows are capped at the grid's column count, counting all grid columns rather than only the
    ''' listable ones.
    ''' </summary>
    Private Sub KreirajNoviUslov()
        If _ListaComboKolone IsNot Nothing Then
            If _ListaComboKolone.Count >= _Grid.Columns.Count Then
                MessageBox.Show("Ne možete dodati više uslova nego što ima kolona u tabeli!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
        End If
        Dim cboOperator As New ComboBox
        Dim cboKolona As New ComboBox
        Dim cboUslov As New ComboBox
        Dim txtKriterijum1 As New Logistic.Controls.TextBoxEx
        Dim txtKriterijum2 As New Logistic.Controls.TextBoxEx

        ' Only rows after the first get an operator combo, and each of those rows makes the form
        ' 30 pixels taller.
        If _ListaComboKolone IsNot Nothing Then
            If _ListaComboKolone.Count > 0 Then
                Me.Height += 30
                cboOperator.Size = New System.Drawing.Size(60, 20)
                cboOperator.Location = New Point(10, n)
                cboOperator.DropDownStyle = ComboBoxStyle.DropDownList
                PopuniOperatore(cboOperator)
                Me.Controls.Add(cboOperator)
                cboOperator.SelectedIndex = 0
                If _ListaOperatori Is Nothing Then
                    _ListaOperatori = New ArrayList
                End If
                cboOperator.Tag = _ListaOperatori.Count
                _ListaOperatori.Add(cboOperator)
            End If
        End If

        cboKolona.Size = New System.Drawing.Size(130, 20)
        cboKolona.Location = New Point(75, n)
        cboKolona.DropDownStyle = ComboBoxStyle.DropDownList
        ' The handler is attached before items are added; filling Items does not change
        ' SelectedIndex, so it first fires at the selection below.
        AddHandler cboKolona.SelectedIndexChanged, AddressOf cboKolona_SelectedIndexChanged
        PopuniKolone(cboKolona)
        Me.Controls.Add(cboKolona)
        If _ListaComboKolone Is Nothing Then
            _ListaComboKolone = New ArrayList
        End If
        ' The Tag is the index this combo is about to take in the list, so Tag equals the row
        ' number.
        cboKolona.Tag = _ListaComboKolone.Count
        _ListaComboKolone.Add(cboKolona)

        cboUslov.Size = New System.Drawing.Size(130, 20)
        cboUslov.Location = New Point(210, n)
        cboUslov.DropDownStyle = ComboBoxStyle.DropDownList
        AddHandler cboUslov.SelectedIndexChanged, AddressOf cboUslov_SelectedIndexChanged
        Me.Controls.Add(cboUslov)
        If _ListaComboUslovi Is Nothing Then
            _ListaComboUslovi = New ArrayList
        End If
        cboUslov.Tag = _ListaComboUslovi.Count
        cboUslov.DropDownStyle = ComboBoxStyle.DropDownList
        _ListaComboUslovi.Add(cboUslov)

        txtKriterijum1.Size = New System.Drawing.Size(120, 20)
        txtKriterijum1.Location = New Point(345, n)

        Me.Controls.Add(txtKriterijum1)
        If _ListaTxtKriterijum1 Is Nothing Then
            _ListaTxtKriterijum1 = New ArrayList
        End If
        txtKriterijum1.Tag = _ListaTxtKriterijum1.Count
        _ListaTxtKriterijum1.Add(txtKriterijum1)

        txtKriterijum2.Size = New System.Drawing.Size(120, 20)
        txtKriterijum2.Location = New Point(470, n)

        Me.Controls.Add(txtKriterijum2)
        If _ListaTxtKriterijum2 Is Nothing Then
            _ListaTxtKriterijum2 = New ArrayList
        End If
        txtKriterijum2.Tag = _ListaTxtKriterijum2.Count
        _ListaTxtKriterijum2.Add(txtKriterijum2)

        ' Selection is set only after every control is in its list, because the column handler
        ' looks up this row's condition combo by Tag. Selecting column 0 fills the conditions and
        ' selects condition 0, which in turn sets the value boxes. The column combo must hold at
        ' least one item, or index 0 throws.
        cboKolona.SelectedIndex = 0
        cboUslov.SelectedIndex = 0
        n += 30
    End Sub
    ''' <summary>
    ''' Returns False when two rows pick the same column. p is the index of the current combo and z
    ''' scans the later rows. For example, with rows choosing A, B, A, row 0 matches row 2.
    ''' </summary>
    Private Function ProveriIspravnostUslova() As Boolean
        Dim cboKolona As ComboBox
        Dim cboUslov As ComboBox

        Dim p As Integer
        Dim z As Integer
        For Each cboKolona In _ListaComboKolone
            z = p + 1
            While (z <= _ListaComboKolone.Count - 1)
                If CType(cboKolona.SelectedItem, clsKolonaGrid).NazivPolja = CType(_ListaComboKolone(z), ComboBox).SelectedItem.NazivPolja Then
                    Return False
                End If
                z += 1
            End While
            p += 1
        Next
        Return True
    End Function

    ''' <summary>
    ''' F5 stores the built condition before setting DialogResult, so the caller can read
    ''' TekstPretrage after the dialog closes.
    ''' </summary>
    Private Sub frmPretraga_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()

            Case Keys.F7
                KreirajNoviUslov()

            Case Keys.F5
                Console.WriteLine(VratiUslov())
                _TekstPretrage = VratiUslov()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Numeric values are trimmed and parsed as Decimal with invariant culture, then written back
    ''' in invariant form. Any text that does not parse, such as "abc" or "", becomes the literal
    ''' NULL. Non-numeric values only have each apostrophe doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function BezbednaVrednost(ByVal Vrednost As Object, ByVal Numericko As Boolean) As String
        Dim s As String = CStr(Vrednost)
        If Numericko Then
            Dim d As Decimal
            If Not Decimal.TryParse(s.Trim, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, d) Then Return "NULL"
            Return d.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return s.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Joins the rows in order, with row p prefixed by operator p-1. For example, Naziv with SADRŽI
    ''' "abc", then AND, then Kol with IZMEĐU 1 and 5, gives "Naziv LIKE N'%abc%' AND Kol Between 1
    ''' AND  5", where the double space comes from " AND " &amp; " ".
    ''' </summary>
    Private Function VratiUslov() As String

        Dim cboKolona As ComboBox
        Dim Uslov As String = ""
        Dim txt1 As String = ""
        Dim txt2 As String = ""
        Dim p As Integer

        For Each cboKolona In _ListaComboKolone

            If p > 0 Then Uslov &= " " & DirectCast(_ListaOperatori(p - 1), ComboBox).Text & " "
            ' String columns wrap values in N'…', with % wildcards added for LIKE and NOT LIKE.
            ' For numeric and Boolean columns, txt1 is empty, and that empty txt1 is what tells
            ' BezbednaVrednost to parse the value as a number.
            Select Case CType(CType(_ListaComboUslovi(cboKolona.Tag), ComboBox).SelectedItem, clsUslovStavka).TipPolja
                Case "System.String"
                    If CType(CType(_ListaComboUslovi(cboKolona.Tag), ComboBox).SelectedItem, clsUslovStavka).Komanda = "LIKE" Or _
                    CType(CType(_ListaComboUslovi(cboKolona.Tag), ComboBox).SelectedItem, clsUslovStavka).Komanda = "NOT LIKE" Then
                        txt1 = "N'%"
                        txt2 = "%'"
                    Else
                        txt1 = "N'"
                        txt2 = "'"
                    End If
                Case "System.Int32", "System.Int64", "System.Decimal", "System.Double", "System.Single", "System.Boolean"
                    txt1 = ""
                    txt2 = ""
            End Select


            Uslov &= CType(cboKolona.SelectedItem, clsKolonaGrid).NazivPolja
            Uslov &= " " & CType(CType(_ListaComboUslovi(cboKolona.Tag), ComboBox).SelectedItem, clsUslovStavka).Komanda

            Select Case _ListaComboUslovi(cboKolona.Tag).SelectedItem.BrojKriterijuma
                Case 1
                    Uslov &= " " & txt1 & BezbednaVrednost(_ListaTxtKriterijum1(cboKolona.Tag).Text, txt1 = "") & txt2
                Case 2
                    Uslov &= " " & txt1 & BezbednaVrednost(_ListaTxtKriterijum1(cboKolona.Tag).Text, txt1 = "") & txt2
                    Uslov &= " AND " & " " & txt1 & BezbednaVrednost(_ListaTxtKriterijum2(cboKolona.Tag).Text, txt1 = "") & txt2
                ' The list comes from the first box split on commas. For input 1,2,3 the text is
                ' "Kol IN" plus "(" plus " 1, 2, 3," and, once the trailing comma is removed, it
                ' ends as "Kol IN( 1, 2, 3)".
                Case 3
                    Uslov &= "("

                    Dim cUslov As String
                    For Each cUslov In _ListaTxtKriterijum1(cboKolona.Tag).Text.Split(",")
                        Uslov &= " " & txt1 & BezbednaVrednost(cUslov, txt1 = "") & txt2 & ","
                    Next
                    If Uslov.EndsWith(",") Then Uslov = Uslov.Remove(Uslov.Length - 1, 1)
                    Uslov &= ")"
            End Select
            p += 1
        Next
        Return Uslov
    End Function

    ''' <summary>
    ''' Returns the form to its single-row starting state: height 110, n 20, and every row control
    ''' disposed with its list cleared. The column, condition and value-box lists are used without a
    ''' Nothing check, so a grid must have been assigned first. Operators are checked because a
    ''' one-row form never creates that list.
    ''' </summary>
    Private Sub frmPretraga_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.Height = 110
        n = 20
        Dim c As ComboBox
        Dim t As TextBox
        For Each c In _ListaComboKolone
            c.Dispose()
        Next
        _ListaComboKolone.Clear()
        For Each c In _ListaComboUslovi
            c.Dispose()
        Next
        _ListaComboUslovi.Clear()
        For Each t In _ListaTxtKriterijum1
            t.Dispose()
        Next
        _ListaTxtKriterijum1.Clear()
        For Each t In _ListaTxtKriterijum2
            t.Dispose()
        Next
        _ListaTxtKriterijum2.Clear()
        If _ListaOperatori IsNot Nothing Then
            For Each c In _ListaOperatori
                c.Dispose()
            Next
            _ListaOperatori.Clear()
        End If

        ' Wipes the separator lines that Paint drew under the removed rows.
        Using g As Graphics = Me.CreateGraphics()
            g.Clear(Me.BackColor)
        End Using

    End Sub
    ''' <summary>
    ''' Draws one line under each row at y = 15 + 30·i. Row 1 starts at y 20 with height 20, so its
    ''' line falls at 45, just below it.
    ''' </summary>
    Private Sub frmPretraga_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If _ListaComboKolone Is Nothing Then Exit Sub
        Dim i As Integer
        Using olovka As New Pen(Color.DimGray, 1)
            For i = 1 To _ListaComboKolone.Count
                e.Graphics.DrawLine(olovka, 2, 15 + (i * 30), Me.Width - 10, 15 + (i * 30))
            Next
        End Using
    End Sub

End Class
