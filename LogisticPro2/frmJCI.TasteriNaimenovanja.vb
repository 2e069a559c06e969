' Turns function-key presses in the item-section text boxes of the declaration form, and in the
' MRN box, into lookups, calculators and field actions. Each box carries a clsPoljeOpis in its Tag
' describing the field, and that description decides which help text, code list, calculator,
' predefined text and blocked state apply. F4, F7 and F9 also branch on the name of the control
' that raised the event. Item-specific actions work on the first entry of JCI.Naimenovanja.
Imports Logistic.Biznis
Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.User
Imports DRADENOR

Partial Public Class frmJCI

#Region "Obrada dogadjaja nad dijelom J. ZA pojedine tacke JCI-A-1"

    ''' <summary>
    ''' One handler serves every listed box. The sender must be a TextBoxEx whose Tag holds a
    ''' clsPoljeOpis, or the casts below fail.
    ''' </summary>
    Private Sub Naimenovanje_KeyDown(sender As Object, e As KeyEventArgs) Handles _
    R31P1.KeyDown, R31P2.KeyDown, R31P3.KeyDown, R31P4.KeyDown,
    R32P1.KeyDown, R33P1.KeyDown, R33P2.KeyDown, R33P3.KeyDown, R33P4I.KeyDown, R33P4II.KeyDown, R33P5I.KeyDown, R33P5II.KeyDown,
    R34P1.KeyDown, R34P2.KeyDown,
    R35P1.KeyDown,
    R36P1.KeyDown,
    R37P1.KeyDown, R37P2.KeyDown, R37P3.KeyDown,
    R38P1.KeyDown, R39P1.KeyDown, R39P2.KeyDown,
    R40P1.KeyDown, R40P2.KeyDown, R40P3.KeyDown, R40P4.KeyDown, R40P5.KeyDown,
    R41P1.KeyDown, R42P1.KeyDown, R43P1.KeyDown,
    R44P1.KeyDown, R45P1.KeyDown, R46P1.KeyDown, R47P1.KeyDown, R47P2.KeyDown, R47P3.KeyDown, R47P4.KeyDown, R47P5.KeyDown,
    R47P6.KeyDown, R47P7.KeyDown, R47P8.KeyDown, R47P9.KeyDown, R47P10.KeyDown, R47P11.KeyDown, R47P12.KeyDown, R47P13.KeyDown,
    R47P14.KeyDown, R47P15.KeyDown, R47P16.KeyDown, R47P17.KeyDown, R47P18.KeyDown, R47P19.KeyDown, R47P20.KeyDown, R47P21.KeyDown,
    R47P22.KeyDown, R47P23.KeyDown, R47P24.KeyDown, R47P25.KeyDown, R47P26.KeyDown, R47P27.KeyDown, R47P28.KeyDown, R47P29.KeyDown,
    R47P30.KeyDown, R47P31.KeyDown, R47P32.KeyDown, R47P33.KeyDown, R47P34.KeyDown, R47P35.KeyDown, R47P36.KeyDown, R47P37.KeyDown,
    R47P38.KeyDown, R47P39.KeyDown, R47P40.KeyDown, R47P41.KeyDown, R47P42.KeyDown, R47P43.KeyDown, R47P44.KeyDown, R47P45.KeyDown, R47P46.KeyDown,
    MRN.KeyDown

        ' If Tag is Nothing, Polje is Nothing and the member reads in the F1, F2, F3, F6 and F8
        ' branches throw.
        Dim Polje As clsPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)

        Select Case e.KeyCode

            Case Keys.F1                                                                      ' --> Prikaz Pravilnika

                PrikaziPravilnik(Polje.Pravilnik)

            Case Keys.F2                                                                      ' --> Prikaz Sifarnika

                ' F2 does nothing for fields described as having no code list.
                If Polje.TipSifarnika <> clsPoljeOpis.ESifarnik.Bez_Sifarnika Then
                    PrikaziSifarnik(CType(sender, TextBoxEx), Polje)
                End If

            Case Keys.F3                                                                      ' --> Prikaz KalkulatoraPDV

                ' The calculator flag is stored as an Integer, so the enum value is converted
                ' before comparing.
                If Polje.kalkulator = CInt(clsPoljeOpis.EKalkulator.Da) Then _
                    PrikaziKalkulator(CType(sender, TextBoxEx))

            Case Keys.F4
                ' Controls are matched by Name, read late-bound from Object. A box that appears in
                ' no Case gets no F4 action.
                Select Case sender.Name

                    Case R31P3.Name, R31P4.Name, R33P1.Name, R33P2.Name, R33P3.Name, R33P4I.Name, R33P4II.Name, R33P5I.Name, R33P5II.Name

                        ' The tariff lookup always uses the first item, whichever of these boxes
                        ' was active.
                        PrikaziCarinskuTarifu(JCI.Naimenovanja(0))

                    Case R35P1.Name, R38P1.Name, R42P1.Name, R41P1.Name, R31P1.Name

                        PrikaziPregledNaimenovanja()

                    Case R44P1.Name

                        PrikaziPrilozeneIsprave(CType(sender, TextBoxEx), 1)

                    Case R46P1.Name
                        ' The base is recomputed from the first item and RUB23P1, then written
                        ' with the "n" format, which adds group separators and two decimals. Any
                        ' typed value is overwritten.
                        R46P1.Text = CarinskaOsnovica(_JCI.Naimenovanja(0), _JCI.RUB23P1).ToString("n")
                        ' Selecting the whole result lets the next keystroke replace it instead of
                        ' appending.
                        R46P1.SelectAll()

                    Case R47P1.Name, R47P2.Name, R47P3.Name, R47P4.Name, R47P5.Name, R47P6.Name, R47P7.Name, R47P8.Name, R47P9.Name, R47P10.Name, R47P11.Name, R47P12.Name, R47P13.Name, R47P14.Name, R47P15.Name, R47P16.Name,
                         R47P17.Name, R47P18.Name, R47P19.Name, R47P20.Name, R47P21.Name, R47P22.Name, R47P23.Name, R47P24.Name, R47P25.Name, R47P26.Name, R47P27.Name, R47P28.Name, R47P29.Name, R47P30.Name, R47P31.Name,
                         R47P32.Name, R47P33.Name, R47P34.Name, R47P35.Name, R47P36.Name, R47P37.Name, R47P38.Name, R47P39.Name, R47P40.Name, R47P41.Name, R47P42.Name, R47P43.Name, R47P44.Name, R47P45.Name, R47P46.Name

                        ' Any of the R47P1 to R47P46 boxes triggers the same sort of the
                        ' calculation.
                        SortirajObracun()


                End Select

            Case Keys.F5                                                                      ' --> Unos broja BIS obrasca

                UnosBrojaBISObrasca(CType(sender, TextBoxEx))

            Case Keys.F6                                                                      ' --> Prikazi predefinisan tekst ako postoji

                ' A totally blocked field ignores F6 even when it is empty.
                If CType(sender, TextBoxEx).TotalnoBlokirano Then Exit Sub

                ' The predefined text is inserted only when the box is empty or whitespace, so
                ' existing input is never replaced.
                If CType(sender, TextBoxEx).Text.Trim = "" Then CType(sender, TextBoxEx).Text = Polje.PredefinisanTekst

            Case Keys.F8                                                                      ' --> Blokiraj polje

                ' F8 toggles the blocked flag on both the control and its description (1 blocked,
                ' 0 free), keeping the two in step.
                If CType(sender, TextBoxEx).Blokirano Then
                    CType(sender, TextBoxEx).Blokirano = False
                    Polje.Blokirano = 0
                Else
                    CType(sender, TextBoxEx).Blokirano = True
                    Polje.Blokirano = 1
                End If

                ' The status line is refreshed after the toggle, so it shows the message from the
                ' updated description.
                lblStatusnaPoruka.Text = Polje.StatusnaPoruka

            Case Keys.F7
                Select Case sender.Name

                    Case R31P4.Name
                        ' F7 opens the list of entered items starting from index 0. Boxes without
                        ' a Case ignore F7.
                        PrikaziUnetaNaimenovanja(0)

                    Case R41P1.Name
                        PrikaziKalkulatorAkcizeZaAlkohol(R41P1, True)

                    Case Else

                End Select

            Case Keys.F9
                Select Case sender.Name

                    Case R31P3.Name, R31P4.Name
                        ' F9 opens the internal code list for the first item only from these two
                        ' boxes.
                        PrikaziInterniSifarnik(0)
                    Case R47P1.Name, R47P2.Name, R47P3.Name, R47P4.Name, R47P5.Name, R47P6.Name, R47P7.Name, R47P8.Name, R47P9.Name, R47P10.Name, R47P11.Name, R47P12.Name, R47P13.Name, R47P14.Name, R47P15.Name, R47P16.Name, R47P17.Name,
                         R47P18.Name, R47P19.Name, R47P20.Name, R47P21.Name,
                         R47P22.Name, R47P23.Name, R47P24.Name, R47P25.Name, R47P26.Name, R47P27.Name, R47P28.Name, R47P29.Name, R47P30.Name, R47P31.Name, R47P32.Name,
                         R47P33.Name, R47P34.Name, R47P35.Name, R47P36.Name, R47P37.Name, R47P38.Name, R47P39.Name, R47P40.Name, R47P41.Name, R47P42.Name, R47P43.Name,
                         R47P44.Name, R47P45.Name, R47P46.Name

                        ' From any R47 box, F9 shows the duties calculation. Other boxes ignore
                        ' F9.
                        PrikaziObracunDazbina()

                End Select

        End Select

    End Sub

#End Region


End Class
