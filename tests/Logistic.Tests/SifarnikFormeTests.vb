Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Poslovi šifarnika u LogisticPro2 kroz same forme, kao što ih otvaraju njihovi pozivaoci: forma se
''' pravi svojim konstruktorom (šifarnici iz logistic_test su u _Shared.Sifarnici, kao posle starta),
''' poziva se njen rukovalac, a rezultat se čita sa forme ili iz baze. Modalne poruke dobijaju
''' odgovore redom kojim se pojavljuju. Testovi koji upisuju brišu svoje redove.
''' </summary>
Public Class SifarnikFormeTests

    ''' <summary>
    ''' Every form and the shared module are reached by name through this assembly, which is found
    ''' from one form type the test project can reference directly. Forms are then created and
    ''' driven through reflection and late binding.
    ''' </summary>
    Private Shared ReadOnly _program As Assembly = GetType(LogisticPro2.frmCarinskaTarifa).Assembly

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so this runs before every test.
    ''' The static Sifarnici field of _Shared is replaced each time, so a test that changes the
    ''' shared dictionaries (as OJSifarnik does with OrgJedinice) does not carry that change into
    ''' the next test.
    ''' </summary>
    Public Sub New()
        TestBaza.Povezi()
        ' Šifarnici kao posle starta programa.
        _program.GetType("LogisticPro2.SharedModule._Shared", True).GetField("Sifarnici").SetValue(Nothing, New clsSifarnikUser().UcitajSifarnike())
    End Sub

#Region "Nove forme: carinska tarifa, EU aneks, crna lista, kalkulator, nalepljivanje, interni šifarnik"

    <Fact>
    Public Sub CarinskaTarifa_IzborTarifneOznakePuniRubrike()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmCarinskaTarifa")
                      ' The form is also held as Object so that its public fields and properties
                      ' (Posao, R33P1 and so on) can be set and read through late binding, which
                      ' Option Strict Off allows.
                      Dim frm As Object = forma
                      ' Set before Show, so the form's Load already sees the calling mode, as it
                      ' would when a caller opens it.
                      frm.Posao = 2
                      ' Kao frmJCI.13: pozivalac upiše tarifni broj stavke pre prikaza.
                      Kontrola(Of TextBox)(frm, "txtTarifniBroj").Text = "0901210000"
                      ' Show raises Load, so whatever the form prepares on load is done before the
                      ' selection handler is called directly.
                      frm.Show()

                      ' The private handler is called directly, in place of a key press or double
                      ' click, so the test does not depend on focus or real input events.
                      Pozovi(frm, "IzaberiTarifu")

                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      ' The ten-digit code typed in txtTarifniBroj must come back split across the
                      ' R33 parts. The expected values mirror the tariff row for that code in the
                      ' test database.
                      Assert.Equal("09012100", CStr(frm.R33P1))
                      Assert.Equal("0000", CStr(frm.R33P2))
                      Assert.Equal("KG", CStr(frm.R33P3))
                      Assert.Equal("SL", CStr(frm.R33P4))
                      Assert.Equal("P10", CStr(frm.R33P5I))
                      ' The duty rate, excise code and EU preference are checked together because
                      ' a single selection fills all of them at once.
                      Assert.Equal(10D, CDec(frm.StopaCarine))
                      Assert.Equal("K1", CStr(frm.SifraAkciza))
                      Assert.Equal("EU00I", CStr(frm.PovlasticaEU))
                      Assert.Equal("Kafa, pržena ili nepržena: - - Pržena kafa, sa kofeinom", CStr(frm.R31P3))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub CarinskaTarifa_ZaglavljeSeNeMozeIzabrati()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmCarinskaTarifa")
                      Dim frm As Object = forma
                      frm.Show()
                      ' The name filter is typed after Show, so it acts on the already loaded
                      ' tariff. With this text, the selection lands on a row the form refuses,
                      ' which the expected warning confirms.
                      Kontrola(Of TextBox)(frm, "txtNaimenovanje").Text = "pržena ili"

                      ' The Dijalozi object is created before the call so its timer already runs
                      ' when the modal warning opens. Its only answer closes the warning with OK.
                      ' The object is disposed in Finally so the timer stops even if the handler
                      ' throws.
                      Dim d As New Dijalozi(Dijalozi.Potvrdi)
                      Try
                          Pozovi(frm, "IzaberiTarifu")
                      Finally
                          d.Dispose()
                      End Try

                      ' Each recorded message is "title: text". An exact one-element array also
                      ' proves that no second dialog appeared, because an unanswered dialog would
                      ' add a "Neočekivan dijalog" entry.
                      Assert.Equal({"Upozorenje: Možete izabrati samo tarifnu oznaku!"}, d.Poruke.ToArray())
                      ' A refused selection must leave the form open without an OK result, and
                      ' must leave R33P1 empty.
                      Assert.NotEqual(DialogResult.OK, forma.DialogResult)
                      Assert.Equal("", CStr(frm.R33P1))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub EUPovlastica_AneksPrikazujeSvojeStavke()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmEUPovlastica")
                      Dim frm As Object = forma
                      ' The annex code is set before Show so the form can restrict its list while
                      ' loading.
                      frm.Povlastica = "EU03A"
                      frm.Show()

                      ' The assertions read the DefaultView of the bound table rather than its
                      ' rows. That way they see whatever row filter the form applied for the
                      ' chosen annex, not the whole table.
                      Dim pogled As DataView = CType(Kontrola(Of DataGrid)(frm, "dtgSifarnik").DataSource, DataTable).DefaultView
                      Assert.Contains(pogled.Cast(Of DataRowView)(), Function(r) CStr(r("EUPovlastica")) = "EU03A" AndAlso CStr(r("TB")) = "0702000000")
                      ' A tariff number from outside the EU03A annex must be filtered out of the
                      ' view.
                      Assert.DoesNotContain(pogled.Cast(Of DataRowView)(), Function(r) CStr(r("TB")) = "0901210000")
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub CrnaLista_NovaFirmaSeSnimaIProveravaUDeklaraciji()
        ' Try/Finally around NaSTA makes sure the inserted PIB is deleted even when an assertion
        ' fails inside the STA thread, because NaSTA rethrows that failure here.
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmCrnaLista")
                          Dim frm As Object = forma
                          ' False turns on editing. CrnaLista_SamoPregledNeDozvoljavaIzmene checks
                          ' the read-only case.
                          frm.SamoPregled = False
                          frm.Show()
                          Dim tabela As DataTable = CType(Kontrola(Of DataGridView)(frm, "dtgvCrnaLista").DataSource, DataTable)
                          ' The test database holds two blacklist rows. The new firm is added to
                          ' the same bound table, as typing into the grid's new row would do.
                          Assert.Equal(2, tabela.Rows.Count)

                          ' Prvo bez PIB-a (upozorenje, ništa se ne snima), pa sa PIB-om.
                          Dim red As DataRow = tabela.NewRow()
                          red("Naziv") = "Test Firma d.o.o."
                          tabela.Rows.Add(red)
                          ' Two answers are queued in the order the dialogs open: the missing-PIB
                          ' warning first, then the saved notice from the second attempt.
                          Dim d As New Dijalozi(Dijalozi.Potvrdi, Dijalozi.Potvrdi)
                          Try
                              Pritisni(frm, "cmdSnimi")
                              ' The same unsaved row gets its PIB after the first rejected save,
                              ' so the second save must pick it up from the table.
                              red("PIB") = "109999997"
                              Pritisni(frm, "cmdSnimi")
                          Finally
                              d.Dispose()
                          End Try
                          ' Exactly two messages are expected: the first save stores nothing and
                          ' warns, and the second succeeds.
                          Assert.Equal({"Upozorenje: Morate uneti PIB firme!", "Obaveštenje: Crna lista je snimljena."}, d.Poruke.ToArray())
                      End Using
                  End Sub)
            ' Nova firma je po podrazumevanom statusu na crnoj listi.
            Assert.Equal(2, New clsKomintentUser().VratiStatusKomintentCrnaLista("109999997"))
        Finally
            ' Cleanup runs on the test thread after the STA thread has ended, so the form no
            ' longer holds the row.
            DBPristup.IzvrsiKomandu("DELETE FROM CrnaLista WHERE PIB = '109999997'")
        End Try
    End Sub

    <Fact>
    Public Sub CrnaLista_SamoPregledNeDozvoljavaIzmene()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmCrnaLista")
                      Dim frm As Object = forma
                      frm.SamoPregled = True
                      frm.Show()
                      ' Read-only mode is checked on the grid (no edits and no new row) and on the
                      ' save button.
                      Assert.True(Kontrola(Of DataGridView)(frm, "dtgvCrnaLista").ReadOnly)
                      Assert.False(Kontrola(Of DataGridView)(frm, "dtgvCrnaLista").AllowUserToAddRows)
                      Assert.False(Kontrola(Of Control)(frm, "cmdSnimi").Enabled)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub Kalkulator_RacunaIPrebacujeRezultat()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmKalkulator")
                      Dim frm As Object = forma
                      ' With ZaPrebacivanje True the form is expected to close with OK on Enter,
                      ' handing the result over to its caller.
                      frm.ZaPrebacivanje = True
                      frm.Show()
                      ' The culture's decimal separator is read so the expected tape text matches
                      ' the current culture, even though the typed key is always '.'.
                      Dim sep As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
                      ' Each character is passed through the form's own KeyPress handler, in the
                      ' order a user would type it.
                      For Each znak As Char In "12.5+3*2"
                          Pozovi(frm, "frmKalkulator_KeyPress", frm, New KeyPressEventArgs(znak))
                      Next
                      ' Enter goes through KeyDown rather than KeyPress, matching the handler that
                      ' finishes the calculation.
                      Pozovi(frm, "frmKalkulator_KeyDown", frm, New KeyEventArgs(Keys.Enter))

                      ' Računa redom kojim se kuca, kao stoni kalkulator: (12,5 + 3) * 2.
                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      ' Trim allows for padding in the display. The value is parsed under the
                      ' current culture, so 31 compares as a number, not as text.
                      Assert.Equal(31D, Decimal.Parse(Kontrola(Of TextBox)(frm, "txtDisplej").Text.Trim))
                      ' The tape must list each operand with its operator on its own CRLF-ended
                      ' line, then the result. Contains is used so any earlier tape content does
                      ' not matter.
                      Assert.Contains("12" & sep & "5 +" & vbCrLf & "3 *" & vbCrLf & "2 =" & vbCrLf & "31" & vbCrLf, Kontrola(Of TextBox)(frm, "txtTraka").Text)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub Kalkulator_DeljenjeNulomOstavljaZbir()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmKalkulator")
                      Dim frm As Object = forma
                      frm.ZaPrebacivanje = False
                      frm.Show()
                      Dim d As New Dijalozi(Dijalozi.Potvrdi)
                      Try
                          ' The '=' key triggers the division. Because 8/0 is refused, the left
                          ' operand 8 stays on the display.
                          For Each znak As Char In "8/0="
                              Pozovi(frm, "frmKalkulator_KeyPress", frm, New KeyPressEventArgs(znak))
                          Next
                      Finally
                          d.Dispose()
                      End Try

                      Assert.Equal({"Upozorenje: Deljenje nulom nije moguće!"}, d.Poruke.ToArray())
                      Assert.Equal("8", Kontrola(Of TextBox)(frm, "txtDisplej").Text)
                      ' With ZaPrebacivanje False and a failed calculation, the form must not end
                      ' with OK.
                      Assert.NotEqual(DialogResult.OK, forma.DialogResult)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub NalepiStavku_VracaIzabraneSeparatore()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmNalepiStavku")
                      Dim frm As Object = forma
                      frm.Show()
                      ' Index 1 in each combo is expected to give the comma decimal separator and
                      ' the semicolon field separator read back below.
                      Kontrola(Of ComboBox)(frm, "cmbDecimalniSeparator").SelectedIndex = 1
                      Kontrola(Of ComboBox)(frm, "cmbSeparatorPolja").SelectedIndex = 1
                      Pritisni(frm, "cmdOK")

                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      Assert.Equal(",", CStr(frm.DecimalniSeparator))
                      Assert.Equal(";", CStr(frm.SeparatorPolja))
                  End Using
              End Sub)
    End Sub

    ''' <summary>
    ''' Try/Finally deletes the item by its trade name whether or not the entry form saved it.
    ''' </summary>
    <Fact>
    Public Sub InterniSifarnik_NovaStavkaKrozFormuZaUnos()
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmInterniSifarnik")
                          Dim frm As Object = forma
                          frm.Show()
                          ' Prvo bez naimenovanja (upozorenje, forma za unos ostaje otvorena), pa ispravno. Tajmer
                          ' ne okida dok radi njegov odgovor, pa poruku unutar forme za unos hvata drugi.
                          Dim poruke As New List(Of String)
                          ' The outer answer drives the entry form that UnesiNovi opens modally.
                          ' The inner Dijalozi is created while that form is already open, so its
                          ' constructor marks it as handled and reacts only to the warning that
                          ' the first OK raises.
                          Dim d As New Dijalozi(Sub(novi)
                                                    Dim unutra As New Dijalozi(Dijalozi.Potvrdi)
                                                    Try
                                                        ' A twelve-digit tariff code is typed, and it must
                                                        ' reach the database unchanged.
                                                        Kontrola(Of TextBox)(novi, "txtTarifnaOznaka").Text = "090121000000"
                                                        ' The first OK is pressed with no name, so the entry
                                                        ' form must warn and stay open for the corrected
                                                        ' second OK.
                                                        Pritisni(novi, "cmdOK")
                                                        Kontrola(Of TextBox)(novi, "txtNaimenovanje").Text = "Pržena kafa"
                                                        Kontrola(Of TextBox)(novi, "txtTrgNaziv").Text = "Kafa TEST"
                                                        Kontrola(Of TextBox)(novi, "txtGrupa").Text = "KAFA"
                                                        Pritisni(novi, "cmdOK")
                                                    Finally
                                                        unutra.Dispose()
                                                    End Try
                                                    ' The messages are copied after Dispose; disposing
                                                    ' only stops the timer, so the list stays readable.
                                                    poruke.AddRange(unutra.Poruke)
                                                End Sub)
                          Try
                              Pozovi(frm, "UnesiNovi")
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal({"Upozorenje: Morate uneti naimenovanje!"}, poruke.ToArray())
                          ' Forme(0) is the entry form the outer timer answered. Its OK result
                          ' shows that the second press closed it.
                          Assert.Equal(DialogResult.OK, d.Forme(0).DialogResult)
                      End Using
                  End Sub)
            ' The database check runs after the STA thread ends, matching on the trade name and
            ' group typed into the entry form.
            Assert.Equal("090121000000", DBPristup.VratiVrednost("SELECT TarifnaOznaka FROM InterniSifarnikRoba WHERE TrgovackiNaziv = 'Kafa TEST' AND Grupa = 'KAFA'"))
        Finally
            DBPristup.IzvrsiKomandu("DELETE FROM InterniSifarnikRoba WHERE TrgovackiNaziv = 'Kafa TEST'")
        End Try
    End Sub

#End Region

#Region "Šifarnici u formama: izbor, adresar, kursna lista, šifarnik robe, rešenja KC, pregledi"

    <Fact>
    Public Sub Sifarnik_IzborZemljeVracaSifruINaziv()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmSifarnik")
                      Dim frm As Object = forma
                      ' Kao F4 u dokumentima: tip 2 su zemlje.
                      frm.Sifarnik = Sifarnici().Sifarnik.Sifarnik
                      frm.SifarnikTip = 2
                      forma.Show()
                      Kontrola(Of TextBox)(forma, "txtSifra").Text = "DE"
                      ' Enter through the form's KeyDown handler confirms the row the code filter
                      ' selected.
                      Pozovi(forma, "frmSifarnik_KeyDown", forma, New KeyEventArgs(Keys.Enter))

                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      Assert.Equal("DE", CStr(frm.Sifra))
                      ' Both the code and the name must come back from the single selected row.
                      Assert.Equal("Nemačka", CStr(frm.Naziv))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub Sifarnik_PosleFilteraBezRedovaBiraIzabraniRed()
        NaSTA(Sub()
                  ' F2 u rubrici 15 dvaput, kao frmJCI.13 (New + ShowDialog, bez Dispose): zatvorena lista ostaje
                  ' vezana za deljeni šifarnik. Izbor: filter bez redova, pa prazan, dvaput Down i Enter.
                  Dim otvori = Function() As Form
                                   Dim frm As Object = NovaForma("frmSifarnik")
                                   frm.Sifarnik = Sifarnici().Sifarnik.Sifarnik
                                   frm.SifarnikTip = 2
                                   Using d As New Dijalozi(Sub(forma)
                                                               Dim filter As TextBox = Kontrola(Of TextBox)(forma, "txtSifra")
                                                               ' First a code that matches nothing, then an empty
                                                               ' filter. This leaves the shared view unfiltered
                                                               ' again after a pass through zero rows.
                                                               filter.Text = "ZZ"
                                                               filter.Text = ""
                                                               ' Two Down presses in the filter box move the
                                                               ' selection, and Enter confirms the row reached from
                                                               ' the top of the country list.
                                                               Pozovi(forma, "txtFilter_KeyDown", filter, New KeyEventArgs(Keys.Down))
                                                               Pozovi(forma, "txtFilter_KeyDown", filter, New KeyEventArgs(Keys.Down))
                                                               Pozovi(forma, "frmSifarnik_KeyDown", forma, New KeyEventArgs(Keys.Enter))
                                                           End Sub)
                                       ' ShowDialog blocks until the Enter handler sets a result.
                                       ' The Dijalozi timer can only tick during this modal loop,
                                       ' because it is a Windows Forms timer on this thread.
                                       frm.ShowDialog()
                                   End Using
                                   Return frm
                               End Function
                  ' Both forms stay alive until the end, so the second opening happens while the
                  ' first closed list is still bound to the shared table. Both must still return
                  ' the same country.
                  Using prva As Form = otvori(), druga As Form = otvori()
                      Assert.Equal("AT", CStr(CObj(prva).Sifra))
                      Assert.Equal("AT", CStr(CObj(druga).Sifra))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub Adresar_NoviKomintentSeSnimaIBriseAPrazanNazivNe()
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmAdresar")
                          forma.Show()
                          ' F2 through the form's KeyDown starts a new entry, and the fields are
                          ' then filled with no name.
                          Pozovi(forma, "frmAdresar_KeyDown", forma, New KeyEventArgs(Keys.F2))
                          Kontrola(Of TextBox)(forma, "txtPIB").Text = "109999990"
                          Kontrola(Of TextBox)(forma, "txtMesto").Text = "Niš"
                          Kontrola(Of TextBox)(forma, "txtZemlja").Text = "RS"

                          ' Two OK answers: one for the missing-name error and one for the success
                          ' message of the second save.
                          Dim d As New Dijalozi(Dijalozi.Potvrdi, Dijalozi.Potvrdi)
                          Try
                              Pozovi(forma, "SnimiKomintenta")
                              Kontrola(Of TextBox)(forma, "txtNaziv").Text = "Test Adresar d.o.o."
                              Pozovi(forma, "SnimiKomintenta")
                          Finally
                              d.Dispose()
                          End Try

                          Assert.Equal({"Greška: Morate uneti naziv komintenta!", "Poruka: Snimanje uspešno!"}, d.Poruke.ToArray())
                          ' Posle snimanja se lista ponovo učitava u zajednički adresar.
                          Assert.Equal("Test Adresar d.o.o.", Sifarnici().KomintentZaPIB("109999990").Naziv)
                          Assert.Equal("Niš", DBPristup.VratiVrednost("SELECT Mesto FROM Komintent WHERE PIB = '109999990'"))

                          ' Brisanje izabranog komintenta, posle potvrde.
                          Kontrola(Of TextBox)(forma, "txtPIBFilter").Text = "109999990"
                          ' The Yes answer confirms the delete question, and the next answer
                          ' closes the info message. A new Dijalozi is needed because the previous
                          ' one was disposed and its queue used up.
                          d = New Dijalozi(Dijalozi.Da, Dijalozi.Potvrdi)
                          Try
                              Pritisni(forma, "cmdBrisi")
                          Finally
                              d.Dispose()
                          End Try
                          ' Only the last message is checked, because the confirmation question is
                          ' recorded first.
                          Assert.Equal("Info: Komintent uspešno obrisan!", d.Poruke.Last())
                      End Using
                  End Sub)
            ' The COUNT is converted with CLng so the result type of the database call does not
            ' matter.
            Assert.Equal(0L, CLng(DBPristup.VratiVrednost("SELECT COUNT(*) FROM Komintent WHERE PIB = '109999990'")))
        Finally
            DBPristup.IzvrsiKomandu("DELETE FROM Komintent WHERE PIB = '109999990'")
        End Try
    End Sub

    <Fact>
    Public Sub Adresar_IzborZaObrazacVracaPartnera()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmAdresar")
                      Dim frm As Object = forma
                      frm.IzborZaObrazac = True
                      forma.Show()
                      ' A partial PIB prefix is enough for the filter. Enter then picks the
                      ' matching partner and fills the form's fields.
                      Kontrola(Of TextBox)(forma, "txtPIBFilter").Text = "1019"
                      Pozovi(forma, "frmAdresar_KeyDown", forma, New KeyEventArgs(Keys.Enter))

                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      Assert.Equal("101987654", Kontrola(Of TextBox)(forma, "txtPIB").Text)
                      Assert.Equal("Beo Import d.o.o.", Kontrola(Of TextBox)(forma, "txtNaziv").Text)
                      Assert.Equal("Beograd", Kontrola(Of TextBox)(forma, "txtMesto").Text)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub KursnaLista_PregledPoDatumu()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmKursnaLista")
                      forma.Show()
                      ' Changing the picker value is expected to reload the list for that day,
                      ' without any button press.
                      Kontrola(Of DateTimePicker)(forma, "dtDatum").Value = New Date(2025, 6, 20)

                      Dim lista As DataTable = CType(Kontrola(Of DataGrid)(forma, "dtgKursnaLista").DataSource, DataTable)
                      ' Select returns a row array, so indexing the first element assumes the EUR
                      ' row exists for the chosen day.
                      Assert.Equal(117.15D, CDec(lista.Select("Valuta = 'EUR'")(0)("Kurs")))
                      ' Pre prve liste nema kursa.
                      Kontrola(Of DateTimePicker)(forma, "dtDatum").Value = New Date(2025, 1, 10)
                      ' The DataSource is read again rather than reusing the earlier reference, so
                      ' the check follows whatever table is bound after the date change.
                      lista = CType(Kontrola(Of DataGrid)(forma, "dtgKursnaLista").DataSource, DataTable)
                      ' Before the first stored list, the currencies are still listed, but their
                      ' rate is 0.
                      Assert.Equal(0D, CDec(lista.Select("Valuta = 'EUR'")(0)("Kurs")))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub KursnaLista_StampaJednaStranaSaValutama()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmKursnaLista")
                      forma.Show()
                      Kontrola(Of DateTimePicker)(forma, "dtDatum").Value = New Date(2025, 6, 20)
                      ' -1 marks that the preview answer never ran, so a missing preview dialog
                      ' fails the page-count check.
                      Dim stranice As Integer = -1
                      ' Pregled štampe: dokument se iscrta kroz PreviewPrintController, pa se prozor zatvori.
                      Dim d As New Dijalozi(Sub(pregled)
                                                ' The preview dialog's Document is read by late
                                                ' binding. Printing it again through a
                                                ' PreviewPrintController renders the pages into
                                                ' memory without a printer.
                                                Dim dok As Drawing.Printing.PrintDocument = CObj(pregled).Document
                                                Dim kontroler As New Drawing.Printing.PreviewPrintController()
                                                dok.PrintController = kontroler
                                                dok.Print()
                                                ' GetPreviewPageInfo is read after Print returns,
                                                ' when every rendered page is available.
                                                stranice = kontroler.GetPreviewPageInfo().Length
                                                ' Cancel closes the preview dialog so the print
                                                ' command can return.
                                                pregled.DialogResult = DialogResult.Cancel
                                            End Sub)
                      Try
                          Pritisni(forma, "cmdStampaj")
                      Finally
                          d.Dispose()
                      End Try
                      ' No message box may appear while printing. Any unexpected dialog would be
                      ' recorded here.
                      Assert.Empty(d.Poruke)
                      Assert.Equal(1, stranice)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub KursnaLista_UvozXMLSnimaNovuListu()
        ' The start time is taken one second early. Every rate list saved by this test is then
        ' dated at or after it, which the query and the cleanup both rely on.
        Dim pocetak As Date = Date.Now.AddSeconds(-1)
        ' A Guid in the file name keeps parallel or repeated runs from sharing a file.
        Dim fajl As String = Path.Combine(Path.GetTempPath(), "kursna_" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(fajl, "<ExchangeRates><item><Currency>EUR</Currency><Middle_Rate>117.3456</Middle_Rate><Unit>1</Unit></item>" &
                                "<item><Currency>GBP</Currency><Middle_Rate>139.1000</Middle_Rate><Unit>1</Unit></item></ExchangeRates>")
        Try
            NaSTA(Sub()
                      ' Kao kad se program pokrene bez srpskog locale-a (README: LANG=C.UTF-8).
                      Thread.CurrentThread.CurrentCulture = CType(Globalization.CultureInfo.InvariantCulture.Clone(), Globalization.CultureInfo)
                      Using forma As Form = NovaForma("frmKursnaLista")
                          forma.Show()
                          ' The first answer fills the file dialog with the temporary path. The
                          ' second closes the success message.
                          Dim d As New Dijalozi(Dijalozi.Fajl(fajl), Dijalozi.Potvrdi)
                          Try
                              Pozovi(forma, "ImportKursneListe")
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal("Poruka: Kursna lista uspešno snimljena!", d.Poruke.Last())
                      End Using
                  End Sub)
            ' The query joins item to header and filters on the saved date, so only the list
            ' stored by this run is read.
            Dim kurs As Decimal = CDec(DBPristup.VratiVrednost("SELECT k.Kurs FROM KursnaListaStavka k JOIN KursnaLista l ON l.KursnaListaID = k.KursnaListaID WHERE l.Datum >= @Od AND k.Valuta = 'EUR'", "@Od", pocetak))
            Assert.Equal(117.3456D, kurs)
            ' Kurs koji JCI upisuje u rubriku 23 kad se unese valuta (frmJCI.17, R22P1).
            Assert.Equal(117.3456D, New clsKursnaListaUser().UcitajKursZaValutu("EUR"))
        Finally
            ' Items are deleted before headers, because this delete finds them through the join
            ' with the header rows.
            DBPristup.IzvrsiKomandu("DELETE k FROM KursnaListaStavka k JOIN KursnaLista l ON l.KursnaListaID = k.KursnaListaID WHERE l.Datum >= @Od", "@Od", pocetak)
            DBPristup.IzvrsiKomandu("DELETE FROM KursnaLista WHERE Datum >= @Od", "@Od", pocetak)
            File.Delete(fajl)
        End Try
    End Sub

    <Fact>
    Public Sub SifarnikRobe_NovaStavkaSeUpisujeIBrise()
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmSifarnikRobe")
                          Dim frm As Object = forma
                          ' The PIB is set before Show, so the form loads only this client's
                          ' items. The test data has two.
                          frm.PIB = "101987654"
                          forma.Show()
                          Dim grid As DataGridView = Kontrola(Of DataGridView)(forma, "dtgvSifarnik")
                          Assert.Equal(2, grid.RowCount)

                          ' F7 upisuje prazan red odmah; izmene idu sa F9.
                          Pozovi(forma, "frmSifarnikRobe_KeyDown", forma, New KeyEventArgs(Keys.F7))
                          Dim tabela As DataTable = CType(grid.DataSource, DataTable)
                          ' The new row is taken as the last row of the bound table.
                          Dim novi As DataRow = tabela.Rows(tabela.Rows.Count - 1)
                          Assert.NotEqual(0, CInt(novi("RobaID")))
                          ' The values are written straight into the DataRow, as grid edits would
                          ' be, and F9 must then save them.
                          novi("SifraRobe") = "TEST-1"
                          novi("NazivRobe") = "Paradajz test"
                          novi("TarifnaOznaka") = "070200000000"
                          novi("JM") = "KG"
                          novi("ZemljaPorekla") = "HR"
                          Dim d As New Dijalozi(Dijalozi.Potvrdi)
                          Try
                              Pozovi(forma, "frmSifarnikRobe_KeyDown", forma, New KeyEventArgs(Keys.F9))
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal({"Poruka: Snimanje uspešno!"}, d.Poruke.ToArray())
                          ' The row is looked up by the RobaID that F7 assigned, which shows F9
                          ' updated the row already inserted rather than adding another.
                          Assert.Equal("Paradajz test", DBPristup.VratiVrednost("SELECT NazivRobe FROM SifarnikRobe WHERE RobaID = @ID", "@ID", novi("RobaID")))

                          ' F8 briše označene redove, posle potvrde.
                          grid.ClearSelection()
                          grid.Rows(grid.RowCount - 1).Selected = True
                          ' The Yes answer confirms the delete question.
                          d = New Dijalozi(Dijalozi.Da)
                          Try
                              Pozovi(forma, "frmSifarnikRobe_KeyDown", forma, New KeyEventArgs(Keys.F8))
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal(2, grid.RowCount)
                      End Using
                  End Sub)
            ' The COUNT by code confirms the delete reached the database, not just the grid.
            Assert.Equal(0L, CLng(DBPristup.VratiVrednost("SELECT COUNT(*) FROM SifarnikRobe WHERE SifraRobe = 'TEST-1'")))
        Finally
            ' The cleanup also removes a row with an empty code, in case the test failed after F7
            ' inserted the blank row but before it was edited.
            DBPristup.IzvrsiKomandu("DELETE FROM SifarnikRobe WHERE PIB = '101987654' AND SifraRobe IN ('', 'TEST-1')")
        End Try
    End Sub

    <Fact>
    Public Sub SifarnikRobe_KontrolaOznacavaNeispravneStavke()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmSifarnikRobe")
                      Dim frm As Object = forma
                      frm.PIB = "101987654"
                      forma.Show()
                      Dim grid As DataGridView = Kontrola(Of DataGridView)(forma, "dtgvSifarnik")
                      ' Pogrešna jedinica mere u drugom redu (samo u formi, ne snima se).
                      CType(grid.DataSource, DataTable).Rows(1)("JM") = "XX"

                      ' Two answers are queued although only the first message is checked. This
                      ' way an extra message box after the warning is closed rather than recorded
                      ' as unexpected.
                      Dim d As New Dijalozi(Dijalozi.Potvrdi, Dijalozi.Potvrdi)
                      Try
                          Pritisni(forma, "cmdKontrola")
                      Finally
                          d.Dispose()
                      End Try

                      Assert.StartsWith("Upozorenje: Postoje greške u šifarniku roba!", d.Poruke(0))
                      ' The faulty row must be coloured Tomato and carry the reason in its first
                      ' cell's tooltip. The valid row must not be coloured.
                      Assert.Equal(Color.Tomato, grid.Rows(1).DefaultCellStyle.BackColor)
                      Assert.Contains("Neispravno uneta jedinica mere!", grid.Rows(1).Cells(0).ToolTipText)
                      Assert.NotEqual(Color.Tomato, grid.Rows(0).DefaultCellStyle.BackColor)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub SifarnikRobe_IzvozUCSVSaStopama()
        ' Each run exports into its own temporary folder, and the whole folder is removed at the
        ' end.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "izvoz_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim fajl As String = Path.Combine(folder, "Sifarnik.101987654.csv")
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmSifarnikRobe")
                          Dim frm As Object = forma
                          frm.PIB = "101987654"
                          forma.Show()
                          ' Poreklo kafe promenjeno u formi (bez snimanja) na TW: stopa puta 1,7.
                          CType(Kontrola(Of DataGridView)(forma, "dtgvSifarnik").DataSource, DataTable).Rows(0)("ZemljaPorekla") = "TW"
                          Dim d As New Dijalozi(Dijalozi.Potvrdi)
                          Try
                              ' Export is called directly with a file path, a comma as decimal
                              ' separator and a semicolon as field separator, skipping any dialog
                              ' for choosing them.
                              Pozovi(forma, "Export", fajl, ",", ";", 65001)
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal({"Info: Završeno eksportovanje podataka!"}, d.Poruke.ToArray())
                      End Using
                  End Sub)
            ' The text is split on LF. If the lines end in CRLF, the CR stays on the last field,
            ' and Decimal.Parse in Broj accepts it as trailing white space.
            Dim redovi() As String = File.ReadAllText(fajl).Split(ChrW(10))
            Assert.Equal("Šifra robe;Naziv robe;Tarifna oznaka;ZP;JM;Stopa;Stopa pref.;PDV", redovi(0))
            Dim kafa() As String = redovi(1).Split(";"c)
            ' Fields 0, 3 and 4 are code, origin and unit. Fields 5 to 7 are the rates, parsed
            ' through Broj because they are written with a decimal comma.
            Assert.Equal({"KF-250", "TW", "KG"}, {kafa(0), kafa(3), kafa(4)})
            Assert.Equal({10D, 17D, 10D}, {Broj(kafa(5)), Broj(kafa(6)), Broj(kafa(7))})
            ' Računar iz Kine: stopa po sporazumu (0), PDV 20.
            Dim racunar() As String = redovi(2).Split(";"c)
            Assert.Equal({0D, 0D, 20D}, {Broj(racunar(5)), Broj(racunar(6)), Broj(racunar(7))})
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub SifarnikRobe_IzborVracaRobu()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmSifarnikRobe")
                      Dim frm As Object = forma
                      frm.PIB = "101987654"
                      forma.Show()
                      ' The code prefix "NB" is expected to narrow the list to the single item
                      ' that cmdIzbor returns.
                      Kontrola(Of TextBox)(forma, "txtSifra").Text = "NB"
                      Pritisni(forma, "cmdIzbor")

                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      Assert.Equal("NB-14", CStr(frm.SifraRobe))
                      Assert.Equal("847130000000", CStr(frm.TarifnaOznaka))
                      Assert.Equal("KO", CStr(frm.JM))
                      ' The item's code, tariff code, unit and origin must all come back from the
                      ' selected row.
                      Assert.Equal("CN", CStr(frm.ZemljaPorekla))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub SifarnikKC_IzborResenjaSaRasponomTarifa()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmSifarnikKC")
                      Dim frm As Object = forma
                      frm.PIB = "101987654"
                      frm.Postupak = "40"
                      ' UcitajPodatke is called explicitly before Show, after PIB and Postupak are
                      ' set, so the rulings for that client and procedure are loaded.
                      frm.UcitajPodatke()
                      forma.Show()
                      Dim grid As DataGridView = Kontrola(Of DataGridView)(forma, "dtgvSifarnik")
                      Assert.Equal(2, grid.RowCount)
                      ' Setting CurrentCell selects the second ruling, whose tariff number is a
                      ' range and so opens a second selection form.
                      grid.CurrentCell = grid.Rows(1).Cells(0)

                      ' Tarifni broj rešenja je raspon: bira se jedna oznaka u frmIzborTBKC.
                      Dim d As New Dijalozi(Sub(izbor)
                                                Dim tb As DataGridView = Kontrola(Of DataGridView)(izbor, "dtgvTB")
                                                ' The row is found by its bound TB value rather than
                                                ' by position. Cell 1 is made current so IzaberiTB
                                                ' acts on that row.
                                                tb.CurrentCell = tb.Rows(tb.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("TB")) = "0901210000").Index).Cells(1)
                                                Pozovi(izbor, "IzaberiTB")
                                            End Sub)
                      Try
                          Pritisni(forma, "cmdIzbor")
                      Finally
                          d.Dispose()
                      End Try

                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      ' The ten-digit code 0901210000 chosen from the range comes back as the
                      ' twelve-digit 090121000000, together with the ruling's number and ordinal.
                      Assert.Equal("090121000000", CStr(frm.TarifniBroj))
                      Assert.Equal("148-02-2026", CStr(frm.BrojResenja))
                      Assert.Equal(2, CInt(frm.RedniBroj))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub SifarnikKC_NalepljivanjeRedovaIBrisanje()
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmSifarnikKC")
                          Dim frm As Object = forma
                          frm.PIB = "101987654"
                          frm.Postupak = "40"
                          frm.UcitajPodatke()
                          forma.Show()
                          Dim grid As DataGridView = Kontrola(Of DataGridView)(forma, "dtgvSifarnik")

                          ' Red kopiran iz tabele (Tab), redosled: vrsta, broj, godina, CI, RB, postupak, TB, nazivi, šifra.
                          Clipboard.SetText("OTI" & vbTab & "148-09-2026" & vbTab & "2026" & vbTab & "10101" & vbTab & "3" & vbTab & "40" & vbTab & "8471300000" & vbTab & "Test nalepi" & vbTab & "Pasted" & vbTab & "TST-9")
                          ' The answer presses cmdOK on the confirmation form that pasting opens,
                          ' so the pasted row is accepted.
                          Dim d As New Dijalozi(Sub(n) Pritisni(n, "cmdOK"))
                          Try
                              ' The paste menu handler is invoked with the form as sender, because
                              ' no menu click happens.
                              Pozovi(forma, "cmnuNalepi_Click", forma, EventArgs.Empty)
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Empty(d.Poruke)
                          ' One pasted row raises the grid from two to three rows. The RID lookup
                          ' confirms it was stored, not just shown.
                          Assert.Equal(3, grid.RowCount)
                          Dim rid As Object = DBPristup.VratiVrednost("SELECT RID FROM SifarnikKC WHERE BrojResenja = '148-09-2026' AND TrgNaziv = 'Test nalepi' AND SifraRobe = 'TST-9'")
                          Assert.NotNull(rid)

                          ' F8 briše označeni red u bazi i u tabeli.
                          grid.ClearSelection()
                          ' Row 2 is the pasted row. Only it is selected before F8.
                          grid.Rows(2).Selected = True
                          d = New Dijalozi(Dijalozi.Da)
                          Try
                              Pozovi(forma, "frmSifarnikKC_KeyDown", forma, New KeyEventArgs(Keys.F8))
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal(2, grid.RowCount)
                      End Using
                  End Sub, True)
            ' After F8 the ruling number must be gone from the database as well as from the grid.
            Assert.Equal(0L, CLng(DBPristup.VratiVrednost("SELECT COUNT(*) FROM SifarnikKC WHERE BrojResenja = '148-09-2026'")))
        Finally
            DBPristup.IzvrsiKomandu("DELETE FROM SifarnikKC WHERE BrojResenja = '148-09-2026'")
        End Try
    End Sub

    <Fact>
    Public Sub KursnaLista_UnosNoveListe()
        Dim pocetak As Date = Date.Now.AddSeconds(-1)
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmKursnaLista")
                          forma.Show()
                          ' Nova lista kreće od valuta sa kursom 0; korisnik upisuje kurs i snima.
                          Dim nova As Object = Kontrola(Of Control)(forma, "cmdNova")
                          ' The button is marked as pressed before OtpocniUnosNove is called, as a
                          ' click on that toggle would leave it.
                          nova.Pushed = True
                          Pozovi(forma, "OtpocniUnosNove")
                          Dim lista As DataTable = CType(Kontrola(Of DataGrid)(forma, "dtgKursnaLista").DataSource, DataTable)
                          ' Every currency of the new list starts at 0. Only USD gets a rate
                          ' before saving.
                          Assert.All(lista.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(0D, CDec(r("Kurs"))))
                          lista.Select("Valuta = 'USD'")(0)("Kurs") = 108.5D

                          Dim d As New Dijalozi(Dijalozi.Potvrdi)
                          Try
                              Pritisni(forma, "cmdSnimi")
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal({"Poruka: Kursna lista uspešno snimljena!"}, d.Poruke.ToArray())
                      End Using
                  End Sub)
            ' The business class is expected to return the newly saved USD rate as the current
            ' one.
            Assert.Equal(108.5D, New clsKursnaListaUser().UcitajKursZaValutu("USD"))
        Finally
            DBPristup.IzvrsiKomandu("DELETE k FROM KursnaListaStavka k JOIN KursnaLista l ON l.KursnaListaID = k.KursnaListaID WHERE l.Datum >= @Od", "@Od", pocetak)
            DBPristup.IzvrsiKomandu("DELETE FROM KursnaLista WHERE Datum >= @Od", "@Od", pocetak)
        End Try
    End Sub

    <Fact>
    Public Sub OJSifarnik_IzborOrganizacioneJedinice()
        ' The row is inserted before the shared OrgJedinice is reloaded. The constructor loaded
        ' the dictionaries before this row existed.
        DBPristup.IzvrsiKomandu("INSERT INTO OrgJed (OrgJedID, Naziv, Mesto) VALUES ('T02', 'Carinarnica Test', 'Subotica')")
        Try
            Sifarnici().OrgJedinice = New clsOrgJedUser().UcitajOrgJedinice()
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmOJSifarnik")
                          Dim frm As Object = forma
                          forma.Show()
                          ' The name filter "Test" matches only the inserted unit, and
                          ' PrebaciPodatke returns it.
                          Kontrola(Of TextBox)(forma, "txtNaziv").Text = "Test"
                          Pozovi(forma, "PrebaciPodatke")

                          Assert.Equal(DialogResult.OK, forma.DialogResult)
                          Assert.Equal("T02", CStr(frm.Sifra))
                          Assert.Equal("Carinarnica Test", CStr(frm.Naziv))
                      End Using
                  End Sub)
        Finally
            ' The shared OrgJedinice still lists T02 after the delete, but the next test's
            ' constructor reloads the dictionaries.
            DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = 'T02'")
        End Try
    End Sub

    <Fact>
    Public Sub KodeksSifara_PregledIFilter()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmKodeksSifara")
                      forma.Show()
                      Dim kodeks As DataTable = CType(Kontrola(Of DataGrid)(forma, "dtgSifarnik").DataSource, DataTable)
                      ' Seven codes are shown unfiltered. The name filter must cut them to two by
                      ' matching from the start of the name.
                      Assert.Equal(7, kodeks.DefaultView.Count)
                      ' Naziv se traži od početka.
                      Kontrola(Of TextBox)(forma, "txtNaziv").Text = "Vrste"
                      Assert.Equal(2, kodeks.DefaultView.Count)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub Pregledi_SezonskeStopePPDazbineZemljeEUAkcizeKoletarnaTaksa()
        NaSTA(Sub()
                  For Each ime As String In {"frmSezonskeStope", "frmPPDazbine", "frmZemljeEU", "frmAkcize", "frmKoletarnaTaksa"}
                      Using forma As Form = NovaForma(ime)
                          forma.Show()
                          ' Only direct children of the form are searched here, unlike Kontrola.
                          ' Single requires each listed form to have exactly one top-level
                          ' DataGrid.
                          Dim grid As DataGrid = forma.Controls.OfType(Of DataGrid)().Single()
                          Dim izvor As Object = grid.DataSource
                          ' The grid may be bound to a DataTable or a DataView, so both are
                          ' counted through a view.
                          Dim broj As Integer = If(TypeOf izvor Is DataTable, CType(izvor, DataTable).DefaultView.Count, CType(izvor, DataView).Count)
                          Assert.True(broj > 0, ime & " ne prikazuje redove.")
                      End Using
                  Next
              End Sub)
    End Sub

    <Fact>
    Public Sub IzborAkcize_VracaSifruAkcize()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmIzborAkcize")
                      Dim frm As Object = forma
                      forma.Show()
                      ' The code prefix "P" is expected to leave the beer excise, P1, as the
                      ' chosen row.
                      Kontrola(Of TextBox)(forma, "txtSifra").Text = "P"
                      Pozovi(forma, "PrebaciPodatke")

                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                      Assert.Equal("P1", CStr(frm.Sifra))
                      Assert.Equal("Pivo", CStr(frm.Naziv))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub IzborAkcize_PosleFilteraBezRedovaBiraIzabraniRed()
        NaSTA(Sub()
                  ' Prvo otvaranje (New + ShowDialog, bez Dispose, kao frmObracunDazbina) se zatvara sa filterom
                  ' bez redova na deljenoj tabeli akciza.
                  Using prva As Form = NovaForma("frmIzborAkcize"), forma As Form = NovaForma("frmIzborAkcize")
                      Using d As New Dijalozi(Sub(f)
                                                  Kontrola(Of TextBox)(f, "txtSifra").Text = "ZZ"
                                                  ' Close on a modal form ends its ShowDialog with
                                                  ' Cancel, leaving the no-row filter behind.
                                                  f.Close()
                                              End Sub)
                          prva.ShowDialog()
                      End Using
                      Dim frm As Object = forma
                      forma.Show()
                      ' The second form must start on row 0 even though the first left the shared
                      ' table filtered to nothing.
                      Assert.Equal(0, Kontrola(Of Logistic.Controls.DataGridEx)(forma, "dtgAkcize").CurrentRowIndex)
                      Dim filter As TextBox = Kontrola(Of TextBox)(forma, "txtNaziv")
                      ' As in the country list, the filter passes through zero rows and is
                      ' cleared, then two Down presses and PrebaciPodatke must still pick P1.
                      filter.Text = "ZZ"
                      filter.Text = ""
                      Pozovi(forma, "txtFilter_KeyDown", filter, New KeyEventArgs(Keys.Down))
                      Pozovi(forma, "txtFilter_KeyDown", filter, New KeyEventArgs(Keys.Down))
                      Pozovi(forma, "PrebaciPodatke")

                      Assert.Equal("P1", CStr(frm.Sifra))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub IzborGarancije_DveNoveUPraznojListiBiraDrugu()
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmIzborGarancije")
                          Dim frm As Object = forma
                          forma.Show()
                          ' Lista se otvara bez garancija; dve se dodaju kroz Novi.
                          For Each broj As String In {"T26-G1", "T26-G2"}
                              Using d As New Dijalozi(Sub(unos)
                                                          Kontrola(Of TextBox)(unos, "txtTipGarancije").Text = "1"
                                                          Kontrola(Of TextBox)(unos, "txtBrojGarancije").Text = broj
                                                          unos.DialogResult = DialogResult.OK
                                                      End Sub)
                                  Pozovi(forma, "UnesiNovuGaranciju")
                              End Using
                          Next
                          ' Row index 1 is the second guarantee added, and PrebaciPodatke must
                          ' return its number.
                          Kontrola(Of Logistic.Controls.DataGridEx)(forma, "dtgGarancije").CurrentRowIndex = 1
                          Pozovi(forma, "PrebaciPodatke")

                          Assert.Equal("T26-G2", CStr(frm.BrojGarancije))
                      End Using
                  End Sub)
        Finally
            ' The LIKE pattern removes both test guarantees by their shared prefix.
            DBPristup.IzvrsiKomandu("DELETE FROM Garancija WHERE BrojGarancije LIKE 'T26-G%'")
        End Try
    End Sub

    <Fact>
    Public Sub Pravilnik_PrikazujeTekstPravila()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmPravilnik")
                      ' The text is set before Show, to check that loading the form keeps what the
                      ' caller put into the rich text box.
                      Kontrola(Of RichTextBox)(forma, "rchPravilnik").Text = "Rubrika 2: pošiljalac/izvoznik."
                      forma.Show()
                      Assert.Equal("Rubrika 2: pošiljalac/izvoznik.", Kontrola(Of RichTextBox)(forma, "rchPravilnik").Text)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub NoviPropis_NazivSaNedozvoljenimZnakomSeOdbija()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmNoviPropis")
                      forma.Show()
                      ' A name containing '/' is rejected with a warning, and the form stays open
                      ' until a valid name is given.
                      Kontrola(Of TextBox)(forma, "txtNaziv").Text = "Uredba 1/2"
                      Dim d As New Dijalozi(Dijalozi.Potvrdi)
                      Try
                          Pritisni(forma, "cmdOK")
                      Finally
                          d.Dispose()
                      End Try
                      ' Single requires exactly one message. StartsWith allows more text after the
                      ' warning.
                      Assert.StartsWith("Upozorenje: Naziv nije unet ili je neispravno unet!", d.Poruke.Single())
                      Assert.NotEqual(DialogResult.OK, forma.DialogResult)

                      Kontrola(Of TextBox)(forma, "txtNaziv").Text = "Uredba o carinskoj tarifi"
                      Pritisni(forma, "cmdOK")
                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub PrenosUSifarnik_TraziIzborNacina()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmPrenosUSifarnik")
                      forma.Show()
                      Dim d As New Dijalozi(Dijalozi.Potvrdi)
                      Try
                          ' Pressing OK with no option chosen must warn. Choosing radioNeAzuriraj
                          ' then lets the form close with OK.
                          Pritisni(forma, "cmdOK")
                      Finally
                          d.Dispose()
                      End Try
                      Assert.Equal({"Upozorenje: Niste odabrali način prenosa stavki u šifarnik!"}, d.Poruke.ToArray())

                      Kontrola(Of RadioButton)(forma, "radioNeAzuriraj").Checked = True
                      Pritisni(forma, "cmdOK")
                      Assert.Equal(DialogResult.OK, forma.DialogResult)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub SazetaDeklaracija_RokIzDatumaUR5()
        NaSTA(Sub()
                  ' Kao kad se program pokrene bez srpskog locale-a (README: LANG=C.UTF-8).
                  Thread.CurrentThread.CurrentCulture = CType(Globalization.CultureInfo.InvariantCulture.Clone(), Globalization.CultureInfo)
                  Dim modul As Type = _program.GetType("LogisticPro2.SharedModule._Shared", True)
                  ' The basic settings and a logged-in user are placed into the shared module
                  ' first, since the form reads shared state and the deadline period comes from
                  ' the settings.
                  modul.GetField("OsnovnaPodesavanja").SetValue(Nothing, New clsPodesavanjeUser().UcitajOsnovnaPodesavanja())
                  modul.GetField("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "test", .OrgJedID = "001"})
                  Using forma As Form = NovaForma("frmSazetaDeklaracija")
                      Dim frm As Object = forma
                      frm.SazetaDeklaracija = New Logistic.Documents.clsSazetaDeklaracija(True) With {.TipDokumenta = Logistic.Documents.TipDokumenta.Eksterni}
                      ' The summary declaration object is assigned before the date is typed. Its
                      ' Eksterni document type is set through the object initializer.
                      Dim r5 As TextBox = Kontrola(Of TextBox)(forma, "R5P1")
                      r5.Text = "15.03.2026"
                      ' The Leave handler is called directly with the box as sender, in place of
                      ' moving focus away from it.
                      Pozovi(forma, "Sazeta_Leave", r5, EventArgs.Empty)
                      ' Rok sažete iz osnovnih podešavanja (data.sql: 20 dana).
                      Assert.Equal("04.04.2026", Kontrola(Of TextBox)(forma, "RCP1").Text)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub PrilozeneIsprave_ResenjeKCIzRubrike44()
        NaSTA(Sub()
                  ' This form is built by its own type, so its members are reached without late
                  ' binding.
                  Using forma As New LogisticPro2.frmPrilozeneIsprave
                      ' Kao frmJCI.15 (F4 na rubrici 44 uvozne JCI): PIB primaoca i postupak.
                      forma.Naimenovanje = New Logistic.Documents.clsNaimenovanje
                      forma.PIB = "101987654"
                      forma.Postupak = "40"
                      forma.Show()
                      ' The answer for the nested ruling list selects its first row and confirms
                      ' it with Enter.
                      Dim d As New Dijalozi(Sub(kc)
                                                Dim grid As DataGridView = Kontrola(Of DataGridView)(kc, "dtgvSifarnik")
                                                grid.CurrentCell = grid.Rows(0).Cells(0)
                                                Pozovi(kc, "frmSifarnikKC_KeyDown", kc, New KeyEventArgs(Keys.Enter))
                                            End Sub)
                      Try
                          ' F4 on the form opens the rulings list for the client and procedure set
                          ' above.
                          Pozovi(forma, "frmPrilozeneIsprave_KeyDown", forma, New KeyEventArgs(Keys.F4))
                      Finally
                          d.Dispose()
                      End Try

                      Assert.Empty(d.Poruke)
                      Assert.True(forma.ImaResenjeKC)
                      Assert.Equal("847130000000", forma.TarifniBroj)
                      ' Only a non-empty tariff text is required. Its exact wording depends on the
                      ' tariff data.
                      Assert.NotEqual("", forma.TarifniTekst)
                      ' The first attached-document row must carry the ruling's CI, document type,
                      ' number and year.
                      Dim red As DataRow = CType(CType(PregledTests.Kontrola(forma, "dtgvIsprave"), DataGridView).DataSource, DataTable).Rows(0)
                      Assert.Equal({"10101", "OTI", "148-01-2026", "2026"}, {CStr(red("CI")), CStr(red("VrstaIsprave")), CStr(red("BrojDok")), CStr(red("Godina"))})
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub SifarnikRobe_StavkaRobeF6MenjaRed()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmSifarnikRobe")
                      Dim frm As Object = forma
                      frm.PIB = "101987654"
                      forma.Show()
                      Kontrola(Of TextBox)(forma, "txtSifra").Text = "NB"
                      ' The answer copies the entry form's client name into this variable so it
                      ' can be checked after the form closes.
                      Dim komintent As String = ""
                      ' Forma ROBA: zemlja porekla iz šifarnika zemalja (dugme pored polja), pa Ok.
                      Dim d As New Dijalozi(Sub(stavka)
                                                komintent = Kontrola(Of TextBox)(stavka, "txtNaziv").Text
                                                ' Tajmer spoljnih odgovora čeka dok ovaj radi: šifarnik zemalja dobija svoje.
                                                Dim zemlje As New Dijalozi(Sub(z)
                                                                               Kontrola(Of TextBox)(z, "txtSifra").Text = "DE"
                                                                               Pozovi(z, "frmSifarnik_KeyDown", z, New KeyEventArgs(Keys.Enter))
                                                                           End Sub)
                                                Try
                                                    Pritisni(stavka, "cmdZemlja")
                                                Finally
                                                    zemlje.Dispose()
                                                End Try
                                                ' OK on the item form is pressed only after the
                                                ' country list has closed and filled the origin.
                                                Pritisni(stavka, "cmdOK")
                                            End Sub)
                      Try
                          Pozovi(forma, "frmSifarnikRobe_KeyDown", forma, New KeyEventArgs(Keys.F6))
                      Finally
                          d.Dispose()
                      End Try

                      Assert.Empty(d.Poruke)
                      Assert.Equal("Beo Import d.o.o.", komintent)
                      Dim red As DataRowView = CType(Kontrola(Of DataGridView)(forma, "dtgvSifarnik").CurrentRow.DataBoundItem, DataRowView)
                      ' The current grid row must show the new origin DE together with the
                      ' unchanged code and tariff code. The change is checked only in the form,
                      ' not in the database.
                      Assert.Equal({"NB-14", "847130000000", "DE"}, {CStr(red("SifraRobe")), CStr(red("TarifnaOznaka")), CStr(red("ZemljaPorekla"))})
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub PrenosUSifarnik_StavkaSpecifikacijeAzuriraRobu()
        ' An item with the same code is stored first, so that saving the line must offer to update
        ' an existing item.
        Dim roba As DSSifarnikRobeKomintent.SifarnikRobeRow = New DSSifarnikRobeKomintent().SifarnikRobe.NewSifarnikRobeRow
        roba.RobaID = 0 : roba.PIB = "101987654" : roba.SifraRobe = "TST-PR" : roba.NazivRobe = "staro" : roba.TarifnaOznaka = "" : roba.JM = "" : roba.ZemljaPorekla = ""
        Call New clsSifarnikRobeUser().InsertRobaKomintent(roba)
        Try
            NaSTA(Sub()
                      Dim ds As New DSNalogCarinjenje
                      Dim nalog As DSNalogCarinjenje.NalogCarinjenjeRow = ds.NalogCarinjenje.NewNalogCarinjenjeRow
                      ' The order is built in memory only. An empty NalogID keeps it unsaved,
                      ' while PIB and OrgJed tie it to the client used throughout.
                      nalog.NalogID = "" : nalog.PIB = "101987654" : nalog.OrgJed = "001" : nalog.VrstaPoslaID = 2 : nalog.Datum = Date.Now
                      ds.NalogCarinjenje.AddNalogCarinjenjeRow(nalog)
                      Using forma As Form = NovaForma("frmNalogCarinjenje")
                          Dim frm As Object = forma
                          frm.Nalog = ds
                          ' The Load handler is called directly instead of Show, so the order form
                          ' is never displayed.
                          Pozovi(forma, "frmNalogCarinjenje_Load", forma, EventArgs.Empty)
                          Pozovi(forma, "DodajStavku")
                          ' DodajStavku is expected to add the first line to the bound order data
                          ' set, and that line is filled here.
                          With ds.NalogCarinjenjeStavka(0)
                              .SifraRobe = "TST-PR" : .NazivRobe = "KAFA" : .TarifnaOznaka = "090121000000" : .JM = "KG" : .ZemljaPorekla = "BR"
                          End With
                          ' F6 "Snimi stavku u šifarnik": roba sa tom šifrom već postoji, bira se ažuriranje.
                          Dim d As New Dijalozi(Sub(prenos)
                                                    ' In the transfer dialog, the update option is
                                                    ' chosen so the existing item takes the line's
                                                    ' values.
                                                    Kontrola(Of RadioButton)(prenos, "radioSnimiAzuriraj").Checked = True
                                                    Pritisni(prenos, "cmdOK")
                                                End Sub)
                          Try
                              Pozovi(forma, "SnimiUSifarnik")
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Empty(d.Poruke)
                      End Using
                  End Sub)
            ' Single by code confirms that the update changed the existing item and did not add a
            ' second one.
            Dim sacuvana As DSSifarnikRobeKomintent.SifarnikRobeRow = New clsSifarnikRobeUser().UcitajSifarnik("101987654").SifarnikRobe.Single(Function(r) r.SifraRobe = "TST-PR")
            Assert.Equal({"KAFA", "090121000000", "BR"}, {sacuvana.NazivRobe, sacuvana.TarifnaOznaka, sacuvana.ZemljaPorekla})
        Finally
            DBPristup.IzvrsiKomandu("DELETE FROM SifarnikRobe WHERE SifraRobe = 'TST-PR'")
        End Try
    End Sub

#End Region

#Region "Pomoćno"

    ''' <summary>Broj iz izvezenog fajla, sa izabranim decimalnim zarezom.</summary>
    Private Shared Function Broj(ByVal tekst As String) As Decimal
        ' A comma is changed to a dot and the text parsed under the invariant culture, so "17,5"
        ' gives 17.5 on any machine.
        Return Decimal.Parse(tekst.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Sifarnici() As Logistic.Biznis.clsSifarnik
        ' The static field is read on each call, so callers always see the current object,
        ' including one replaced by the constructor.
        Return CType(_program.GetType("LogisticPro2.SharedModule._Shared", True).GetField("Sifarnici").GetValue(Nothing), Logistic.Biznis.clsSifarnik)
    End Function

    Private Shared Function NovaForma(ByVal ime As String) As Form
        ' throwOnError True makes a wrong form name fail at once instead of returning Nothing. The
        ' type must have a public parameterless constructor.
        Return CType(Activator.CreateInstance(_program.GetType("LogisticPro2." & ime, True)), Form)
    End Function

    ''' <summary>Poziva metod forme (i privatni rukovalac) kao što bi ga pozvao njen događaj.</summary>
    Private Shared Function Pozovi(ByVal objekat As Object, ByVal metod As String, ByVal ParamArray argumenti() As Object) As Object
        ' The lookup is by name alone, so the name must identify one instance method. An
        ' overloaded name raises AmbiguousMatchException, and an unknown one leaves m Nothing.
        Dim m As MethodInfo = objekat.GetType().GetMethod(metod, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            ' The arguments must match the method's parameters in count and type. Late binding
            ' does not apply to reflected invocation.
            Return m.Invoke(objekat, argumenti)
        Catch ex As TargetInvocationException
            ' The inner exception is rethrown with its own stack trace, so a failure inside a form
            ' shows up as the form's exception rather than as a TargetInvocationException.
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            ' This is never reached after Throw. It only completes the function's return path.
            Return Nothing
        End Try
    End Function

    Private Shared Function Kontrola(Of T As Control)(ByVal forma As Control, ByVal ime As String) As T
        ' The search goes through all nested child controls by Name. Single fails if the name is
        ' missing or used more than once, and the cast fails if the control is not a T.
        Return CType(forma.Controls.Find(ime, True).Single(), T)
    End Function

    Private Shared Sub Pritisni(ByVal forma As Control, ByVal ime As String)
        Dim dugme As Control = Kontrola(Of Control)(forma, ime)
        If TypeOf dugme Is IButtonControl Then
            ' Buttons are clicked through their own PerformClick, which raises their Click event.
            CType(dugme, IButtonControl).PerformClick()
        Else
            ' Other controls have no PerformClick, so their protected OnClick is invoked by
            ' reflection, raising Click just as a mouse click would.
            Pozovi(dugme, "OnClick", EventArgs.Empty)
        End If
    End Sub

    ''' <summary>WinForms na svojoj STA niti; izuzetak iz nje se baca dalje.</summary>
    Private Shared Sub NaSTA(ByVal akcija As Action, Optional ByVal ObradiPoruke As Boolean = False)
        ' The worker thread writes this, and it is read only after Join has returned true, which
        ' makes the write visible here.
        Dim greska As Exception = Nothing
        Dim nit As New Thread(Sub()
                                  Try
                                      akcija()
                                  Catch ex As Exception
                                      ' Catching everything keeps an exception from ending the
                                      ' process on the worker thread. The exception is carried
                                      ' back and rethrown below.
                                      greska = ex
                                  End Try
                              End Sub)
        ' The apartment state must be set before Start, because Windows Forms controls and the
        ' clipboard need an STA thread.
        nit.SetApartmentState(ApartmentState.STA)
        nit.Start()
        ' Nit koja čeka obrađuje svoje poruke samo kad je vlasnik clipboard-a pod X11 (ObradiPoruke): inače bi
        ' preuzimala X događaje forme na drugoj niti (Mono tada zastaje u XIfEvent kod pomeranja DataGrid-a).
        Dim kraj As Date = Date.Now.AddMinutes(2)
        ' Join is polled every 20 ms for up to two minutes. Between polls this thread pumps its
        ' own messages only when asked to.
        While Not nit.Join(20) AndAlso Date.Now < kraj
            If ObradiPoruke Then Application.DoEvents()
        End While
        ' A form still running after two minutes fails the test. The worker thread is not stopped
        ' and keeps running.
        Assert.True(nit.Join(0), "Forma nije završila posao za 2 minuta.")
        ' The captured exception keeps its original stack trace when rethrown on the test thread.
        If greska IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(greska).Throw()
    End Sub

    ''' <summary>
    ''' Odgovara na modalne dijaloge svoje niti redom kojim se pojavljuju i beleži poruke ("naslov: tekst").
    ''' Dijalog za koji nema odgovora se otkazuje i beleži kao neočekivan; dijalozi koji su već otvoreni
    ''' kad se ovaj napravi (npr. forma čiji odgovor upravo radi) se ne diraju.
    ''' </summary>
    Private Class Dijalozi
        Implements IDisposable

        ''' <summary>
        ''' A Windows Forms timer ticks on the thread that created it, and only while that thread
        ''' pumps messages. So answers arrive from inside a modal loop such as ShowDialog or a
        ''' message box on the test's STA thread.
        ''' </summary>
        Private WithEvents _tajmer As New Windows.Forms.Timer With {.Interval = 100}
        ''' <summary>
        ''' The answers are used in FIFO order, one per newly seen modal form. A dialog that opens
        ''' when none are left is cancelled.
        ''' </summary>
        Private ReadOnly _odgovori As New Queue(Of Action(Of Form))
        ''' <summary>
        ''' This holds every form already seen: those open at construction and those answered since.
        ''' A dialog that stays open over several ticks is answered only once.
        ''' </summary>
        Private ReadOnly _obradjeni As New HashSet(Of Form)
        Public ReadOnly Poruke As New List(Of String)
        ''' <summary>
        ''' The forms are kept in the order they were handled, so a test can check the result of a
        ''' dialog after it closed.
        ''' </summary>
        Public ReadOnly Forme As New List(Of Form)

        Public Shared ReadOnly Potvrdi As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
        Public Shared ReadOnly Da As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes

        ''' <summary>Dijalog za izbor fajla: upiše putanju u polje za ime fajla i pritisne Open/Save.</summary>
        Public Shared Function Fajl(ByVal putanja As String) As Action(Of Form)
            Return Sub(f)
                       ' This assumes the file dialog is itself a Form whose direct children
                       ' include an editable combo box for the path and a button captioned Save or
                       ' Open.
                       f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = putanja
                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                   End Sub
        End Function

        Public Sub New(ByVal ParamArray odgovori() As Action(Of Form))
            For Each odgovor As Action(Of Form) In odgovori
                _odgovori.Enqueue(odgovor)
            Next
            ' Forms already open, such as the test form or the dialog whose answer is currently
            ' running, are marked as handled. Only dialogs opened later get answers.
            _obradjeni.UnionWith(Application.OpenForms.Cast(Of Form)())
            ' Pending messages are processed before the timer starts.
            Application.DoEvents()
            _tajmer.Start()
        End Sub

        Private Sub _tajmer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _tajmer.Tick
            ' The list is copied first, because answers and cancellations can close forms and
            ' change OpenForms during the loop.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Non-modal forms, forms owned by another thread and forms already handled are
                ' skipped. This lets an outer and an inner Dijalozi share one thread without
                ' answering each other's dialogs.
                If Not f.Modal OrElse f.InvokeRequired OrElse _obradjeni.Contains(f) Then Continue For
                _obradjeni.Add(f)
                Forme.Add(f)

                ' Only forms whose type has a private msgbox_text field record a message. For
                ' other dialogs the lookup returns Nothing and only the form itself is kept.
                Dim tekst As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If tekst IsNot Nothing Then Poruke.Add(f.Text & ": " & CStr(tekst.GetValue(f)))

                ' An unexpected dialog is cancelled so the test cannot hang in a modal loop. The
                ' recorded line makes exact-message assertions fail visibly.
                If _odgovori.Count = 0 Then
                    Poruke.Add("Neočekivan dijalog: " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                Else
                    ' The answer is taken off the queue before it runs. A nested Dijalozi created
                    ' inside it therefore works with its own queue.
                    _odgovori.Dequeue()(f)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Only the timer is stopped. Poruke and Forme stay readable after Dispose, which the
            ' tests rely on.
            _tajmer.Dispose()
        End Sub
    End Class

#End Region

    <Fact>
    Public Sub Akcize_FilterSaProcentomITarifomBezRazmaka()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmAkcize")
                      forma.Show()
                      ' The shared excise view is read directly, because the form is expected to
                      ' filter this view in place.
                      Dim akcize As DataView = Sifarnici().AkcizePregled.vAkcize.DefaultView
                      ' Znak % usred teksta je slovo naziva, ne džoker.
                      Kontrola(Of TextBox)(forma, "txtNaimenovanje").Text = "pivo 5% alkohola"
                      ' A '%' in the middle of the text is taken literally, so "5%" matches
                      ' nothing instead of acting as a wildcard.
                      Assert.Equal(0, akcize.Count)
                      ' Tarifni broj se kuca sa razmacima, kao što se štampa.
                      Kontrola(Of TextBox)(forma, "txtTarifniBroj").Text = "2710 12"
                      Assert.True(akcize.Count > 0)
                      Assert.All(akcize.Cast(Of DataRowView)(), Sub(r) Assert.StartsWith("271012", CStr(r("TarifniBroj"))))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub Sifarnik_FilterNazivaSaZvezdicomUsredTeksta()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmSifarnik")
                      Dim frm As Object = forma
                      frm.Sifarnik = Sifarnici().Sifarnik.Sifarnik
                      frm.SifarnikTip = 2
                      forma.Show()
                      ' '*' is taken literally, so "Nem*ka" finds nothing. The later "mačk"
                      ' matches inside "Nemačka", which shows the name filter searches within the
                      ' text.
                      Kontrola(Of TextBox)(forma, "txtNaziv").Text = "Nem*ka"
                      Assert.Equal(0, CType(frm.Sifarnik, DataTable).DefaultView.Count)
                      Kontrola(Of TextBox)(forma, "txtNaziv").Text = "mačk"
                      Pozovi(forma, "frmSifarnik_KeyDown", forma, New KeyEventArgs(Keys.Enter))
                      Assert.Equal("DE", CStr(frm.Sifra))
                  End Using
              End Sub)
    End Sub

#Region "Nesnimljene izmene i novi red"

    <Fact>
    Public Sub SifarnikKC_NoviRedCuvaNesnimljeneIzmene()
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmSifarnikKC")
                          Dim frm As Object = forma
                          frm.PIB = "101987654"
                          frm.Postupak = "40"
                          frm.UcitajPodatke()
                          forma.Show()
                          ' Izmena bez snimanja, pa F7 (novi red se odmah upisuje), pa F9.
                          CType(Kontrola(Of DataGridView)(forma, "dtgvSifarnik").DataSource, DataTable).Rows(1)("TrgNaziv") = "Izmenjen naziv"
                          Pozovi(forma, "frmSifarnikKC_KeyDown", forma, New KeyEventArgs(Keys.F7))
                          Pozovi(forma, "frmSifarnikKC_KeyDown", forma, New KeyEventArgs(Keys.F9))
                      End Using
                  End Sub)
            ' The ruling's name is read from the database after the form is gone, proving the edit
            ' survived the new-row insert.
            Assert.Equal("Izmenjen naziv", CStr(DBPristup.VratiVrednost("SELECT TrgNaziv FROM SifarnikKC WHERE BrojResenja = '148-02-2026'")))
        Finally
            ' The original name is restored and the blank ruling that F7 inserted, with an empty
            ' number, is removed, so later tests see the seeded data.
            DBPristup.IzvrsiKomandu("UPDATE SifarnikKC SET TrgNaziv = 'Pržena kafa' WHERE BrojResenja = '148-02-2026'")
            DBPristup.IzvrsiKomandu("DELETE FROM SifarnikKC WHERE PIB = '101987654' AND BrojResenja = ''")
        End Try
    End Sub

    <Fact>
    Public Sub SifarnikRobe_NoviRedCuvaNesnimljeneIzmene()
        Try
            NaSTA(Sub()
                      Using forma As Form = NovaForma("frmSifarnikRobe")
                          Dim frm As Object = forma
                          frm.PIB = "101987654"
                          forma.Show()
                          ' Izmena bez snimanja, pa F7 (novi red se odmah upisuje), pa F9.
                          CType(Kontrola(Of DataGridView)(forma, "dtgvSifarnik").DataSource, DataTable).Rows(0)("NazivRobe") = "Izmenjen naziv"
                          Pozovi(forma, "frmSifarnikRobe_KeyDown", forma, New KeyEventArgs(Keys.F7))
                          Dim d As New Dijalozi(Dijalozi.Potvrdi)
                          Try
                              Pozovi(forma, "frmSifarnikRobe_KeyDown", forma, New KeyEventArgs(Keys.F9))
                          Finally
                              d.Dispose()
                          End Try
                      End Using
                  End Sub)
            Assert.Equal("Izmenjen naziv", CStr(DBPristup.VratiVrednost("SELECT NazivRobe FROM SifarnikRobe WHERE PIB = '101987654' AND SifraRobe = 'KF-250'")))
        Finally
            ' The seeded item name is restored, and the blank row F7 inserted with an empty code
            ' is deleted.
            DBPristup.IzvrsiKomandu("UPDATE SifarnikRobe SET NazivRobe = 'Pržena kafa u zrnu 250 g' WHERE PIB = '101987654' AND SifraRobe = 'KF-250'")
            DBPristup.IzvrsiKomandu("DELETE FROM SifarnikRobe WHERE PIB = '101987654' AND SifraRobe = ''")
        End Try
    End Sub

#End Region

    <Fact>
    Public Sub KursnaLista_F4UlaziUUnosNoveIIzlaziIzNjega()
        NaSTA(Sub()
                  Using forma As Form = NovaForma("frmKursnaLista")
                      forma.Show()
                      Kontrola(Of DateTimePicker)(forma, "dtDatum").Value = New Date(2025, 6, 20)
                      ' F4 dok je fokus na datumu: unos nove liste.
                      Pozovi(forma, "frmKursnaLista_KeyDown", forma, New KeyEventArgs(Keys.F4))
                      Dim lista As DataTable = CType(Kontrola(Of DataGrid)(forma, "dtgKursnaLista").DataSource, DataTable)
                      Assert.True(Kontrola(Of Control)(forma, "cmdSnimi").Enabled)
                      Assert.Equal(0D, CDec(lista.Select("Valuta = 'EUR'")(0)("Kurs")))
                      ' F4 u tabeli (tabela ga vidi pre forme): izlaz iz unosa, lista za dan se ponovo učita.
                      Pozovi(forma, "dtgKursnaLista_KeyPressed", Kontrola(Of Control)(forma, "dtgKursnaLista"), Keys.F4)
                      Pozovi(forma, "frmKursnaLista_KeyDown", forma, New KeyEventArgs(Keys.F4))
                      lista = CType(Kontrola(Of DataGrid)(forma, "dtgKursnaLista").DataSource, DataTable)
                      Assert.False(Kontrola(Of Control)(forma, "cmdSnimi").Enabled)
                      ' After leaving entry mode, the saved EUR rate for the chosen day is back
                      ' and save is disabled again.
                      Assert.Equal(117.15D, CDec(lista.Select("Valuta = 'EUR'")(0)("Kurs")))
                      ' Ponovo F4 u tabeli: opet unos nove liste.
                      Pozovi(forma, "dtgKursnaLista_KeyPressed", Kontrola(Of Control)(forma, "dtgKursnaLista"), Keys.F4)
                      ' A second F4 in the grid must enter new-list mode again, so the switch
                      ' works in both directions and can repeat.
                      Pozovi(forma, "frmKursnaLista_KeyDown", forma, New KeyEventArgs(Keys.F4))
                      Assert.True(Kontrola(Of Control)(forma, "cmdSnimi").Enabled)
                  End Using
              End Sub)
    End Sub

End Class
