' Copies the values of the JCI object into the form's text boxes, one control per value, through
' the single method PrikaziPodatkeJCI. Document-level values go to their controls first. Then only
' the first entry of JCI.Naimenovanja fills the per-item controls, including its nine fixed
' Obracuni rows. Numeric values equal to zero are shown as empty text, and some numbers get a
' fixed format. JCI.Ucitavanje is set to True before any control is written and set back to False
' only after four helper routines run at the end.
Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

#Region "Popuni Rubrike"
    'PP2
    Private Sub PrikaziPodatkeJCI()
        ' The flag stays True through every assignment below and through the four helper calls,
        ' and is set back only on the last line, so it spans the whole load.
        JCI.Ucitavanje = True
        R1P1.Text = JCI.RUB1P1
        R1P2.Text = JCI.RUB1P2
        R1P3.Text = JCI.RUB1P3
        R1P4.Text = JCI.RUB1P4
        R2P1.Text = JCI.RUB2P1
        R2P2.Text = JCI.RUB2P2
        R2P3.Text = JCI.RUB2P3
        R2P4.Text = JCI.RUB2P4
        R2P5.Text = JCI.RUB2P5

        R3P1.Text = JCI.RUB3P1
        R3P2.Text = JCI.RUB3P2
        R4P1.Text = JCI.RUB4P1
        ' This field shows the number of items, not a stored value. The format "###000" pads to at
        ' least three digits: a count of 7 gives "007", 42 gives "042", and 1234 stays "1234".
        R5P1.Text = JCI.Naimenovanja.Count.ToString("###000")

        ' A zero is shown as an empty box. Any other value goes into Text through VB's implicit
        ' conversion to string, so 5 becomes "5". IIf evaluates both branches before choosing one.
        R6P1.Text = IIf(JCI.RUB6P1 = 0, "", JCI.RUB6P1)
        R7P1.Text = JCI.RUB7P1
        R7P2.Text = JCI.RUB7P2
        R8P1.Text = JCI.RUB8P1
        R8P2.Text = JCI.RUB8P2
        R8P3.Text = JCI.RUB8P3
        R8P4.Text = JCI.RUB8P4
        R8P5.Text = JCI.RUB8P5
        R9P1.Text = JCI.RUB9P1
        R9P2.Text = JCI.RUB9P2
        R9P3.Text = JCI.RUB9P3
        R10P1.Text = JCI.RUB10P1
        R10P2.Text = JCI.RUB10P2
        R11P1.Text = JCI.RUB11P1
        R12P1.Text = JCI.RUB12P1
        R13P1.Text = JCI.RUB13P1
        R14PP.Text = JCI.RUB14PP
        R14P1.Text = JCI.RUB14P1
        R14P2.Text = JCI.RUB14P2
        R14P3.Text = JCI.RUB14P3
        R14P4_1.Text = JCI.RUB14P4
        R14P4_2.Text = JCI.RUB14P5
        R15P1.Text = JCI.RUB15P1
        R15P2.Text = JCI.RUB15P2
        R15P3.Text = JCI.RUB15P3
        R16P1.Text = JCI.RUB16P1
        R16P2.Text = JCI.RUB16P2
        R17P1.Text = JCI.RUB17P1
        R17P2.Text = JCI.RUB17P2
        R17P3.Text = JCI.RUB17P3
        R18P1.Text = JCI.RUB18P1
        R18P2.Text = JCI.RUB18P2
        R18P3.Text = JCI.RUB18P3
        R19P1.Text = JCI.RUB19P1
        R20P1.Text = JCI.RUB20P1
        R20P2.Text = JCI.RUB20P2
        R20P3.Text = JCI.RUB20P3

        R21P1.Text = JCI.RUB21P1
        R21P2.Text = JCI.RUB21P2
        R21P3.Text = JCI.RUB21P3

        R22P1.Text = JCI.RUB22P1
        ' A zero amount is left blank. The "n" format adds group separators and two decimals by
        ' the current culture, so in en-US 1234.5 shows as "1,234.50".
        R22P2.Text = IIf(JCI.RUB22P2 = 0, "", JCI.RUB22P2.ToString("n"))
        ' This value always shows six decimals, and the "##0" part keeps at least one digit before
        ' the point. For example, 0.5 gives "0.500000" and 117.25 gives "117.250000". Zero is
        ' shown blank.
        R23P1.Text = IIf(JCI.RUB23P1 = 0, "", JCI.RUB23P1.ToString("##0.000000"))
        R24P1.Text = JCI.RUB24P1
        R24P2.Text = JCI.RUB24P2
        R25P1.Text = JCI.RUB25P1
        R26P1.Text = JCI.RUB26P1
        R27P1.Text = JCI.RUB27P1
        R28P1.Text = JCI.RUB28P1
        R28P2.Text = JCI.RUB28P2
        R29P1.Text = JCI.RUB29P1
        R30P1.Text = JCI.RUB30P1
        R48P1.Text = JCI.RUB48P1
        R48P2.Text = JCI.RUB48P2
        R48P3.Text = JCI.RUB48P3
        R48P4.Text = JCI.RUB48P4
        R48P5.Text = JCI.RUB48P5
        R49P1.Text = JCI.RUB49P1
        R49P2.Text = JCI.RUB49P2
        R49P3.Text = JCI.RUB49P3
        R49P4.Text = JCI.RUB49P4
        R50P1.Text = JCI.RUB50P1
        R50P2.Text = JCI.RUB50P2
        R50P3.Text = JCI.RUB50P3
        R50P4.Text = JCI.RUB50P4
        R50P5.Text = JCI.RUB50P5
        R50P6.Text = JCI.RUB50P6
        R51P1.Text = JCI.RUB51P1
        R51P2.Text = JCI.RUB51P2
        R51P3.Text = JCI.RUB51P3
        R51P4.Text = JCI.RUB51P4
        R51P5.Text = JCI.RUB51P5
        R51P6.Text = JCI.RUB51P6
        R52P1.Text = JCI.RUB52P1
        R52P2.Text = JCI.RUB52P2
        R52P3.Text = JCI.RUB52P3
        R52P4.Text = JCI.RUB52P4
        R53P1.Text = JCI.RUB53P1
        R54P1.Text = JCI.RUB54P1
        R54P2.Text = JCI.RUB54P2
        R54P3.Text = JCI.RUB54P3
        R54P4.Text = JCI.RUB54P4
        R54P5.Text = JCI.RUB54P5
        R54P6.Text = JCI.RUB54P6
        RAP1.Text = JCI.RUBAP1
        RAP2.Text = JCI.RUBAP2
        RAP3.Text = JCI.RUBAP3
        RCP1.Text = JCI.RUBCP1
        RCP2.Text = JCI.RUBCP2
        RCP3.Text = JCI.RUBCP3
        ' The control numbers do not follow the property numbers here. RDP2 shows RUBDJP3 and RDP3
        ' shows RUBDJP2. Any change must keep this mapping.
        RDP1.Text = JCI.RUBDJP1
        RDP2.Text = IIf(JCI.RUBDJP3 = 0, "", JCI.RUBDJP3)
        RDP3.Text = JCI.RUBDJP2
        RDP4.Text = JCI.RUBDJP4
        RBP1.Text = JCI.RUBBP1


        ' From here on every value comes from Naimenovanja(0), so the list must hold at least one
        ' entry. Other entries are not read by this method.
        R31P1.Text = IIf(JCI.Naimenovanja(0).RUB31P1 = 0, "", JCI.Naimenovanja(0).RUB31P1)
        R31P2.Text = JCI.Naimenovanja(0).RUB31P2
        R31P3.Text = JCI.Naimenovanja(0).RUB31P3
        R31P4.Text = JCI.Naimenovanja(0).RUB31P4

        ' RedniBroj is converted with a plain ToString and has no zero-to-blank rule, so 0 shows
        ' as "0".
        R32P1.Text = JCI.Naimenovanja(0).RedniBroj.ToString
        R33P1.Text = JCI.Naimenovanja(0).RUB33P1
        R33P2.Text = JCI.Naimenovanja(0).RUB33P2
        R33P3.Text = JCI.Naimenovanja(0).RUB33P3
        R33P4I.Text = JCI.Naimenovanja(0).RUB33P4I
        R33P4II.Text = JCI.Naimenovanja(0).RUB33P4II
        R33P5I.Text = JCI.Naimenovanja(0).RUB33P5I
        R33P5II.Text = JCI.Naimenovanja(0).RUB33P5II
        R34P1.Text = JCI.Naimenovanja(0).RUB34P1
        R34P2.Text = JCI.Naimenovanja(0).RUB34P2
        ' Like the other amount fields, this uses the zero-blank plus "n" pattern, so 0 is empty
        ' and 12.5 shows as "12.50" in en-US.
        R35P1.Text = IIf(JCI.Naimenovanja(0).RUB35P1 = 0, "", JCI.Naimenovanja(0).RUB35P1.ToString("n"))
        R36P1.Text = JCI.Naimenovanja(0).RUB36P1
        R37P1.Text = JCI.Naimenovanja(0).RUB37P1I
        R37P2.Text = JCI.Naimenovanja(0).RUB37P1II
        R37P3.Text = JCI.Naimenovanja(0).RUB37P2
        R38P1.Text = IIf(JCI.Naimenovanja(0).RUB38P1 = 0, "", JCI.Naimenovanja(0).RUB38P1.ToString("n"))
        R39P1.Text = JCI.Naimenovanja(0).RUB39P1
        R39P2.Text = JCI.Naimenovanja(0).RUB39P2
        R40P1.Text = JCI.Naimenovanja(0).RUB40P1
        R40P2.Text = JCI.Naimenovanja(0).RUB40P2
        R40P3.Text = JCI.Naimenovanja(0).RUB40P3
        R40P4.Text = JCI.Naimenovanja(0).RUB40P4
        R40P5.Text = IIf(JCI.Naimenovanja(0).RUB40P5 = 0, "", JCI.Naimenovanja(0).RUB40P5)
        R41P1.Text = IIf(JCI.Naimenovanja(0).RUB41P1 = 0, "", JCI.Naimenovanja(0).RUB41P1.ToString("n"))
        R42P1.Text = IIf(JCI.Naimenovanja(0).RUB42P1 = 0, "", JCI.Naimenovanja(0).RUB42P1.ToString("n"))
        R43P1.Text = IIf(JCI.Naimenovanja(0).RUB43P1 = 0, "", JCI.Naimenovanja(0).RUB43P1)
        ' This is the only per-item control not filled from a property. Its text is the return
        ' value of PopuniPoljePrilozeneIsprave called with 1.
        R44P1.Text = PopuniPoljePrilozeneIsprave(1)
        R45P1.Text = IIf(JCI.Naimenovanja(0).RUB45P1 = 0, "", JCI.Naimenovanja(0).RUB45P1.ToString("n"))
        R46P1.Text = IIf(JCI.Naimenovanja(0).RUB46P1 = 0, "", JCI.Naimenovanja(0).RUB46P1.ToString("n"))
        ' Obracuni entries 0 to 8 fill R47P1 to R47P45, five controls per entry in the order
        ' Vrsta, Osnovica, Stopa, Iznos, NacinPlacanja. Entry k maps to R47P(5k+1) through
        ' R47P(5k+5), so entry 3 fills R47P16 to R47P20. Obracuni therefore needs at least nine
        ' entries. These values get no zero blanking or format.
        R47P1.Text = JCI.Naimenovanja(0).Obracuni(0).Vrsta
        R47P2.Text = JCI.Naimenovanja(0).Obracuni(0).Osnovica
        R47P3.Text = JCI.Naimenovanja(0).Obracuni(0).Stopa
        R47P4.Text = JCI.Naimenovanja(0).Obracuni(0).Iznos
        R47P5.Text = JCI.Naimenovanja(0).Obracuni(0).NacinPlacanja
        R47P6.Text = JCI.Naimenovanja(0).Obracuni(1).Vrsta
        R47P7.Text = JCI.Naimenovanja(0).Obracuni(1).Osnovica
        R47P8.Text = JCI.Naimenovanja(0).Obracuni(1).Stopa
        R47P9.Text = JCI.Naimenovanja(0).Obracuni(1).Iznos
        R47P10.Text = JCI.Naimenovanja(0).Obracuni(1).NacinPlacanja
        R47P11.Text = JCI.Naimenovanja(0).Obracuni(2).Vrsta
        R47P12.Text = JCI.Naimenovanja(0).Obracuni(2).Osnovica
        R47P13.Text = JCI.Naimenovanja(0).Obracuni(2).Stopa
        R47P14.Text = JCI.Naimenovanja(0).Obracuni(2).Iznos
        R47P15.Text = JCI.Naimenovanja(0).Obracuni(2).NacinPlacanja
        R47P16.Text = JCI.Naimenovanja(0).Obracuni(3).Vrsta
        R47P17.Text = JCI.Naimenovanja(0).Obracuni(3).Osnovica
        R47P18.Text = JCI.Naimenovanja(0).Obracuni(3).Stopa
        R47P19.Text = JCI.Naimenovanja(0).Obracuni(3).Iznos
        R47P20.Text = JCI.Naimenovanja(0).Obracuni(3).NacinPlacanja
        R47P21.Text = JCI.Naimenovanja(0).Obracuni(4).Vrsta
        R47P22.Text = JCI.Naimenovanja(0).Obracuni(4).Osnovica
        R47P23.Text = JCI.Naimenovanja(0).Obracuni(4).Stopa
        R47P24.Text = JCI.Naimenovanja(0).Obracuni(4).Iznos
        R47P25.Text = JCI.Naimenovanja(0).Obracuni(4).NacinPlacanja
        R47P26.Text = JCI.Naimenovanja(0).Obracuni(5).Vrsta
        R47P27.Text = JCI.Naimenovanja(0).Obracuni(5).Osnovica
        R47P28.Text = JCI.Naimenovanja(0).Obracuni(5).Stopa
        R47P29.Text = JCI.Naimenovanja(0).Obracuni(5).Iznos
        R47P30.Text = JCI.Naimenovanja(0).Obracuni(5).NacinPlacanja
        R47P31.Text = JCI.Naimenovanja(0).Obracuni(6).Vrsta
        R47P32.Text = JCI.Naimenovanja(0).Obracuni(6).Osnovica
        R47P33.Text = JCI.Naimenovanja(0).Obracuni(6).Stopa
        R47P34.Text = JCI.Naimenovanja(0).Obracuni(6).Iznos
        R47P35.Text = JCI.Naimenovanja(0).Obracuni(6).NacinPlacanja

        ' Entry 7 continues the same pattern, 5·7+1 = 36 through 40.
        R47P36.Text = JCI.Naimenovanja(0).Obracuni(7).Vrsta
        R47P37.Text = JCI.Naimenovanja(0).Obracuni(7).Osnovica
        R47P38.Text = JCI.Naimenovanja(0).Obracuni(7).Stopa
        R47P39.Text = JCI.Naimenovanja(0).Obracuni(7).Iznos
        R47P40.Text = JCI.Naimenovanja(0).Obracuni(7).NacinPlacanja

        ' Entry 8 is the last row read, filling R47P41 through R47P45.
        R47P41.Text = JCI.Naimenovanja(0).Obracuni(8).Vrsta
        R47P42.Text = JCI.Naimenovanja(0).Obracuni(8).Osnovica
        R47P43.Text = JCI.Naimenovanja(0).Obracuni(8).Stopa
        R47P44.Text = JCI.Naimenovanja(0).Obracuni(8).Iznos
        R47P45.Text = JCI.Naimenovanja(0).Obracuni(8).NacinPlacanja

        ' R47P46 comes right after the nine rows and holds the item's total as stored, with no
        ' formatting.
        R47P46.Text = JCI.Naimenovanja(0).RUB47Ukupno

        ' The MRN control takes its value from the first item, not from the document-level fields.
        MRN.Text = JCI.Naimenovanja(0).MRN

        ' The four helpers run only after every control above has its value, and in this order,
        ' while JCI.Ucitavanje is still True.
        ProveriZaSpecifikacijuVozila()
        ProveriZaSpecifikacijuIspravaJCI()
        PopuniPoljaObrasciJCI()
        PopuniPrvuRubriku()
        ' This reset is the last step and happens only when every step above completes.
        JCI.Ucitavanje = False
    End Sub

#End Region
End Class
