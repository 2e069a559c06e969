' Shows context help for the form's data-entry text fields each time one of them receives focus. A
' single Enter handler serves every TextBoxEx in its Handles list. It reads the field's descriptor
' from the Tag, then fills three labels with the field's name, its stored status message and its
' current character count. Depending on which name group the field belongs to, it then adds a
' function-key hint to the status label. Most groups list matching names under the R1, R2 and R3
' prefixes, and the 47 group also has R4, so a new field must be added both to the Handles clause
' and to the right Case.
#Region "Imports"

Imports System
Imports System.IO.Path
Imports System.Drawing.Color
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.DocumentClasses

Imports BarcodeLib
Imports Logistic.Biznis
Imports DRADENOR

#End Region

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

#Region "Load"

    ''' <summary>
    ''' Runs on focus entry for every control listed here. A control that is not in this list never
    ''' updates the labels, even if its name appears in a Case below. Every sender is cast to
    ''' TextBoxEx, so only that control type can be added here.
    ''' </summary>
    Private Sub BIS_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BR8P3.Enter, BR8P2.Enter, BR8P1.Enter, BR1P1.Enter, BR1P3.Enter, BR1P2.Enter, BR3P1.Enter, BR3P2.Enter, BRAP2.Enter, BRAP1.Enter _
        , BRAP3.Enter, R131P3.Enter, R131P1.Enter, R131P2.Enter, R131P4.Enter, R132P1.Enter, R133P1.Enter, R133P2.Enter, R133P3.Enter, R133P4I.Enter _
        , R133P5I.Enter, R133P4II.Enter, R133P5II.Enter, R135P1.Enter, R138P1.Enter, R134P1.Enter, R137P1.Enter, R139P1.Enter, R136P1.Enter, R137P3.Enter _
        , R134P2.Enter, R137P2.Enter, R145P1.Enter, R146P1.Enter, R140P1.Enter, R142P1.Enter, R141P1.Enter, R143P1.Enter, R140P2.Enter, R140P3.Enter _
        , R140P4.Enter, R140P5.Enter, R144P1.Enter, R231P1.Enter, R231P2.Enter, R231P4.Enter, R231P3.Enter, R244P1.Enter, R344P1.Enter, R331P4.Enter _
        , R331P2.Enter, R331P1.Enter, R332P1.Enter, R331P3.Enter, R147P2.Enter, R147P7.Enter, R147P12.Enter, R147P17.Enter, R147P22.Enter, R147P27.Enter _
        , R147P32.Enter, R147P37.Enter, R147P42.Enter, R147P43.Enter, R147P18.Enter, R147P3.Enter, R147P38.Enter, R147P13.Enter, R147P23.Enter, R147P8.Enter _
        , R147P33.Enter, R147P28.Enter, R147P9.Enter, R147P34.Enter, R147P29.Enter, R147P39.Enter, R147P14.Enter, R147P24.Enter, R147P19.Enter, R147P4.Enter _
        , R147P44.Enter, R147P1.Enter, R147P6.Enter, R147P11.Enter, R147P16.Enter, R147P21.Enter, R147P26.Enter, R147P31.Enter, R147P36.Enter, R147P41.Enter _
        , R147P46.Enter, R347P22.Enter, R347P17.Enter, R347P12.Enter, R347P7.Enter, R347P2.Enter, R347P23.Enter, R347P8.Enter, R347P33.Enter, R347P28.Enter, R347P9.Enter _
        , R347P34.Enter, R347P29.Enter, R347P39.Enter, R347P14.Enter, R347P24.Enter, R347P19.Enter, R347P4.Enter, R347P44.Enter, R347P1.Enter, R347P6.Enter _
        , R347P11.Enter, R347P16.Enter, R347P21.Enter, R347P26.Enter, R347P31.Enter, R347P36.Enter, R347P41.Enter, R347P46.Enter, R347P13.Enter, R347P38.Enter _
        , R347P3.Enter, R347P18.Enter, R347P43.Enter, R347P42.Enter, R347P37.Enter, R347P32.Enter, R347P27.Enter, BRCP1.Enter, BRCP3.Enter, BRCP2.Enter _
        , R247P27.Enter, R247P32.Enter, R247P37.Enter, R247P42.Enter, R247P43.Enter, R247P18.Enter, R247P3.Enter, R247P38.Enter, R247P13.Enter, R247P46.Enter _
        , R247P45.Enter, R247P5.Enter, R247P20.Enter, R247P25.Enter, R247P15.Enter, R247P40.Enter, R247P30.Enter, R247P35.Enter, R247P10.Enter, R247P41.Enter _
        , R247P36.Enter, R247P31.Enter, R247P26.Enter, R247P21.Enter, R247P16.Enter, R247P11.Enter, R247P6.Enter, R247P1.Enter, R247P44.Enter, R247P4.Enter _
        , R247P19.Enter, R247P24.Enter, R247P14.Enter, R247P39.Enter, R247P29.Enter, R247P34.Enter, R247P9.Enter, R247P28.Enter, R247P33.Enter, R247P8.Enter _
        , R247P23.Enter, R247P2.Enter, R247P7.Enter, R247P12.Enter, R247P17.Enter, R247P22.Enter, R447P5.Enter, R447P20.Enter, R447P17.Enter, R447P23.Enter _
        , R447P8.Enter, R447P14.Enter, R447P11.Enter, R447P2.Enter, R447P26.Enter, R447P6.Enter, R447P21.Enter, R447P18.Enter, R447P24.Enter, R447P9.Enter _
        , R447P15.Enter, R447P12.Enter, R447P3.Enter, R447P27.Enter, R447P1.Enter, R447P4.Enter, R447P7.Enter, R447P10.Enter, R447P13.Enter, R447P16.Enter _
        , R447P19.Enter, R447P22.Enter, R447P25.Enter, R447P28.Enter, R147P10.Enter, R147P35.Enter, R147P30.Enter, R147P40.Enter, R147P15.Enter, R147P25.Enter _
        , R147P20.Enter, R147P5.Enter, R147P45.Enter, R347P10.Enter, R347P35.Enter, R347P30.Enter, R347P40.Enter, R347P15.Enter, R347P25.Enter, R347P20.Enter _
        , R347P5.Enter, R347P45.Enter, R237P1.Enter, R237P2.Enter, R233P1.Enter, R234P1.Enter, R239P1.Enter, R236P1.Enter, R237P3.Enter, R234P2.Enter _
        , R233P2.Enter, R233P3.Enter, R238P1.Enter, R235P1.Enter, R233P4I.Enter, R233P5I.Enter, R233P4II.Enter, R233P5II.Enter, R340P5.Enter, R340P4.Enter _
        , R340P3.Enter, R340P2.Enter, R343P1.Enter, R341P1.Enter, R342P1.Enter, R340P1.Enter, R346P1.Enter, R345P1.Enter, R240P1.Enter, R240P2.Enter _
        , R240P3.Enter, R240P4.Enter, R240P5.Enter, R242P1.Enter, R241P1.Enter, R243P1.Enter, R245P1.Enter, R246P1.Enter, R334P2.Enter, R337P3.Enter _
        , R336P1.Enter, R339P1.Enter, R334P1.Enter, R335P1.Enter, R338P1.Enter, R337P2.Enter, R337P1.Enter, R333P1.Enter, R333P5II.Enter, R333P4II.Enter _
        , R333P5I.Enter, R333P4I.Enter, R333P3.Enter, R333P2.Enter, R232P1.Enter, R139P2.Enter, R239P2.Enter, R339P2.Enter, MRN1.Enter, MRN3.Enter _
        , MRN2.Enter


        ' The Tag must hold a clsPoljeOpis. Any other object makes CType throw
        ' InvalidCastException. An empty Tag gives Nothing, and reading StatusnaPoruka on the next
        ' lines then throws NullReferenceException.
        Dim o As clsPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)
        ' Shows the control's Name as the field label. The Select Case below also relies on these
        ' names, so renaming a control changes both the label and which hint the field gets.
        lblOznakaRubrike.Text = CType(sender, TextBoxEx).Name
        lblStatusnaPoruka.Text = o.StatusnaPoruka
        ' Shows the text length only as it is when focus arrives; this handler does not refresh it
        ' while typing. For example, a field holding "12345" shows "Ch 5", and an empty field
        ' shows "Ch 0".
        lblDuzinaTeksta.Text = "Ch " & CType(sender, TextBoxEx).Text.Length.ToString

        ' Picks the hint group by comparing the sender's Name with each listed control's Name.
        ' Only the first matching Case runs. Listed controls that match no Case, such as R132P1,
        ' R134P1, the MRN fields and the BR fields, keep only the descriptor's own status message.
        Select Case CType(sender, TextBoxEx).Name

            ' Each Case below follows the same rule. If the descriptor's message is blank after
            ' trimming, the hint replaces it. Otherwise the hint is appended after four spaces.
            ' For example, a message "X" becomes "X    (F9) - Interni šifarnik    (F7) - Uneta
            ' naimenovanja".
            Case R131P4.Name, R231P4.Name, R331P4.Name
                ' A message made only of spaces counts as empty here, so those spaces are dropped
                ' rather than kept in front of the hint.
                If lblStatusnaPoruka.Text.Trim = "" Then
                    lblStatusnaPoruka.Text = "(F9) - Interni šifarnik" & "    " & "(F7) - Uneta naimenovanja"
                Else
                    lblStatusnaPoruka.Text = lblStatusnaPoruka.Text & "    " & "(F9) - Interni šifarnik" & "    " & "(F7) - Uneta naimenovanja"
                End If

            Case R133P1.Name, R133P2.Name, R133P3.Name, R133P4I.Name, R133P4II.Name, R133P5I.Name, R133P5II.Name, R131P3.Name, R233P1.Name, R233P2.Name, R233P3.Name _
                , R233P4I.Name, R233P4II.Name, R233P5I.Name, R233P5II.Name, R231P3.Name, R333P1.Name, R333P2.Name, R333P3.Name, R333P4I.Name _
                , R333P4II.Name, R333P5I.Name, R333P5II.Name, R331P3.Name

                If lblStatusnaPoruka.Text.Trim = "" Then
                    lblStatusnaPoruka.Text = "(F4) - Carinska tarifa"
                Else
                    lblStatusnaPoruka.Text = lblStatusnaPoruka.Text & "    " & "(F4) - Carinska tarifa"
                End If

            ' Part 1 of the 35, 38, 42, 41 and 31 groups shares one F4 hint. The 41 fields also
            ' trigger the excise calculator below.
            Case R135P1.Name, R138P1.Name, R142P1.Name, R141P1.Name, R131P1.Name _
                , R235P1.Name, R238P1.Name, R242P1.Name, R241P1.Name, R231P1.Name _
                , R335P1.Name, R338P1.Name, R342P1.Name, R341P1.Name, R331P1.Name

                If lblStatusnaPoruka.Text.Trim = "" Then
                    lblStatusnaPoruka.Text = "(F4) - Pregled naimenovanja"
                Else
                    lblStatusnaPoruka.Text = lblStatusnaPoruka.Text & "    " & "(F4) - Pregled naimenovanja"
                End If

                ' These three checks cover only the 41 field of each prefix, and at most one of
                ' them can be true for a given sender. The calculator is shown with False as its
                ' second argument; the effect of that flag is decided by
                ' PrikaziKalkulatorAkcizeZaAlkohol, not here.
                If CType(sender, TextBoxEx).Name = R141P1.Name Then PrikaziKalkulatorAkcizeZaAlkohol(R141P1, False)
                If CType(sender, TextBoxEx).Name = R241P1.Name Then PrikaziKalkulatorAkcizeZaAlkohol(R241P1, False)
                If CType(sender, TextBoxEx).Name = R341P1.Name Then PrikaziKalkulatorAkcizeZaAlkohol(R341P1, False)

            ' The 44 field of each of the three prefixes gets the F4 hint for attached documents.
            Case R144P1.Name, R244P1.Name, R344P1.Name
                If lblStatusnaPoruka.Text.Trim = "" Then
                    lblStatusnaPoruka.Text = "(F4) - Priložene isprave"
                Else
                    lblStatusnaPoruka.Text = lblStatusnaPoruka.Text & "    " & "(F4) - Priložene isprave"
                End If

            ' The 46 field of each of the three prefixes gets the F4 hint for the statistical
            ' value.
            Case R146P1.Name, R246P1.Name, R346P1.Name
                If lblStatusnaPoruka.Text.Trim = "" Then
                    lblStatusnaPoruka.Text = "(F4) - Statistička vrednost"
                Else
                    lblStatusnaPoruka.Text = lblStatusnaPoruka.Text & "    " & "(F4) - Statistička vrednost"
                End If

            ' Covers every numbered part of the 47 group under the R1, R2 and R3 prefixes, and
            ' parts 1 to 28 under R4. All of them get the same F9 hint for the duty calculation.
            Case R147P2.Name, R147P7.Name, R147P12.Name, R147P17.Name, R147P22.Name _
                , R147P27.Name, R147P32.Name, R147P37.Name, R147P42.Name, R147P43.Name _
                , R147P18.Name, R147P3.Name, R147P38.Name, R147P13.Name, R147P23.Name _
                , R147P8.Name, R147P33.Name, R147P28.Name, R147P9.Name, R147P34.Name _
                , R147P29.Name, R147P39.Name, R147P14.Name, R147P24.Name, R147P19.Name _
                , R147P4.Name, R147P44.Name, R147P1.Name, R147P6.Name, R147P11.Name _
                , R147P16.Name, R147P21.Name, R147P26.Name, R147P31.Name, R147P36.Name _
                , R147P41.Name, R147P10.Name, R147P35.Name, R147P30.Name _
                , R147P40.Name, R147P15.Name, R147P25.Name, R147P20.Name, R147P5.Name, R147P45.Name, R147P46.Name _
                , R247P27.Name, R247P32.Name, R247P37.Name, R247P42.Name, R247P43.Name _
                , R247P18.Name, R247P3.Name, R247P38.Name, R247P13.Name, R247P46.Name, R247P45.Name _
                , R247P5.Name, R247P20.Name, R247P25.Name, R247P15.Name, R247P40.Name _
                , R247P30.Name, R247P35.Name, R247P10.Name, R247P41.Name, R247P36.Name _
                , R247P31.Name, R247P26.Name, R247P21.Name, R247P16.Name, R247P11.Name _
                , R247P6.Name, R247P1.Name, R247P44.Name, R247P4.Name, R247P19.Name _
                , R247P24.Name, R247P14.Name, R247P39.Name, R247P29.Name, R247P34.Name _
                , R247P9.Name, R247P28.Name, R247P33.Name, R247P8.Name, R247P23.Name _
                , R247P2.Name, R247P7.Name, R247P12.Name, R247P17.Name, R247P22.Name _
                , R347P22.Name, R347P17.Name, R347P12.Name, R347P7.Name, R347P2.Name _
                , R347P23.Name, R347P8.Name, R347P33.Name, R347P28.Name, R347P9.Name _
                , R347P34.Name, R347P29.Name, R347P39.Name, R347P14.Name, R347P24.Name _
                , R347P19.Name, R347P4.Name, R347P44.Name, R347P1.Name, R347P6.Name, R347P11.Name _
                , R347P16.Name, R347P21.Name, R347P26.Name, R347P31.Name, R347P36.Name _
                , R347P41.Name, R347P10.Name, R347P35.Name, R347P30.Name, R347P40.Name _
                , R347P15.Name, R347P25.Name, R347P20.Name, R347P5.Name, R347P45.Name _
                , R347P46.Name, R347P13.Name, R347P38.Name, R347P3.Name, R347P18.Name, R347P43.Name _
                , R347P42.Name, R347P37.Name, R347P32.Name, R347P27.Name _
                , R447P5.Name, R447P20.Name, R447P17.Name, R447P23.Name, R447P8.Name, R447P14.Name _
                , R447P11.Name, R447P2.Name, R447P26.Name, R447P6.Name, R447P21.Name, R447P18.Name _
                , R447P24.Name, R447P9.Name, R447P15.Name, R447P12.Name, R447P3.Name, R447P27.Name _
                , R447P1.Name, R447P4.Name, R447P7.Name, R447P10.Name, R447P13.Name, R447P16.Name _
                , R447P19.Name, R447P22.Name, R447P25.Name, R447P28.Name

                ' Uses the same replace-or-append rule as the other groups, so a non-blank
                ' descriptor message stays visible in front of the F9 hint.
                If lblStatusnaPoruka.Text.Trim = "" Then
                    lblStatusnaPoruka.Text = "(F9) - Obračun dažbina"
                Else
                    lblStatusnaPoruka.Text = lblStatusnaPoruka.Text & "    " & "(F9) - Obračun dažbina"
                End If

        End Select

    End Sub

#End Region

End Class
