Imports System.Globalization
Imports System.Reflection
Imports Logistic.Biznis
Imports Logistic.Controls
Imports Logistic.Documents

''' <summary>
''' Unos u poljima JCI i BIS listova: TextChanged upisuje polje u deklaraciju (obrnuto od
''' PrikaziPodatkeJCI, PrikaziPodatkePrvoNaimenovanje i PrikaziPodatkeBIS) i označava je kao
''' nesnimljenu; KeyDown poziva pomoćne dijaloge po tasteru (F1-F9), kao Naimenovanje_KeyDown.
''' </summary>
Partial Public Class frmJCI

#Region "Enums"
    ''' <summary>
    ''' Polje bez šifarnika (clsPoljeOpis.TipSifarnika), kako ga zovu JCI_Leave i BIS_Leave.
    ''' </summary>
    Private Enum Sifarnik
        ''' <summary>
        ''' Nema takes its value from clsPoljeOpis.ESifarnik.Bez_Sifarnika, so it stays equal to the
        ''' value that ZajednickiTasteri and BIS_KeyDown test before they open a code list on F2.
        ''' </summary>
        Nema = clsPoljeOpis.ESifarnik.Bez_Sifarnika
    End Enum

    ''' <summary>
    ''' This enum has the same single member and the same underlying value as Sifarnik, so both
    ''' convert to the same ESifarnik value.
    ''' </summary>
    Private Enum enumTipSifarnika
        Nema = clsPoljeOpis.ESifarnik.Bez_Sifarnika
    End Enum
#End Region

#Region "TextChanged"
    ''' <summary>
    ''' One handler serves the header fields of the main sheet and the item fields shown on it. The
    ''' control's Name is the only key that UpisiRubriku uses to find the target property. A renamed
    ''' control is no longer written unless its new name happens to map to another writable
    ''' property.
    ''' </summary>
    Private Sub JCI_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        R2P3.TextChanged, R2P2.TextChanged, R2P1.TextChanged, R2P5.TextChanged, R2P4.TextChanged, R8P3.TextChanged, R8P2.TextChanged, R8P1.TextChanged, _
        R8P5.TextChanged, R8P4.TextChanged, RDP1.TextChanged, RDP3.TextChanged, RDP2.TextChanged, RDP4.TextChanged, R54P1.TextChanged, R54P3.TextChanged, _
        R54P4.TextChanged, R54P5.TextChanged, R54P2.TextChanged, R7P1.TextChanged, R7P2.TextChanged, R28P2.TextChanged, R28P1.TextChanged, R24P1.TextChanged, _
        R24P2.TextChanged, R22P2.TextChanged, R22P1.TextChanged, R23P1.TextChanged, R20P3.TextChanged, R20P2.TextChanged, R20P1.TextChanged, R16P2.TextChanged, _
        R16P1.TextChanged, R15P2.TextChanged, R17P1.TextChanged, R15P3.TextChanged, R17P2.TextChanged, R11P1.TextChanged, R12P1.TextChanged, R10P1.TextChanged, _
        R13P1.TextChanged, R10P2.TextChanged, R9P2.TextChanged, R9P3.TextChanged, R9P1.TextChanged, RAP2.TextChanged, RAP1.TextChanged, RAP3.TextChanged, _
        R3P1.TextChanged, R5P1.TextChanged, R6P1.TextChanged, R4P1.TextChanged, R3P2.TextChanged, R1P3.TextChanged, R1P2.TextChanged, R1P1.TextChanged, _
        R1P4.TextChanged, R15P1.TextChanged, R17P3.TextChanged, R45P1.TextChanged, R46P1.TextChanged, R42P1.TextChanged, R41P1.TextChanged, R43P1.TextChanged, _
        R37P1.TextChanged, R39P1.TextChanged, R37P3.TextChanged, R37P2.TextChanged, R34P1.TextChanged, R36P1.TextChanged, R34P2.TextChanged, R33P2.TextChanged, _
        R33P3.TextChanged, R33P4I.TextChanged, R33P5I.TextChanged, R33P4II.TextChanged, R33P5II.TextChanged, R33P1.TextChanged, R40P1.TextChanged, R40P2.TextChanged, _
        R40P3.TextChanged, R40P4.TextChanged, R40P5.TextChanged, R35P1.TextChanged, R38P1.TextChanged, R27P1.TextChanged, R26P1.TextChanged, R25P1.TextChanged, _
        R21P3.TextChanged, R21P1.TextChanged, R21P2.TextChanged, R18P1.TextChanged, R19P1.TextChanged, R18P3.TextChanged, R18P2.TextChanged, R30P1.TextChanged, _
        R29P1.TextChanged, R31P1.TextChanged, R31P3.TextChanged, R31P2.TextChanged, R31P4.TextChanged, R32P1.TextChanged, R44P1.TextChanged, R53P1.TextChanged, _
        R51P5.TextChanged, R51P6.TextChanged, R52P4.TextChanged, R52P1.TextChanged, R52P2.TextChanged, R52P3.TextChanged, R51P1.TextChanged, R51P2.TextChanged, _
        R51P3.TextChanged, R51P4.TextChanged, R50P2.TextChanged, R50P3.TextChanged, R50P1.TextChanged, R50P4.TextChanged, R50P5.TextChanged, R50P6.TextChanged, _
        RCP1.TextChanged, RCP3.TextChanged, RCP2.TextChanged, RBP1.TextChanged, R48P1.TextChanged, R49P1.TextChanged, R48P2.TextChanged, R48P3.TextChanged, _
        R48P4.TextChanged, R48P5.TextChanged, R49P2.TextChanged, R49P3.TextChanged, R49P4.TextChanged, R47P2.TextChanged, R47P7.TextChanged, R47P12.TextChanged, _
        R47P17.TextChanged, R47P22.TextChanged, R47P27.TextChanged, R47P32.TextChanged, R47P37.TextChanged, R47P42.TextChanged, R47P43.TextChanged, R47P18.TextChanged, _
        R47P3.TextChanged, R47P38.TextChanged, R47P13.TextChanged, R47P23.TextChanged, R47P8.TextChanged, R47P33.TextChanged, R47P28.TextChanged, R47P9.TextChanged, _
        R47P34.TextChanged, R47P29.TextChanged, R47P39.TextChanged, R47P14.TextChanged, R47P24.TextChanged, R47P19.TextChanged, R47P4.TextChanged, R47P44.TextChanged, _
        R47P1.TextChanged, R47P6.TextChanged, R47P11.TextChanged, R47P16.TextChanged, R47P21.TextChanged, R47P26.TextChanged, R47P31.TextChanged, R47P36.TextChanged, _
        R47P41.TextChanged, R47P10.TextChanged, R47P35.TextChanged, R47P30.TextChanged, R47P40.TextChanged, R47P15.TextChanged, R47P25.TextChanged, R47P20.TextChanged, _
        R47P5.TextChanged, R47P45.TextChanged, R47P46.TextChanged, R14P1.TextChanged, R14P2.TextChanged, R14P3.TextChanged, R14P4_2.TextChanged, R14P4_1.TextChanged, _
        R14PP.TextChanged, R39P2.TextChanged, MRN.TextChanged, R54P6.TextChanged
        ' The handler does nothing when no declaration is attached or while _JCI.Ucitavanje is
        ' set. Without this guard, text assigned to the controls during that phase would be
        ' written back to the declaration and would mark the form as unsaved.
        If _JCI Is Nothing OrElse _JCI.Ucitavanje Then Exit Sub
        ' The cast assumes that every handled control is a TextBoxEx. Any other control type would
        ' throw InvalidCastException here.
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        ' Item fields on the main sheet always go to the first item, index 0. Header fields also
        ' pass through this call, even though UpisiRubriku sends them to _JCI. So when
        ' Naimenovanja is empty, not even a header field is written, but the length label and the
        ' unsaved flag below are still updated.
        If _JCI.Naimenovanja.Count > 0 Then UpisiRubriku(txt.Name, txt.Text, _JCI.Naimenovanja(0))
        ' Editing R22P1 sets _ValutaPromenjena. This file only ever sets the flag and never clears
        ' it.
        If txt Is R22P1 Then _ValutaPromenjena = True
        ' The label shows the current character count of the edited field. For example, 12
        ' characters give "Ch 12".
        lblDuzinaTeksta.Text = "Ch " & txt.Text.Length.ToString
        ' The form is marked unsaved on every text change that passes the guard, even if the final
        ' text equals the stored value.
        NijeSnimljen = True
    End Sub

    ''' <summary>
    ''' Polje R1xx, R2xx, R3xx (i MRN1-3) pripada prvom, drugom i trećem naimenovanju prikazanog
    ''' BIS lista; polja zaglavlja (BR*) i R447 se ne upisuju.
    ''' </summary>
    Private Sub BIS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        BR8P3.TextChanged, BR8P2.TextChanged, BR8P1.TextChanged, BR1P1.TextChanged, BR1P3.TextChanged, BR1P2.TextChanged, BR3P1.TextChanged, BR3P2.TextChanged, _
        BRAP2.TextChanged, BRAP1.TextChanged, BRAP3.TextChanged, R131P3.TextChanged, R131P1.TextChanged, R131P2.TextChanged, R131P4.TextChanged, R132P1.TextChanged, _
        R133P1.TextChanged, R133P2.TextChanged, R133P3.TextChanged, R133P4I.TextChanged, R133P5I.TextChanged, R133P4II.TextChanged, R133P5II.TextChanged, R135P1.TextChanged, _
        R138P1.TextChanged, R134P1.TextChanged, R137P1.TextChanged, R139P1.TextChanged, R136P1.TextChanged, R137P3.TextChanged, R134P2.TextChanged, R137P2.TextChanged, _
        R145P1.TextChanged, R146P1.TextChanged, R140P1.TextChanged, R142P1.TextChanged, R141P1.TextChanged, R143P1.TextChanged, R140P2.TextChanged, R140P3.TextChanged, _
        R140P4.TextChanged, R140P5.TextChanged, R144P1.TextChanged, R231P1.TextChanged, R231P2.TextChanged, R231P4.TextChanged, R231P3.TextChanged, R244P1.TextChanged, _
        R344P1.TextChanged, R331P4.TextChanged, R331P2.TextChanged, R331P1.TextChanged, R332P1.TextChanged, R331P3.TextChanged, R147P2.TextChanged, R147P7.TextChanged, _
        R147P12.TextChanged, R147P17.TextChanged, R147P22.TextChanged, R147P27.TextChanged, R147P32.TextChanged, R147P37.TextChanged, R147P42.TextChanged, R147P43.TextChanged, _
        R147P18.TextChanged, R147P3.TextChanged, R147P38.TextChanged, R147P13.TextChanged, R147P23.TextChanged, R147P8.TextChanged, R147P33.TextChanged, R147P28.TextChanged, _
        R147P9.TextChanged, R147P34.TextChanged, R147P29.TextChanged, R147P39.TextChanged, R147P14.TextChanged, R147P24.TextChanged, R147P19.TextChanged, R147P4.TextChanged, _
        R147P44.TextChanged, R147P1.TextChanged, R147P6.TextChanged, R147P11.TextChanged, R147P16.TextChanged, R147P21.TextChanged, R147P26.TextChanged, R147P31.TextChanged, _
        R147P36.TextChanged, R147P41.TextChanged, R147P46.TextChanged, R347P22.TextChanged, R347P17.TextChanged, R347P12.TextChanged, R347P7.TextChanged, R347P2.TextChanged, _
        R347P23.TextChanged, R347P33.TextChanged, R347P28.TextChanged, R347P9.TextChanged, R347P34.TextChanged, R347P29.TextChanged, R347P39.TextChanged, R347P14.TextChanged, _
        R347P24.TextChanged, R347P19.TextChanged, R347P4.TextChanged, R347P44.TextChanged, R347P1.TextChanged, R347P6.TextChanged, R347P11.TextChanged, R347P16.TextChanged, _
        R347P21.TextChanged, R347P26.TextChanged, R347P31.TextChanged, R347P36.TextChanged, R347P41.TextChanged, R347P46.TextChanged, R347P13.TextChanged, R347P38.TextChanged, _
        R347P3.TextChanged, R347P18.TextChanged, R347P43.TextChanged, R347P42.TextChanged, R347P37.TextChanged, R347P32.TextChanged, R347P27.TextChanged, BRCP1.TextChanged, _
        BRCP3.TextChanged, BRCP2.TextChanged, R247P27.TextChanged, R247P32.TextChanged, R247P37.TextChanged, R247P42.TextChanged, R247P43.TextChanged, R247P18.TextChanged, _
        R247P3.TextChanged, R247P38.TextChanged, R247P13.TextChanged, R247P46.TextChanged, R247P45.TextChanged, R247P5.TextChanged, R247P20.TextChanged, R247P25.TextChanged, _
        R247P15.TextChanged, R247P40.TextChanged, R247P30.TextChanged, R247P35.TextChanged, R247P10.TextChanged, R247P41.TextChanged, R247P36.TextChanged, R247P31.TextChanged, _
        R247P26.TextChanged, R247P21.TextChanged, R247P16.TextChanged, R247P11.TextChanged, R247P6.TextChanged, R247P1.TextChanged, R247P44.TextChanged, R247P4.TextChanged, _
        R247P19.TextChanged, R247P24.TextChanged, R247P14.TextChanged, R247P39.TextChanged, R247P29.TextChanged, R247P34.TextChanged, R247P9.TextChanged, R247P28.TextChanged, _
        R247P33.TextChanged, R247P8.TextChanged, R247P23.TextChanged, R247P2.TextChanged, R247P7.TextChanged, R247P12.TextChanged, R247P17.TextChanged, R247P22.TextChanged, _
        R447P5.TextChanged, R447P20.TextChanged, R447P17.TextChanged, R447P23.TextChanged, R447P8.TextChanged, R447P14.TextChanged, R447P11.TextChanged, R447P2.TextChanged, _
        R447P26.TextChanged, R447P6.TextChanged, R447P21.TextChanged, R447P18.TextChanged, R447P24.TextChanged, R447P9.TextChanged, R447P15.TextChanged, R447P12.TextChanged, _
        R447P3.TextChanged, R447P27.TextChanged, R447P1.TextChanged, R447P4.TextChanged, R447P7.TextChanged, R447P10.TextChanged, R447P13.TextChanged, R447P16.TextChanged, _
        R447P19.TextChanged, R447P22.TextChanged, R447P25.TextChanged, R447P28.TextChanged, R147P10.TextChanged, R147P35.TextChanged, R147P30.TextChanged, R147P40.TextChanged, _
        R147P15.TextChanged, R147P25.TextChanged, R147P20.TextChanged, R147P5.TextChanged, R147P45.TextChanged, R347P10.TextChanged, R347P35.TextChanged, R347P30.TextChanged, _
        R347P40.TextChanged, R347P15.TextChanged, R347P25.TextChanged, R347P20.TextChanged, R347P5.TextChanged, R347P45.TextChanged, R237P1.TextChanged, R237P2.TextChanged, _
        R233P1.TextChanged, R234P1.TextChanged, R239P1.TextChanged, R236P1.TextChanged, R237P3.TextChanged, R234P2.TextChanged, R233P2.TextChanged, R233P3.TextChanged, _
        R238P1.TextChanged, R235P1.TextChanged, R233P4I.TextChanged, R233P5I.TextChanged, R233P4II.TextChanged, R233P5II.TextChanged, R340P5.TextChanged, R340P4.TextChanged, _
        R340P3.TextChanged, R340P2.TextChanged, R343P1.TextChanged, R341P1.TextChanged, R342P1.TextChanged, R340P1.TextChanged, R346P1.TextChanged, R345P1.TextChanged, _
        R240P1.TextChanged, R240P2.TextChanged, R240P3.TextChanged, R240P4.TextChanged, R240P5.TextChanged, R242P1.TextChanged, R241P1.TextChanged, R243P1.TextChanged, _
        R245P1.TextChanged, R246P1.TextChanged, R334P2.TextChanged, R337P3.TextChanged, R336P1.TextChanged, R339P1.TextChanged, R334P1.TextChanged, R335P1.TextChanged, _
        R338P1.TextChanged, R337P2.TextChanged, R337P1.TextChanged, R333P1.TextChanged, R333P5II.TextChanged, R333P4II.TextChanged, R333P5I.TextChanged, R333P4I.TextChanged, _
        R333P3.TextChanged, R333P2.TextChanged, R232P1.TextChanged, R139P2.TextChanged, R239P2.TextChanged, R339P2.TextChanged, MRN1.TextChanged, MRN3.TextChanged, _
        MRN2.TextChanged, R347P8.TextChanged
        ' This is the same guard as in JCI_TextChanged: no declaration, or _JCI.Ucitavanje set,
        ' means no write and no unsaved flag.
        If _JCI Is Nothing OrElse _JCI.Ucitavanje Then Exit Sub
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        ' The slot is the position (1-3) of an item on the BIS sheet. ime is the field name
        ' translated to the main-sheet form that UpisiRubriku understands.
        Dim slot As Integer
        Dim ime As String
        ' For MRN1 to MRN3, the digit after "MRN" is the slot and the name becomes plain "MRN".
        ' For example, "MRN2" gives slot 2 and ime "MRN".
        If txt.Name.StartsWith("MRN") Then
            slot = CInt(txt.Name.Substring(3))
            ime = "MRN"
        ElseIf txt.Name.StartsWith("R") AndAlso "123".Contains(txt.Name.Substring(1, 1)) Then
            slot = CInt(txt.Name.Substring(1, 1))
            ime = "R" & txt.Name.Substring(2)
        Else
            ' BR* header fields and R447 fields reach this branch and are not written, so they do
            ' not mark the form as unsaved.
            Exit Sub
        End If
        ' _PrvoNaimenovanjeBIS is treated as the 1-based number of the first item on the displayed
        ' BIS sheet. For example, _PrvoNaimenovanjeBIS = 4 and slot 3 give ndx = 4 - 1 + 2 = 5,
        ' which is the sixth item in Naimenovanja.
        Dim ndx As Integer = _PrvoNaimenovanjeBIS - 1 + (slot - 1)
        ' A slot that has no item behind it (ndx out of range) is not written. The label and the
        ' unsaved flag below are still updated.
        If ndx >= 0 AndAlso ndx < _JCI.Naimenovanja.Count Then UpisiRubriku(ime, txt.Text, _JCI.Naimenovanja(ndx))
        lblDuzinaTeksta.Text = "Ch " & txt.Text.Length.ToString
        NijeSnimljen = True
    End Sub

    ''' <summary>
    ''' Upisuje tekst polja RxPy u svojstvo RUBxPy deklaracije (rubrike 1-30, 48-54, A-D) ili
    ''' naimenovanja (rubrike 31-47). R5, R32 i R44 se izvode iz naimenovanja i ne upisuju se.
    ''' </summary>
    Private Sub UpisiRubriku(ByVal ime As String, ByVal tekst As String, ByVal Naimenovanje As clsNaimenovanje)
        ' The target defaults to the declaration. It is switched to the item below for rubrics 31
        ' to 46.
        Dim cilj As Object = _JCI
        ' By default the property name is "RUB" plus the field name without its leading "R". For
        ' example, "R23P1" becomes "RUB23P1". The cases below override this rule for names that do
        ' not fit it.
        Dim svojstvo As String = "RUB" & ime.Substring(1)
        Select Case ime
            ' These three fields are never written back from the form. They end the call before
            ' any property lookup.
            Case "R5P1", "R32P1", "R44P1"
                Exit Sub
            ' The default rule would give RUB14P4_1 and RUB14P4_2. These two cases map them to
            ' RUB14P4 and RUB14P5.
            Case "R14P4_1"
                svojstvo = "RUB14P4"
            Case "R14P4_2"
                svojstvo = "RUB14P5"
            ' RDP1 becomes "RUBDJ" + "P1" = RUBDJP1, and RDP4 becomes RUBDJP4. The next two cases
            ' swap the middle pair: RDP2 goes to RUBDJP3 and RDP3 goes to RUBDJP2.
            Case "RDP1", "RDP4"
                svojstvo = "RUBDJ" & ime.Substring(2)
            Case "RDP2"
                svojstvo = "RUBDJP3"
            Case "RDP3"
                svojstvo = "RUBDJP2"
            ' MRN typed on either sheet is written straight to the given item's MRN. On the main
            ' sheet that item is always item 0.
            Case "MRN"
                Naimenovanje.MRN = tekst
                Exit Sub
            ' The three parts of rubric 37 map to differently named item properties. R37P1 goes to
            ' RUB37P1I, R37P2 to RUB37P1II, and R37P3 to RUB37P2.
            Case "R37P1"
                Naimenovanje.RUB37P1I = tekst
                Exit Sub
            Case "R37P2"
                Naimenovanje.RUB37P1II = tekst
                Exit Sub
            Case "R37P3"
                Naimenovanje.RUB37P2 = tekst
                Exit Sub
        End Select
        ' R47P1-R47P45 form a grid of nine rows by five columns over Naimenovanje.Obracuni, and
        ' R47P46 is the total. For example, k = 13 gives row (13 - 1) \ 5 = 2, the third
        ' clsObracunDazbina, and column (13 - 1) Mod 5 = 2, which is Stopa. This assumes Obracuni
        ' holds at least nine entries. Any other k is ignored.
        If ime.StartsWith("R47P") Then
            Dim k As Integer = CInt(ime.Substring(4))
            If k = 46 Then
                Naimenovanje.RUB47Ukupno = tekst
            ElseIf k >= 1 AndAlso k <= 45 Then
                Dim o As clsObracunDazbina = Naimenovanje.Obracuni((k - 1) \ 5)
                Select Case (k - 1) Mod 5
                    Case 0 : o.Vrsta = tekst
                    Case 1 : o.Osnovica = tekst
                    Case 2 : o.Stopa = tekst
                    Case 3 : o.Iznos = tekst
                    Case 4 : o.NacinPlacanja = tekst
                End Select
            End If
            ' Rubric 47 always ends here, so its fields never reach the reflection lookup below.
            Exit Sub
        End If
        ' This collects the digits that directly follow the leading "R". "R33P4I" gives "33" and
        ' "R14P4_1" gives "14". "RDP1" gives an empty string, so D fields stay on the declaration.
        Dim broj As String = New String(ime.Substring(1).TakeWhile(Function(c) Char.IsDigit(c)).ToArray())
        ' Rubrics 31 to 46 are stored on the item. Every other number, and every name without a
        ' number, is written to _JCI.
        If broj <> "" AndAlso CInt(broj) >= 31 AndAlso CInt(broj) <= 46 Then cilj = Naimenovanje

        ' GetProperty looks up a public property by its exact, case-sensitive name. A missing or
        ' read-only property makes the edit a silent no-op.
        Dim p As PropertyInfo = cilj.GetType().GetProperty(svojstvo)
        If p Is Nothing OrElse Not p.CanWrite Then Exit Sub
        ' String properties receive the text exactly as typed, without trimming.
        If p.PropertyType Is GetType(String) Then
            p.SetValue(cilj, tekst, Nothing)
        ElseIf p.PropertyType Is GetType(Integer) Then
            Dim i As Integer
            ' When TryParse fails, i stays 0. Empty or unparsable text is therefore stored as 0,
            ' not left unchanged.
            Integer.TryParse(tekst.Trim, NumberStyles.Number, CultureInfo.CurrentCulture, i)
            p.SetValue(cilj, i, Nothing)
        ElseIf p.PropertyType Is GetType(Decimal) Then
            Dim d As Decimal
            ' Parsing uses the current culture. Under a culture with a comma decimal separator and
            ' a dot group separator, "1.234,50" becomes 1234.50. Unparsable text stores 0.
            ' Properties of any type other than String, Integer or Decimal are not written.
            Decimal.TryParse(tekst.Trim, NumberStyles.Number, CultureInfo.CurrentCulture, d)
            p.SetValue(cilj, d, Nothing)
        End If
    End Sub
#End Region

#Region "KeyDown"
    ''' <summary>
    ''' Tasteri u poljima zaglavlja JCI (polja naimenovanja obradjuje Naimenovanje_KeyDown).
    ''' </summary>
    Private Sub JCI_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
        R2P3.KeyDown, R2P2.KeyDown, R2P1.KeyDown, R2P5.KeyDown, R2P4.KeyDown, R8P3.KeyDown, R8P2.KeyDown, R8P1.KeyDown, _
        R8P5.KeyDown, R8P4.KeyDown, RDP1.KeyDown, RDP3.KeyDown, RDP2.KeyDown, RDP4.KeyDown, R54P1.KeyDown, R54P3.KeyDown, _
        R54P4.KeyDown, R54P5.KeyDown, R54P2.KeyDown, R7P1.KeyDown, R7P2.KeyDown, R28P2.KeyDown, R28P1.KeyDown, R24P1.KeyDown, _
        R24P2.KeyDown, R22P2.KeyDown, R22P1.KeyDown, R23P1.KeyDown, R20P3.KeyDown, R20P2.KeyDown, R20P1.KeyDown, R16P2.KeyDown, _
        R16P1.KeyDown, R15P2.KeyDown, R17P1.KeyDown, R15P3.KeyDown, R17P2.KeyDown, R11P1.KeyDown, R12P1.KeyDown, R10P1.KeyDown, _
        R13P1.KeyDown, R10P2.KeyDown, R9P2.KeyDown, R9P3.KeyDown, R9P1.KeyDown, RAP2.KeyDown, RAP1.KeyDown, RAP3.KeyDown, _
        R3P1.KeyDown, R5P1.KeyDown, R6P1.KeyDown, R4P1.KeyDown, R3P2.KeyDown, R1P3.KeyDown, R1P2.KeyDown, R1P1.KeyDown, _
        R1P4.KeyDown, R15P1.KeyDown, R17P3.KeyDown, R27P1.KeyDown, R26P1.KeyDown, R25P1.KeyDown, R21P3.KeyDown, R21P1.KeyDown, _
        R21P2.KeyDown, R18P1.KeyDown, R19P1.KeyDown, R18P3.KeyDown, R18P2.KeyDown, R30P1.KeyDown, R29P1.KeyDown, R53P1.KeyDown, _
        R51P5.KeyDown, R51P6.KeyDown, R52P4.KeyDown, R52P1.KeyDown, R52P2.KeyDown, R52P3.KeyDown, R51P1.KeyDown, R51P2.KeyDown, _
        R51P3.KeyDown, R51P4.KeyDown, R50P2.KeyDown, R50P3.KeyDown, R50P1.KeyDown, R50P4.KeyDown, R50P5.KeyDown, R50P6.KeyDown, _
        RCP1.KeyDown, RCP3.KeyDown, RCP2.KeyDown, RBP1.KeyDown, R48P1.KeyDown, R49P1.KeyDown, R48P2.KeyDown, R48P3.KeyDown, _
        R48P4.KeyDown, R48P5.KeyDown, R49P2.KeyDown, R49P3.KeyDown, R49P4.KeyDown, R14P1.KeyDown, R14P2.KeyDown, R14P3.KeyDown, _
        R14P4_2.KeyDown, R14P4_1.KeyDown, R14PP.KeyDown, R54P6.KeyDown
        ' The control's Tag is expected to hold its clsPoljeOpis description, which
        ' ZajednickiTasteri reads for F1, F2, F3, F6 and F8.
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        Dim Polje As clsPoljeOpis = CType(txt.Tag, clsPoljeOpis)
        ' F4 and F9 are resolved per field here. Every other key falls through to
        ' ZajednickiTasteri with BIS = False.
        Select Case e.KeyCode
            Case Keys.F4
                Select Case txt.Name
                    ' Any field of a group passes the whole group to PrikaziAdresar, so F4 gives
                    ' the same call from each member of the group.
                    Case R2P1.Name, R2P2.Name, R2P3.Name, R2P5.Name
                        PrikaziAdresar(R2P1, R2P2, R2P3, R2P5)
                    Case R8P1.Name, R8P2.Name, R8P3.Name, R8P5.Name
                        PrikaziAdresar(R8P1, R8P2, R8P3, R8P5)
                    Case R14P1.Name, R14P2.Name, R14P3.Name
                        PrikaziAdresar(R14P1, R14P2, R14P3)
                    Case R50P1.Name, R50P2.Name, R50P3.Name
                        PrikaziAdresar(R50P1, R50P2, R50P3)
                    Case R48P1.Name, R48P2.Name, R48P3.Name, R48P4.Name, R48P5.Name
                        PrikaziGarancije()
                    Case R52P1.Name, R52P2.Name, R52P3.Name, R52P4.Name
                        PrikaziGarancijeTranzit()
                    Case R6P1.Name, R22P1.Name
                        PrikaziPregledNaimenovanja()
                    Case R16P1.Name, R16P2.Name
                        ProveriPovlasticuZaEURSvaNaimenovanja(True)
                    Case R50P5.Name, R54P1.Name
                        ' Assigning Text raises TextChanged, so the filled-in value also reaches
                        ' the declaration through JCI_TextChanged.
                        If Not txt.TotalnoBlokirano Then txt.Text = _Shared.UlogovanaOrgJed.Mesto
                    Case R50P6.Name, R49P4.Name, R54P2.Name
                        ' The format always uses two digits for day and month and four for the
                        ' year, with dots as literal separators.
                        If Not txt.TotalnoBlokirano Then txt.Text = Date.Now.ToString("dd.MM.yyyy")
                    Case R14PP.Name
                        ' F4 toggles the field between "1" and "2". "1" becomes "2", and anything
                        ' else, including an empty field, becomes "1".
                        If Not txt.TotalnoBlokirano Then txt.Text = IIf(txt.Text.Trim = "1", "2", "1")
                    Case R14P4_1.Name, R14P4_2.Name
                        ' Zastupa se izvoznik (R2) kod izvoza, a uvoznik (R8) kod uvoza.
                        If txt.TotalnoBlokirano Then Exit Sub
                        ' Trim removes the joining space when one part is empty. For example, an
                        ' empty R2P2 with R2P3 = "X" gives "X".
                        If _JCI.Posao = 1 Then txt.Text = (R2P2.Text & " " & R2P3.Text).Trim Else txt.Text = (R8P2.Text & " " & R8P3.Text).Trim
                End Select
            Case Keys.F9
                Select Case txt.Name
                    ' F9 passes R14P1 together with only the pressed field, unlike F4, which fills
                    ' the field from R2 or R8.
                    Case R14P4_1.Name
                        PrikaziAdresar(R14P1, R14P4_1)
                    Case R14P4_2.Name
                        PrikaziAdresar(R14P1, R14P4_2)
                End Select
            Case Else
                ' F1, F2, F3, F5, F6 and F8 are shared with the BIS sheet. BIS = False marks the
                ' call as coming from the main sheet.
                ZajednickiTasteri(txt, Polje, e, False)
        End Select
    End Sub

    ''' <summary>
    ''' Tasteri u poljima BIS lista; slot 1-3 u imenu polja (R1xx, R2xx, R3xx, MRN1-3) bira
    ''' naimenovanje _PrvoNaimenovanjeBIS - 1 + (slot - 1).
    ''' </summary>
    Private Sub BIS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
        BR8P3.KeyDown, BR8P2.KeyDown, BR8P1.KeyDown, BR1P1.KeyDown, BR1P3.KeyDown, BR1P2.KeyDown, BR3P1.KeyDown, BR3P2.KeyDown, _
        BRAP2.KeyDown, BRAP1.KeyDown, BRAP3.KeyDown, R131P3.KeyDown, R131P1.KeyDown, R131P2.KeyDown, R131P4.KeyDown, R132P1.KeyDown, _
        R133P1.KeyDown, R133P2.KeyDown, R133P3.KeyDown, R133P4I.KeyDown, R133P5I.KeyDown, R133P4II.KeyDown, R133P5II.KeyDown, R135P1.KeyDown, _
        R138P1.KeyDown, R134P1.KeyDown, R137P1.KeyDown, R139P1.KeyDown, R136P1.KeyDown, R137P3.KeyDown, R134P2.KeyDown, R137P2.KeyDown, _
        R145P1.KeyDown, R146P1.KeyDown, R140P1.KeyDown, R142P1.KeyDown, R141P1.KeyDown, R143P1.KeyDown, R140P2.KeyDown, R140P3.KeyDown, _
        R140P4.KeyDown, R140P5.KeyDown, R144P1.KeyDown, R231P1.KeyDown, R231P2.KeyDown, R231P4.KeyDown, R231P3.KeyDown, R244P1.KeyDown, _
        R344P1.KeyDown, R331P4.KeyDown, R331P2.KeyDown, R331P1.KeyDown, R332P1.KeyDown, R331P3.KeyDown, R147P2.KeyDown, R147P7.KeyDown, _
        R147P12.KeyDown, R147P17.KeyDown, R147P22.KeyDown, R147P27.KeyDown, R147P32.KeyDown, R147P37.KeyDown, R147P42.KeyDown, R147P43.KeyDown, _
        R147P18.KeyDown, R147P3.KeyDown, R147P38.KeyDown, R147P13.KeyDown, R147P23.KeyDown, R147P8.KeyDown, R147P33.KeyDown, R147P28.KeyDown, _
        R147P9.KeyDown, R147P34.KeyDown, R147P29.KeyDown, R147P39.KeyDown, R147P14.KeyDown, R147P24.KeyDown, R147P19.KeyDown, R147P4.KeyDown, _
        R147P44.KeyDown, R147P1.KeyDown, R147P6.KeyDown, R147P11.KeyDown, R147P16.KeyDown, R147P21.KeyDown, R147P26.KeyDown, R147P31.KeyDown, _
        R147P36.KeyDown, R147P41.KeyDown, R147P46.KeyDown, R347P22.KeyDown, R347P17.KeyDown, R347P12.KeyDown, R347P7.KeyDown, R347P2.KeyDown, _
        R347P23.KeyDown, R347P8.KeyDown, R347P33.KeyDown, R347P28.KeyDown, R347P9.KeyDown, R347P34.KeyDown, R347P29.KeyDown, R347P39.KeyDown, R347P14.KeyDown, _
        R347P24.KeyDown, R347P19.KeyDown, R347P4.KeyDown, R347P44.KeyDown, R347P1.KeyDown, R347P6.KeyDown, R347P11.KeyDown, R347P16.KeyDown, _
        R347P21.KeyDown, R347P26.KeyDown, R347P31.KeyDown, R347P36.KeyDown, R347P41.KeyDown, R347P46.KeyDown, R347P13.KeyDown, R347P38.KeyDown, _
        R347P3.KeyDown, R347P18.KeyDown, R347P43.KeyDown, R347P42.KeyDown, R347P37.KeyDown, R347P32.KeyDown, R347P27.KeyDown, BRCP1.KeyDown, _
        BRCP3.KeyDown, BRCP2.KeyDown, R247P27.KeyDown, R247P32.KeyDown, R247P37.KeyDown, R247P42.KeyDown, R247P43.KeyDown, R247P18.KeyDown, _
        R247P3.KeyDown, R247P38.KeyDown, R247P13.KeyDown, R247P46.KeyDown, R247P45.KeyDown, R247P5.KeyDown, R247P20.KeyDown, R247P25.KeyDown, _
        R247P15.KeyDown, R247P40.KeyDown, R247P30.KeyDown, R247P35.KeyDown, R247P10.KeyDown, R247P41.KeyDown, R247P36.KeyDown, R247P31.KeyDown, _
        R247P26.KeyDown, R247P21.KeyDown, R247P16.KeyDown, R247P11.KeyDown, R247P6.KeyDown, R247P1.KeyDown, R247P44.KeyDown, R247P4.KeyDown, _
        R247P19.KeyDown, R247P24.KeyDown, R247P14.KeyDown, R247P39.KeyDown, R247P29.KeyDown, R247P34.KeyDown, R247P9.KeyDown, R247P28.KeyDown, _
        R247P33.KeyDown, R247P8.KeyDown, R247P23.KeyDown, R247P2.KeyDown, R247P7.KeyDown, R247P12.KeyDown, R247P17.KeyDown, R247P22.KeyDown, _
        R447P5.KeyDown, R447P20.KeyDown, R447P17.KeyDown, R447P23.KeyDown, R447P8.KeyDown, R447P14.KeyDown, R447P11.KeyDown, R447P2.KeyDown, _
        R447P26.KeyDown, R447P6.KeyDown, R447P21.KeyDown, R447P18.KeyDown, R447P24.KeyDown, R447P9.KeyDown, R447P15.KeyDown, R447P12.KeyDown, _
        R447P3.KeyDown, R447P27.KeyDown, R447P1.KeyDown, R447P4.KeyDown, R447P7.KeyDown, R447P10.KeyDown, R447P13.KeyDown, R447P16.KeyDown, _
        R447P19.KeyDown, R447P22.KeyDown, R447P25.KeyDown, R447P28.KeyDown, R147P10.KeyDown, R147P35.KeyDown, R147P30.KeyDown, R147P40.KeyDown, _
        R147P15.KeyDown, R147P25.KeyDown, R147P20.KeyDown, R147P5.KeyDown, R147P45.KeyDown, R347P10.KeyDown, R347P35.KeyDown, R347P30.KeyDown, _
        R347P40.KeyDown, R347P15.KeyDown, R347P25.KeyDown, R347P20.KeyDown, R347P5.KeyDown, R347P45.KeyDown, R237P1.KeyDown, R237P2.KeyDown, _
        R233P1.KeyDown, R234P1.KeyDown, R239P1.KeyDown, R236P1.KeyDown, R237P3.KeyDown, R234P2.KeyDown, R233P2.KeyDown, R233P3.KeyDown, _
        R238P1.KeyDown, R235P1.KeyDown, R233P4I.KeyDown, R233P5I.KeyDown, R233P4II.KeyDown, R233P5II.KeyDown, R340P5.KeyDown, R340P4.KeyDown, _
        R340P3.KeyDown, R340P2.KeyDown, R343P1.KeyDown, R341P1.KeyDown, R342P1.KeyDown, R340P1.KeyDown, R346P1.KeyDown, R345P1.KeyDown, _
        R240P1.KeyDown, R240P2.KeyDown, R240P3.KeyDown, R240P4.KeyDown, R240P5.KeyDown, R242P1.KeyDown, R241P1.KeyDown, R243P1.KeyDown, _
        R245P1.KeyDown, R246P1.KeyDown, R334P2.KeyDown, R337P3.KeyDown, R336P1.KeyDown, R339P1.KeyDown, R334P1.KeyDown, R335P1.KeyDown, _
        R338P1.KeyDown, R337P2.KeyDown, R337P1.KeyDown, R333P1.KeyDown, R333P5II.KeyDown, R333P4II.KeyDown, R333P5I.KeyDown, R333P4I.KeyDown, _
        R333P3.KeyDown, R333P2.KeyDown, R232P1.KeyDown, R139P2.KeyDown, R239P2.KeyDown, R339P2.KeyDown, MRN1.KeyDown, MRN3.KeyDown, _
        MRN2.KeyDown
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        Dim Polje As clsPoljeOpis = CType(txt.Tag, clsPoljeOpis)
        ' Slot 0 covers names that do not match the pattern below: the BR* headers, the R447
        ' fields and MRN1 to MRN3. For these, F4 and F7 do nothing.
        Dim slot As Integer = 0
        Dim ime As String = txt.Name
        ' "R147P12" gives slot 1 and ime "R47P12". Unlike BIS_TextChanged, MRN fields are not
        ' given a slot here.
        If txt.Name.StartsWith("R") AndAlso "123".Contains(txt.Name.Substring(1, 1)) AndAlso txt.Name.Length > 4 Then
            slot = CInt(txt.Name.Substring(1, 1))
            ime = "R" & txt.Name.Substring(2)
        End If
        ' With slot 0 the index falls back to the first item on the sheet. For example,
        ' _PrvoNaimenovanjeBIS = 4 and slot 2 give ndx = 4.
        Dim ndx As Integer = _PrvoNaimenovanjeBIS - 1 + IIf(slot > 0, slot - 1, 0)
        Select Case e.KeyCode
            Case Keys.F2
                ' On this sheet, F2 goes to PrikaziSifarnikBIS instead of PrikaziSifarnik. It is
                ' caught here, so the F2 branch of ZajednickiTasteri is never reached from the BIS
                ' sheet.
                If Polje.TipSifarnika <> clsPoljeOpis.ESifarnik.Bez_Sifarnika Then PrikaziSifarnikBIS(txt, Polje)
            Case Keys.F4
                ' F4 only acts on slot fields whose item exists. Out-of-range slots are ignored.
                If slot = 0 OrElse ndx >= _JCI.Naimenovanja.Count Then Exit Sub
                Select Case ime
                    Case "R31P3", "R33P1", "R33P2", "R33P3", "R33P4I", "R33P4II", "R33P5I", "R33P5II"
                        PrikaziCarinskuTarifu(_JCI.Naimenovanja(ndx))
                    Case "R31P1", "R35P1", "R38P1", "R41P1", "R42P1"
                        PrikaziPregledNaimenovanja()
                    Case "R44P1"
                        ' PrikaziPrilozeneIsprave receives the 1-based item number, ndx + 1.
                        PrikaziPrilozeneIsprave(txt, ndx + 1)
                    Case "R46P1"
                        ' The "n" format uses the current culture's group separator and two
                        ' decimals. Assigning Text raises BIS_TextChanged, which writes R46P1 to
                        ' the same item. SelectAll leaves the value selected so the next keystroke
                        ' replaces it.
                        txt.Text = CarinskaOsnovica(_JCI.Naimenovanja(ndx), _JCI.RUB23P1).ToString("n")
                        txt.SelectAll()
                End Select
            Case Keys.F7
                ' F7 has the same precondition as F4: a slot field whose item exists.
                If slot = 0 OrElse ndx >= _JCI.Naimenovanja.Count Then Exit Sub
                Select Case ime
                    Case "R31P4"
                        PrikaziUnetaNaimenovanja(ndx)
                    Case "R41P1"
                        PrikaziKalkulatorAkcizeZaAlkohol(txt, True)
                End Select
            Case Keys.F9
                ' Any rubric 47 field, in slot 1 to 3 or R447, opens PrikaziObracunDazbina without
                ' an item index. R31P3 and R31P4 in an existing slot instead open
                ' PrikaziInterniSifarnik for that item.
                If ime.StartsWith("R47P") OrElse txt.Name.StartsWith("R447") Then
                    PrikaziObracunDazbina()
                ElseIf slot > 0 AndAlso (ime = "R31P3" OrElse ime = "R31P4") AndAlso ndx < _JCI.Naimenovanja.Count Then
                    PrikaziInterniSifarnik(ndx)
                End If
            Case Else
                ' All remaining keys use the shared handling, with BIS = True marking the call as
                ' coming from the BIS sheet.
                ZajednickiTasteri(txt, Polje, e, True)
        End Select
    End Sub

    ''' <summary>
    ''' F1 pravilnik, F2 šifarnik, F3 kalkulator, F5 broj BIS lista, F6 predefinisan tekst,
    ''' F8 zaključavanje polja, kao u Naimenovanje_KeyDown.
    ''' </summary>
    Private Sub ZajednickiTasteri(ByVal txt As TextBoxEx, ByVal Polje As clsPoljeOpis, ByVal e As KeyEventArgs, ByVal BIS As Boolean)
        Select Case e.KeyCode
            Case Keys.F1
                ' F1 passes the field's Pravilnik from its clsPoljeOpis description.
                PrikaziPravilnik(Polje.Pravilnik)
            Case Keys.F2
                ' F2 only opens a code list when the field has one. From BIS fields this branch is
                ' never reached, because BIS_KeyDown handles F2 itself.
                If Polje.TipSifarnika <> clsPoljeOpis.ESifarnik.Bez_Sifarnika Then PrikaziSifarnik(txt, Polje)
            Case Keys.F3
                ' Kalkulator is compared with EKalkulator.Da converted to Integer, so only that
                ' exact value opens the calculator.
                If Polje.Kalkulator = CInt(clsPoljeOpis.EKalkulator.Da) Then PrikaziKalkulator(txt)
            Case Keys.F5
                ' F5 applies to every field, with no check of the description or of blocking.
                UnosBrojaBISObrasca(txt)
            Case Keys.F6
                If txt.TotalnoBlokirano Then Exit Sub
                ' The predefined text only fills an empty or whitespace-only field, and existing
                ' text is never overwritten. Setting Text raises TextChanged, so the value is also
                ' written to the declaration.
                If txt.Text.Trim = "" Then txt.Text = Polje.PredefinisanTekst
            Case Keys.F8
                ' F8 toggles the control's Blokirano without checking TotalnoBlokirano. It then
                ' stores the new state in the description as 1 or 0 and shows the description's
                ' StatusnaPoruka.
                txt.Blokirano = Not txt.Blokirano
                Polje.Blokirano = IIf(txt.Blokirano, 1, 0)
                lblStatusnaPoruka.Text = Polje.StatusnaPoruka
        End Select
    End Sub
#End Region

End Class
