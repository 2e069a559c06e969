Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports Xunit
Imports Logistic.Data
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2

''' <summary>
''' Nalog spoljnoj službi (frmNalogSS), specifikacija za carinjenje (frmNalogCarinjenje), ugovori
''' (frmPregledUgovora, frmUgovor) i izveštaj o izvozu (frmSpecifikacijaIzvoz), kroz forme programa
''' nad test bazom: ono što korisnik upiše stiže u bazu i vraća se, kopija, štampa, JCI iz naloga i
''' iz specifikacije, TXT uvoz i CSV izvoz.
''' </summary>
Public Class NaloziTests

#Region "Pomocne"
    ''' <summary>
    ''' Instance members of either visibility, so the helpers can reach designer controls, private
    ''' fields and private event handlers; static members are not matched.
    ''' </summary>
    Private Const Sve As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>Ono što program učita posle prijave; prijavljena je komercijala (OJ 001).</summary>
    Private Shared Sub PripremiProgram(Optional ByVal OrgJedID As String = "001")
        ' The database connection must come first, because the settings and code lists loaded
        ' below are read from it. INSERT IGNORE skips rows whose key already exists, so every test
        ' can seed the three organisational units without failing on a repeat run.
        TestBaza.Povezi()
        DBPristup.IzvrsiKomandu("INSERT IGNORE INTO OrgJed (OrgJedID, Naziv, Mesto) VALUES ('001', 'Komercijala', 'Beograd'), " &
                                "('002', 'Carina Horgoš', 'Horgoš'), ('003', 'Špedicija Horgoš', 'Horgoš')")
        ' The shared module is looked up by its full type name through reflection. If it is
        ' renamed, GetType returns Nothing and the next line fails with a NullReferenceException
        ' rather than a clear message.
        Dim modul As Type = GetType(frmNalogSS).Assembly.GetType("LogisticPro2.SharedModule._Shared")
        modul.GetField("OsnovnaPodesavanja").SetValue(Nothing, New clsPodesavanjeUser().UcitajOsnovnaPodesavanja())
        modul.GetField("Sifarnici").SetValue(Nothing, New clsSifarnikUser().UcitajSifarnike())
        ' The logged-in user and the logged-in unit get the same OrgJedID. Tests that switch units
        ' later change only the unit (see PrijaviOrgJed), so the user keeps this ID.
        modul.GetField("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "test", .OrgJedID = OrgJedID, .Ime = "Test", .Prezime = "Korisnik"})
        modul.GetField("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = OrgJedID, .Naziv = "Test"})
    End Sub

    ''' <summary>
    ''' Replaces only UlogovanaOrgJed with a unit that carries just its ID. The logged-in user from
    ''' PripremiProgram is left as it was, so a test can act as another unit for the same user.
    ''' </summary>
    Private Shared Sub PrijaviOrgJed(ByVal OrgJedID As String)
        GetType(frmNalogSS).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = OrgJedID})
    End Sub

    ''' <summary>Novi nalog komercijale 001 ka carini 002 i izvršiocu 003, postupak 40 (uvoz).</summary>
    Private Shared Function NoviNalog() As DSNalogSS
        ' Builds the order in memory only; nothing here writes to the database. Tests read the
        ' order number from the row after the form or the save has handled it.
        Dim ds As New DSNalogSS
        Dim red As DSNalogSS.NalogSSRow = ds.NalogSS.NewNalogSSRow
        red.Opis = "Test nalog" : red.Pozicija = "P-1"
        red.OJKom = "001" : red.OJCar = "002" : red.OJIzvrs = "003"
        red.Postupak = 40 : red.DatumKreiranja = Date.Now
        red.ProdavacNaziv = "Mueller Handels GmbH" : red.ProdavacZemlja = "DE"
        ds.NalogSS.AddNalogSSRow(red)
        Return ds
    End Function

    ''' <summary>
    ''' Property lookup comes first because Visual Basic turns a WithEvents field, as designer
    ''' controls usually are, into a property over a hidden backing field. Plain fields such as
    ''' flags are found by GetField. If the name matches neither, GetField returns Nothing and the
    ''' call throws a NullReferenceException.
    ''' </summary>
    Private Shared Function Polje(ByVal frm As Object, ByVal ime As String) As Object
        Dim osobina As PropertyInfo = frm.GetType().GetProperty(ime, Sve)
        If osobina IsNot Nothing Then Return osobina.GetValue(frm, Nothing)
        Return frm.GetType().GetField(ime, Sve).GetValue(frm)
    End Function

    ''' <summary>
    ''' The method is matched by name and argument count only. When two overloads have the same
    ''' count, the first one GetMethods returns is used, and that order is not guaranteed. First
    ''' throws InvalidOperationException when nothing matches. With no extra arguments, argumenti is
    ''' an empty array, so only parameterless methods qualify.
    ''' </summary>
    Private Shared Function Pozovi(ByVal frm As Object, ByVal metod As String, ByVal ParamArray argumenti() As Object) As Object
        Dim m As MethodInfo = frm.GetType().GetMethods(Sve).First(Function(x) x.Name = metod AndAlso x.GetParameters().Length = argumenti.Length)
        Try
            Return m.Invoke(frm, argumenti)
        Catch ex As TargetInvocationException
            ' The form's own exception is rethrown with its original stack in place of the
            ' reflection wrapper. Assert.ThrowsAny and the message checks therefore see the real
            ' exception, not TargetInvocationException. The Return after it never runs, but the
            ' compiler needs it.
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Deletes the header and the attached-document rows for each number. If a test fails before
    ''' its order gets a number, it passes "", and that matches only rows whose number is empty.
    ''' </summary>
    Private Shared Sub Obrisi(ByVal ParamArray BrojeviNaloga() As String)
        For Each broj As String In BrojeviNaloga
            DBPristup.IzvrsiKomandu("DELETE FROM NalogSS WHERE BrojNaloga = @B", "@B", broj)
            DBPristup.IzvrsiKomandu("DELETE FROM NalogSSIsprave WHERE BrojNaloga = @B", "@B", broj)
        Next
    End Sub

    ''' <summary>
    ''' Friend, so other test classes can clean up specifications with it. Header and item rows are
    ''' removed by the same NalogID.
    ''' </summary>
    Friend Shared Sub ObrisiSpecifikaciju(ByVal NalogID As String)
        DBPristup.IzvrsiKomandu("DELETE FROM NalogCarinjenje WHERE NalogID = @ID", "@ID", NalogID)
        DBPristup.IzvrsiKomandu("DELETE FROM NalogCarinjenjeStavka WHERE NalogID = @ID", "@ID", NalogID)
    End Sub

    ''' <summary>Zatvara nemodalne forme koje je test otvorio (JCI, specifikacija), bez snimanja izmena.</summary>
    Private Shared Sub ZatvoriOtvorene(Of T As Form)()
        ' ToList takes a snapshot because closing a form changes Application.OpenForms during the
        ' loop. The Dijalozi instance answers "No" to a question raised while closing, so pending
        ' edits are not saved. Dispose runs even if closing was cancelled.
        For Each f As T In Application.OpenForms.OfType(Of T)().ToList()
            Using d As New Dijalozi(Dijalozi.Ne)
                f.Close()
            End Using
            f.Dispose()
        Next
    End Sub

    ''' <summary>Strane dokumenta nacrtane u pregled.</summary>
    Private Shared Function Strane(ByVal dokument As PrintDocument) As PreviewPageInfo()
        ' PreviewPrintController renders the pages to in-memory images instead of a printer. Print
        ' raises the document's page events until no more pages are reported, so the array length
        ' is the page count. The document keeps this controller afterwards.
        Dim kontroler As New PreviewPrintController
        dokument.PrintController = kontroler
        dokument.Print()
        Return kontroler.GetPreviewPageInfo()
    End Function

    ''' <summary>Specifikacija sa jednom stavkom koja prolazi kontrolu (tarifa, JM i zemlja iz šifarnika).</summary>
    Friend Shared Function NovaSpecifikacija() As DSNalogCarinjenje
        ' The header is saved with an empty NalogID, and callers then read NalogID back from the
        ' same row for cleanup. They therefore depend on SnimiNalog writing the generated ID into
        ' the row.
        Dim ds As New DSNalogCarinjenje
        Dim red As DSNalogCarinjenje.NalogCarinjenjeRow = ds.NalogCarinjenje.NewNalogCarinjenjeRow
        red.NalogID = "" : red.NazivFirme = "Beo Import d.o.o." : red.PIB = "101987654" : red.AdresaFirme = "Beograd"
        red.OrgJed = "001" : red.VrstaPoslaID = 2 : red.Valuta = "EUR" : red.Datum = Date.Now
        ds.NalogCarinjenje.AddNalogCarinjenjeRow(red)
        Call New clsNalogUser().SnimiNalog(ds)
        Return ds
    End Function
#End Region

#Region "Nalog spoljnoj sluzbi"
    <Fact>
    Public Sub FrmNalogSS_UnetTekstSeSnimaIPonovoOtvara()
        ' Checks a full round trip for a new order from unit 001. Typing into the text boxes marks
        ' the form as unsaved, SnimiNalog clears the flag, and a fresh load returns the typed
        ' values, with the note's CR LF line break coming back as LF.
        PripremiProgram()
        Dim broj As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                ' The number is read right after the form receives the order. The assertion
                ' expects the form to have numbered it in the form "001-<current year>-…".
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                Assert.StartsWith("001-" & Date.Now.Year.ToString & "-", broj)
                Assert.False(CType(Polje(frm, "txtKorisnikNaziv"), TextBox).ReadOnly)

                CType(Polje(frm, "txtKorisnikNaziv"), TextBox).Text = "Beo Import d.o.o."
                CType(Polje(frm, "txtNeto"), TextBox).Text = "125"
                CType(Polje(frm, "txtBrojPakovanja"), TextBox).Text = "7"
                CType(Polje(frm, "txtNapomena"), TextBox).Text = "prvi red" & vbCrLf & "drugi red"
                ' Changing text alone must set NijeSnimljen; nothing has been saved yet at this
                ' point.
                Assert.True(CBool(Polje(frm, "NijeSnimljen")))
                Pozovi(frm, "SnimiNalog")
                Assert.False(CBool(Polje(frm, "NijeSnimljen")))
            End Using

            Dim ucitan As DSNalogSS = New clsNalogSSUser().UcitajNalogSS(broj)
            Assert.Equal("Beo Import d.o.o.", ucitan.NalogSS(0).KorisnikNaziv)
            Assert.Equal(125D, ucitan.NalogSS(0).NetoTezina)
            Assert.Equal(7, ucitan.NalogSS(0).PakovanjeBroj)
            ' "prvi red" + CR LF + "drugi red" is expected back as "prvi red" + LF + "drugi red",
            ' so the stored note uses LF only.
            Assert.Equal("prvi red" & vbLf & "drugi red", ucitan.NalogSS(0).Napomena)

            ' A second form gets the loaded dataset to check that the stored values are bound back
            ' into the text boxes, including the seller name that was set only in NoviNalog.
            Using frm As New frmNalogSS
                frm.Nalog = ucitan
                Assert.Equal("Beo Import d.o.o.", CType(Polje(frm, "txtKorisnikNaziv"), TextBox).Text)
                Assert.Equal("Mueller Handels GmbH", CType(Polje(frm, "txtProdavacNaziv"), TextBox).Text)
            End Using
        Finally
            ' Runs even when an assertion fails, so a half-finished order does not stay in the
            ' shared test database.
            Obrisi(broj)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_CarinaMenjaSamoSvojuPrimedbu()
        ' Unit 002 acts as customs on an order created by unit 001. The first form only receives
        ' the order and is disposed without SnimiNalog, yet the order is expected to be in the
        ' database afterwards.
        PripremiProgram()
        Dim broj As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
            End Using

            PrijaviOrgJed("002")
            Using frm As New frmNalogSS
                frm.Nalog = New clsNalogSSUser().UcitajNalogSS(broj)
                ' Seen from customs, the buyer field is locked and only the branch remark is
                ' editable.
                Assert.True(CType(Polje(frm, "txtKorisnikNaziv"), TextBox).ReadOnly)
                Assert.False(CType(Polje(frm, "txtPrimedbaFilijala"), TextBox).ReadOnly)
                CType(Polje(frm, "txtPrimedbaFilijala"), TextBox).Text = "Roba pregledana"
                ' Changed directly in the dataset, bypassing the locked controls. The assertion
                ' below expects this to be dropped when unit 002 saves, while the remark, stored
                ' as PrimedbaCR, is kept.
                frm.Nalog.NalogSS(0).Opis = "ne sme da se snimi"
                Pozovi(frm, "SnimiNalog")
            End Using

            Dim ucitan As DSNalogSS = New clsNalogSSUser().UcitajNalogSS(broj)
            Assert.Equal("Roba pregledana", ucitan.NalogSS(0).PrimedbaCR)
            Assert.Equal("Test nalog", ucitan.NalogSS(0).Opis)
        Finally
            Obrisi(broj)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_KopijaDobijaNoviBrojIOJ()
        ' Copying an order must give a new number and keep the customs unit and the seller, while
        ' the original stays loadable.
        PripremiProgram()
        Dim brojevi As New List(Of String)
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                brojevi.Add(frm.Nalog.NalogSS(0).BrojNaloga)
                ' Runs inside the second modal dialog, the form for the new order: it sets the
                ' description and calls that form's OK handler directly.
                Dim potvrdiNovi As Action(Of Form) = Sub(f)
                                                         CType(Polje(f, "txtOpis"), TextBox).Text = "Kopija naloga"
                                                         Pozovi(f, "cmdOK_Click", f, EventArgs.Empty)
                                                     End Sub
                ' Answers are used in order. The first modal dialog gets "Yes" and the second gets
                ' potvrdiNovi; a third dialog would be cancelled and logged as "Neočekivan…".
                Using d As New Dijalozi(Dijalozi.Da, potvrdiNovi)
                    Pozovi(frm, "cmdKopiraj_Click", frm, EventArgs.Empty)
                    Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Neočekivan") OrElse p.StartsWith("Greška"))
                End Using
                ' After the copy, frm.Nalog holds the copied order, so this is the new number and
                ' brojevi(0) is the original.
                brojevi.Add(frm.Nalog.NalogSS(0).BrojNaloga)
            End Using

            Assert.NotEqual(brojevi(0), brojevi(1))
            Dim kopija As DSNalogSS = New clsNalogSSUser().UcitajNalogSS(brojevi(1))
            Assert.Equal("Kopija naloga", kopija.NalogSS(0).Opis)
            Assert.Equal("002", kopija.NalogSS(0).OJCar)
            Assert.Equal("Mueller Handels GmbH", kopija.NalogSS(0).ProdavacNaziv)
            Assert.NotNull(New clsNalogSSUser().UcitajNalogSS(brojevi(0)))
        Finally
            Obrisi(brojevi.ToArray())
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_StampaJedneStrane()
        ' The print handler opens a frmStampaTabele preview. The answer renders its document
        ' off-screen, counts the pages and cancels the preview, so nothing reaches a printer. A
        ' plain order must fit on one page.
        PripremiProgram()
        Dim broj As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                Dim brojStrana As Integer = 0
                Using d As New Dijalozi(Sub(f)
                                            brojStrana = Strane(CType(f, frmStampaTabele).Document).Length
                                            f.DialogResult = DialogResult.Cancel
                                        End Sub)
                    Pozovi(frm, "cmdStampaj_Click", frm, EventArgs.Empty)
                End Using
                Assert.Equal(1, brojStrana)
            End Using
        Finally
            Obrisi(broj)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_SpecifikacijaVozilaIPrilozeneIsprave()
        ' Both dialogs of an order are driven here: the vehicle specification grid and the
        ' attached-documents list opened with F2.
        PripremiProgram()
        Dim broj As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                Using d As New Dijalozi(Sub(f)
                                            ' The dialog's grid is bound to a DataTable, so adding
                                            ' a row to that table is the same as the user typing a
                                            ' vehicle. Closing the dialog hands the rows back to
                                            ' the order form.
                                            Dim tabela As DataTable = CType(CType(Polje(f, "dtgvVozila"), DataGridView).DataSource, DataTable)
                                            Dim red As DataRow = tabela.NewRow()
                                            red("RegBroj") = "BG-123-AA" : red("RegBrojPrikolice") = "BG-456-AA" : red("Zemlja") = "RS"
                                            tabela.Rows.Add(red)
                                            f.Close()
                                        End Sub)
                    Pozovi(frm, "cmdSpecifikacijaVozila_Click", frm, EventArgs.Empty)
                End Using
                Assert.True(frm.Nalog.NalogSS(0).SpecVozila)
                ' Once a vehicle specification exists, the order sets SpecVozila and shows
                ' "SPECIFIKACIJA" as the means of transport.
                Assert.Equal("SPECIFIKACIJA", CType(Polje(frm, "txtPrevSredstvo"), TextBox).Text)

                Using d As New Dijalozi(Sub(f)
                                            Dim isprave As DSNalogSS.NalogSSIspraveDataTable = CType(f, frmNalogSSIsprave).Nalog.NalogSSIsprave
                                            Dim red As DSNalogSS.NalogSSIspraveRow = isprave.NewNalogSSIspraveRow
                                            red.SifraIsprave = "CMR" : red.BrojIsprave = "77"
                                            isprave.AddNalogSSIspraveRow(red)
                                            Pozovi(f, "cmdOK_Click", f, EventArgs.Empty)
                                        End Sub)
                    ' Rubrika_KeyDown is shared by several fields and receives the text box as
                    ' sender, so the attached-documents box is passed explicitly along with F2.
                    Pozovi(frm, "Rubrika_KeyDown", Polje(frm, "txtPrilozeneIsprave"), New KeyEventArgs(Keys.F2))
                End Using
                ' One document with code CMR and number 77 is shown as "(CMR)(77)": code first,
                ' then number, each in parentheses.
                Assert.Equal("(CMR)(77)", CType(Polje(frm, "txtPrilozeneIsprave"), TextBox).Text)
                Pozovi(frm, "SnimiNalog")
            End Using

            Dim vozila As DSSpecVozilaNalogSS = New clsNalogSSUser().UcitajSpecifikacijuVozila(broj)
            Assert.Equal("BG-456-AA", vozila.SpecVozilaNalogSS(0).RegBrojPrikolice)
            Dim ucitan As DSNalogSS = New clsNalogSSUser().UcitajNalogSS(broj)
            Assert.True(ucitan.NalogSS(0).SpecVozila)
            Assert.Equal("CMR", ucitan.NalogSSIsprave(0).SifraIsprave)
        Finally
            ' Vehicle rows live in SpecVozilaNalogSS, which Obrisi does not touch, so they are
            ' removed here first.
            DBPristup.IzvrsiKomandu("DELETE FROM SpecVozilaNalogSS WHERE BrojNaloga = @B", "@B", broj)
            Obrisi(broj)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_JCIIzNalogaNosiPodatkeNaloga()
        ' A JCI created from an order must carry the order's procedure, buyer, seller and gross
        ' weight. Its number is written back into the order and saved.
        PripremiProgram()
        Dim broj As String = ""
        Dim brojJCI As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                CType(Polje(frm, "txtKorisnikNaziv"), TextBox).Text = "Beo Import d.o.o."
                CType(Polje(frm, "txtBruto"), TextBox).Text = "300"
                ' Korisnik samo potvrđuje prozor novog dokumenta, popunjen postupkom naloga.
                Using d As New Dijalozi(Dijalozi.Potvrdi)
                    ' The Potvrdi answer confirms the new-document window. Any later modal dialog
                    ' would be cancelled and logged, which the next assertion rules out.
                    Pozovi(frm, "cmdJCI_Click", frm, EventArgs.Empty)
                    Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Neočekivan") OrElse p.StartsWith("Greška"))
                End Using
                brojJCI = frm.Nalog.NalogSS(0).BrojJCI
            End Using

            Assert.Equal(brojJCI, New clsNalogSSUser().UcitajNalogSS(broj).NalogSS(0).BrojJCI)
            Dim jci As clsDeklaracija = New clsJCIUser().OtvoriDeklraciju(brojJCI)
            Assert.Equal(40, jci.Postupak)
            Assert.Equal("Beo Import d.o.o.", jci.RUB8P2)
            Assert.Equal("Mueller Handels GmbH", jci.RUB2P2)
            ' The 300 typed as gross weight on the order is expected in RUB35P1 of the first JCI
            ' line.
            Assert.Equal(300D, jci.Naimenovanja(0).RUB35P1)
        Finally
            ' The JCI window stays open after cmdJCI_Click, so it is closed before the order and
            ' document (type 1) are deleted.
            ZatvoriOtvorene(Of frmJCI)()
            Obrisi(broj)
            If brojJCI <> "" Then Call New clsPregledDokumenataUser().ObrisiDokument(brojJCI, 1)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_SDIzNalogaNosiPostupakNaloga()
        ' With procedure 200, the same button is expected to create a summary declaration,
        ' document type 2, instead of a JCI, and to show no modal dialog at all.
        PripremiProgram()
        Dim broj As String = ""
        Dim brojSD As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                frm.Nalog.NalogSS(0).Postupak = 200
                Using d As New Dijalozi()
                    Pozovi(frm, "cmdJCI_Click", frm, EventArgs.Empty)
                    Assert.Empty(d.Poruke)
                End Using
                ' The summary declaration's number is stored in the same BrojJCI field of the
                ' order.
                brojSD = frm.Nalog.NalogSS(0).BrojJCI
            End Using
            Dim sd As clsSazetaDeklaracija = New clsSazetaUser().UcitajSazetuDeklaraciju(brojSD)
            Assert.Equal(200, sd.Postupak)
            Assert.Equal(2, sd.VrstaDokumentaID)
        Finally
            ZatvoriOtvorene(Of frmSazetaDeklaracija)()
            Obrisi(broj)
            ' Deleted as document type 2, matching the summary declaration created above.
            If brojSD <> "" Then Call New clsPregledDokumenataUser().ObrisiDokument(brojSD, 2)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_IzmenaOJSeSnimaNaZatvaranju()
        ' The form is shown non-modally, so frm.Close goes through the normal closing path, which
        ' asks about unsaved changes.
        PripremiProgram()
        Dim broj As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                frm.Show()
                ' In the unit-change dialog, the executor becomes 002 and OK is pressed. That
                ' change is kept only in the open order until the form is closed.
                Using d As New Dijalozi(Sub(f)
                                            CType(Polje(f, "txtOJIzvrs"), TextBox).Text = "002"
                                            Pozovi(f, "cmdOK_Click", f, EventArgs.Empty)
                                        End Sub)
                    Pozovi(frm, "cmdIzmeniOJ_Click", frm, EventArgs.Empty)
                End Using
                ' Answering "Yes" to the save question on close is what writes the new executor
                ' unit. The message checked below proves the question was asked.
                Using d As New Dijalozi(Dijalozi.Da)
                    frm.Close()
                    Assert.Contains(d.Poruke, Function(p) p.Contains("snimite napravljene izmene"))
                End Using
            End Using
            Assert.Equal("002", New clsNalogSSUser().UcitajNalogSS(broj).NalogSS(0).OJIzvrs)
        Finally
            Obrisi(broj)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_IzmenaOJPrikazujeVrstuNaloga()
        ' Only reads the order type shown in the unit-change dialog and cancels, so nothing is
        ' meant to change.
        PripremiProgram()
        Using frm As New frmNalogSS
            frm.Nalog = NoviNalog()
            frm.Show()
            Dim vrsta As String = Nothing
            Using d As New Dijalozi(Sub(f)
                                        vrsta = CType(Polje(f, "cboVrstaNaloga"), ComboBox).Text
                                        f.DialogResult = DialogResult.Cancel
                                    End Sub)
                Pozovi(frm, "cmdIzmeniOJ_Click", frm, EventArgs.Empty)
            End Using
            Assert.Equal("NALOG SPOLJNOJ SLUŽBI", vrsta)
        End Using
    End Sub

    ''' <summary>Lista naloga SS u glavnom prozoru: nalog servisa (vrsta 2) ima naziv vrste iz frmNoviNalogSS.</summary>
    <Fact>
    Public Sub ListaNalogaSS_NalogServisaImaVrstu()
        ' The order is saved directly through clsNalogSSUser for unit 001 with type 2, without the
        ' order form.
        PripremiProgram()
        Dim nalog As DSNalogSS = NoviNalog()
        nalog.NalogSS(0).VrstaNalogaID = 2
        Call New clsNalogSSUser().SnimiNalogSS(nalog, "001")
        Try
            Using glavni As New frmPregled
                ' Clicking the order-list button of the main window's toolbar fills the documents
                ' grid.
                Pozovi(glavni, "otbGlavna_ButtonClicked", Polje(glavni, "otbNalogSS"), EventArgs.Empty)
                ' Single fails if the saved order is missing from the grid or appears twice.
                Dim red As DataGridViewRow = CType(Polje(glavni, "dtgvDokumentacija"), DataGridView).Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("colNalogSSBroj").Value) = nalog.NalogSS(0).BrojNaloga)
                Assert.Equal("NALOG SERVISA", CStr(red.Cells("colNalogSSVrsta").Value))
            End Using
        Finally
            Obrisi(nalog.NalogSS(0).BrojNaloga)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_PonovoOtvorenaSpecifikacijaImaFirmuKorisnika()
        ' A specification already exists and is linked through BrojSpecifikacije. Opening it must
        ' pass the buyer's name and PIB into the specification form.
        PripremiProgram()
        Dim spec As String = NovaSpecifikacija().NalogCarinjenje(0).NalogID
        Dim broj As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                frm.Nalog.NalogSS(0).KorisnikNaziv = "Beo Import d.o.o." : frm.Nalog.NalogSS(0).KorisnikPIB = "101987654"
                frm.Nalog.NalogSS(0).BrojSpecifikacije = spec
                Using d As New Dijalozi()
                    ' No modal dialog is expected; the specification form opens non-modally and
                    ' stays open after the order form is disposed.
                    Pozovi(frm, "cmdSpecifikacija_Click", frm, EventArgs.Empty)
                    Assert.Empty(d.Poruke)
                End Using
            End Using
            ' Exactly one specification form must be open; any form left open by an earlier test
            ' would make Single fail.
            Dim otvorena As frmNalogCarinjenje = Application.OpenForms.OfType(Of frmNalogCarinjenje)().Single()
            Assert.Equal("Beo Import d.o.o.", CType(Polje(otvorena, "txtNazivPreduzeca"), TextBox).Text)
            Assert.Equal("101987654", CType(Polje(otvorena, "txtPIBPreduzeca"), TextBox).Text)
        Finally
            ZatvoriOtvorene(Of frmNalogCarinjenje)()
            Obrisi(broj)
            ObrisiSpecifikaciju(spec)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_NovaSpecifikacijaSeVezujeZaNalog()
        ' Without a linked specification, the button is expected to create one, store its ID in
        ' the order and save the order. The link then resolves both ways: order to specification
        ' and, through DajBrojNalogaSS, specification to order.
        PripremiProgram()
        Dim broj As String = ""
        Dim spec As String = ""
        Try
            Using frm As New frmNalogSS
                frm.Nalog = NoviNalog()
                broj = frm.Nalog.NalogSS(0).BrojNaloga
                CType(Polje(frm, "txtKorisnikNaziv"), TextBox).Text = "Beo Import d.o.o."
                ' Called without Dijalozi, so this path must not show a modal dialog, or the test
                ' would wait for user input.
                Pozovi(frm, "cmdSpecifikacija_Click", frm, EventArgs.Empty)
                spec = frm.Nalog.NalogSS(0).BrojSpecifikacije
            End Using

            Assert.Equal(spec, New clsNalogSSUser().UcitajNalogSS(broj).NalogSS(0).BrojSpecifikacije)
            Dim ds As DSNalogCarinjenje = New clsNalogUser().UcitajNalog(spec, False)
            Assert.Equal("Beo Import d.o.o.", ds.NalogCarinjenje(0).NazivFirme)
            Assert.Equal(broj, New clsNalogUser().DajBrojNalogaSS(spec))
        Finally
            ZatvoriOtvorene(Of frmNalogCarinjenje)()
            Obrisi(broj)
            If spec <> "" Then ObrisiSpecifikaciju(spec)
        End Try
    End Sub
#End Region

#Region "Specifikacija za carinjenje"
    <Fact>
    Public Sub FrmNalogCarinjenje_UvozTXTSnimanjeIIzvozCSV()
        ' Covers TXT import, saving and CSV export. Each import line has twelve tab-separated
        ' columns: invoice, item number, an unused code, goods code, name, tariff, origin, an
        ' empty column, unit of measure, quantity, weight and price.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Dim id As String = ds.NalogCarinjenje(0).NalogID
        Dim txt As String = Path.GetTempFileName()
        Dim csv As String = Path.Combine(Path.GetTempPath(), "spec_" & id & ".csv")
        Try
            File.WriteAllText(txt, "F-1" & vbTab & "1" & vbTab & "TL-9" & vbTab & "K-01" & vbTab & "kafa zrno" & vbTab & "0901210000" & vbTab & "br" & vbTab & "" & vbTab & "KG" & vbTab & "10" & vbTab & "100" & vbTab & "2500" & vbLf &
                                   "F-1" & vbTab & "2" & vbTab & "TL-9" & vbTab & "K-02" & vbTab & "kafa mlevena" & vbTab & "0901210000" & vbTab & "br" & vbTab & "" & vbTab & "KG" & vbTab & "5" & vbTab & "50" & vbTab & "1500" & vbLf, Text.Encoding.UTF8)
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                ' The Load handler is called directly because the form is never shown.
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Pozovi(frm, "ObradiImportovaniFajl", txt)
                ' Both sides drop dots and commas, so the check does not depend on the culture's
                ' separators. Example: 2500 + 1500 = 4000; "4.000,00" becomes "400000", and the
                ' box's text, formatted by the current culture, must reduce to the same digits.
                Assert.Equal("4.000,00".Replace(".", "").Replace(",", ""), CType(Polje(frm, "txtCenaUk"), TextBox).Text.Replace(".", "").Replace(",", ""))
                CType(Polje(frm, "txtNapomena"), TextBox).Text = "uvezeno"
                Pozovi(frm, "SnimiNalog")

                Using d As New Dijalozi(Dijalozi.Potvrdi)
                    ' Judging by the expected output, the second argument is the decimal separator
                    ' and the third the field separator. Completion is reported through a message
                    ' box that Potvrdi answers.
                    Pozovi(frm, "Export", csv, ".", ";", 65001)
                    Assert.Contains(d.Poruke, Function(p) p.Contains("Završeno eksportovanje"))
                End Using
            End Using

            Dim ucitan As DSNalogCarinjenje = New clsNalogUser().UcitajNalog(id, False)
            Assert.Equal(2, ucitan.NalogCarinjenjeStavka.Count)
            Assert.Equal("KAFA MLEVENA", ucitan.NalogCarinjenjeStavka(1).NazivRobe)
            ' The ten-digit tariff "0901210000" from the file is stored padded to twelve digits,
            ' and names and origin are stored in upper case.
            Assert.Equal("090121000000", ucitan.NalogCarinjenjeStavka(0).TarifnaOznaka)
            Assert.Equal("BR", ucitan.NalogCarinjenjeStavka(0).ZemljaPorekla)
            Assert.Equal("uvezeno", ucitan.NalogCarinjenje(0).Napomena)

            ' The trailing LF is trimmed first, so the split gives the header plus one line per
            ' item, three in all, and no empty last element.
            Dim linije() As String = File.ReadAllText(csv).TrimEnd(vbLf).Split(vbLf)
            Assert.Equal(3, linije.Length)
            Assert.StartsWith("Broj fakutre;Stavka;", linije(0))
            ' The second item's line begins with invoice, item number, goods code, name and
            ' tariff. The unused third TXT column is not exported.
            Assert.StartsWith("F-1;2;K-02;KAFA MLEVENA;090121000000;", linije(2))
        Finally
            File.Delete(txt)
            File.Delete(csv)
            ObrisiSpecifikaciju(id)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_DveStavkeUkucaneUMrezuSeCuvaju()
        ' Shown so that the grid has handles and editing works as it does for a user.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Dim id As String = ds.NalogCarinjenje(0).NalogID
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                frm.Show()
                Dim mreza As DataGridView = CType(Polje(frm, "dtgvStavke"), DataGridView)
                For Each naziv As String In New String() {"KAFA", "CAJ"}
                    Pozovi(frm, "DodajStavku")
                    ' Each new item is the grid's last row. Its name cell is made current, edited
                    ' through the editing control and committed with EndEdit, so the value reaches
                    ' the bound row.
                    mreza.CurrentCell = mreza.Rows(mreza.Rows.Count - 1).Cells("colNazivRobe")
                    mreza.BeginEdit(True)
                    mreza.EditingControl.Text = naziv
                    mreza.EndEdit()
                    ' Mreža se crta sa brojevima redova (RowPostPaint).
                    Using slika As New Bitmap(mreza.Width, mreza.Height)
                        mreza.DrawToBitmap(slika, New Rectangle(Point.Empty, mreza.Size))
                    End Using
                Next
                Pozovi(frm, "SnimiNalog")
            End Using
            Dim ucitan As DSNalogCarinjenje = New clsNalogUser().UcitajNalog(id, False)
            ' Both names must come back in the order they were typed.
            Assert.Equal(New String() {"KAFA", "CAJ"}, ucitan.NalogCarinjenjeStavka.Select(Function(r) r.NazivRobe).ToArray())
        Finally
            ObrisiSpecifikaciju(id)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_NeispravanRedUTXTNavodiRedIKolonu()
        ' A non-numeric item number in the second column must stop the import. The error must name
        ' the row (1) and the column.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Dim txt As String = Path.GetTempFileName()
        Try
            File.WriteAllText(txt, "F-1" & vbTab & "nije broj" & vbTab & "TL" & vbLf)
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                ' Pozovi unwraps the reflection exception, so the message checked is the import's
                ' own.
                Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() Pozovi(frm, "ObradiImportovaniFajl", txt))
                Assert.Contains("reda broj 1", ex.Message)
                Assert.Contains("Redni broj stavke sa fakture", ex.Message)
            End Using
        Finally
            File.Delete(txt)
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_ProcenaDazbinaPoStavkama()
        ' The duty estimate is read from the text box of frmIznosDazbinaSpecifikacija. Every modal
        ' dialog that opens is closed, so the helper always returns.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Pozovi(frm, "DodajStavku")
                With ds.NalogCarinjenjeStavka(0)
                    .BrojFakture = "F-7" : .RBFaktura = 1 : .TarifnaOznaka = "090121000000" : .Cena = 1000D
                End With
                ' Runs the estimate once and returns its text. Dialogs of other types are closed
                ' without reading them, and the text stays "" if the estimate form never appears.
                Dim procena As Func(Of String) = Function()
                                                     Dim tekst As String = ""
                                                     Using d As New Dijalozi(Sub(f)
                                                                                 If TypeOf f Is frmIznosDazbinaSpecifikacija Then tekst = CType(Polje(f, "rchDazbine"), RichTextBox).Text
                                                                                 f.Close()
                                                                             End Sub)
                                                         Pozovi(frm, "cmdTroskovi_Click", frm, EventArgs.Empty)
                                                     End Using
                                                     Return tekst
                                                 End Function
                Dim procenaJedneStavke As String = procena()
                Assert.Contains("Faktura br: F-7, stavka: 1", procenaJedneStavke)
                Assert.Contains("Iznos PDV-a:", procenaJedneStavke)

                ' Snimljena stavka obrisana a još nesnimljena ne ulazi u procenu.
                Pozovi(frm, "DodajStavku")
                With ds.NalogCarinjenjeStavka(1)
                    .BrojFakture = "F-8" : .RBFaktura = 1 : .TarifnaOznaka = "090121000000" : .Cena = 500D
                End With
                Pozovi(frm, "SnimiNalog")
                ' After SnimiNalog, Delete only marks the row as Deleted, so the table still holds
                ' it. The second estimate must skip such rows and equal the single-item estimate.
                ds.NalogCarinjenjeStavka(1).Delete()
                Assert.Equal(procenaJedneStavke, procena())
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_JCIIzSpecifikacije()
        ' Kljuc is read before the JCI is built so the value can be compared afterwards.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Dim id As String = ds.NalogCarinjenje(0).NalogID
        Dim brojJCI As String = ""
        Dim kljuc As String = CStr(GetType(frmNalogSS).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField("Kljuc").GetValue(Nothing))
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                For Each cena As Decimal In New Decimal() {2500D, 1500D}
                    Pozovi(frm, "DodajStavku")
                    With ds.NalogCarinjenjeStavka(ds.NalogCarinjenjeStavka.Count - 1)
                        ' RBFaktura takes the item count after the add, so the two items get 1 and
                        ' 2 on the same invoice.
                        .BrojFakture = "F-1" : .RBFaktura = ds.NalogCarinjenjeStavka.Count : .NazivRobe = "KAFA" : .TarifnaOznaka = "090121000000"
                        .ZemljaPorekla = "CN" : .JM = "KG" : .Kolicina = 10D : .Tezina = 100D : .BrutoTezina = 110D : .Cena = cena
                    End With
                Next
                ' NoviDokument picks business type 2 and procedure 40 in the new-document window.
                ' Any other modal dialog that takes this answer is cancelled.
                Using d As New Dijalozi(Dijalozi.NoviDokument(2, 40))
                    Pozovi(frm, "cmdJCI_Click", frm, EventArgs.Empty)
                    Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Neočekivan") OrElse p.StartsWith("Greška") OrElse p.StartsWith("Upozorenje"))
                End Using
                brojJCI = ds.NalogCarinjenje(0).BrojJCI
            End Using

            Assert.NotEqual("", brojJCI)
            Assert.Equal(brojJCI, New clsNalogUser().UcitajNalog(id, False).NalogCarinjenje(0).BrojJCI)
            Dim jci As clsDeklaracija = New clsJCIUser().OtvoriDeklraciju(brojJCI)
            Assert.Equal("Beo Import d.o.o.", jci.RUB8P2)
            ' Both items share invoice, tariff and origin, so they are expected to merge into one
            ' JCI line. Example: prices 2500 + 1500 give 4000 in RUB42P1, and gross weights 110 +
            ' 110 give 220 in RUB35P1.
            Assert.Equal(1, jci.Naimenovanja.Count)
            Assert.Equal(4000D, jci.Naimenovanja(0).RUB42P1)
            Assert.Equal(220D, jci.Naimenovanja(0).RUB35P1)
            ' Petlja po fakturama naimenovanja ne sme da prepiše ključ šifrovanja programa (_Shared.Kljuc).
            Assert.Equal(kljuc, CStr(GetType(frmNalogSS).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField("Kljuc").GetValue(Nothing)))
        Finally
            ZatvoriOtvorene(Of frmJCI)()
            ObrisiSpecifikaciju(id)
            If brojJCI <> "" Then Call New clsPregledDokumenataUser().ObrisiDokument(brojJCI, 1)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_StavkaSaPoreklomIzZaglavljaSabiraSeJednom()
        ' Three items from one origin are turned into a JCI, two origins are then changed, and the
        ' same JCI is filled again. The third item must not be counted twice.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Dim id As String = ds.NalogCarinjenje(0).NalogID
        Dim brojJCI As String = ""
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                For Each cena As Decimal In New Decimal() {100D, 200D, 400D}
                    Pozovi(frm, "DodajStavku")
                    With ds.NalogCarinjenjeStavka(ds.NalogCarinjenjeStavka.Count - 1)
                        .BrojFakture = "F-1" : .RBFaktura = ds.NalogCarinjenjeStavka.Count : .NazivRobe = "KAFA" : .TarifnaOznaka = "090121000000"
                        .ZemljaPorekla = "CN" : .JM = "KG" : .Kolicina = 1D : .Tezina = 10D : .BrutoTezina = 11D : .Cena = cena
                    End With
                Next
                ' Sve stavke iz Kine: poreklo CN prelazi u zaglavlje JCI (rubrika 16).
                Using d As New Dijalozi(Dijalozi.NoviDokument(2, 40))
                    Pozovi(frm, "cmdJCI_Click", frm, EventArgs.Empty)
                End Using
                brojJCI = ds.NalogCarinjenje(0).BrojJCI
                ' The first JCI window is closed before the second run so that only the refilled
                ' declaration is open afterwards.
                ZatvoriOtvorene(Of frmJCI)()
                ' Ponovo popunjen JCI: stavke iz Nemačke i Turske daju dva naimenovanja, stavka iz Kine ide u prvo.
                ds.NalogCarinjenjeStavka(0).ZemljaPorekla = "DE"
                ds.NalogCarinjenjeStavka(1).ZemljaPorekla = "TR"
                ' The second run is answered "Yes"; the result is read under the number from the
                ' first run, so that declaration is expected to be refilled rather than replaced
                ' by a new one.
                Using d As New Dijalozi(Dijalozi.Da)
                    Pozovi(frm, "cmdJCI_Click", frm, EventArgs.Empty)
                    Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Neočekivan") OrElse p.StartsWith("Greška") OrElse p.StartsWith("Upozorenje"))
                End Using
            End Using

            Dim jci As clsDeklaracija = New clsJCIUser().OtvoriDeklraciju(brojJCI)
            Assert.Equal(2, jci.Naimenovanja.Count)
            ' Example: 100 + 200 + 400 = 700 across the two lines. A total of 1100 would mean the
            ' 400 item had been added twice.
            Assert.Equal(700D, jci.Naimenovanja.Sum(Function(n) n.RUB42P1))
        Finally
            ZatvoriOtvorene(Of frmJCI)()
            ObrisiSpecifikaciju(id)
            If brojJCI <> "" Then Call New clsPregledDokumenataUser().ObrisiDokument(brojJCI, 1)
        End Try
    End Sub
    <Fact>
    Public Sub FrmNalogCarinjenje_KontrolaOznacavaNeispravnuStavku()
        ' The check marks each faulty item separately. Here the unit "XX" is expected to be
        ' rejected and "KG" accepted, with a summary message confirmed by OK.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                For Each jm As String In New String() {"KG", "XX"}
                    Pozovi(frm, "DodajStavku")
                    With ds.NalogCarinjenjeStavka(ds.NalogCarinjenjeStavka.Count - 1)
                        .NazivRobe = "KAFA" : .TarifnaOznaka = "090121000000" : .ZemljaPorekla = "CN" : .JM = jm
                    End With
                Next
                Using d As New Dijalozi(Dijalozi.Potvrdi)
                    Pozovi(frm, "cmdKontrola_Click", frm, EventArgs.Empty)
                    Assert.Contains(d.Poruke, Function(p) p.Contains("Postoje greške u specifikaciji"))
                End Using
                Assert.False(ds.NalogCarinjenjeStavka(0).ImaGreske)
                Assert.True(ds.NalogCarinjenjeStavka(1).ImaGreske)
                ' The item's error text must name the unit of measure as the cause.
                Assert.Contains("jedinica mere", ds.NalogCarinjenjeStavka(1).Greska)
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_StampaSpecifikacije()
        ' Eighty items must print on more than one page without any message box.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Dim brojStrana As Integer = 0
                ' Dijalozi is created before the items are added, so a message raised while adding
                ' items would also end up in d.Poruke and fail the empty check below.
                Using d As New Dijalozi(Sub(f)
                                            brojStrana = Strane(CType(f, frmStampaTabele).Document).Length
                                            f.DialogResult = DialogResult.Cancel
                                        End Sub)
                    For i As Integer = 1 To 80
                        Pozovi(frm, "DodajStavku")
                        ds.NalogCarinjenjeStavka(i - 1).NazivRobe = "ROBA " & i
                    Next
                    Pozovi(frm, "cmdStampaj_Click", frm, EventArgs.Empty)
                    Assert.Equal("", String.Join("|", d.Poruke))
                End Using
                Assert.True(brojStrana >= 2, "80 stavki ne staje na jednu stranu.")
            End Using
            ' Nothing here calls SnimiNalog, yet the 80 items are expected in the database, so the
            ' print path has to save the specification first.
            Assert.Equal(80, New clsNalogUser().UcitajNalog(ds.NalogCarinjenje(0).NalogID, False).NalogCarinjenjeStavka.Count)
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub
#End Region

#Region "Ugovori i izvestaj"
    <Fact>
    Public Sub FrmPregledUgovora_GranicniUgovorIzBazeSeOtvara()
        ' Relies on the test database already holding contract "U-12/…" with two price rows;
        ' nothing here creates or deletes it.
        PripremiProgram()
        Using frm As New frmPregledUgovora
            ' The load handler of this form is named frmSifarnik_Load, and it fills the private
            ' _Ugovori table read below.
            Pozovi(frm, "frmSifarnik_Load", frm, EventArgs.Empty)
            Dim ugovori As DataTable = CType(Polje(frm, "_Ugovori"), DataTable)
            Dim red As DataRow = ugovori.Select("BrojUgovora = 'U-12/2026'").Single()
            Assert.Equal("G", CStr(red("Granicni")))

            Using pregled As New frmUgovor
                ' The contract is loaded by the UgovorID from the list row, so list and detail
                ' must refer to the same record.
                pregled.Ugovor = New clsUgovoriUser().DajUgovor(CInt(red("UgovorID")))
                Assert.Equal("U-12/2026", CType(Polje(pregled, "txtBrojUgovora"), TextBox).Text)
                Assert.Equal("Agrotrans d.o.o.", CType(Polje(pregled, "txtNazivKomintenta"), TextBox).Text)
                Assert.Equal(2, pregled.Ugovor.UgovorCene.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FrmSpecifikacijaIzvoz_StampaRedPoJCI()
        ' A one-line JCI with one attached document is saved so the export report has a real
        ' declaration to read. It is deleted as type 1 in Finally.
        PripremiProgram()
        Dim jci As New clsDeklaracija(10, True)
        jci.Posao = 1 : jci.OrgJedID = "001" : jci.KorisnikID = "test" : jci.VrstaDokumentaID = 1
        jci.TipDokumenta = TipDokumenta.JCI : jci.Datum = Date.Now : jci.Opis = "Izvoz"
        jci.RUB18P1 = "BG-123-AA" : jci.RUB17P1 = "DE" : jci.RUB6P1 = 12
        jci.Naimenovanja(0).RUB31P4 = "MALINA" : jci.Naimenovanja(0).RUB35P1 = 2000D
        Dim pi As New clsPrilozeneIsprave
        pi.Sifra = "F01" : pi.OriginalDok = "F-33/2026"
        jci.Naimenovanja(0).PrilozeneIsprave.Add(pi)
        Call New clsJCIUser().SnimiDeklaraciju(jci)
        Try
            Using frm As New frmSpecifikacijaIzvoz
                ' The report is built from the declaration numbers given here when OK is pressed.
                frm.BrojeviDeklaracija = jci.BrojDokumenta
                Dim brojStrana As Integer = 0
                Using d As New Dijalozi(Sub(f)
                                            brojStrana = Strane(CType(f, frmStampaTabele).Document).Length
                                            f.DialogResult = DialogResult.Cancel
                                        End Sub)
                    Pozovi(frm, "cmdOk_Click", frm, EventArgs.Empty)
                    Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Greška"))
                End Using
                Assert.Equal(1, brojStrana)
                ' Each JCI gives one report row. The vehicle comes from RUB18P1, the invoices from
                ' the attached document's OriginalDok, and the gross weight from RUB35P1.
                Dim red As DataRow = frm.TabelaIzvestaj.Rows(0)
                Assert.Equal("BG-123-AA", CStr(red("BrojVozila")))
                Assert.Equal("F-33/2026", CStr(red("Fakture")))
                Assert.Equal(2000D, CDec(red("Bruto")))
            End Using
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub
    <Fact>
    Public Sub FrmSpecifikacijaIzvoz_VisokRedPrelaziNaSledecuStranu()
        ' The report table is filled by hand: eight rows whose description has eight lines each,
        ' so the rows are tall enough to spill onto further pages.
        PripremiProgram()
        Dim tabela As New DataTable
        For Each kolona As String In New String() {"RB", "BrojVozila", "DokumentSifra", "CarinskaOznaka", "RUB6P1", "Bruto", "OpisRobe", "RUB17P1", "Fakture"}
            tabela.Columns.Add(kolona)
        Next
        ' Datum is the only typed column; the others take whatever Rows.Add passes and store it as
        ' text.
        tabela.Columns.Add("Datum", GetType(Date))
        For i As Integer = 1 To 8
            tabela.Rows.Add(i, "BG-123-AA", "IM", "C1", 12, 2000, String.Join(vbCrLf, Enumerable.Repeat("MALINA SMRZNUTA", 8)), "DE", "F-33/2026", Date.Today)
        Next
        Using frm As New frmSpecifikacijaIzvoz
            frm.TabelaIzvestaj = tabela
            Dim stranice() As PreviewPageInfo = Nothing
            Dim dno As Integer
            Using d As New Dijalozi(Sub(f)
                                        Dim dok As PrintDocument = CType(f, frmStampaTabele).Document
                                        ' The printable width, paper width minus the left and
                                        ' right margins, is computed from the preview document's
                                        ' settings before it is rendered.
                                        dno = dok.DefaultPageSettings.PaperSize.Width - dok.DefaultPageSettings.Margins.Left - dok.DefaultPageSettings.Margins.Right
                                        stranice = Strane(dok)
                                        f.DialogResult = DialogResult.Cancel
                                    End Sub)
                ' StampajIzvestaj prints the table assigned above directly, without reading
                ' declarations from the database.
                Pozovi(frm, "StampajIzvestaj")
            End Using
            Assert.True(stranice.Length > 1)
            ' Od broja strane (30 iznad dna štampe) naniže, levo od njega, nema redova tabele.
            For Each strana As PreviewPageInfo In stranice
                ' Every page, not only the first, must be empty in the region passed to
                ' StampanjeTests.ImaTeksta, so a row that does not fit has to move to the next
                ' page.
                Assert.False(StampanjeTests.ImaTeksta(strana, 50, dno - 20, 350, strana.PhysicalSize.Height))
            Next
        End Using
    End Sub

#End Region

#Region "Dijalozi"
    ''' <summary>
    ''' Odgovara na modalne dijaloge svoje niti redom kojim se pojavljuju i beleži poruke ("naslov: tekst");
    ''' dijalog za koji nema odgovora se otkazuje i beleži kao neočekivan.
    ''' </summary>
    Friend Class Dijalozi
        Implements IDisposable

        ''' <summary>
        ''' A Windows Forms timer ticks on the thread's message loop, which keeps running inside a
        ''' modal ShowDialog. That lets it answer dialogs opened by the same thread that the test is
        ''' blocked in.
        ''' </summary>
        Private WithEvents _tajmer As New Windows.Forms.Timer With {.Interval = 100}
        ''' <summary>
        ''' Answers are used in the order they were passed, one per new modal form.
        ''' </summary>
        Private ReadOnly _odgovori As New Queue(Of Action(Of Form))
        ''' <summary>
        ''' Keeps each form from being answered twice, since a dialog stays open for a moment after
        ''' its DialogResult is set. It also excludes forms that were open before this instance
        ''' existed.
        ''' </summary>
        Private ReadOnly _obradjeni As New HashSet(Of Form)
        ''' <summary>
        ''' Entries look like "title: text" for message boxes, plus "Neočekivan dijalog: title" for
        ''' dialogs that had no answer left.
        ''' </summary>
        Public ReadOnly Poruke As New List(Of String)

        ''' <summary>
        ''' Setting DialogResult on a modal form ends its ShowDialog with that result.
        ''' </summary>
        Public Shared ReadOnly Potvrdi As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
        Public Shared ReadOnly Da As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
        Public Shared ReadOnly Ne As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No

        ''' <summary>frmNoviDokument: korisnik bira vrstu posla i postupak pa potvrđuje.</summary>
        Public Shared Function NoviDokument(ByVal Posao As Integer, ByVal Postupak As Integer) As Action(Of Form)
            ' The answer is used up even when the current dialog is not frmNoviDokument; that
            ' dialog is cancelled instead. SelectedValue works only if the combo boxes are bound
            ' with integer values.
            Return Sub(f)
                       If Not TypeOf f Is frmNoviDokument Then f.DialogResult = DialogResult.Cancel : Return
                       CType(Polje(f, "cmbPosaoVrsta"), ComboBox).SelectedValue = Posao
                       CType(Polje(f, "cmbPostupak"), ComboBox).SelectedValue = Postupak
                       f.DialogResult = DialogResult.OK
                   End Sub
        End Function

        Public Sub New(ByVal ParamArray odgovori() As Action(Of Form))
            For Each odgovor As Action(Of Form) In odgovori
                _odgovori.Enqueue(odgovor)
            Next
            ' Forms that are already open are marked as seen, so an earlier window is not answered
            ' by mistake.
            _obradjeni.UnionWith(Application.OpenForms.Cast(Of Form)())
            ' Zaostali WM_QUIT u redu niti (pod Mono-om ga ostavljaju Application.Exit i kraj ranijeg modalnog
            ' dijaloga) bi sledeći ShowDialog odmah završio sa Cancel; DoEvents ga skida.
            Application.DoEvents()
            ' The timer starts only after the message queue has been emptied, so the first tick
            ' cannot act on a stale message.
            _tajmer.Start()
        End Sub

        Private Sub _tajmer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _tajmer.Tick
            ' ToList takes a snapshot because answering a dialog can close it and change OpenForms
            ' during the loop.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Non-modal forms are left alone, as are forms belonging to another thread, which
                ' must not be touched from this one.
                If Not f.Modal OrElse f.InvokeRequired OrElse _obradjeni.Contains(f) Then Continue For
                _obradjeni.Add(f)
                ' Only forms with a private msgbox_text field add their text. Other dialogs are
                ' logged only when no answer is left for them.
                Dim tekst As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If tekst IsNot Nothing Then Poruke.Add(f.Text & ": " & CStr(tekst.GetValue(f)))
                ' With no answers left, the dialog is cancelled so the code under test can go on,
                ' and the log records it for the assertions.
                If _odgovori.Count = 0 Then
                    Poruke.Add("Neočekivan dijalog: " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                Else
                    _odgovori.Dequeue()(f)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Only the timer is stopped. Unused answers are dropped without any error, and a dialog
        ''' that appears after this is no longer answered.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            _tajmer.Dispose()
        End Sub
    End Class
#End Region

    <Fact>
    Public Sub FrmNalogCarinjenje_RazdvajacUkucanUBrojIspraveNeGubiIsprave()
        ' Document entries are "code#number" joined by "|". Example: "N730#C-1||N325#P-2|" holds
        ' C-1| and P-2, and "N380#P-3|4|" holds P-3|4. A separator typed inside a number must not
        ' drop the codes after it.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Dim id As String = ds.NalogCarinjenje(0).NalogID
        Dim brojJCI As String = ""
        Dim csv As String = Path.Combine(Path.GetTempPath(), "spec_" & id & ".csv")
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                ' Brojevi isprava ukucani sa "|": "C-1|" i "P-3|4".
                For Each isprave As String In New String() {"N730#C-1||N325#P-2|", "N380#P-3|4|"}
                    Pozovi(frm, "DodajStavku")
                    With ds.NalogCarinjenjeStavka(ds.NalogCarinjenjeStavka.Count - 1)
                        .BrojFakture = "F-1" : .RBFaktura = ds.NalogCarinjenjeStavka.Count : .NazivRobe = "KAFA" : .TarifnaOznaka = "090121000000"
                        .ZemljaPorekla = "CN" : .JM = "KG" : .Kolicina = 1D : .Tezina = 10D : .BrutoTezina = 11D : .Cena = 100D : .Isprave = isprave
                    End With
                Next
                ' Both items share invoice, tariff and origin, so they merge into the first JCI
                ' line, which must then list codes from both items.
                Using d As New Dijalozi(Dijalozi.NoviDokument(2, 40))
                    Pozovi(frm, "cmdJCI_Click", frm, EventArgs.Empty)
                    Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Neočekivan") OrElse p.StartsWith("Greška"))
                End Using
                brojJCI = ds.NalogCarinjenje(0).BrojJCI
                Using d As New Dijalozi(Dijalozi.Potvrdi)
                    Pozovi(frm, "Export", csv, ".", ";", 65001)
                End Using
            End Using

            Dim sifre As List(Of String) = New clsJCIUser().OtvoriDeklraciju(brojJCI).Naimenovanja(0).PrilozeneIsprave.Cast(Of clsPrilozeneIsprave)().Select(Function(i) i.Sifra).ToList()
            Assert.Contains("N325", sifre)
            Assert.Contains("N380", sifre)
            ' The export writes only the codes of the first item, comma-joined, as the last column
            ' of its line.
            Assert.EndsWith(";N730,N325", File.ReadAllText(csv).Split(vbLf)(1))
        Finally
            ZatvoriOtvorene(Of frmJCI)()
            File.Delete(csv)
            ObrisiSpecifikaciju(id)
            If brojJCI <> "" Then Call New clsPregledDokumenataUser().ObrisiDokument(brojJCI, 1)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_VelikiNegativanBrojStavkiNeDodajeStavke()
        ' DodajViseStavki asks for an item count in a dialog. A negative value, here also far
        ' outside the Int32 range, must add nothing.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Using d As New Dijalozi(Sub(f)
                                            ' The dialog's type is not used. Its controls are
                                            ' found by name, and Find(...)(0) throws if the name
                                            ' is missing.
                                            f.Controls.Find("txtBrojStavki", True)(0).Text = "-99999999999"
                                            CType(f.Controls.Find("cmdOK", True)(0), IButtonControl).PerformClick()
                                        End Sub)
                    Pozovi(frm, "DodajViseStavki")
                End Using
                Assert.Equal(0, ds.NalogCarinjenjeStavka.Count)
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_ProcenaDazbinaSaDugimBrojemFakture()
        ' A long invoice number and a seven-digit price must still give an estimate with the full
        ' invoice number in its header and no error message.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Pozovi(frm, "DodajStavku")
                With ds.NalogCarinjenjeStavka(0)
                    .BrojFakture = "INV-2026-00012345678" : .RBFaktura = 1 : .TarifnaOznaka = "090121000000" : .Cena = 1234567.89D
                End With
                Dim tekst As String = ""
                Using d As New Dijalozi(Sub(f)
                                            If TypeOf f Is frmIznosDazbinaSpecifikacija Then tekst = CType(Polje(f, "rchDazbine"), RichTextBox).Text
                                            f.Close()
                                        End Sub)
                    Pozovi(frm, "cmdTroskovi_Click", frm, EventArgs.Empty)
                    Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Greška"))
                End Using
                Assert.Contains("Faktura br: INV-2026-00012345678, stavka: 1", tekst)
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_CSVPoljeSaRazdvajacemOstajeJednaKolona()
        ' With the comma as both decimal and field separator, every value that contains a comma
        ' must be quoted. Examples: the name "KAFA, ZRNO", the weight 12.5 written as "12,5", and
        ' the document codes "N730,N325". Whole numbers such as 10 and 2500 stay unquoted.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Dim csv As String = Path.Combine(Path.GetTempPath(), "spec_" & ds.NalogCarinjenje(0).NalogID & ".csv")
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Pozovi(frm, "DodajStavku")
                With ds.NalogCarinjenjeStavka(0)
                    .BrojFakture = "F-1" : .RBFaktura = 1 : .SifraRobe = "K-01" : .NazivRobe = "KAFA, ZRNO" : .TarifnaOznaka = "090121000000"
                    .ZemljaPorekla = "BR" : .JM = "KG" : .Kolicina = 10D : .Tezina = 12.5D : .Cena = 2500D : .Isprave = "N730#C-1|N325#P-2|"
                End With
                Using d As New Dijalozi(Dijalozi.Potvrdi)
                    Pozovi(frm, "Export", csv, ",", ",", 65001)
                End Using
            End Using
            Dim linija As String = File.ReadAllText(csv).Split(vbLf)(1)
            Assert.StartsWith("F-1,1,K-01,""KAFA, ZRNO"",090121000000,", linija)
            Assert.Contains(",KG,10,""12,5"",2500,", linija)
            Assert.EndsWith(",""N730,N325""", linija)
        Finally
            File.Delete(csv)
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_EURFilterBezBrojaNeMenjaFilter()
        ' A lone "-" is not a number, so the EUR filter must stay off, with an empty row filter
        ' and _filtering left False.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Pozovi(frm, "DodajStavku")
                ' Minus je jedini znak osim cifara koji numeričko polje pušta sa tastature.
                CType(Polje(frm, "txtEURFilter"), TextBox).Text = "-"
                Assert.Equal("", ds.NalogCarinjenjeStavka.DefaultView.RowFilter)
                Assert.False(CBool(Polje(frm, "_filtering")))
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_PonistenFilterSkidaIEURFilter()
        ' The EUR filter works on the item table's DefaultView. Example: two items, one marked
        ' EUR, give one visible row with filter "1". Resetting the filters must bring back both.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Pozovi(frm, "DodajStavku")
                Pozovi(frm, "DodajStavku")
                ds.NalogCarinjenjeStavka(0).EUR = True
                CType(Polje(frm, "txtEURFilter"), TextBox).Text = "1"
                Assert.Equal(1, ds.NalogCarinjenjeStavka.DefaultView.Count)
                Pozovi(frm, "cmdResetFilter_Click", frm, EventArgs.Empty)
                Assert.Equal(2, ds.NalogCarinjenjeStavka.DefaultView.Count)
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_TasterPosleKlikaUPrazanDeoMrezeNePuca()
        ' The mouse press at x = 5, five pixels above the grid's bottom edge, is expected to land
        ' below the single row. It must leave no current cell.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                frm.Show()
                Dim mreza As DataGridView = CType(Polje(frm, "dtgvStavke"), DataGridView)
                Pozovi(frm, "DodajStavku")
                Pozovi(frm, "dtgvStavke_MouseDown", mreza, New MouseEventArgs(MouseButtons.Left, 1, 5, mreza.Height - 5, 0))
                Assert.Null(mreza.CurrentCell)
                ' With no current cell, these keys must neither throw nor add or remove items; the
                ' count stays at 1.
                For Each taster As Keys In New Keys() {Keys.Space, Keys.F4, Keys.F10, Keys.Enter}
                    Pozovi(frm, "dtgvStavke_KeyDown", mreza, New KeyEventArgs(taster))
                Next
                Assert.Equal(1, ds.NalogCarinjenjeStavka.Count)
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_F4UIzmeniOtvaraSifarnikSamoSvojeKolone()
        ' One editing control is reused for three columns in turn. After each
        ' EditingControlShowing, F4 must open only the lookup for the current column.
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NovaSpecifikacija()
        Try
            Using frm As New frmNalogCarinjenje
                frm.Nalog = ds
                frm.Show()
                Dim mreza As DataGridView = CType(Polje(frm, "dtgvStavke"), DataGridView)
                Pozovi(frm, "DodajStavku")
                Dim otvoreni As New List(Of String)
                Dim zabelezi As Action(Of Form) = Sub(f)
                                                     otvoreni.Add(f.GetType().Name)
                                                     f.DialogResult = DialogResult.Cancel
                                                 End Sub
                ' Mreža (pod .NET-om) daje istu kontrolu za izmenu redom šifri robe, tarifi i zemlji porekla.
                Dim kontrola As New DataGridViewTextBoxEditingControl
                For Each kolona As String In New String() {"colSifraRobe", "colTarifnaOznaka", "colZemljaPorekla"}
                    mreza.CurrentCell = mreza.Rows(0).Cells(CType(Polje(frm, kolona), DataGridViewColumn).Index)
                    Pozovi(frm, "dtgvStavke_EditingControlShowing", mreza, New DataGridViewEditingControlShowingEventArgs(kontrola, mreza.DefaultCellStyle))
                    ' Two answers are queued for each F4, so a second lookup opened by a handler
                    ' left over from an earlier column would be recorded as well and break the
                    ' expected list of three.
                    Using d As New Dijalozi(zabelezi, zabelezi)
                        ' OnKeyDown is protected, so it is reached through Pozovi, whose binding
                        ' flags include non-public members.
                        Pozovi(kontrola, "OnKeyDown", New KeyEventArgs(Keys.F4))
                    End Using
                Next
                ' Expected order: goods lookup for the goods code, tariff lookup for the tariff,
                ' and the general code list for the country of origin.
                Assert.Equal(New String() {"frmSifarnikRobe", "frmCarinskaTarifa", "frmSifarnik"}, otvoreni.ToArray())
            End Using
        Finally
            ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmNalogSS_DugaPrimedbaSePrelamaUnutarOkvira()
        ' Both remarks repeat a phrase forty times, far longer than one line, so their text has to
        ' wrap inside the printed box.
        PripremiProgram()
        Dim nalog As DSNalogSS = NoviNalog()
        Dim broj As String = nalog.NalogSS(0).BrojNaloga
        nalog.NalogSS(0).PrimedbaCR = String.Join(" ", Enumerable.Repeat("Roba pregledana", 40))
        nalog.NalogSS(0).PrimedbaIzvrsilac = String.Join(" ", Enumerable.Repeat("Roba predata", 40))
        Try
            Using frm As New frmNalogSS
                frm.Nalog = nalog
                Dim van As Integer = -1
                Using d As New Dijalozi(Sub(f)
                                            Dim dok As PrintDocument = CType(f, frmStampaTabele).Document
                                            Dim sirina As Integer = dok.DefaultPageSettings.PaperSize.Width
                                            ' Strana sa 60 tačaka viška desno; desno od okvira (PapirW - 20) nema teksta.
                                            Using slika As New Bitmap(sirina + 60, 1200), g As Graphics = Graphics.FromImage(slika)
                                                g.Clear(Color.White)
                                                Dim strana As New Rectangle(0, 0, sirina, 1200)
                                                ' StampajNalog is called directly with graphics from
                                                ' the bitmap, and the page and margin bounds are
                                                ' both the full page rectangle. The page is drawn
                                                ' into the image instead of through the preview.
                                                Pozovi(frm, "StampajNalog", dok, New PrintPageEventArgs(g, strana, strana, dok.DefaultPageSettings))
                                                van = 0
                                                ' Columns from 16 pixels left of the paper edge to
                                                ' the bitmap's right edge, 60 pixels past the paper,
                                                ' are scanned.
                                                For x As Integer = sirina - 16 To slika.Width - 1
                                                    ' Range(792, 106) covers rows 792–897 and Range(924,
                                                    ' 108) covers rows 924–1031. Any pixel with
                                                    ' brightness below 0.5 in these bands counts as ink.
                                                    For Each y As Integer In Enumerable.Range(792, 106).Concat(Enumerable.Range(924, 108))
                                                        If slika.GetPixel(x, y).GetBrightness() < 0.5 Then van += 1
                                                    Next
                                                Next
                                            End Using
                                            f.DialogResult = DialogResult.Cancel
                                        End Sub)
                    Pozovi(frm, "cmdStampaj_Click", frm, EventArgs.Empty)
                End Using
                ' van starts at -1 and is set to 0 only once the drawing has run, so a preview
                ' that never opens fails this check instead of passing.
                Assert.Equal(0, van)
            End Using
        Finally
            Obrisi(broj)
        End Try
    End Sub

End Class
