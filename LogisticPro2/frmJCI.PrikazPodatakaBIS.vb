Imports Logistic.Controls
Imports Logistic.Biznis
Imports System.Drawing.Printing
Imports LogisticPro2.General
Imports LogisticPro2.User
Imports LogisticPro2.Documents
Imports Logistic.PPP
Partial Public Class frmJCI
	Inherits Form
#Region "Stampaj Obrasce"

	''' <summary>
	''' Fills one continuation sheet, which shows three goods items. BrojPrvogNaimenovanja is the
	''' 1-based number of the item in the first slot. Slots 1, 2 and 3 read Naimenovanja.Item(N-1),
	''' Item(N) and Item(N+1). Each slot is filled only when Count is at least N, N+1 or N+2.
	''' Example: N = 4 and Count = 5 puts items at indexes 3 and 4 in slots 1 and 2, and slot 3 is
	''' cleared and hidden because 5 &lt; 6. N must be at least 1. With N = 0 the first test always
	''' passes and Item(-1) is read.
	''' </summary>
	Private Sub PrikaziPodatkeBIS(ByVal BrojPrvogNaimenovanja As Integer)
		' Records which item opens the sheet now on screen. It is set before any slot is filled,
		' so it holds the new value even if filling stops partway.
		_PrvoNaimenovanjeBIS = BrojPrvogNaimenovanja
		' Ucitavanje stays True for the whole fill, including the two refresh calls at the end,
		' and is reset only on the last line. No Try/Finally surrounds this, so an exception while
		' filling leaves it True.
		JCI.Ucitavanje = true
		' These header fields are copied from the main sheet on every call, so they always match
		' it, whatever item the sheet starts at.
		BRAP1.Text = RAP1.Text
		' BRAP2 and BRAP3 follow BRAP1: each takes the Text that the matching RAP box holds at
		' this moment. An edit made to a RAP box later reaches the continuation sheet only when
		' this method runs again.
		BRAP2.Text = RAP2.Text
		BRAP3.Text = RAP3.Text
		' The RCP boxes are copied the same way into the BRCP boxes. In every pair here the
		' continuation-sheet box has the main-sheet name with a B in front, so a new header box
		' needs both a control and one more copy line in this block.
		BRCP1.Text = RCP1.Text
		BRCP2.Text = RCP2.Text
		BRCP3.Text = RCP3.Text
		' The BR8 fields take their text from the R2 fields when Posao is 1, and from the R8
		' fields when it is 2. For 3 or any other value they are not assigned and keep whatever
		' text they had before.
		Select Case JCI.Posao
			' Posao 1: the three BR8 boxes mirror R2P1 to R2P3. The numbering breaks here, because
			' the R8 boxes are not used in this case.
			Case 1
				BR8P1.Text = R2P1.Text
				BR8P2.Text = R2P2.Text
				BR8P3.Text = R2P3.Text
			' Posao 2: the same three BR8 boxes mirror R8P1 to R8P3 instead. Only one of the two
			' sources is copied on any call, and a switch from Posao 1 to 2 overwrites all three
			' boxes.
			Case 2
				BR8P1.Text = R8P1.Text
				BR8P2.Text = R8P2.Text
				BR8P3.Text = R8P3.Text
			' This branch is empty, so Posao 3 behaves the same as any value that is not listed.
			' Assignments for that case would go here.
			Case 3
		End Select
		'P131
		If JCI.Naimenovanja.Count >= BrojPrvogNaimenovanja Then
			' Controls are shown before their text is set. A slot's fields, MRN box and item
			' buttons (cmd...N1) become visible together.
			R131P1.Show
			' In the slot-1 boxes, the number after R1 follows the item property read below: 31 to
			' 47 match RUB31 to RUB47, and 32 holds RedniBroj. Every box shown in this list, MRN1
			' included, gets a Text assignment further down. The buttons are the exception.
			R131P2.Show
			R131P3.Show
			R131P4.Show
			R132P1.Show
			R133P1.Show
			R133P2.Show
			R133P3.Show
			R133P4I.Show
			R133P4II.Show
			R133P5I.Show
			R133P5II.Show
			' R134P1 and R134P2 are shown here and later take RUB34P1 and RUB34P2 unchanged.
			R134P1.Show
			R134P2.Show
			R135P1.Show
			R136P1.Show
			R137P1.Show
			R137P2.Show
			R137P3.Show
			R138P1.Show
			R139P1.Show
			R139P2.Show
			R140P1.Show
			R140P2.Show
			R140P3.Show
			R140P4.Show
			' R140P5 is the one R140 box that later gets the zero-to-empty treatment. Its four
			' neighbours are assigned as they are.
			R140P5.Show
			R141P1.Show
			R142P1.Show
			R143P1.Show
			' R144P1 is the one slot-1 box whose text comes from PopuniPoljePrilozeneIsprave
			' rather than straight from a property of the item.
			R144P1.Show
			R145P1.Show
			' R147P1 to R147P45 form a grid of nine rows with five boxes each. R147P46 follows it
			' and takes the item total. All 46 boxes are shown together, whatever values the rows
			' hold.
			R146P1.Show
			R147P1.Show
			R147P2.Show
			R147P3.Show
			R147P4.Show
			R147P5.Show
			R147P6.Show
			R147P7.Show
			R147P8.Show
			R147P9.Show
			R147P10.Show
			R147P11.Show
			R147P12.Show
			R147P13.Show
			R147P14.Show
			R147P15.Show
			R147P16.Show
			R147P17.Show
			R147P18.Show
			R147P19.Show
			R147P20.Show
			R147P21.Show
			R147P22.Show
			R147P23.Show
			R147P24.Show
			R147P25.Show
			R147P26.Show
			R147P27.Show
			R147P28.Show
			R147P29.Show
			R147P30.Show
			R147P31.Show
			R147P32.Show
			R147P33.Show
			R147P34.Show
			R147P35.Show
			R147P36.Show
			R147P37.Show
			R147P38.Show
			R147P39.Show
			R147P40.Show
			R147P41.Show
			R147P42.Show
			R147P43.Show
			R147P44.Show
			R147P45.Show
			R147P46.Show
			' These five buttons carry the slot number 1 in their names. Slots 2 and 3 have their
			' own sets ending in 2 and 3, and each set is shown or hidden by the same count test
			' as its slot's boxes.
			cmdPrethodnaB1.Show
			cmdDelN1.Show
			cmdInsertN1.Show
			cmdCopyN1.Show
			cmdPasteN1.Show
			' MRN1 is shown last here, and its text is set last in the slot, after the calculation
			' grid and the total.
			MRN1.Show
			' IIf is an ordinary function, so both branches are always evaluated and the result is
			' an Object that is converted to String on assignment. A zero value shows as an empty
			' field, so zero and "not entered" look the same on screen. This field has no "n"
			' format and shows the plain converted number.
			R131P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB31P1=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB31P1)
			' RUB31P2 to RUB31P4 get no zero test, unlike RUB31P1 just above, so whatever they
			' hold is shown as it converts to text.
			R131P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB31P2
			R131P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB31P3
			R131P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB31P4
			' Shows the item's own RedniBroj, not its position on this sheet. The two differ if
			' the list numbering is not consecutive.
			R132P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RedniBroj.ToString()
			R133P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB33P1
			R133P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB33P2
			R133P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB33P3
			R133P4I.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB33P4I
			R133P4II.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB33P4II
			R133P5I.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB33P5I
			R133P5II.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB33P5II
			' RUB34P1 and RUB34P2 are copied as they are. A zero here is shown, not blanked.
			R134P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB34P1
			R134P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB34P2
			' Zero shows as empty. Any other value uses the "n" format: group separators and two
			' decimals in the current culture, for example 1234.5 as "1,234.50" under en-US.
			R135P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB35P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB35P1.ToString("n"))
			' RUB36P1 has no zero test and no format. This sets it apart from RUB35P1 above and
			' RUB38P1 below.
			R136P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB36P1
			' Here the box and property suffixes differ. R137P1 takes RUB37P1I, R137P2 takes
			' RUB37P1II and R137P3 takes RUB37P2. Renaming or moving any of these means checking
			' all three together, in every slot.
			R137P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB37P1I
			R137P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB37P1II
			R137P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB37P2
			' RUB38P1 follows the RUB35P1 rule: empty on zero, otherwise the "n" format. For
			' example, 0.5 shows as "0.50" under en-US.
			R138P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB38P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB38P1.ToString("n"))
			' Both RUB39 parts are copied unformatted and are not blanked on zero.
			R139P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB39P1
			R139P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB39P2
			' RUB40P1 to RUB40P4 are copied as they are. Only RUB40P5 below gets a zero test.
			R140P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB40P1
			R140P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB40P2
			R140P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB40P3
			R140P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB40P4
			' Like RUB31P1 and RUB43P1, this value is blanked when zero but shown without the "n"
			' format.
			R140P5.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB40P5=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB40P5)
			' RUB41P1 uses the empty-on-zero rule with the "n" format. A value of 12 shows as
			' "12.00" under en-US.
			R141P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB41P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB41P1.ToString("n"))
			' RUB42P1 uses the same rule. Only exactly zero is blanked, so a negative value such
			' as -3.456 still shows, rounded to "-3.46" under en-US.
			R142P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB42P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB42P1.ToString("n"))
			' RUB43P1 is blanked on zero but not formatted, so a nonzero value shows in whatever
			' plain form the conversion gives, without group separators or fixed decimals.
			R143P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB43P1=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RUB43P1)
			' The attached-documents text is looked up by the item's RedniBroj, not by its index
			' in Naimenovanja.
			R144P1.Text = PopuniPoljePrilozeneIsprave(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja-1).RedniBroj)
			' RUB45P1 and RUB46P1, the next line, both use the empty-on-zero rule with the "n"
			' format.
			R145P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB45P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB45P1.ToString("n"))
			R146P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB46P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB46P1.ToString("n"))
			' The Obracuni rows fill the grid in row order, with five boxes each. Row k goes to
			' R147P(5k+1) through R147P(5k+5) as Vrsta, Osnovica, Stopa, Iznos and NacinPlacanja.
			' Indexes 0 to 8 are all read, so each item shown needs at least nine Obracuni
			' entries, or the slot stops partway with earlier boxes already set.
			R147P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(0).Vrsta
			' Osnovica, Stopa and Iznos get no zero test and no format here, unlike the "n" fields
			' above. A zero base, rate or amount is not blanked by this code.
			R147P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(0).Osnovica
			R147P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(0).Stopa
			R147P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(0).Iznos
			R147P5.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(0).NacinPlacanja
			' Row 1 goes to boxes 6 to 10, since 5 × 1 + 1 = 6.
			R147P6.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(1).Vrsta
			R147P7.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(1).Osnovica
			R147P8.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(1).Stopa
			R147P9.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(1).Iznos
			R147P10.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(1).NacinPlacanja
			' Row 2 goes to boxes 11 to 15.
			R147P11.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(2).Vrsta
			R147P12.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(2).Osnovica
			R147P13.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(2).Stopa
			R147P14.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(2).Iznos
			R147P15.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(2).NacinPlacanja
			' Row 3 goes to boxes 16 to 20.
			R147P16.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(3).Vrsta
			R147P17.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(3).Osnovica
			R147P18.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(3).Stopa
			R147P19.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(3).Iznos
			R147P20.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(3).NacinPlacanja
			' Row 4 goes to boxes 21 to 25.
			R147P21.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(4).Vrsta
			R147P22.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(4).Osnovica
			R147P23.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(4).Stopa
			R147P24.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(4).Iznos
			R147P25.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(4).NacinPlacanja
			' Row 5 goes to boxes 26 to 30.
			R147P26.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(5).Vrsta
			R147P27.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(5).Osnovica
			R147P28.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(5).Stopa
			R147P29.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(5).Iznos
			R147P30.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(5).NacinPlacanja
			' Row 6 goes to boxes 31 to 35.
			R147P31.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(6).Vrsta
			R147P32.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(6).Osnovica
			R147P33.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(6).Stopa
			R147P34.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(6).Iznos
			R147P35.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(6).NacinPlacanja
			' Row 7 goes to boxes 36 to 40.
			R147P36.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(7).Vrsta
			R147P37.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(7).Osnovica
			R147P38.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(7).Stopa
			R147P39.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(7).Iznos
			R147P40.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(7).NacinPlacanja
			' Row 8 is the last row read and goes to boxes 41 to 45. Any Obracuni entry past index
			' 8 is not shown on this sheet.
			R147P41.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(8).Vrsta
			R147P42.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(8).Osnovica
			R147P43.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(8).Stopa
			R147P44.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(8).Iznos
			R147P45.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).Obracuni(8).NacinPlacanja
			' R147P46 follows the nine lines and holds the item total. It is assigned unformatted,
			' like the line amounts.
			R147P46.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).RUB47Ukupno
			' MRN1 takes the item's MRN with no zero test or format. It lies outside the R1
			' numbering but belongs to the same slot.
			MRN1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja - 1).MRN
		Else
			' With no item for this slot, every field is emptied before it is hidden. Otherwise a
			' hidden field would keep the text of the item shown on a previous sheet, for example
			' after moving from a full sheet to the last, partly filled one.
			R131P1.Text = ""
			' Clearing follows the order of the Show list above, so the two lists can be compared
			' line by line when a box is added to or removed from the slot.
			R131P2.Text = ""
			R131P3.Text = ""
			R131P4.Text = ""
			' R132P1 is cleared too, so its Text no longer holds the RedniBroj of an item from an
			' earlier sheet.
			R132P1.Text = ""
			R133P1.Text = ""
			R133P2.Text = ""
			R133P3.Text = ""
			R133P4I.Text = ""
			R133P4II.Text = ""
			R133P5I.Text = ""
			R133P5II.Text = ""
			R134P1.Text = ""
			R134P2.Text = ""
			R135P1.Text = ""
			R136P1.Text = ""
			R137P1.Text = ""
			R137P2.Text = ""
			R137P3.Text = ""
			R138P1.Text = ""
			R139P1.Text = ""
			R139P2.Text = ""
			R140P1.Text = ""
			R140P2.Text = ""
			R140P3.Text = ""
			R140P4.Text = ""
			R140P5.Text = ""
			R141P1.Text = ""
			R142P1.Text = ""
			R143P1.Text = ""
			' PopuniPoljePrilozeneIsprave is not called for an empty slot. The box is just set to
			' an empty string.
			R144P1.Text = ""
			R145P1.Text = ""
			R146P1.Text = ""
			' All 46 grid boxes are emptied, down to the total in R147P46, so none of the nine
			' rows keeps a line from the previous item.
			R147P1.Text = ""
			R147P2.Text = ""
			R147P3.Text = ""
			R147P4.Text = ""
			R147P5.Text = ""
			R147P6.Text = ""
			R147P7.Text = ""
			R147P8.Text = ""
			R147P9.Text = ""
			R147P10.Text = ""
			R147P11.Text = ""
			R147P12.Text = ""
			R147P13.Text = ""
			R147P14.Text = ""
			R147P15.Text = ""
			R147P16.Text = ""
			R147P17.Text = ""
			R147P18.Text = ""
			R147P19.Text = ""
			R147P20.Text = ""
			R147P21.Text = ""
			R147P22.Text = ""
			R147P23.Text = ""
			R147P24.Text = ""
			R147P25.Text = ""
			R147P26.Text = ""
			R147P27.Text = ""
			R147P28.Text = ""
			R147P29.Text = ""
			R147P30.Text = ""
			R147P31.Text = ""
			R147P32.Text = ""
			R147P33.Text = ""
			R147P34.Text = ""
			R147P35.Text = ""
			R147P36.Text = ""
			R147P37.Text = ""
			R147P38.Text = ""
			R147P39.Text = ""
			R147P40.Text = ""
			R147P41.Text = ""
			R147P42.Text = ""
			R147P43.Text = ""
			R147P44.Text = ""
			R147P45.Text = ""
			R147P46.Text = ""
			' MRN1 is cleared here, but it is hidden only after all the R1 boxes.
			MRN1.Text = ""
			' The MRN box and the slot's item buttons are hidden with the fields. This leaves no
			' way to act on a slot that has no item.
			R131P1.Hide
			' Hiding starts only after every slot-1 box has been cleared. A box is never hidden
			' while it still holds another item's text.
			R131P2.Hide
			R131P3.Hide
			R131P4.Hide
			R132P1.Hide
			R133P1.Hide
			R133P2.Hide
			R133P3.Hide
			R133P4I.Hide
			R133P4II.Hide
			R133P5I.Hide
			R133P5II.Hide
			R134P1.Hide
			R134P2.Hide
			R135P1.Hide
			R136P1.Hide
			R137P1.Hide
			R137P2.Hide
			R137P3.Hide
			R138P1.Hide
			R139P1.Hide
			R139P2.Hide
			R140P1.Hide
			R140P2.Hide
			R140P3.Hide
			R140P4.Hide
			R140P5.Hide
			R141P1.Hide
			R142P1.Hide
			R143P1.Hide
			R144P1.Hide
			R145P1.Hide
			R146P1.Hide
			R147P1.Hide
			R147P2.Hide
			R147P3.Hide
			R147P4.Hide
			R147P5.Hide
			R147P6.Hide
			R147P7.Hide
			R147P8.Hide
			R147P9.Hide
			R147P10.Hide
			R147P11.Hide
			R147P12.Hide
			R147P13.Hide
			R147P14.Hide
			R147P15.Hide
			R147P16.Hide
			R147P17.Hide
			R147P18.Hide
			R147P19.Hide
			R147P20.Hide
			R147P21.Hide
			R147P22.Hide
			R147P23.Hide
			R147P24.Hide
			R147P25.Hide
			R147P26.Hide
			R147P27.Hide
			R147P28.Hide
			R147P29.Hide
			R147P30.Hide
			R147P31.Hide
			R147P32.Hide
			R147P33.Hide
			R147P34.Hide
			R147P35.Hide
			R147P36.Hide
			R147P37.Hide
			R147P38.Hide
			R147P39.Hide
			R147P40.Hide
			R147P41.Hide
			R147P42.Hide
			R147P43.Hide
			R147P44.Hide
			R147P45.Hide
			R147P46.Hide
			MRN1.Hide
			' The five slot-1 buttons are only hidden. Their own Text is not changed.
			cmdPrethodnaB1.Hide
			cmdDelN1.Hide
			cmdInsertN1.Hide
			cmdCopyN1.Hide
			cmdPasteN1.Hide
		End If
		'P231
		If JCI.Naimenovanja.Count >= BrojPrvogNaimenovanja + 1 Then
			' Slot 2 follows the same pattern as slot 1, reading Item(BrojPrvogNaimenovanja), the
			' zero-based index of the next item. Any change to one slot's field list, zero
			' blanking or formatting must be repeated in all three slots.
			R231P1.Show
			' Slot 2 shows the same set of boxes, with 2 in place of 1 after the R. The set ends
			' with MRN2 and the five buttons ending in 2.
			R231P2.Show
			R231P3.Show
			R231P4.Show
			R232P1.Show
			R233P1.Show
			R233P2.Show
			R233P3.Show
			R233P4I.Show
			R233P4II.Show
			R233P5I.Show
			R233P5II.Show
			R234P1.Show
			R234P2.Show
			R235P1.Show
			R236P1.Show
			R237P1.Show
			R237P2.Show
			R237P3.Show
			R238P1.Show
			R239P1.Show
			R239P2.Show
			R240P1.Show
			R240P2.Show
			R240P3.Show
			R240P4.Show
			R240P5.Show
			R241P1.Show
			R242P1.Show
			R243P1.Show
			R244P1.Show
			R245P1.Show
			R246P1.Show
			R247P1.Show
			R247P2.Show
			R247P3.Show
			R247P4.Show
			R247P5.Show
			R247P6.Show
			R247P7.Show
			R247P8.Show
			R247P9.Show
			R247P10.Show
			R247P11.Show
			R247P12.Show
			R247P13.Show
			R247P14.Show
			R247P15.Show
			R247P16.Show
			R247P17.Show
			R247P18.Show
			R247P19.Show
			R247P20.Show
			R247P21.Show
			R247P22.Show
			R247P23.Show
			R247P24.Show
			R247P25.Show
			R247P26.Show
			R247P27.Show
			R247P28.Show
			R247P29.Show
			R247P30.Show
			R247P31.Show
			R247P32.Show
			R247P33.Show
			R247P34.Show
			R247P35.Show
			R247P36.Show
			R247P37.Show
			R247P38.Show
			R247P39.Show
			R247P40.Show
			R247P41.Show
			R247P42.Show
			R247P43.Show
			R247P44.Show
			R247P45.Show
			R247P46.Show
			' MRN2 and the slot-2 buttons appear together with the slot-2 boxes and pass the same
			' count test.
			MRN2.Show
			cmdPrethodnaB2.Show
			cmdDelN2.Show
			cmdInsertN2.Show
			cmdCopyN2.Show
			cmdPasteN2.Show
			' Uses the same zero-to-empty rule and unformatted display as R131P1.
			R231P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB31P1=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB31P1)
			' Example: on a sheet starting at N = 4, slot 2 reads Item(4), the fifth item in the
			' list. It is shown only when Count is at least 5.
			R231P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB31P2
			R231P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB31P3
			R231P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB31P4
			' RedniBroj is shown as stored. If it matches the list position, this box shows 5 when
			' N = 4.
			R232P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RedniBroj.ToString()
			R233P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB33P1
			R233P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB33P2
			R233P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB33P3
			R233P4I.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB33P4I
			R233P4II.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB33P4II
			R233P5I.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB33P5I
			R233P5II.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB33P5II
			R234P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB34P1
			R234P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB34P2
			' The "n" format with zero blanking holds in this slot too, for RUB35P1, RUB38P1,
			' RUB41P1, RUB42P1, RUB45P1 and RUB46P1.
			R235P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB35P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB35P1.ToString("n"))
			R236P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB36P1
			' The suffix shift from slot 1 repeats here: R237P1, R237P2 and R237P3 take RUB37P1I,
			' RUB37P1II and RUB37P2.
			R237P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB37P1I
			R237P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB37P1II
			R237P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB37P2
			R238P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB38P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB38P1.ToString("n"))
			R239P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB39P1
			R239P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB39P2
			R240P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB40P1
			R240P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB40P2
			R240P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB40P3
			R240P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB40P4
			' RUB40P5 and RUB43P1, a few lines below, stay unformatted here as well and are
			' blanked only on zero.
			R240P5.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB40P5=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB40P5)
			R241P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB41P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB41P1.ToString("n"))
			R242P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB42P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB42P1.ToString("n"))
			R243P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB43P1=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB43P1)
			' Slot 2 looks up its attached-documents text by its own item's RedniBroj.
			R244P1.Text = PopuniPoljePrilozeneIsprave(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RedniBroj)
			R245P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB45P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB45P1.ToString("n"))
			R246P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB46P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB46P1.ToString("n"))
			' The slot-2 grid uses the same layout, row k to boxes 5k+1 to 5k+5. For example,
			' Obracuni(4) lands in R247P21 to R247P25. This item also needs nine Obracuni entries.
			R247P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(0).Vrsta
			R247P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(0).Osnovica
			R247P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(0).Stopa
			R247P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(0).Iznos
			R247P5.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(0).NacinPlacanja
			R247P6.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(1).Vrsta
			R247P7.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(1).Osnovica
			R247P8.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(1).Stopa
			R247P9.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(1).Iznos
			R247P10.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(1).NacinPlacanja
			R247P11.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(2).Vrsta
			R247P12.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(2).Osnovica
			R247P13.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(2).Stopa
			R247P14.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(2).Iznos
			R247P15.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(2).NacinPlacanja
			' Rows 3 to 8 of slot 2 carry on in the same pattern, ending at R247P45.
			R247P16.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(3).Vrsta
			R247P17.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(3).Osnovica
			R247P18.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(3).Stopa
			R247P19.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(3).Iznos
			R247P20.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(3).NacinPlacanja
			R247P21.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(4).Vrsta
			R247P22.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(4).Osnovica
			R247P23.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(4).Stopa
			R247P24.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(4).Iznos
			R247P25.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(4).NacinPlacanja
			R247P26.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(5).Vrsta
			R247P27.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(5).Osnovica
			R247P28.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(5).Stopa
			R247P29.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(5).Iznos
			R247P30.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(5).NacinPlacanja
			R247P31.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(6).Vrsta
			R247P32.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(6).Osnovica
			R247P33.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(6).Stopa
			R247P34.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(6).Iznos
			R247P35.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(6).NacinPlacanja
			R247P36.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(7).Vrsta
			R247P37.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(7).Osnovica
			R247P38.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(7).Stopa
			R247P39.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(7).Iznos
			R247P40.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(7).NacinPlacanja
			R247P41.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(8).Vrsta
			R247P42.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(8).Osnovica
			R247P43.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(8).Stopa
			R247P44.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(8).Iznos
			R247P45.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).Obracuni(8).NacinPlacanja
			' R247P46 takes RUB47Ukupno as stored. It is not worked out again from the nine rows
			' here, so it can differ from them if the item's data does.
			R247P46.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).RUB47Ukupno
			' MRN2 is the last slot-2 box to be filled.
			MRN2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja).MRN
		Else
			' Slot 2 is emptied and then hidden, for the same reason as slot 1.
			R231P1.Text = ""
			' Slot 2 is emptied whenever Count is below N + 1. Example: N = 4 with Count = 4
			' leaves only slot 1 filled, and slot 3 is then emptied as well.
			R231P2.Text = ""
			R231P3.Text = ""
			R231P4.Text = ""
			R232P1.Text = ""
			R233P1.Text = ""
			R233P2.Text = ""
			R233P3.Text = ""
			R233P4I.Text = ""
			R233P4II.Text = ""
			R233P5I.Text = ""
			R233P5II.Text = ""
			R234P1.Text = ""
			R234P2.Text = ""
			R235P1.Text = ""
			R236P1.Text = ""
			R237P1.Text = ""
			R237P2.Text = ""
			R237P3.Text = ""
			R238P1.Text = ""
			R239P1.Text = ""
			R239P2.Text = ""
			R240P1.Text = ""
			R240P2.Text = ""
			R240P3.Text = ""
			R240P4.Text = ""
			R240P5.Text = ""
			R241P1.Text = ""
			R242P1.Text = ""
			R243P1.Text = ""
			R244P1.Text = ""
			R245P1.Text = ""
			R246P1.Text = ""
			R247P1.Text = ""
			R247P2.Text = ""
			R247P3.Text = ""
			R247P4.Text = ""
			R247P5.Text = ""
			R247P6.Text = ""
			R247P7.Text = ""
			R247P8.Text = ""
			R247P9.Text = ""
			R247P10.Text = ""
			R247P11.Text = ""
			R247P12.Text = ""
			R247P13.Text = ""
			R247P14.Text = ""
			R247P15.Text = ""
			R247P16.Text = ""
			R247P17.Text = ""
			R247P18.Text = ""
			R247P19.Text = ""
			R247P20.Text = ""
			R247P21.Text = ""
			R247P22.Text = ""
			R247P23.Text = ""
			R247P24.Text = ""
			R247P25.Text = ""
			R247P26.Text = ""
			R247P27.Text = ""
			R247P28.Text = ""
			R247P29.Text = ""
			R247P30.Text = ""
			R247P31.Text = ""
			R247P32.Text = ""
			R247P33.Text = ""
			R247P34.Text = ""
			R247P35.Text = ""
			R247P36.Text = ""
			R247P37.Text = ""
			R247P38.Text = ""
			R247P39.Text = ""
			R247P40.Text = ""
			R247P41.Text = ""
			R247P42.Text = ""
			R247P43.Text = ""
			R247P44.Text = ""
			R247P45.Text = ""
			R247P46.Text = ""
			MRN2.Text = ""
			' In slot 2, hiding begins only after the last box has been cleared, the same as in
			' slot 1.
			R231P1.Hide
			R231P2.Hide
			R231P3.Hide
			R231P4.Hide
			R232P1.Hide
			R233P1.Hide
			R233P2.Hide
			R233P3.Hide
			R233P4I.Hide
			R233P4II.Hide
			R233P5I.Hide
			R233P5II.Hide
			R234P1.Hide
			R234P2.Hide
			R235P1.Hide
			R236P1.Hide
			R237P1.Hide
			R237P2.Hide
			R237P3.Hide
			R238P1.Hide
			R239P1.Hide
			R239P2.Hide
			R240P1.Hide
			R240P2.Hide
			R240P3.Hide
			R240P4.Hide
			R240P5.Hide
			R241P1.Hide
			R242P1.Hide
			R243P1.Hide
			R244P1.Hide
			R245P1.Hide
			R246P1.Hide
			R247P1.Hide
			R247P2.Hide
			R247P3.Hide
			R247P4.Hide
			R247P5.Hide
			R247P6.Hide
			R247P7.Hide
			R247P8.Hide
			R247P9.Hide
			R247P10.Hide
			R247P11.Hide
			R247P12.Hide
			R247P13.Hide
			R247P14.Hide
			R247P15.Hide
			R247P16.Hide
			R247P17.Hide
			R247P18.Hide
			R247P19.Hide
			R247P20.Hide
			R247P21.Hide
			R247P22.Hide
			R247P23.Hide
			R247P24.Hide
			R247P25.Hide
			R247P26.Hide
			R247P27.Hide
			R247P28.Hide
			R247P29.Hide
			R247P30.Hide
			R247P31.Hide
			R247P32.Hide
			R247P33.Hide
			R247P34.Hide
			R247P35.Hide
			R247P36.Hide
			R247P37.Hide
			R247P38.Hide
			R247P39.Hide
			R247P40.Hide
			R247P41.Hide
			R247P42.Hide
			R247P43.Hide
			R247P44.Hide
			R247P45.Hide
			R247P46.Hide
			MRN2.Hide
			' The slot-2 buttons are hidden last. When slot 2 is empty, slot 3 is empty too, so
			' only the slot-1 buttons can still be visible on this sheet.
			cmdPrethodnaB2.Hide
			cmdDelN2.Hide
			cmdInsertN2.Hide
			cmdCopyN2.Hide
			cmdPasteN2.Hide
		End If
		'P331
		If JCI.Naimenovanja.Count >= BrojPrvogNaimenovanja + 2 Then
			' Slot 3 reads Item(BrojPrvogNaimenovanja + 1) and needs Count to be at least N + 2.
			R331P1.Show
			' Example: N = 7 and Count = 9 fill all three slots from Item(6), Item(7) and Item(8).
			' With Count = 8 this test fails, because 8 is less than 9, and slot 3 is hidden.
			R331P2.Show
			R331P3.Show
			R331P4.Show
			R332P1.Show
			R333P1.Show
			R333P2.Show
			R333P3.Show
			R333P4I.Show
			R333P4II.Show
			R333P5I.Show
			R333P5II.Show
			R334P1.Show
			R334P2.Show
			R335P1.Show
			R336P1.Show
			R337P1.Show
			R337P2.Show
			R337P3.Show
			R338P1.Show
			R339P1.Show
			R339P2.Show
			R340P1.Show
			R340P2.Show
			R340P3.Show
			R340P4.Show
			R340P5.Show
			R341P1.Show
			R342P1.Show
			R343P1.Show
			R344P1.Show
			R345P1.Show
			R346P1.Show
			R347P1.Show
			R347P2.Show
			R347P3.Show
			R347P4.Show
			R347P5.Show
			R347P6.Show
			R347P7.Show
			R347P8.Show
			R347P9.Show
			R347P10.Show
			R347P11.Show
			R347P12.Show
			R347P13.Show
			R347P14.Show
			R347P15.Show
			R347P16.Show
			R347P17.Show
			R347P18.Show
			R347P19.Show
			R347P20.Show
			R347P21.Show
			R347P22.Show
			R347P23.Show
			R347P24.Show
			R347P25.Show
			R347P26.Show
			R347P27.Show
			R347P28.Show
			R347P29.Show
			R347P30.Show
			R347P31.Show
			R347P32.Show
			R347P33.Show
			R347P34.Show
			R347P35.Show
			R347P36.Show
			R347P37.Show
			R347P38.Show
			R347P39.Show
			R347P40.Show
			R347P41.Show
			R347P42.Show
			R347P43.Show
			R347P44.Show
			R347P45.Show
			R347P46.Show
			' MRN3 and the slot-3 buttons appear only when all three slots are filled, since Count
			' >= N + 2 also meets both earlier tests.
			MRN3.Show
			cmdPrethodnaB3.Show
			cmdDelN3.Show
			cmdInsertN3.Show
			cmdCopyN3.Show
			cmdPasteN3.Show
			' Uses the same zero-to-empty rule and unformatted display as R131P1.
			R331P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB31P1=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB31P1)
			' Slot 3 reads Item(N + 1) on every line. This offset has to stay in step with the
			' Count >= N + 2 test above, or the last item in the list would be read past its end.
			R331P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB31P2
			R331P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB31P3
			R331P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB31P4
			R332P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RedniBroj.ToString()
			' The RUB33 parts go into the matching R333 boxes, as in the other slots.
			R333P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB33P1
			R333P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB33P2
			R333P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB33P3
			R333P4I.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB33P4I
			R333P4II.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB33P4II
			R333P5I.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB33P5I
			R333P5II.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB33P5II
			R334P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB34P1
			R334P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB34P2
			' The "n" format rule for RUB35P1 is the same in slot 3.
			R335P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB35P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB35P1.ToString("n"))
			R336P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB36P1
			' R337P1 to R337P3 use the same shifted suffixes as the other two slots.
			R337P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB37P1I
			R337P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB37P1II
			R337P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB37P2
			R338P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB38P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB38P1.ToString("n"))
			R339P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB39P1
			R339P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB39P2
			R340P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB40P1
			R340P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB40P2
			R340P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB40P3
			R340P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB40P4
			' RUB40P5 is blanked on zero but not formatted, as in slots 1 and 2.
			R340P5.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB40P5=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB40P5)
			R341P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB41P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB41P1.ToString("n"))
			R342P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB42P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB42P1.ToString("n"))
			R343P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB43P1=0,"",JCI.Naimenovanja.Item(BrojPrvogNaimenovanja+1).RUB43P1)
			' The attached-documents text for slot 3 comes from its own item's RedniBroj.
			R344P1.Text = PopuniPoljePrilozeneIsprave(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RedniBroj)
			R345P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB45P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB45P1.ToString("n"))
			R346P1.Text = IIf(JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB46P1 = 0, "", JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB46P1.ToString("n"))
			' The slot-3 grid follows the same layout. Obracuni(0) fills R347P1 to R347P5, and
			' Obracuni(8) fills R347P41 to R347P45.
			R347P1.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(0).Vrsta
			R347P2.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(0).Osnovica
			R347P3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(0).Stopa
			R347P4.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(0).Iznos
			R347P5.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(0).NacinPlacanja
			R347P6.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(1).Vrsta
			R347P7.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(1).Osnovica
			R347P8.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(1).Stopa
			R347P9.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(1).Iznos
			R347P10.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(1).NacinPlacanja
			R347P11.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(2).Vrsta
			R347P12.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(2).Osnovica
			R347P13.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(2).Stopa
			R347P14.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(2).Iznos
			R347P15.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(2).NacinPlacanja
			R347P16.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(3).Vrsta
			R347P17.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(3).Osnovica
			R347P18.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(3).Stopa
			R347P19.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(3).Iznos
			R347P20.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(3).NacinPlacanja
			R347P21.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(4).Vrsta
			R347P22.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(4).Osnovica
			R347P23.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(4).Stopa
			R347P24.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(4).Iznos
			R347P25.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(4).NacinPlacanja
			R347P26.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(5).Vrsta
			R347P27.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(5).Osnovica
			R347P28.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(5).Stopa
			R347P29.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(5).Iznos
			R347P30.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(5).NacinPlacanja
			R347P31.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(6).Vrsta
			R347P32.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(6).Osnovica
			R347P33.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(6).Stopa
			R347P34.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(6).Iznos
			R347P35.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(6).NacinPlacanja
			R347P36.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(7).Vrsta
			R347P37.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(7).Osnovica
			R347P38.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(7).Stopa
			R347P39.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(7).Iznos
			R347P40.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(7).NacinPlacanja
			R347P41.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(8).Vrsta
			R347P42.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(8).Osnovica
			R347P43.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(8).Stopa
			R347P44.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(8).Iznos
			R347P45.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).Obracuni(8).NacinPlacanja
			' The slot-3 total is copied from RUB47Ukupno as stored, like the totals in the other
			' slots.
			R347P46.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).RUB47Ukupno
			' MRN3 ends the slot-3 fill. After it the method goes on to the refresh calls, which
			' run after the three slots whichever branch each took.
			MRN3.Text = JCI.Naimenovanja.Item(BrojPrvogNaimenovanja + 1).MRN
		Else
			' Slot 3 is emptied and then hidden, for the same reason as slot 1.
			R331P1.Text = ""
			' Slot 3 is emptied whenever Count is below N + 2. Example: N = 7 and Count = 8 clear
			' slot 3 while slot 2 stays filled from Item(7).
			R331P2.Text = ""
			R331P3.Text = ""
			R331P4.Text = ""
			R332P1.Text = ""
			R333P1.Text = ""
			R333P2.Text = ""
			R333P3.Text = ""
			R333P4I.Text = ""
			R333P4II.Text = ""
			R333P5I.Text = ""
			R333P5II.Text = ""
			R334P1.Text = ""
			R334P2.Text = ""
			R335P1.Text = ""
			R336P1.Text = ""
			R337P1.Text = ""
			R337P2.Text = ""
			R337P3.Text = ""
			R338P1.Text = ""
			R339P1.Text = ""
			R339P2.Text = ""
			R340P1.Text = ""
			R340P2.Text = ""
			R340P3.Text = ""
			R340P4.Text = ""
			R340P5.Text = ""
			R341P1.Text = ""
			' R342P1 to R346P1 are emptied with the rest, including the attached-documents box
			' R344P1.
			R342P1.Text = ""
			R343P1.Text = ""
			R344P1.Text = ""
			R345P1.Text = ""
			R346P1.Text = ""
			' The 46 grid boxes of slot 3 are cleared in the same order they are filled, total
			' last.
			R347P1.Text = ""
			R347P2.Text = ""
			R347P3.Text = ""
			R347P4.Text = ""
			R347P5.Text = ""
			R347P6.Text = ""
			R347P7.Text = ""
			R347P8.Text = ""
			R347P9.Text = ""
			R347P10.Text = ""
			R347P11.Text = ""
			R347P12.Text = ""
			R347P13.Text = ""
			R347P14.Text = ""
			R347P15.Text = ""
			R347P16.Text = ""
			R347P17.Text = ""
			R347P18.Text = ""
			R347P19.Text = ""
			R347P20.Text = ""
			R347P21.Text = ""
			R347P22.Text = ""
			R347P23.Text = ""
			R347P24.Text = ""
			R347P25.Text = ""
			R347P26.Text = ""
			R347P27.Text = ""
			R347P28.Text = ""
			R347P29.Text = ""
			R347P30.Text = ""
			R347P31.Text = ""
			R347P32.Text = ""
			R347P33.Text = ""
			R347P34.Text = ""
			R347P35.Text = ""
			R347P36.Text = ""
			R347P37.Text = ""
			R347P38.Text = ""
			R347P39.Text = ""
			R347P40.Text = ""
			R347P41.Text = ""
			R347P42.Text = ""
			R347P43.Text = ""
			R347P44.Text = ""
			R347P45.Text = ""
			R347P46.Text = ""
			' MRN3 is cleared before any slot-3 box is hidden.
			MRN3.Text = ""
			' Hiding comes after clearing here too, so slot 3 is never left hidden with text from
			' an earlier item.
			R331P1.Hide
			R331P2.Hide
			R331P3.Hide
			R331P4.Hide
			R332P1.Hide
			R333P1.Hide
			R333P2.Hide
			R333P3.Hide
			R333P4I.Hide
			R333P4II.Hide
			R333P5I.Hide
			R333P5II.Hide
			R334P1.Hide
			R334P2.Hide
			R335P1.Hide
			R336P1.Hide
			R337P1.Hide
			R337P2.Hide
			R337P3.Hide
			R338P1.Hide
			R339P1.Hide
			R339P2.Hide
			R340P1.Hide
			R340P2.Hide
			R340P3.Hide
			R340P4.Hide
			R340P5.Hide
			R341P1.Hide
			R342P1.Hide
			R343P1.Hide
			R344P1.Hide
			R345P1.Hide
			R346P1.Hide
			R347P1.Hide
			R347P2.Hide
			R347P3.Hide
			R347P4.Hide
			R347P5.Hide
			R347P6.Hide
			R347P7.Hide
			R347P8.Hide
			R347P9.Hide
			R347P10.Hide
			R347P11.Hide
			R347P12.Hide
			R347P13.Hide
			R347P14.Hide
			R347P15.Hide
			R347P16.Hide
			R347P17.Hide
			R347P18.Hide
			R347P19.Hide
			R347P20.Hide
			R347P21.Hide
			R347P22.Hide
			R347P23.Hide
			R347P24.Hide
			R347P25.Hide
			R347P26.Hide
			R347P27.Hide
			R347P28.Hide
			R347P29.Hide
			R347P30.Hide
			R347P31.Hide
			R347P32.Hide
			R347P33.Hide
			R347P34.Hide
			R347P35.Hide
			R347P36.Hide
			R347P37.Hide
			R347P38.Hide
			R347P39.Hide
			R347P40.Hide
			R347P41.Hide
			R347P42.Hide
			R347P43.Hide
			R347P44.Hide
			R347P45.Hide
			R347P46.Hide
			MRN3.Hide
			' The slot-3 buttons are hidden last. With slot 3 empty, no button on this sheet works
			' on a third item.
			cmdPrethodnaB3.Hide
			cmdDelN3.Hide
			cmdInsertN3.Hide
			cmdCopyN3.Hide
			' The slot checks end here. The form-wide refresh below runs the same way whether each
			' slot was filled or cleared.
			cmdPasteN3.Hide
		End If
		'Popuni_Radni_List_za_Sve_Obrasce_PPPBIS
		PopuniPoljaObrasciBIS()
		' These two calls run only after all three slots and the header fields have been set, and
		' while Ucitavanje is still True.
		PopuniPrvuRubriku()
		' This is reached only if every step above completed without an exception.
		JCI.Ucitavanje = false
	End Sub


#End Region
End Class
