' Updates the form's status strip whenever one of its data-entry boxes gains focus. One handler
' serves every listed box. It reads the box's descriptive message from the clsPoljeOpis object
' kept in the box's Tag, then shows the box name, that message and the current text length.
' Depending on which box was entered, it adds a hint naming the function keys (F4, F7, F9) offered
' there. For R41P1 it also calls PrikaziKalkulatorAkcizeZaAlkohol.
Imports Logistic.Biznis

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control in this Handles list must be a Logistic.Controls.TextBoxEx whose Tag holds a
    ''' clsPoljeOpis. A control of another type makes the casts below throw InvalidCastException. A
    ''' box added to the form gets no status text until it is listed here. Being listed here alone
    ''' gives it only its base message, not a key hint.
    ''' </summary>
    Private Sub JCI_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles R2P3.Enter, R2P2.Enter, R2P1.Enter, R2P5.Enter, R2P4.Enter, _
        R8P3.Enter, R8P2.Enter, R8P1.Enter, R8P5.Enter, R8P4.Enter, RDP1.Enter, RDP3.Enter, RDP2.Enter, RDP4.Enter, _
        R54P1.Enter, R54P3.Enter, R54P4.Enter, R54P5.Enter, R54P2.Enter, R7P1.Enter, R7P2.Enter, R28P2.Enter, R28P1.Enter, _
        R24P1.Enter, R24P2.Enter, R22P2.Enter, R22P1.Enter, R23P1.Enter, R20P3.Enter, R20P2.Enter, R20P1.Enter, _
        R16P2.Enter, R16P1.Enter, R15P2.Enter, R17P1.Enter, R15P3.Enter, R17P2.Enter, R11P1.Enter, R12P1.Enter, _
        R10P1.Enter, R13P1.Enter, R10P2.Enter, R9P2.Enter, R9P3.Enter, R9P1.Enter, RAP2.Enter, RAP1.Enter, RAP3.Enter, _
        R3P1.Enter, R5P1.Enter, R6P1.Enter, R4P1.Enter, R3P2.Enter, R1P3.Enter, R1P2.Enter, R1P1.Enter, R1P4.Enter, _
        R15P1.Enter, R17P3.Enter, R45P1.Enter, R46P1.Enter, R42P1.Enter, R41P1.Enter, R43P1.Enter, R37P1.Enter, _
        R39P1.Enter, R37P3.Enter, R37P2.Enter, R34P1.Enter, R36P1.Enter, R34P2.Enter, R33P2.Enter, R33P3.Enter, _
        R33P4I.Enter, R33P5I.Enter, R33P4II.Enter, R33P5II.Enter, R33P1.Enter, R40P1.Enter, R40P2.Enter, R40P3.Enter, _
        R40P4.Enter, R40P5.Enter, R35P1.Enter, R38P1.Enter, R27P1.Enter, R26P1.Enter, R25P1.Enter, R21P3.Enter, _
        R21P1.Enter, R21P2.Enter, R18P1.Enter, R19P1.Enter, R18P3.Enter, R18P2.Enter, R30P1.Enter, R29P1.Enter, _
        R31P1.Enter, R31P3.Enter, R31P2.Enter, R31P4.Enter, R32P1.Enter, R44P1.Enter, R53P1.Enter, R51P5.Enter, _
        R51P6.Enter, R52P4.Enter, R52P1.Enter, R52P2.Enter, R52P3.Enter, R51P1.Enter, R51P2.Enter, R51P3.Enter, _
        R51P4.Enter, R50P2.Enter, R50P3.Enter, R50P1.Enter, R50P4.Enter, R50P5.Enter, R50P6.Enter, RCP1.Enter, _
        RCP3.Enter, RCP2.Enter, RBP1.Enter, R48P1.Enter, R49P1.Enter, R48P2.Enter, R48P3.Enter, R48P4.Enter, _
        R48P5.Enter, R49P2.Enter, R49P3.Enter, R49P4.Enter, R47P2.Enter, R47P7.Enter, R47P12.Enter, R47P17.Enter, _
        R47P22.Enter, R47P27.Enter, R47P32.Enter, R47P37.Enter, R47P42.Enter, R47P43.Enter, R47P18.Enter, R47P3.Enter, _
        R47P38.Enter, R47P13.Enter, R47P23.Enter, R47P8.Enter, R47P33.Enter, R47P28.Enter, R47P9.Enter, R47P34.Enter, _
        R47P29.Enter, R47P39.Enter, R47P14.Enter, R47P24.Enter, R47P19.Enter, R47P4.Enter, R47P44.Enter, R47P1.Enter, _
        R47P6.Enter, R47P11.Enter, R47P16.Enter, R47P21.Enter, R47P26.Enter, R47P31.Enter, R47P36.Enter, R47P41.Enter, _
        R47P10.Enter, R47P35.Enter, R47P30.Enter, R47P40.Enter, R47P15.Enter, R47P25.Enter, R47P20.Enter, R47P5.Enter, _
        R47P45.Enter, R47P46.Enter, R14P1.Enter, R14P2.Enter, R14P3.Enter, R14P4_2.Enter, R14P4_1.Enter, R14PP.Enter, _
        R39P2.Enter, MRN.Enter, R54P6.Enter
        ' CType of a Nothing Tag yields Nothing rather than failing, so a box without a
        ' clsPoljeOpis fails on the next line that reads oc.StatusnaPoruka, with a
        ' NullReferenceException.
        Dim oc As clsPoljeOpis = CType(CType(sender, Logistic.Controls.TextBoxEx).Tag, clsPoljeOpis)
        ' The label shows the control's own Name, for example "R33P1", so the designer names
        ' double as the field codes the user sees.
        Me.lblOznakaRubrike.Text = CType(sender, Logistic.Controls.TextBoxEx).Name
        Me.lblStatusnaPoruka.Text = oc.StatusnaPoruka
        ' The count is taken only on entry. For text "ABC" the label reads "Ch 3", and this
        ' handler does not refresh it while the user types.
        Me.lblDuzinaTeksta.Text = "Ch " & CType(sender, Logistic.Controls.TextBoxEx).Text.Length.ToString

        ' Cases compare against each control's Name property instead of literal strings, so
        ' renaming a box in the designer keeps it matched. Listed boxes that match no case, such
        ' as R1P1, MRN or R54P3, keep only their base message.
        Select Case CType(sender, Logistic.Controls.TextBoxEx).Name
            ' R31P3 shares the tariff hint with the R33 boxes.
            Case R33P1.Name, R33P2.Name, R33P3.Name, R33P4I.Name, R33P4II.Name, R33P5I.Name, R33P5II.Name, R31P3.Name
                ' Every case follows this pattern. A blank or whitespace-only base message is
                ' replaced by the hint; otherwise the hint is appended after four spaces. For
                ' example, a base message "Tarifa" becomes "Tarifa    (F4) - Carinska tarifa".
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Carinska tarifa"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Carinska tarifa"
                End If
            ' R31P4 is the only box offering both F7 and F9.
            Case R31P4.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F7) - Uneta naimenovanja    (F9) - Interni šifarnik"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F7) - Uneta naimenovanja    (F9) - Interni šifarnik"
                End If
            ' The R41P1 test below sits inside this shared case, so the other six boxes here get
            ' only the F4 hint.
            Case R6P1.Name, R22P1.Name, R35P1.Name, R38P1.Name, R42P1.Name, R41P1.Name, R31P1.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Pregled naimenovanja"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Pregled naimenovanja"
                End If

                ' The calculator call runs after the status text is set, so the hint is already in
                ' place when the calculator appears. The False argument comes from this code; its
                ' effect is defined by PrikaziKalkulatorAkcizeZaAlkohol.
                If CType(sender, Logistic.Controls.TextBoxEx).Name = R41P1.Name Then
                    PrikaziKalkulatorAkcizeZaAlkohol(R41P1, False)
                End If
            ' This case covers the R2, R8, R14 and R50 party and address boxes. R2P4, R8P4 and
            ' R50P4 are absent, so they show no address-book hint.
            Case R2P1.Name, R2P2.Name, R2P3.Name, R2P5.Name, R8P1.Name, R8P2.Name, R8P3.Name, R8P5.Name, R14P1.Name, R14P2.Name, R14P3.Name, R50P1.Name, R50P2.Name, R50P3.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Adresar"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Adresar"
                End If
            Case R14PP.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Posredno,neposredno"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Posredno,neposredno"
                End If
            ' Both R14P4 boxes offer F4 to take text from R2 and R8, plus F9 for the address book.
            Case R14P4_1.Name, R14P4_2.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Tekst R2,R8    (F9) - Adresar"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Tekst R2,R8    (F9) - Adresar"
                End If
            Case R16P1.Name, R16P2.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Popuni povlasticu"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Popuni povlasticu"
                End If
            Case R44P1.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Priložene isprave"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Priložene isprave"
                End If
            Case R46P1.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Statistička vrednost"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Statistička vrednost"
                End If
            ' All 46 R47 boxes, R47P1 through R47P46, share one hint. A new R47 box must be added
            ' both here and to the Handles list.
            Case R47P1.Name, R47P2.Name, R47P3.Name, R47P4.Name, R47P5.Name, R47P6.Name, R47P7.Name, R47P8.Name, R47P9.Name, R47P10.Name, _
                R47P11.Name, R47P12.Name, R47P13.Name, R47P14.Name, R47P15.Name, R47P16.Name, R47P17.Name, R47P18.Name, R47P19.Name, R47P20.Name, _
                R47P21.Name, R47P22.Name, R47P23.Name, R47P24.Name, R47P25.Name, R47P26.Name, R47P27.Name, R47P28.Name, R47P29.Name, R47P30.Name, _
                R47P31.Name, R47P32.Name, R47P33.Name, R47P34.Name, R47P35.Name, R47P36.Name, R47P37.Name, R47P38.Name, R47P39.Name, R47P40.Name, _
                R47P41.Name, R47P42.Name, R47P43.Name, R47P44.Name, R47P45.Name, R47P46.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Sortiraj stavke    (F9) - Obračun dažbina"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Sortiraj stavke    (F9) - Obračun dažbina"
                End If
            ' The R48 boxes and the R52 boxes in the next case show identical guarantee-list
            ' hints.
            Case R48P1.Name, R48P2.Name, R48P3.Name, R48P4.Name, R48P5.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Lista garancija"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Lista garancija"
                End If
            Case R52P1.Name, R52P2.Name, R52P3.Name, R52P4.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Lista garancija"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Lista garancija"
                End If
            ' R50P5 and R54P1 give the same place hint, and R50P6, R49P4 and R54P2 give the same
            ' date hint. The other R49 and R54 boxes fall through with only their base message.
            Case R50P5.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Mesto"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Mesto"
                End If
            Case R50P6.Name, R49P4.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Datum"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Datum"
                End If
            Case R54P1.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Mesto"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Mesto"
                End If
            Case R54P2.Name
                If Me.lblStatusnaPoruka.Text.Trim = "" Then
                    Me.lblStatusnaPoruka.Text = "(F4) - Datum"
                Else
                    Me.lblStatusnaPoruka.Text = Me.lblStatusnaPoruka.Text & "    (F4) - Datum"
                End If
        End Select
    End Sub

End Class
