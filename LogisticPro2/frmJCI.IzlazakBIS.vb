' Reacts when the user leaves any of the BIS input boxes by keeping paired code and name boxes in
' step and updating dependent fields. Each box carries a clsPoljeOpis in its Tag that names its
' code box, its name box and its code-list type. The handler uses that Tag to look up a name
' through Sifarnici.VratiNazivZaSifru and fill the blank partner inside pnlBIS. It then dispatches
' on the box's name. Boxes with the leading digits 1, 2 and 3 (R131P1, R231P1, R331P1) form three
' parallel groups, each tied to one entry of _JCI.Naimenovanja, and each group runs the same
' checks on its own boxes.
Imports Logistic.Biznis
Imports Logistic.Enums
Imports LogisticPro2.SharedModule._Shared

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every box listed, and the boxes differ only by name and Tag. A new box
    ''' needs both an entry in this Handles list and a clsPoljeOpis in its Tag.
    ''' </summary>
    Private Sub BIS_Leave(sender As Object, e As EventArgs) Handles BR8P3.Leave, BR8P2.Leave, BR8P1.Leave, BR1P1.Leave, BR1P3.Leave, BR1P2.Leave, _
        BR3P1.Leave, BR3P2.Leave, BRAP2.Leave, BRAP1.Leave, BRAP3.Leave, R131P3.Leave, R131P1.Leave, R131P2.Leave, R131P4.Leave, _
        R132P1.Leave, R133P1.Leave, R133P2.Leave, R133P3.Leave, R133P4I.Leave, R133P5I.Leave, R133P4II.Leave, R133P5II.Leave, _
        R135P1.Leave, R138P1.Leave, R134P1.Leave, R137P1.Leave, R139P1.Leave, R136P1.Leave, R137P3.Leave, R134P2.Leave, _
        R137P2.Leave, R145P1.Leave, R146P1.Leave, R140P1.Leave, R142P1.Leave, R141P1.Leave, R143P1.Leave, R140P2.Leave, _
        R140P3.Leave, R140P4.Leave, R140P5.Leave, R144P1.Leave, R231P1.Leave, R231P2.Leave, R231P4.Leave, R231P3.Leave, _
        R244P1.Leave, R344P1.Leave, R331P4.Leave, R331P2.Leave, R331P1.Leave, R332P1.Leave, R331P3.Leave, R147P2.Leave, _
        R147P7.Leave, R147P12.Leave, R147P17.Leave, R147P22.Leave, R147P27.Leave, R147P32.Leave, R147P37.Leave, R147P42.Leave, _
        R147P43.Leave, R147P18.Leave, R147P3.Leave, R147P38.Leave, R147P13.Leave, R147P23.Leave, R147P8.Leave, R147P33.Leave, _
        R147P28.Leave, R147P9.Leave, R147P34.Leave, R147P29.Leave, R147P39.Leave, R147P14.Leave, R147P24.Leave, R147P19.Leave, _
        R147P4.Leave, R147P44.Leave, R147P1.Leave, R147P6.Leave, R147P11.Leave, R147P16.Leave, R147P21.Leave, R147P26.Leave, _
        R147P31.Leave, R147P36.Leave, R147P41.Leave, R147P46.Leave, R347P22.Leave, R347P17.Leave, R347P12.Leave, R347P7.Leave, _
        R347P2.Leave, R347P23.Leave, R347P33.Leave, R347P28.Leave, R347P9.Leave, R347P34.Leave, R347P29.Leave, R347P39.Leave, _
        R347P14.Leave, R347P24.Leave, R347P19.Leave, R347P4.Leave, R347P44.Leave, R347P1.Leave, R347P6.Leave, R347P11.Leave, _
        R347P16.Leave, R347P21.Leave, R347P26.Leave, R347P31.Leave, R347P36.Leave, R347P41.Leave, R347P46.Leave, R347P13.Leave, _
        R347P38.Leave, R347P3.Leave, R347P18.Leave, R347P43.Leave, R347P42.Leave, R347P37.Leave, R347P32.Leave, R347P27.Leave, _
        BRCP1.Leave, BRCP3.Leave, BRCP2.Leave, R247P27.Leave, R247P32.Leave, R247P37.Leave, R247P42.Leave, R247P43.Leave, _
        R247P18.Leave, R247P3.Leave, R247P38.Leave, R247P13.Leave, R247P46.Leave, R247P45.Leave, R247P5.Leave, R247P20.Leave, _
        R247P25.Leave, R247P15.Leave, R247P40.Leave, R247P30.Leave, R247P35.Leave, R247P10.Leave, R247P41.Leave, R247P36.Leave, _
        R247P31.Leave, R247P26.Leave, R247P21.Leave, R247P16.Leave, R247P11.Leave, R247P6.Leave, R247P1.Leave, R247P44.Leave, _
        R247P4.Leave, R247P19.Leave, R247P24.Leave, R247P14.Leave, R247P39.Leave, R247P29.Leave, R247P34.Leave, R247P9.Leave, _
        R247P28.Leave, R247P33.Leave, R247P8.Leave, R247P23.Leave, R247P2.Leave, R247P7.Leave, R247P12.Leave, R247P17.Leave, _
        R247P22.Leave, R447P5.Leave, R447P20.Leave, R447P17.Leave, R447P23.Leave, R447P8.Leave, R447P14.Leave, R447P11.Leave, _
        R447P2.Leave, R447P26.Leave, R447P6.Leave, R447P21.Leave, R447P18.Leave, R447P24.Leave, R447P9.Leave, R447P15.Leave, _
        R447P12.Leave, R447P3.Leave, R447P27.Leave, R447P1.Leave, R447P4.Leave, R447P7.Leave, R447P10.Leave, R447P13.Leave, _
        R447P16.Leave, R447P19.Leave, R447P22.Leave, R447P25.Leave, R447P28.Leave, R147P10.Leave, R147P35.Leave, R147P30.Leave, _
        R147P40.Leave, R147P15.Leave, R147P25.Leave, R147P20.Leave, R147P5.Leave, R147P45.Leave, R347P10.Leave, R347P35.Leave, _
        R347P30.Leave, R347P40.Leave, R347P15.Leave, R347P25.Leave, R347P20.Leave, R347P5.Leave, R347P45.Leave, R237P1.Leave, _
        R237P2.Leave, R233P1.Leave, R234P1.Leave, R239P1.Leave, R236P1.Leave, R237P3.Leave, R234P2.Leave, R233P2.Leave, _
        R233P3.Leave, R238P1.Leave, R235P1.Leave, R233P4I.Leave, R233P5I.Leave, R233P4II.Leave, R233P5II.Leave, R340P5.Leave, _
        R340P4.Leave, R340P3.Leave, R340P2.Leave, R343P1.Leave, R341P1.Leave, R342P1.Leave, R340P1.Leave, R346P1.Leave, _
        R345P1.Leave, R240P1.Leave, R240P2.Leave, R240P3.Leave, R240P4.Leave, R240P5.Leave, R242P1.Leave, R241P1.Leave, _
        R243P1.Leave, R245P1.Leave, R246P1.Leave, R334P2.Leave, R337P3.Leave, R336P1.Leave, R339P1.Leave, R334P1.Leave, _
        R335P1.Leave, R338P1.Leave, R337P2.Leave, R337P1.Leave, R333P1.Leave, R333P5II.Leave, R333P4II.Leave, R333P5I.Leave, _
        R333P4I.Leave, R333P3.Leave, R333P2.Leave, R232P1.Leave, R139P2.Leave, R239P2.Leave, R339P2.Leave, MRN1.Leave, _
        MRN3.Leave, MRN2.Leave

        ' The sender must be a TextBoxEx and its Tag must hold a clsPoljeOpis. A Tag of another
        ' type fails the cast, and an empty Tag leaves polje as Nothing, so the next line throws.
        Dim polje As Logistic.Biznis.clsPoljeOpis = CType(CType(sender, Logistic.Controls.TextBoxEx).Tag, Logistic.Biznis.clsPoljeOpis)

        Dim Naziv As String = ""

        ' Fields of type Nema have no code list, so they skip the pairing and go straight to the
        ' per-box checks.
        If polje.TipSifarnika <> enumTipSifarnika.Nema Then
            ' Sifra and Naziv hold control names, so comparing them with the sender's name tells
            ' whether the user left the code box or the name box of the pair.
            If polje.Sifra = CType(sender, Logistic.Controls.TextBoxEx).Name Then
                ' Only direct children of pnlBIS are searched. A partner box inside a nested
                ' container is never found.
                For Each c As Control In pnlBIS.Controls
                    If c.Name = polje.Naziv Then
                        ' The text the user typed in the code box is looked up in the code list
                        ' for this field's type.
                        Naziv = Sifarnici.VratiNazivZaSifru(CType(sender, TextBox).Text, polje.TipSifarnika)
                        ' The partner is written only when a name comes back and the partner is
                        ' still blank, so text already typed there is never overwritten.
                        If Naziv.Trim <> "" And c.Text.Trim = "" Then
                            c.Text = Naziv
                        End If
                    End If
                Next
            ElseIf polje.Naziv = CType(sender, Logistic.Controls.TextBoxEx).Name Then
                For Each c As Control In pnlBIS.Controls
                    If c.Name = polje.Sifra Then
                        ' Leaving the name box, its text is itself treated as a code and looked
                        ' up.
                        Naziv = Sifarnici.VratiNazivZaSifru(CType(sender, TextBox).Text, polje.TipSifarnika)
                        If Naziv.Trim <> "" And c.Text.Trim = "" Then
                            ' When the lookup succeeds and the code box is blank, the typed text
                            ' moves into the code box and the name box gets the found name. For
                            ' example, a known code typed into the name box ends up in the code
                            ' box with its name beside it. Text that is not a known code stays
                            ' where it was.
                            c.Text = CType(sender, TextBox).Text.Trim
                            CType(sender, TextBox).Text = Naziv
                        End If
                    End If
                Next
            End If
        End If

        ' Dispatch on the sender's name; a box matching no case gets only the code/name pairing
        ' above.
        Select Case CType(sender, Logistic.Controls.TextBoxEx).Name
            ' The package-count check runs on leaving the first box of each of the three groups.
            Case R131P1.Name : ProveriBrojKoleta()
            Case R231P1.Name : ProveriBrojKoleta()
            Case R331P1.Name : ProveriBrojKoleta()
            Case R133P3.Name
                ' The unit is compared after Trim and ToUpper, so " kg" also matches. For KG the
                ' mass text is copied as it is, with no numeric check. A unit other than KG or TN
                ' leaves R141P1 unchanged.
                If CType(R133P3, TextBox).Text.Trim.ToUpper = "KG" Then
                    CType(R141P1, TextBox).Text = CType(R138P1, TextBox).Text
                ElseIf CType(R133P3, TextBox).Text.Trim.ToUpper = "TN" AndAlso IsNumeric(CType(R138P1, TextBox).Text) Then
                    ' The mass text is converted to Double and divided by 1000, e.g. 2500 becomes
                    ' 2.5. Both the parse and the result string follow the current culture; mass
                    ' text that is not numeric in that culture leaves R141P1 untouched.
                    CType(R141P1, TextBox).Text = CType(CType(R138P1, TextBox).Text / 1000, String)
                End If
            ' Same rule as for R133P3, applied to the second group: unit R233P3, mass R238P1 and
            ' target R241P1.
            Case R233P3.Name
                If CType(R233P3, TextBox).Text.Trim.ToUpper = "KG" Then
                    CType(R241P1, TextBox).Text = CType(R238P1, TextBox).Text
                ElseIf CType(R233P3, TextBox).Text.Trim.ToUpper = "TN" AndAlso IsNumeric(CType(R238P1, TextBox).Text) Then
                    CType(R241P1, TextBox).Text = CType(CType(R238P1, TextBox).Text / 1000, String)
                End If
            ' Same rule for the third group: unit R333P3, mass R338P1 and target R341P1.
            Case R333P3.Name
                If CType(R333P3, TextBox).Text.Trim.ToUpper = "KG" Then
                    CType(R341P1, TextBox).Text = CType(R338P1, TextBox).Text
                ElseIf CType(R333P3, TextBox).Text.Trim.ToUpper = "TN" AndAlso IsNumeric(CType(R338P1, TextBox).Text) Then
                    CType(R341P1, TextBox).Text = CType(CType(R338P1, TextBox).Text / 1000, String)
                End If
            ' Each group checks one entry of _JCI.Naimenovanja at an offset from
            ' _PrvoNaimenovanjeBIS: -1 for the first group, 0 for the second and +1 for the third.
            ' With _PrvoNaimenovanjeBIS = 5 these are entries 4, 5 and 6. The computed index must
            ' lie inside the list, or the access throws.
            Case R134P1.Name, R136P1.Name
                ' The preference check runs first with False as its second argument, and the
                ' specification check then follows on the same entry.
                ProveriPovlasticuZaEUR(_JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1), False)
                ProveriEURSpecifikacija(_JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1))
            Case R234P1.Name, R236P1.Name
                ProveriPovlasticuZaEUR(_JCI.Naimenovanja(_PrvoNaimenovanjeBIS), False)
                ProveriEURSpecifikacija(_JCI.Naimenovanja(_PrvoNaimenovanjeBIS))
            Case R334P1.Name, R336P1.Name
                ProveriPovlasticuZaEUR(_JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1), False)
                ProveriEURSpecifikacija(_JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1))
            ' Leaving a group's gross-mass box runs only the mass check, without touching the
            ' converted field.
            Case R135P1.Name : ProveriBrutoMasu()
            Case R235P1.Name : ProveriBrutoMasu()
            Case R335P1.Name : ProveriBrutoMasu()
            ' Leaving the mass box recomputes R141P1 from the current unit, just as leaving the
            ' unit box does, so either editing order gives the same value. ProveriBrutoMasu runs
            ' only after the conversion.
            Case R138P1.Name
                If CType(R133P3, TextBox).Text.Trim.ToUpper = "KG" Then
                    CType(R141P1, TextBox).Text = CType(R138P1, TextBox).Text
                ElseIf CType(R133P3, TextBox).Text.Trim.ToUpper = "TN" AndAlso IsNumeric(CType(R138P1, TextBox).Text) Then
                    CType(R141P1, TextBox).Text = CType(CType(R138P1, TextBox).Text / 1000, String)
                End If
                ProveriBrutoMasu()
            ' Second-group counterpart of the R138P1 case, converting into R241P1 before the mass
            ' check.
            Case R238P1.Name
                If CType(R233P3, TextBox).Text.Trim.ToUpper = "KG" Then
                    CType(R241P1, TextBox).Text = CType(R238P1, TextBox).Text
                ElseIf CType(R233P3, TextBox).Text.Trim.ToUpper = "TN" AndAlso IsNumeric(CType(R238P1, TextBox).Text) Then
                    CType(R241P1, TextBox).Text = CType(CType(R238P1, TextBox).Text / 1000, String)
                End If
                ProveriBrutoMasu()
            ' Third-group counterpart, converting R338P1 into R341P1 by the R333P3 unit before the
            ' mass check.
            Case R338P1.Name
                If CType(R333P3, TextBox).Text.Trim.ToUpper = "KG" Then
                    CType(R341P1, TextBox).Text = CType(R338P1, TextBox).Text
                ElseIf CType(R333P3, TextBox).Text.Trim.ToUpper = "TN" AndAlso IsNumeric(CType(R338P1, TextBox).Text) Then
                    CType(R341P1, TextBox).Text = CType(CType(R338P1, TextBox).Text / 1000, String)
                End If
                ProveriBrutoMasu()
        End Select
    End Sub

End Class
