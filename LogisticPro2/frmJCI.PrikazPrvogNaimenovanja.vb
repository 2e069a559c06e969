' Fills the customs-declaration form's controls from the first item of JCI.Naimenovanja, wrapped
' in the JCI.Ucitavanje flag. The flag is set before any control is written and cleared only after
' ProveriZaSpecifikacijuIspravaJCI has run. For most numeric fields, a zero is shown as an empty
' box instead of "0". Item-level fields come first, then the nine calculation rows of Obracuni and
' their total.
Imports Logistic.Controls
Imports Logistic.Documents

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    Private Sub PrikaziPodatkePrvoNaimenovanje()
        ' The flag stays True through every assignment below and through the check at the end.
        ' Naimenovanja must hold at least one item, or the index throws.
        JCI.Ucitavanje = True

        ' IIf evaluates both branches and returns an Object, which is converted to text. A zero
        ' value becomes "", and any other value becomes its default string.
        R31P1.Text = IIf(JCI.Naimenovanja(0).RUB31P1 = 0, "", JCI.Naimenovanja(0).RUB31P1)
        R31P2.Text = JCI.Naimenovanja(0).RUB31P2
        R31P3.Text = JCI.Naimenovanja(0).RUB31P3
        R31P4.Text = JCI.Naimenovanja(0).RUB31P4
        ' The ordinal number is always shown, even when it is zero, unlike the blanked numeric
        ' fields.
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

        ' The "n" format uses the current culture's grouping and two decimals. For example, 1234.5
        ' shows as "1,234.50" under an English culture, and 0 shows as "".
        R35P1.Text = IIf(JCI.Naimenovanja(0).RUB35P1 = 0, "", JCI.Naimenovanja(0).RUB35P1.ToString("n"))
        R36P1.Text = JCI.Naimenovanja(0).RUB36P1

        ' The control and property suffixes are offset here. R37P1 and R37P2 take the two parts of
        ' RUB37P1, and R37P3 takes RUB37P2.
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
        ' This box is not read from the item's own properties. Its text comes from
        ' PopuniPoljePrilozeneIsprave, called with 1.
        R44P1.Text = PopuniPoljePrilozeneIsprave(1)

        R45P1.Text = IIf(JCI.Naimenovanja(0).RUB45P1 = 0, "", JCI.Naimenovanja(0).RUB45P1)
        R46P1.Text = IIf(JCI.Naimenovanja(0).RUB46P1 = 0, "", JCI.Naimenovanja(0).RUB46P1)


        ' Obracuni row k fills controls R47P(5k+1) through R47P(5k+5). For example, row 3 goes to
        ' R47P16–R47P20. Rows 0 to 8 are read, so Obracuni needs at least nine entries. These
        ' values are copied without blanking zeros.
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

        R47P36.Text = JCI.Naimenovanja(0).Obracuni(7).Vrsta
        R47P37.Text = JCI.Naimenovanja(0).Obracuni(7).Osnovica
        R47P38.Text = JCI.Naimenovanja(0).Obracuni(7).Stopa
        R47P39.Text = JCI.Naimenovanja(0).Obracuni(7).Iznos
        R47P40.Text = JCI.Naimenovanja(0).Obracuni(7).NacinPlacanja

        R47P41.Text = JCI.Naimenovanja(0).Obracuni(8).Vrsta
        R47P42.Text = JCI.Naimenovanja(0).Obracuni(8).Osnovica
        R47P43.Text = JCI.Naimenovanja(0).Obracuni(8).Stopa
        R47P44.Text = JCI.Naimenovanja(0).Obracuni(8).Iznos
        R47P45.Text = JCI.Naimenovanja(0).Obracuni(8).NacinPlacanja

        ' The total is read from the stored RUB47Ukupno, not summed from the rows above.
        R47P46.Text = JCI.Naimenovanja(0).RUB47Ukupno

        MRN.Text = JCI.Naimenovanja(0).MRN

        ' This runs after every field has been filled, while Ucitavanje is still True.
        ProveriZaSpecifikacijuIspravaJCI()
        JCI.Ucitavanje = False

    End Sub


End Class
