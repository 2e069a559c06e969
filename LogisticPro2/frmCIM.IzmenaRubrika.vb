' Copies the text of many TextBoxEx fields on frmCIM into matching properties of the _CIM object
' as the text changes, so _CIM holds the latest entered values without a separate read step. One
' shared handler receives TextChanged from every field. It sets NijeSnimljen, shows the edited
' field's length in lblDuzinaTeksta, and then picks the target property by the sender's Name.
' Adding a field takes two matching edits: its TextChanged in the Handles list and a Case that
' writes its property. A field with only the first edit still updates the flag and the counter but
' never reaches _CIM.
Option Explicit On
Imports Logistic.Controls

Partial Public Class frmCIM
    Inherits Form

    ''' <summary>
    ''' The Handles clause and the Case list below cover the same controls, and the order inside the
    ''' Handles clause has no effect because dispatch is by name. Every listed control must be a
    ''' TextBoxEx, because both the counter line and the Select cast the sender with DirectCast,
    ''' which throws InvalidCastException for any other type.
    ''' </summary>
    Private Sub Rubrika_TextChanged(sender As Object, e As EventArgs) Handles R1P1.TextChanged, R1P2.TextChanged, R1P3.TextChanged, R1P5.TextChanged, R1P4.TextChanged, R1P6.TextChanged, R1P9.TextChanged, R1P8.TextChanged, R1P7.TextChanged,
        R2P1.TextChanged, R3P1.TextChanged, R4P4.TextChanged, R5P1.TextChanged, R4P6.TextChanged, R4P9.TextChanged, R4P7.TextChanged, R4P3.TextChanged,
        R4P5.TextChanged, R4P2.TextChanged, R6P1.TextChanged, R4P1.TextChanged, R4P8.TextChanged, R11P1.TextChanged, R10P1.TextChanged, R10P3.TextChanged,
        R16P7.TextChanged, R17P1.TextChanged, R12P8.TextChanged, R12P7.TextChanged, R12P6.TextChanged, R12P5.TextChanged, R12P4.TextChanged, R12P3.TextChanged,
        R12P2.TextChanged, R12P1.TextChanged, R18P1.TextChanged, R10P2.TextChanged, R14P2.TextChanged, R14P1.TextChanged, R13P1.TextChanged, R7P1.TextChanged,
        R9P1.TextChanged, R20P3.TextChanged, R20P8.TextChanged, R20P1.TextChanged, R20P2.TextChanged, R20P5.TextChanged, R20P6.TextChanged, R20P7.TextChanged,
        R16P3.TextChanged, R16P6.TextChanged, R16P5.TextChanged, R16P4.TextChanged, R16P2.TextChanged, R16P1.TextChanged, R30P1.TextChanged, R30P2.TextChanged,
        R8P1.TextChanged, R15P1.TextChanged, R20P4.TextChanged, R51P3.TextChanged, R51P4.TextChanged, R51P6.TextChanged, R51P7.TextChanged, R51P8.TextChanged,
        R51P9.TextChanged, R22P1.TextChanged, R23P1.TextChanged, R26P1.TextChanged, R26P2.TextChanged, R26P3.TextChanged, R27P2.TextChanged, R27P1.TextChanged,
        R27P3.TextChanged, R28P3.TextChanged, R28P1.TextChanged, R28P2.TextChanged, R26P4.TextChanged, R27P4.TextChanged, R28P4.TextChanged, R21P1.TextChanged,
        R50P1.TextChanged, R51P1.TextChanged, R51P2.TextChanged, R56P1.TextChanged, R57P1.TextChanged, R57P2.TextChanged, R58P1.TextChanged, R59P1.TextChanged,
        R29P1.TextChanged, R24P4.TextChanged, R24P5.TextChanged, R24P6.TextChanged, R24P3.TextChanged, R24P2.TextChanged, R24P1.TextChanged, R25P1.TextChanged,
        R51P5.TextChanged, R57P3.TextChanged
        ' Set first on every change of any listed field, so a change whose name matched no Case
        ' would still set it; this handler only ever sets it to True and never clears it.
        NijeSnimljen = True
        ' Shows the length of the field just changed, not a total across fields: typing a
        ' 12-character value into R4P2 shows "Ch 12", and emptying a field shows "Ch 0".
        lblDuzinaTeksta.Text = "Ch " & DirectCast(sender, TextBoxEx).Text.Length.ToString
        ' Compares Name strings, and Select Case runs only the first Case whose value equals the
        ' sender's name; with no Case Else, an unmatched name leaves _CIM untouched.
        Select Case DirectCast(sender, TextBoxEx).Name
            ' Each Case reads the control it names rather than the sender; because the names
            ' matched, both refer to the same control, so the value written is the text that just
            ' changed.
            Case R1P1.Name
                _CIM.RUB1P1 = R1P1.Text
            Case R1P2.Name
                _CIM.RUB1P2 = R1P2.Text
            Case R1P3.Name
                _CIM.RUB1P3 = R1P3.Text
            Case R1P4.Name
                _CIM.RUB1P4 = R1P4.Text
            Case R1P5.Name
                _CIM.RUB1P5 = R1P5.Text
            Case R1P6.Name
                _CIM.RUB1P6 = R1P6.Text
            Case R1P7.Name
                _CIM.RUB1P7 = R1P7.Text
            Case R1P8.Name
                _CIM.RUB1P8 = R1P8.Text
            Case R1P9.Name
                _CIM.RUB1P9 = R1P9.Text
            ' The same pattern holds throughout: control RxPy writes property RUBxPy, for example
            ' R12P3 into RUB12P3, so keep the digits of both names aligned when adding a Case.
            Case R2P1.Name
                _CIM.RUB2P1 = R2P1.Text
            Case R3P1.Name
                _CIM.RUB3P1 = R3P1.Text
            Case R4P1.Name
                _CIM.RUB4P1 = R4P1.Text
            Case R4P2.Name
                _CIM.RUB4P2 = R4P2.Text
            Case R4P3.Name
                _CIM.RUB4P3 = R4P3.Text
            Case R4P4.Name
                _CIM.RUB4P4 = R4P4.Text
            Case R4P5.Name
                _CIM.RUB4P5 = R4P5.Text
            Case R4P6.Name
                _CIM.RUB4P6 = R4P6.Text
            Case R4P7.Name
                _CIM.RUB4P7 = R4P7.Text
            Case R4P8.Name
                _CIM.RUB4P8 = R4P8.Text
            Case R4P9.Name
                _CIM.RUB4P9 = R4P9.Text
            Case R5P1.Name
                _CIM.RUB5P1 = R5P1.Text

            Case R6P1.Name
                _CIM.RUB6P1 = R6P1.Text
            Case R7P1.Name
                _CIM.RUB7P1 = R7P1.Text
            Case R8P1.Name
                _CIM.RUB8P1 = R8P1.Text
            Case R9P1.Name
                _CIM.RUB9P1 = R9P1.Text
            Case R10P1.Name
                _CIM.RUB10P1 = R10P1.Text
            Case R10P2.Name
                _CIM.RUB10P2 = R10P2.Text
            Case R10P3.Name
                _CIM.RUB10P3 = R10P3.Text
            Case R11P1.Name
                _CIM.RUB11P1 = R11P1.Text

            ' R12 has eight parts, P1 through P8, each with its own property; text is copied as
            ' is, including empty text, with no trimming or validation in this handler.
            Case R12P1.Name
                _CIM.RUB12P1 = R12P1.Text
            Case R12P2.Name
                _CIM.RUB12P2 = R12P2.Text
            Case R12P3.Name
                _CIM.RUB12P3 = R12P3.Text
            Case R12P4.Name
                _CIM.RUB12P4 = R12P4.Text
            Case R12P5.Name
                _CIM.RUB12P5 = R12P5.Text
            Case R12P6.Name
                _CIM.RUB12P6 = R12P6.Text
            Case R12P7.Name
                _CIM.RUB12P7 = R12P7.Text
            Case R12P8.Name
                _CIM.RUB12P8 = R12P8.Text

            Case R13P1.Name
                _CIM.RUB13P1 = R13P1.Text
            Case R14P1.Name
                _CIM.RUB14P1 = R14P1.Text
            Case R14P2.Name
                _CIM.RUB14P2 = R14P2.Text
            Case R15P1.Name
                _CIM.RUB15P1 = R15P1.Text
            Case R16P1.Name
                _CIM.RUB16P1 = R16P1.Text
            Case R16P2.Name
                _CIM.RUB16P2 = R16P2.Text
            Case R16P3.Name
                _CIM.RUB16P3 = R16P3.Text
            Case R16P4.Name
                _CIM.RUB16P4 = R16P4.Text
            Case R16P5.Name
                _CIM.RUB16P5 = R16P5.Text
            Case R16P6.Name
                _CIM.RUB16P6 = R16P6.Text
            Case R16P7.Name
                _CIM.RUB16P7 = R16P7.Text
            Case R17P1.Name
                _CIM.RUB17P1 = R17P1.Text
            Case R18P1.Name
                _CIM.RUB18P1 = R18P1.Text
            Case R20P1.Name
                _CIM.RUB20P1 = R20P1.Text
            Case R20P2.Name
                _CIM.RUB20P2 = R20P2.Text
            Case R20P3.Name
                _CIM.RUB20P3 = R20P3.Text
            Case R20P4.Name
                _CIM.RUB20P4 = R20P4.Text
            Case R20P5.Name
                _CIM.RUB20P5 = R20P5.Text
            Case R20P6.Name
                _CIM.RUB20P6 = R20P6.Text
            Case R20P7.Name
                _CIM.RUB20P7 = R20P7.Text
            Case R20P8.Name
                _CIM.RUB20P8 = R20P8.Text
            Case R21P1.Name
                _CIM.RUB21P1 = R21P1.Text
            Case R22P1.Name
                _CIM.RUB22P1 = R22P1.Text

            Case R23P1.Name
                _CIM.RUB23P1 = R23P1.Text

            ' R24 spans six parts and R26 to R28 four parts each; all of them also appear in the
            ' Handles clause, so every change in those fields reaches its own Case.
            Case R24P1.Name
                _CIM.RUB24P1 = R24P1.Text
            Case R24P2.Name
                _CIM.RUB24P2 = R24P2.Text
            Case R24P3.Name
                _CIM.RUB24P3 = R24P3.Text
            Case R24P4.Name
                _CIM.RUB24P4 = R24P4.Text
            Case R24P5.Name
                _CIM.RUB24P5 = R24P5.Text
            Case R24P6.Name
                _CIM.RUB24P6 = R24P6.Text

            Case R25P1.Name
                _CIM.RUB25P1 = R25P1.Text

            Case R26P1.Name
                _CIM.RUB26P1 = R26P1.Text
            Case R26P2.Name
                _CIM.RUB26P2 = R26P2.Text
            Case R26P3.Name
                _CIM.RUB26P3 = R26P3.Text
            Case R26P4.Name
                _CIM.RUB26P4 = R26P4.Text
            Case R27P1.Name
                _CIM.RUB27P1 = R27P1.Text
            Case R27P2.Name
                _CIM.RUB27P2 = R27P2.Text
            Case R27P3.Name
                _CIM.RUB27P3 = R27P3.Text
            Case R27P4.Name
                _CIM.RUB27P4 = R27P4.Text
            Case R28P1.Name
                _CIM.RUB28P1 = R28P1.Text
            Case R28P2.Name
                _CIM.RUB28P2 = R28P2.Text
            Case R28P3.Name
                _CIM.RUB28P3 = R28P3.Text
            Case R28P4.Name
                _CIM.RUB28P4 = R28P4.Text

            Case R29P1.Name
                _CIM.RUB29P1 = R29P1.Text

            Case R30P1.Name
                _CIM.RUB30P1 = R30P1.Text
            Case R30P2.Name
                _CIM.RUB30P2 = R30P2.Text

            ' Group numbers continue at 50 after 30; R51 has nine parts, the same count as R1 and
            ' R4.
            Case R50P1.Name
                _CIM.RUB50P1 = R50P1.Text
            Case R51P1.Name
                _CIM.RUB51P1 = R51P1.Text
            Case R51P2.Name
                _CIM.RUB51P2 = R51P2.Text
            Case R51P3.Name
                _CIM.RUB51P3 = R51P3.Text
            Case R51P4.Name
                _CIM.RUB51P4 = R51P4.Text
            Case R51P5.Name
                _CIM.RUB51P5 = R51P5.Text
            Case R51P6.Name
                _CIM.RUB51P6 = R51P6.Text
            Case R51P7.Name
                _CIM.RUB51P7 = R51P7.Text
            Case R51P8.Name
                _CIM.RUB51P8 = R51P8.Text
            Case R51P9.Name
                _CIM.RUB51P9 = R51P9.Text
            Case R56P1.Name
                _CIM.RUB56P1 = R56P1.Text
            Case R57P1.Name
                _CIM.RUB57P1 = R57P1.Text
            Case R57P2.Name
                _CIM.RUB57P2 = R57P2.Text
            ' R57P3 sits at the very end of the Handles clause but is grouped here with the other
            ' R57 parts, since Case order only matters when two names are equal.
            Case R57P3.Name
                _CIM.RUB57P3 = R57P3.Text
            Case R58P1.Name
                _CIM.RUB58P1 = R58P1.Text
            Case R59P1.Name
                ' Each event writes exactly one property, so a change to R59P1, like any other,
                ' leaves every other _CIM property as it was.
                _CIM.RUB59P1 = R59P1.Text
        End Select
    End Sub

End Class
