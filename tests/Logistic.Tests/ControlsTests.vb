Imports System.Globalization
Imports System.Threading
Imports Xunit
Imports Logistic.Controls

''' <summary>
''' Pravila kontrola na koja se obrasci oslanjaju: numerički unos i decimale, zaključano polje,
''' Enter koji prelazi na sledeće polje, dvoklik i tasteri u tabeli, prekidač na traci i
''' pomeranje polja za štampu. Kucanje i miš idu kroz iste On... metode koje poziva WinForms.
''' Pokreće se pod Xvfb (xvfb-run -a dotnet test).
''' </summary>
Public Class ControlsTests
    Implements IDisposable

    ''' <summary>
    ''' Culture of the test thread before the constructor changed it. xUnit builds a new instance
    ''' for each test and disposes it afterwards, so the comma culture lasts exactly one test.
    ''' </summary>
    Private ReadOnly _staraKultura As CultureInfo

    Public Sub New()
        ' Srpski zapis brojeva: zarez za decimale, tačka za hiljade.
        _staraKultura = Thread.CurrentThread.CurrentCulture
        ' InvariantCulture is read-only, and setting its NumberFormat would throw; Clone returns a
        ' writable copy.
        Dim kultura As CultureInfo = CType(CultureInfo.InvariantCulture.Clone(), CultureInfo)
        kultura.NumberFormat.NumberDecimalSeparator = ","
        kultura.NumberFormat.NumberGroupSeparator = "."
        ' Every number the controls format or parse below uses this culture, e.g. 1234.5 with two
        ' decimals gives "1.234,50" rather than "1,234.50".
        Thread.CurrentThread.CurrentCulture = kultura
    End Sub

    ''' <summary>
    ''' Restores the saved culture so later tests on the same thread get the original number format
    ''' back.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = _staraKultura
    End Sub

#Region "Pomoćne klase: tastatura i miš kroz On... metode"
    ''' <summary>
    ''' Subclass only to reach the protected On... handlers, so tests can type and leave without
    ''' real window messages or focus.
    ''' </summary>
    Private Class PoljeZaKucanje
        Inherits TextBoxEx

        ''' <summary>Svaki znak ide kroz OnKeyPress; neodbijen se upisuje na mesto kursora, kao u TextBox-u.</summary>
        Public Sub Kucaj(ByVal tekst As String)
            For Each znak As Char In tekst
                Dim e As New KeyPressEventArgs(znak)
                OnKeyPress(e)
                ' The original znak is written, not e.KeyChar, so for '.' to appear as ',' the
                ' control itself must insert the comma and mark the key handled; a rejected key
                ' leaves the text untouched.
                If Not e.Handled Then SelectedText = znak.ToString()
            Next
        End Sub

        Public Sub Pritisni(ByVal taster As Keys)
            ' Only OnKeyDown runs, with no KeyPress or KeyUp, so this exercises just the key-down
            ' logic such as Enter navigation.
            OnKeyDown(New KeyEventArgs(taster))
        End Sub

        Public Sub Napusti()
            ' Raises Leave directly, without moving focus, to trigger the on-exit formatting.
            OnLeave(EventArgs.Empty)
        End Sub
    End Class

    Private Class TabelaZaMis
        Inherits DataGridEx

        Public Sub Dvoklik(ByVal x As Integer, ByVal y As Integer)
            ' Clicks = 2 marks a double click. Because only OnMouseDown is called, the grid must
            ' detect activation there, not from a DoubleClick event; x and y are grid client
            ' coordinates.
            OnMouseDown(New MouseEventArgs(MouseButtons.Left, 2, x, y, 0))
        End Sub

        Public Sub Taster(ByVal taster As Keys)
            ' ProcessCmdKey takes the message ByRef, hence a variable. The message is empty, so
            ' the key reaches the override only through keyData.
            Dim m As New Message()
            ProcessCmdKey(m, taster)
        End Sub
    End Class

    Private Class PoljeZaMis
        Inherits PrintField

        Public Sub Prevuci(ByVal od As Point, ByVal [do] As Point)
            ' All three points are in the field's own client coordinates; the move from od to do
            ' is the drag offset, e.g. (5,5) to (25,35) is +20,+30.
            OnMouseDown(New MouseEventArgs(MouseButtons.Left, 1, od.X, od.Y, 0))
            OnMouseMove(New MouseEventArgs(MouseButtons.Left, 0, [do].X, [do].Y, 0))
            OnMouseUp(New MouseEventArgs(MouseButtons.Left, 1, [do].X, [do].Y, 0))
        End Sub
    End Class

    Friend Class Klikac
        Inherits Control

        Public Sub Klikni(ByVal c As Control)
            ' InvokeOnClick is protected on Control, so raising Click on another control from a
            ' test needs a Control subclass.
            InvokeOnClick(c, EventArgs.Empty)
        End Sub
    End Class
#End Region

#Region "TextBoxEx"
    <Fact>
    Public Sub NumerickoPolje_OdbijaSlovaIViseDecimalaOdBrojDecimala()
        Using polje As New PoljeZaKucanje()
            polje.NumberOnly = True
            polje.BrojDecimala = 2
            ' Trace: 1,2 accepted; a rejected; 3 and the comma accepted; 4 accepted; x rejected; 5
            ' makes the second decimal; 6 is refused because BrojDecimala is 2 already filled,
            ' giving "123,45".
            polje.Kucaj("12a3,4x56")
            Assert.Equal("123,45", polje.Text)

            ' Tačka sa numeričkog dela tastature upisuje se kao decimalni zarez, drugi se odbija.
            polje.Text = ""
            ' With the text cleared the caret is at 0: 7, then '.' becomes ',', then 5, then the
            ' second separator is dropped, then 1 as the second decimal, giving "7,51".
            polje.Kucaj("7.5,1")
            Assert.Equal("7,51", polje.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumerickoPolje_NaIzlaskuFormatiraBrojDecimala_ACelobrojnoOstavljaVodeceNule()
        Using polje As New PoljeZaKucanje()
            polje.NumberOnly = True
            polje.BrojDecimala = 2
            polje.Kucaj("1234,5")
            polje.Napusti()
            ' On leave the value is rewritten with two decimals and the thread's '.' group
            ' separator: 1234,5 becomes "1.234,50".
            Assert.Equal("1.234,50", polje.Text)
        End Using
        Using sifra As New PoljeZaKucanje()
            sifra.NumberOnly = True
            sifra.BrojDecimala = 0
            sifra.Kucaj("0071,2")
            sifra.Napusti()
            ' With zero decimals the comma does not survive, and leaving keeps the typed digits
            ' with leading zeros instead of a numeric reformat that would give 712.
            Assert.Equal("00712", sifra.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BlokiranoPolje_OdbijaKucanje_AliKodMenjaTekstIBojaJeBojaBlokirano()
        Using polje As New PoljeZaKucanje()
            polje.BackColor = Color.PowderBlue
            polje.BojaBlokirano = Color.PaleTurquoise
            polje.Text = "AB"
            polje.Blokirano = True
            ' Caret after "AB", so accepted typing would have produced "ABCD"; the unchanged text
            ' proves the keys were refused.
            polje.SelectionStart = 2
            polje.Kucaj("CD")
            Assert.Equal("AB", polje.Text)
            Assert.Equal(Color.PaleTurquoise, polje.BackColor)

            polje.Text = "PREDEFINISAN"
            ' Blocking only stops typing; assigning Text from code still works.
            Assert.Equal("PREDEFINISAN", polje.Text)

            polje.Blokirano = False
            polje.TotalnoBlokirano = True
            polje.Kucaj("X")
            Assert.Equal("PREDEFINISAN", polje.Text)

            polje.TotalnoBlokirano = False
            ' Clearing both blocks restores PowderBlue, the colour set before blocking, so the
            ' control remembers the previous BackColor.
            Assert.Equal(Color.PowderBlue, polje.BackColor)
            ' After Text was assigned the caret is not at the end; moving it there makes the
            ' accepted X append rather than insert.
            polje.SelectionStart = polje.Text.Length
            polje.Kucaj("X")
            Assert.Equal("PREDEFINISANX", polje.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Greska_IspisujeTekstBojomGreske()
        Using polje As New TextBoxEx()
            polje.ForeColor = Color.Black
            polje.BojaGreska = Color.Red
            polje.Greska = True
            Assert.Equal(Color.Red, polje.ForeColor)
            polje.Greska = False
            ' Clearing Greska brings back the ForeColor set before it, black here.
            Assert.Equal(Color.Black, polje.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub Enter_PrelaziNaSledecePolje_OsimKadJeAcceptsEnter_IFokusDobijaFocusColor()
        Using forma As New Form()
            Dim prvo As New PoljeZaKucanje With {.TabIndex = 0, .BackColor = Color.White, .FocusColor = Color.Khaki}
            Dim drugo As New PoljeZaKucanje With {.TabIndex = 1, .BackColor = Color.White, .AcceptsEnter = True}
            Dim trece As New PoljeZaKucanje With {.TabIndex = 2}
            forma.Controls.AddRange(New Control() {prvo, drugo, trece})
            Dim enterUDrugom As Boolean = False
            ' OrElse keeps the flag set once any Enter arrives, so a later key cannot clear it.
            AddHandler drugo.KeyDown, Sub(s, e) enterUDrugom = enterUDrugom OrElse e.KeyCode = Keys.Enter
            ' The form must be shown for the fields to get handles and take focus; DoEvents
            ' processes the resulting focus messages.
            forma.Show()
            prvo.Focus()
            Application.DoEvents()
            Assert.Equal(Color.Khaki, prvo.BackColor)

            prvo.Pritisni(Keys.Enter)
            Application.DoEvents()
            Assert.True(drugo.Focused)
            ' Leaving the field restores its own BackColor; FocusColor applies only while it has
            ' focus.
            Assert.Equal(Color.White, prvo.BackColor)

            drugo.Pritisni(Keys.Enter)
            Application.DoEvents()
            Assert.True(drugo.Focused)
            ' With AcceptsEnter the field keeps focus instead of moving on to trece, and Enter
            ' still reaches the KeyDown event.
            Assert.True(enterUDrugom)
        End Using
    End Sub
#End Region

#Region "DataGridEx"
    <Fact>
    Public Sub Tabela_DvoklikNaRedJaviItemActivated_ATasterKeyPressed()
        Dim tabela As New DataTable("Sifarnik")
        tabela.Columns.Add("Sifra", GetType(String))
        tabela.Columns.Add("Naziv", GetType(String))
        For i As Integer = 1 To 5
            tabela.Rows.Add("S" & i, "Naziv " & i)
        Next
        Using forma As New Form()
            forma.Size = New Size(400, 300)
            Dim grid As New TabelaZaMis With {.Dock = DockStyle.Fill, .ReadOnly = True}
            ' DataGrid applies a table style whose MappingName equals the bound DataTable's name,
            ' here "Sifarnik".
            Dim stil As New DataGridTableStyle With {.MappingName = "Sifarnik"}
            Dim kolona As New DataGridNoControlColumn With {.MappingName = "Sifra", .HeaderText = "Šifra", .Width = 80}
            stil.GridColumnStyles.Add(kolona)
            stil.GridColumnStyles.Add(New DataGridNoControlColumn With {.MappingName = "Naziv", .HeaderText = "Naziv", .Width = 200})
            grid.TableStyles.Add(stil)
            forma.Controls.Add(grid)
            grid.DataSource = tabela
            forma.Show()
            ' Showing and pumping messages lays out the grid, so GetCellBounds returns real screen
            ' geometry.
            Application.DoEvents()

            Dim aktiviran As ItemActivatedEventArgs = Nothing
            Dim taster As Keys = Keys.None
            AddHandler grid.ItemActivated, Sub(s, e) aktiviran = e
            AddHandler grid.KeyPressed, Sub(s, e) taster = e

            Dim celija As Rectangle = grid.GetCellBounds(2, 0)
            ' Row 2, column 0, clicked 5 px right of the left edge at mid-height so the hit test
            ' lands inside that cell.
            grid.Dvoklik(celija.X + 5, celija.Y + celija.Height \ 2)
            Assert.NotNull(aktiviran)
            Assert.Equal(2, aktiviran.Index)
            ' Rows are S1..S5 from 1, so index 2 is "S3"; Item is the DataRowView of that row.
            Assert.Equal("S3", CType(aktiviran.Item, DataRowView)("Sifra"))

            grid.Taster(Keys.Enter)
            Assert.Equal(Keys.Enter, taster)
        End Using
    End Sub

    <Fact>
    Public Sub Tabela_PriCrtanjuPitaSetCellFormatZaSvakiRed_IkonaDobijaVrednostCelije()
        Dim tabela As New DataTable("PodesavanjeStampa")
        tabela.Columns.Add("Naziv", GetType(String))
        tabela.Columns.Add("Standard", GetType(Integer))
        tabela.Rows.Add("JCI", 1)
        tabela.Rows.Add("DCV", 0)
        Using forma As New Form()
            forma.Size = New Size(400, 300)
            Dim grid As New DataGridEx With {.Dock = DockStyle.Fill, .ReadOnly = True}
            Dim stil As New DataGridTableStyle With {.MappingName = "PodesavanjeStampa"}
            Dim kolonaNaziv As New DataGridNoControlColumn With {.MappingName = "Naziv", .HeaderText = "Naziv", .Width = 120}
            Dim kolonaStandard As New DataGridIconColumnStyle With {.MappingName = "Standard", .HeaderText = "S", .Width = 30}
            stil.GridColumnStyles.Add(kolonaNaziv)
            stil.GridColumnStyles.Add(kolonaStandard)
            grid.TableStyles.Add(stil)
            forma.Controls.Add(grid)

            Dim redovi As New HashSet(Of Integer)
            Dim vrednosti As New HashSet(Of Object)
            ' SetCellFormat is raised while cells are painted, possibly more than once per row, so
            ' sets are used and only which rows and values were seen is asserted. Setting Bold on
            ' row 0 checks the handler may change the style during painting.
            AddHandler kolonaNaziv.SetCellFormat, Sub(s, e)
                                                      redovi.Add(e.Row)
                                                      If e.Row = 0 Then e.FontStyle = FontStyle.Bold
                                                  End Sub
            AddHandler kolonaStandard.SetCellFormat, Sub(s, e) vrednosti.Add(e.CurrentCellValue)
            grid.DataSource = tabela
            forma.Show()
            ' Refresh plus DoEvents forces a paint, without which no SetCellFormat would fire.
            grid.Refresh()
            Application.DoEvents()

            Assert.Equal(New HashSet(Of Integer) From {0, 1}, redovi)
            ' The icon column passes the raw Integer cell values 1 and 0, which compare equal to
            ' the boxed Integers in the expected set.
            Assert.Equal(New HashSet(Of Object) From {1, 0}, vrednosti)
        End Using
    End Sub

    <Fact>
    Public Sub KolonaSaTextBoxEx_IzmenaCelijeUpisujeBrojUTabelu_ZaSamoCitanjeNemaPolja()
        Dim tabela As New DataTable("KursnaLista")
        tabela.Columns.Add("Valuta", GetType(String))
        tabela.Columns.Add("Kurs", GetType(Decimal))
        tabela.Rows.Add("EUR", 117.1D)
        tabela.Rows.Add("USD", 100.2D)
        Using forma As New Form()
            forma.Size = New Size(400, 300)
            Dim grid As New DataGridEx With {.Dock = DockStyle.Fill}
            Dim stil As New DataGridTableStyle With {.MappingName = "KursnaLista"}
            Dim kolonaKurs As New DataGridTextBoxExColumn With {.MappingName = "Kurs", .HeaderText = "Kurs", .Width = 100, .Format = "0.000000", .ReadOnly = True}
            kolonaKurs.TextBox.NumberOnly = True
            kolonaKurs.TextBox.BrojDecimala = 6
            stil.GridColumnStyles.Add(New DataGridNoControlColumn With {.MappingName = "Valuta", .HeaderText = "Valuta", .Width = 60, .ReadOnly = True})
            stil.GridColumnStyles.Add(kolonaKurs)
            grid.TableStyles.Add(stil)
            forma.Controls.Add(grid)
            grid.DataSource = tabela
            forma.Show()
            Application.DoEvents()

            ' Format "0.000000" under the comma culture gives six decimals with a comma.
            Assert.Equal("117,100000", kolonaKurs.TekstCelije(117.1D))
            grid.CurrentCell = New DataGridCell(0, 1)
            Application.DoEvents()
            ' A read-only column shows no edit box even when its cell becomes current.
            Assert.False(kolonaKurs.TextBox.Visible)

            kolonaKurs.ReadOnly = False
            ' Moving to row 1 first makes the return to row 0 a real change of cell, so editing
            ' starts now that the column is writable.
            grid.CurrentCell = New DataGridCell(1, 1)
            grid.CurrentCell = New DataGridCell(0, 1)
            Application.DoEvents()
            Assert.True(kolonaKurs.TextBox.Visible)
            kolonaKurs.TextBox.Text = "118,123456"
            grid.CurrentCell = New DataGridCell(1, 1)
            Application.DoEvents()
            ' Leaving the cell parses "118,123456" with the comma culture and writes the Decimal
            ' back into the DataTable row.
            Assert.Equal(118.123456D, tabela.Rows(0)("Kurs"))
        End Using
    End Sub

    <Fact>
    Public Sub KolonaBezKontrole_SakriNuleIFormat()
        ' Zero is shown empty with SakriNule, DBNull shows NullText, and other values use Format.
        Dim kolona As New DataGridNoControlColumn With {.NullText = "", .Format = "n", .SakriNule = True}
        Assert.Equal("", kolona.TekstCelije(0D))
        Assert.Equal("", kolona.TekstCelije(DBNull.Value))
        ' Expected text comes from ToString("n") under the test culture, so no separators are
        ' hard-coded.
        Assert.Equal((1234.5D).ToString("n"), kolona.TekstCelije(1234.5D))
        kolona.SakriNule = False
        Assert.Equal((0D).ToString("n"), kolona.TekstCelije(0D))
    End Sub

    <Fact>
    Public Sub NumerickaKolona_PoljeZaIzmenuPrimaSamoBroj()
        Using polje As New DataGridViewNumericTextBoxEditingControl()
            ' DozvoljenZnak judges a key against the current text and caret: on an empty field a
            ' digit and a comma are both allowed.
            Assert.True(polje.DozvoljenZnak("5"c))
            Assert.True(polje.DozvoljenZnak(","c))
            Assert.False(polje.DozvoljenZnak("a"c))
            polje.Text = "1,5"
            polje.SelectionStart = 3
            ' With "1,5" and the caret at the end, a second comma is refused, and so is a minus in
            ' that position.
            Assert.False(polje.DozvoljenZnak(","c))
            Assert.False(polje.DozvoljenZnak("-"c))
        End Using
    End Sub
#End Region

#Region "Traka i polja za štampu"
    <Fact>
    Public Sub PrekidacNaTraci_MenjaPushedPreClick_ARazdvojnikNeJavljaClick()
        Using dugme As New ToolbarButtonEx With {.Style = ButtonStyle.ToggleButton}
            Using razdvojnik As New ToolbarButtonEx With {.Style = ButtonStyle.Separator}
                Dim pushedUClick As New List(Of Boolean)
                AddHandler dugme.Click, Sub(s, e) pushedUClick.Add(dugme.Pushed)
                Dim klikRazdvojnika As Boolean = False
                AddHandler razdvojnik.Click, Sub(s, e) klikRazdvojnika = True
                Dim k As New Klikac()
                k.Klikni(dugme)
                k.Klikni(dugme)
                k.Klikni(razdvojnik)
                ' Pushed has already flipped when Click handlers run: the first click sees True,
                ' the second False.
                Assert.Equal(New List(Of Boolean) From {True, False}, pushedUClick)
                ' A separator raises no Click at all.
                Assert.False(klikRazdvojnika)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PoljaZaStampu_PrevlacenjeMeraIzabranaPolja_IMilimetri()
        Using forma As New Form()
            Dim povrsina As New EditorSurface With {.Size = New Size(600, 400)}
            Dim r1 As New PoljeZaMis With {.Text = "R1P1", .Location = New Point(10, 10)}
            Dim r2 As New PoljeZaMis With {.Text = "R2P1", .Location = New Point(100, 50)}
            Dim r3 As New PoljeZaMis With {.Text = "R3P1", .Location = New Point(200, 90)}
            povrsina.Controls.AddRange(New Control() {r1, r2, r3})
            forma.Controls.Add(povrsina)
            forma.Show()
            Application.DoEvents()

            Dim pomereno As Object = Nothing
            Dim ponisteno As Boolean = False
            AddHandler povrsina.FieldMoved, Sub(s, e) pomereno = s
            AddHandler povrsina.SelectionCleared, Sub(s, e) ponisteno = True

            povrsina.SelectField(r1, False)
            ' After the two calls both r1 and r2 are selected, as r1's move shows.
            povrsina.SelectField(r2, True)
            r2.Prevuci(New Point(5, 5), New Point(25, 35))
            Assert.Equal(New Point(30, 40), r1.Location)
            ' The drag offset (+20,+30) moves every selected field: r1 goes from (10,10) to
            ' (30,40), r2 from (100,50) to (120,80), and unselected r3 stays.
            Assert.Equal(New Point(120, 80), r2.Location)
            Assert.Equal(New Point(200, 90), r3.Location)
            ' FieldMoved reports the dragged field, r2, which also becomes SelectedFieldInGroup.
            Assert.Same(r2, pomereno)
            Assert.Same(r2, povrsina.SelectedFieldInGroup)

            r3.LeftInMilimeters = 50D
            ' The value goes through whole-pixel Left, so reading it back is only close to 50 mm;
            ' the range allows for that rounding.
            Assert.InRange(r3.LeftInMilimeters, 49.8D, 50.2D)

            povrsina.ClearSelection()
            Assert.True(ponisteno)
            Assert.Empty(povrsina.SelectedFields)
            ' ClearSelection raises SelectionCleared, empties SelectedFields and resets each
            ' field's Selected flag.
            Assert.False(r1.Selected)
        End Using
    End Sub
#End Region

End Class
