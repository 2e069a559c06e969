' Draws a complete order form onto one printed page at fixed coordinates. The data comes from the
' first entry of _Nalog.NalogSS, names looked up through _Shared.Sifarnici, the company name from
' _Shared.OsnovnaPodesavanja, the logged-in user and the txtPrilozeneIsprave text box. The page
' has a title band, a three-column header, a two-column body split at x = 440, full-width remark
' areas and a signature grid at the bottom. One Font, one StringFormat and one RectangleF are
' reassigned for every field, so each block inherits whatever alignment and font the previous
' block left behind. e.HasMorePages is never set, so a print job ends after this single page.
Imports System.Drawing.Printing


Partial Public Class frmNalogSS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Has the PrintPageEventArgs signature of a PrintPage handler and draws everything through
    ''' e.Graphics. Coordinates are in the Graphics' default printer unit of hundredths of an inch,
    ''' the same unit as PaperSize, so PapirW - 20 is the right border. For a PapirW of 827 that
    ''' border is at x = 807. Apart from the two PapirW-based expressions, every position is a
    ''' hard-coded number, so moving one field usually means moving its label, its value and the
    ''' nearby rule lines together.
    ''' </summary>
    Private Sub StampajNalog(sender As Object, e As PrintPageEventArgs)
        Dim Font As Font
        Dim FormatStyle As StringFormat
        Dim rect As RectangleF
        ' This single black brush is used for every DrawString on the page.
        Dim myB As New SolidBrush(Color.Black)
        ' The paper size comes from the document's default page settings, not from e.PageSettings.
        ' A per-page change to the settings therefore does not move this layout.
        Dim mP As PageSettings = prnDok.DefaultPageSettings
        Dim PapirW As Integer = mP.PaperSize.Width
        Dim PapirH As Integer = mP.PaperSize.Height
        ' Only the local reference is cleared; the width and height have already been copied into
        ' PapirW and PapirH.
        mP = Nothing

        'Naziv i Centar
        Font = New Font("Arial", 18, FontStyle.Bold)
        ' This StringFormat instance is replaced once more below and then mutated for the rest of
        ' the method. Any block that sets only Alignment keeps the LineAlignment set by an earlier
        ' block.
        FormatStyle = New StringFormat
        FormatStyle.Alignment = StringAlignment.Center
        rect = New RectangleF(0, 30, PapirW, Font.Height + 4)
        ' The rectangle spans from x = 0 to the full paper width, so the company name is centred
        ' on the paper rather than inside the frame that starts at x = 40.
        e.Graphics.DrawString(_Shared.OsnovnaPodesavanja.NazivPreduzeca, Font, myB, rect, FormatStyle)
        ' The outer frame starts at (40, 65) and is PapirW - 60 wide, so its right side lands on
        ' PapirW - 20, which is where the full-width rule lines below end.
        e.Graphics.DrawRectangle(New Pen(Color.Black), 40, 65, PapirW - 60, PapirH - 200)

        'Podaci o dokumentu
        Font = New Font("Arial", 14, FontStyle.Bold)
        FormatStyle = New StringFormat
        FormatStyle.Alignment = StringAlignment.Center
        FormatStyle.LineAlignment = StringAlignment.Center
        rect = New RectangleF(0, 70, PapirW, Font.Height + 4)
        ' The title text is centred both ways inside a band whose height is the 14-point font
        ' height plus 4.
        e.Graphics.DrawString("NALOG SPOLJNOJ SLUŽBI", Font, myB, rect, FormatStyle)
        ' LineAlignment stays Center from the block above, so the position text is vertically
        ' centred in the same band as the title.
        FormatStyle.Alignment = StringAlignment.Near

        ' The rectangle is built before the font is changed to 12 points, so its height comes from
        ' the 14-point font. This keeps the position text in the title band.
        rect = New RectangleF(42, 70, 300, Font.Height + 4)
        Font = New Font("Arial", 12, FontStyle.Bold)
        e.Graphics.DrawString("POZICIJA: " & _Nalog.NalogSS(0).Pozicija, Font, myB, rect, FormatStyle)

        ' The number is right-aligned in the box from 605 to 805, so it ends just inside the right
        ' frame edge on a page where PapirW - 20 is about 807.
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(605, 70, 200, Font.Height + 4)
        Font = New Font("Arial", 12, FontStyle.Bold)
        e.Graphics.DrawString("BROJ: " & _Nalog.NalogSS(0).BrojNaloga, Font, myB, rect, FormatStyle)

        ' This 2-unit rule closes the title band. The header labels that follow hang from y = 95.
        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 95, PapirW - 20, 95)

        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        ' Three header columns start at x = 42, 302 and 562, each 250 wide. The vertical dividers
        ' drawn below at x = 300 and 560 separate them.
        rect = New RectangleF(42, 95, 250, Font.Height + 4)
        e.Graphics.DrawString("Nalog izdaje", Font, myB, rect, FormatStyle)

        rect = New RectangleF(302, 95, 250, Font.Height + 4)
        e.Graphics.DrawString("Nalog se izdaje za", Font, myB, rect, FormatStyle)

        rect = New RectangleF(562, 95, 250, Font.Height + 4)
        e.Graphics.DrawString("Izvršilac", Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 9, FontStyle.Regular)
        rect = New RectangleF(42, 110, 250, Font.Height + 4)
        ' Each header cell prints the organisational-unit code followed by a comma and the name
        ' NazivZaOJ returns for that code. An empty name leaves a trailing comma and space.
        e.Graphics.DrawString(_Nalog.NalogSS(0).OJKom & ", " & _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJKom), Font, myB, rect, FormatStyle)
        rect = New RectangleF(302, 110, 250, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).OJCar & ", " & _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJCar), Font, myB, rect, FormatStyle)
        rect = New RectangleF(562, 110, 250, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).OJIzvrs & ", " & _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJIzvrs), Font, myB, rect, FormatStyle)

        ' The two vertical dividers run only from 95 to 130, the height of the header band.
        e.Graphics.DrawLine(New Pen(Color.Black), 300, 95, 300, 130)
        e.Graphics.DrawLine(New Pen(Color.Black), 560, 95, 560, 130)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 130, PapirW - 20, 130)

        Font = New Font("Arial", 11, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Center
        ' This band has a fixed height of 25 instead of the font height plus 4, and it is centred
        ' across the full paper width like the company name.
        rect = New RectangleF(0, 130, PapirW, 25)
        e.Graphics.DrawString("PODACI O ROBI", Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 155, PapirW - 20, 155)

        Font = New Font("Arial", 9, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(42, 155, 250, 30)
        e.Graphics.DrawString("Vrsta carinjenja (postupak):", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        ' LineAlignment is switched to Near so that a long procedure name wraps downward from the
        ' top of its 30-high box.
        FormatStyle.LineAlignment = StringAlignment.Near
        rect = New RectangleF(210, 155, 350, 30)
        ' The procedure code is converted with ToString and followed by its looked-up name, for
        ' example "code, name".
        e.Graphics.DrawString(_Nalog.NalogSS(0).Postupak.ToString & ", " & _Shared.Sifarnici.NazivZaPostupak(_Nalog.NalogSS(0).Postupak), Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black), 560, 155, 560, 185)

        Font = New Font("Arial", 9, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        FormatStyle.LineAlignment = StringAlignment.Center
        rect = New RectangleF(562, 155, 150, 30)
        e.Graphics.DrawString("Broj kontrolnika:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(712, 155, 150, 30)
        ' The value box starts at 712 and is 150 wide, so it reaches past the right frame edge on
        ' narrow paper. DrawString clips anything outside its layout rectangle by default.
        e.Graphics.DrawString(_Nalog.NalogSS(0).Kontrolnik, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 185, PapirW - 20, 185)

        FormatStyle.LineAlignment = StringAlignment.Center
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(42, 185, 250, Font.Height + 4)
        e.Graphics.DrawString("Prodavac (Pošiljalac / Izvoznik):", Font, myB, rect, FormatStyle)
        ' A 0.5-width dotted pen is created once and reused for all the thin dotted sub-rules in
        ' both body columns.
        Dim LinijaV1 As New Pen(Color.Black, 0.5)
        LinijaV1.DashStyle = Drawing2D.DashStyle.Dot
        e.Graphics.DrawLine(LinijaV1, 40, 200, PapirW - 20, 200)

        Font = New Font("Arial", 8, FontStyle.Regular)
        ' Labels in the party blocks are right-aligned in the box from 42 to 92, and each value
        ' starts left-aligned at 92. Every label therefore ends exactly where its value begins,
        ' whatever the label's length.
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 202, 50, Font.Height + 4)
        e.Graphics.DrawString("PIB:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 202, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).ProdavacPIB, Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        ' The country label is right-aligned to end at 384. The code after it is centred in a
        ' 30-wide box from 382 to 412, which fits a short code.
        rect = New RectangleF(342, 202, 42, Font.Height + 4)
        e.Graphics.DrawString("Zemlja:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Center
        rect = New RectangleF(382, 202, 30, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).ProdavacZemlja, Font, myB, rect, FormatStyle)


        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        ' The rows of a party block are 20 units apart (202, 222, 242). The solid rule at 260
        ' closes the block.
        rect = New RectangleF(42, 222, 50, Font.Height + 4)
        e.Graphics.DrawString("Naziv:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 222, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).ProdavacNaziv, Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 242, 50, Font.Height + 4)
        e.Graphics.DrawString("Adresa:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 242, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).ProdavacAdresa, Font, myB, rect, FormatStyle)
        ' This rule stops at x = 440 because the right half of the page at this height belongs to
        ' the goods column.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), 40, 260, 440, 260)

        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(42, 260, 250, Font.Height + 4)
        ' The recipient block repeats the seller layout shifted down 75 units: header at 260,
        ' dotted rule at 275, rows at 277, 297 and 317, closing rule at 335.
        e.Graphics.DrawString("Korisnik (Primalac):", Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(LinijaV1, 40, 275, 440, 275)

        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 277, 50, Font.Height + 4)
        e.Graphics.DrawString("PIB:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 277, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).KorisnikPIB, Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(342, 277, 42, Font.Height + 4)
        e.Graphics.DrawString("Zemlja:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Center
        rect = New RectangleF(382, 277, 30, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).KorisnikZemlja, Font, myB, rect, FormatStyle)


        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 297, 50, Font.Height + 4)
        e.Graphics.DrawString("Naziv:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 297, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).KorisnikNaziv, Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 317, 50, Font.Height + 4)
        e.Graphics.DrawString("Adresa:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 317, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).KorisnikAdresa, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 40, 335, 440, 335)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(42, 335, 250, Font.Height + 4)
        ' The third party block follows the same pattern from y = 335, with rows at 352, 372 and
        ' 392. No closing rule is drawn for it; the thick rule at 410 below ends the section.
        e.Graphics.DrawString("Uvoznik / Izvoznik (Podnosilac isprave):", Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(LinijaV1, 40, 350, 440, 350)

        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 352, 50, Font.Height + 4)
        e.Graphics.DrawString("PIB:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 352, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).UvoznikPIB, Font, myB, rect, FormatStyle)


        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(342, 352, 42, Font.Height + 4)
        e.Graphics.DrawString("Zemlja:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Center
        rect = New RectangleF(382, 352, 30, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).UvoznikZemlja, Font, myB, rect, FormatStyle)


        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 372, 50, Font.Height + 4)
        e.Graphics.DrawString("Naziv:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 372, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).UvoznikNaziv, Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 392, 50, Font.Height + 4)
        e.Graphics.DrawString("Adresa:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(92, 392, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).UvoznikAdresa, Font, myB, rect, FormatStyle)


        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        ' The goods column begins here at x = 442 and uses the same y = 185 start as the left
        ' column, so both halves of the body are filled side by side.
        rect = New RectangleF(442, 185, 250, Font.Height + 4)
        e.Graphics.DrawString("Pakovanje i vrsta robe:", Font, myB, rect, FormatStyle)

        FormatStyle.Alignment = StringAlignment.Far
        Font = New Font("Arial", 8, FontStyle.Regular)
        ' The "Broj:" label ends at 482. The package count is centred in the box from 482 to 522,
        ' and the "Vrsta:" label from 522 to 562 comes right after it.
        rect = New RectangleF(442, 200, 40, Font.Height + 4)
        e.Graphics.DrawString("Broj:", Font, myB, rect, FormatStyle)
        rect = New RectangleF(522, 200, 40, Font.Height + 4)
        e.Graphics.DrawString("Vrsta:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Center
        rect = New RectangleF(482, 200, 40, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).PakovanjeBroj, Font, myB, rect, FormatStyle)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(562, 200, 250, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).PakovanjeVrsta, Font, myB, rect, FormatStyle)
        e.Graphics.DrawLine(LinijaV1, 440, 220, PapirW - 20, 220)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        ' With Near alignment both ways, the goods description wraps from the top-left of a 250 ×
        ' 75 box. Text beyond the box is clipped rather than spilling into the tariff row.
        FormatStyle.LineAlignment = StringAlignment.Near
        rect = New RectangleF(442, 220, 250, 75)
        e.Graphics.DrawString(_Nalog.NalogSS(0).VrstaRobe, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(LinijaV1, 440, 290, PapirW - 20, 290)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(442, 291, 90, Font.Height + 4)
        e.Graphics.DrawString("Tarifna oznaka:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(532, 291, 100, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).TarifnaOznaka, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 440, 310, PapirW - 20, 310)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(442, 310, 180, Font.Height + 4)
        e.Graphics.DrawString("Težina (Kg)", Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(LinijaV1, 440, 325, PapirW - 20, 325)
        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        ' The gross and net rows are 20 units apart at 326 and 346. Their values are right-aligned
        ' to end at x = 600, just left of the vertical divider at 610.
        rect = New RectangleF(442, 326, 40, Font.Height + 4)
        e.Graphics.DrawString("Bruto:", Font, myB, rect, FormatStyle)
        rect = New RectangleF(442, 346, 40, Font.Height + 4)
        e.Graphics.DrawString("Neto:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(482, 326, 118, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).BrutoTezina, Font, myB, rect, FormatStyle)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(482, 346, 118, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).NetoTezina, Font, myB, rect, FormatStyle)

        ' This divider splits the weight cell from the value cell between y = 310 and 365.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), 610, 310, 610, 365)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(612, 310, 180, Font.Height + 4)
        e.Graphics.DrawString("Vrednost", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 8, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(612, 326, 40, Font.Height + 4)
        e.Graphics.DrawString("Iznos:", Font, myB, rect, FormatStyle)
        rect = New RectangleF(612, 346, 40, Font.Height + 4)
        e.Graphics.DrawString("Valuta:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(652, 326, 150, Font.Height + 4)
        ' The amount and currency are right-aligned to end at x = 802, so numbers of different
        ' length line up on their last digit.
        e.Graphics.DrawString(_Nalog.NalogSS(0).VrednostIznos, Font, myB, rect, FormatStyle)
        rect = New RectangleF(652, 346, 150, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).VrednostValuta, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 440, 365, PapirW - 20, 365)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(482, 366, 160, Font.Height + 4)
        e.Graphics.DrawString("Vrsta spoljnotrg. posla:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Center
        ' The trade-type value sits in a 30-wide centred box, the same narrow-code pattern used
        ' for the country codes.
        rect = New RectangleF(640, 366, 30, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).VrstaSTP, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 440, 385, PapirW - 20, 385)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(441, 390, 90, Font.Height + 4)
        e.Graphics.DrawString("Namena uvoza:", Font, myB, rect, FormatStyle)
        FormatStyle.Alignment = StringAlignment.Near
        ' Three code pairs share the row at y = 390. Each value box (530, 605 and 690) is placed
        ' directly after its label, and every value is drawn in one batch after all three labels.
        rect = New RectangleF(560, 390, 45, Font.Height + 4)
        e.Graphics.DrawString("J.Mere:", Font, myB, rect, FormatStyle)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(630, 390, 60, Font.Height + 4)
        e.Graphics.DrawString("Količina:", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Center
        rect = New RectangleF(530, 390, 25, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).NamenaUvoza, Font, myB, rect, FormatStyle)
        rect = New RectangleF(605, 390, 25, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).JM, Font, myB, rect, FormatStyle)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(690, 390, 110, Font.Height + 4)
        ' Kolicina is formatted with the "n" numeric format, which uses the current culture's
        ' group separator and two decimals; in en-US, 1234.5 prints as 1,234.50. It is
        ' right-aligned to end at 800.
        e.Graphics.DrawString(_Nalog.NalogSS(0).Kolicina.ToString("n"), Font, myB, rect, FormatStyle)

        ' This thick rule ends the goods and parties area and starts the transport and guarantee
        ' band, which again runs across both columns.
        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 410, PapirW - 20, 410)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(42, 410, 400, Font.Height + 4)
        e.Graphics.DrawString("Prevozno sredstvo (Reg.broj/Reg.broj prikol./Vrsta/Zemlja)", Font, myB, rect, FormatStyle)
        e.Graphics.DrawLine(LinijaV1, 40, 425, PapirW - 20, 425)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(42, 427, 350, Font.Height + 4)
        ' The four transport values are joined with "/" separators in a fixed order. An empty
        ' value still keeps its separator, so a missing trailer shows as two adjacent slashes.
        e.Graphics.DrawString(_Nalog.NalogSS(0).PSredstvo & "/" & Nalog.NalogSS(0).PSPrikolica & "/" & Nalog.NalogSS(0).PSVrsta & "/" & _Nalog.NalogSS(0).PSZemlja, Font, myB, rect, FormatStyle)
        e.Graphics.DrawLine(New Pen(Color.Black, 1), 40, 450, PapirW - 20, 450)

        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 451, 120, Font.Height + 4)
        e.Graphics.DrawString("Prethodna isprava:", Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(162, 451, 230, Font.Height + 4)
        ' The five prior-document parts are joined the same way, so there are always four slashes
        ' even when some parts are empty.
        e.Graphics.DrawString(Nalog.NalogSS(0).PrethIsprava1 & "/" & Nalog.NalogSS(0).PrethIsprava2 & "/" & Nalog.NalogSS(0).PrethIsprava3 & "/" & Nalog.NalogSS(0).PrethIsprava4 & "/" & Nalog.NalogSS(0).PrethIsprava5, Font, myB, rect, FormatStyle)

        ' This rule stops at 440 so that it divides only the left column between the
        ' prior-document row and the guarantee row.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), 40, 470, 440, 470)
        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Far
        rect = New RectangleF(42, 471, 120, Font.Height + 4)
        e.Graphics.DrawString("Garancija:", Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(162, 471, 230, Font.Height + 4)
        ' The guarantee line joins five values in a fixed order with "/", the same way as the
        ' prior-document line.
        e.Graphics.DrawString(_Nalog.NalogSS(0).SifraGaran & "/" & _Nalog.NalogSS(0).PIBGaran & "/" & _Nalog.NalogSS(0).CIGaran & "/" & _Nalog.NalogSS(0).BrojGaran & "/" & _Nalog.NalogSS(0).GodinaGaran, Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        ' The parity block sits at the top of the right column in the band that starts at 410,
        ' level with the transport label on the left.
        rect = New RectangleF(442, 410, 180, Font.Height + 4)
        e.Graphics.DrawString("Paritet (Šifra/Mesto pariteta)", Font, myB, rect, FormatStyle)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(442, 426, 350, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).ParitetSifra & "/" & _Nalog.NalogSS(0).ParitetMesto, Font, myB, rect, FormatStyle)


        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Far
        ' Both country labels are right-aligned to end at x = 542, where their values begin.
        rect = New RectangleF(442, 452, 100, Font.Height + 4)
        e.Graphics.DrawString("Zemlja porekla:", Font, myB, rect, FormatStyle)
        rect = New RectangleF(442, 472, 100, Font.Height + 4)
        e.Graphics.DrawString("Zemlja otpreme:", Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(542, 452, 280, Font.Height + 4)
        ' Each country line prints the code, a slash and the name VratiNazivZaSifru returns for
        ' that code with the second argument 2. The same call is made for the dispatch country
        ' below.
        e.Graphics.DrawString(_Nalog.NalogSS(0).ZemljaPorekla & "/" & _Shared.Sifarnici.VratiNazivZaSifru(_Nalog.NalogSS(0).ZemljaPorekla, 2), Font, myB, rect, FormatStyle)
        rect = New RectangleF(542, 472, 280, Font.Height + 4)
        e.Graphics.DrawString(_Nalog.NalogSS(0).ZemljaOtpreme & "/" & _Shared.Sifarnici.VratiNazivZaSifru(_Nalog.NalogSS(0).ZemljaOtpreme, 2), Font, myB, rect, FormatStyle)


        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(40, 490, 200, Font.Height + 4)
        e.Graphics.DrawString("Identifikacija skladišta", Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        FormatStyle.LineAlignment = StringAlignment.Near
        ' The storage text is drawn into a 400 × 125 box starting at 505 with top alignment. The
        ' rules at 505 and 490 are drawn after it, so they paint over any text on those lines.
        rect = New RectangleF(41, 505, 400, 125)
        e.Graphics.DrawString(_Nalog.NalogSS(0).Skladiste1 & "/" & _Nalog.NalogSS(0).Skladiste2 & "/" & _Nalog.NalogSS(0).Skladiste3 & "/" & _Nalog.NalogSS(0).Skladiste4, Font, myB, rect, FormatStyle)
        e.Graphics.DrawLine(LinijaV1, 40, 505, PapirW - 20, 505)
        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 490, PapirW - 20, 490)

        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(440, 490, 150, Font.Height + 4)
        e.Graphics.DrawString("Priložene isprave", Font, myB, rect, FormatStyle)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        FormatStyle.LineAlignment = StringAlignment.Near
        rect = New RectangleF(441, 505, PapirW - 460, 125)
        ' The attached-documents text is taken from the form's txtPrilozeneIsprave control at
        ' print time, not from the NalogSS record. Whatever is currently typed in that box is what
        ' gets printed.
        e.Graphics.DrawString(CType(txtPrilozeneIsprave, TextBox).Text, Font, myB, rect, FormatStyle)

        ' The central 2-unit divider is drawn once from 185 to 550, after both columns are filled,
        ' and separates every two-column section above.
        e.Graphics.DrawLine(New Pen(Color.Black, 2), 440, 185, 440, 550)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 550, PapirW - 20, 550)
        Font = New Font("Arial", 9, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        rect = New RectangleF(42, 552, 150, Font.Height + 4)
        e.Graphics.DrawString("NAPOMENA", Font, myB, rect, FormatStyle)
        e.Graphics.DrawLine(LinijaV1, 40, 565, PapirW - 20, 565)
        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        FormatStyle.LineAlignment = StringAlignment.Near
        ' The remark box runs from 567 to 767 and is clipped there, three units above the thick
        ' rule at 770.
        rect = New RectangleF(40, 567, PapirW - 60, 200)
        e.Graphics.DrawString(_Nalog.NalogSS(0).Napomena, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 770, PapirW - 20, 770)

        Font = New Font("Arial", 12, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Center
        FormatStyle.LineAlignment = StringAlignment.Center
        rect = New RectangleF(0, 770, PapirW, 25)
        ' Both remark headings are drawn here with the same centred format, one at 770 and one at
        ' 900. Their bodies are filled in afterwards.
        e.Graphics.DrawString("PRIMEDBA CARINSKOG REFERENTA", Font, myB, rect, FormatStyle)
        rect = New RectangleF(0, 900, PapirW, 25)
        e.Graphics.DrawString("PRIMEDBA IZVRŠIOCA", Font, myB, rect, FormatStyle)
        e.Graphics.DrawLine(LinijaV1, 40, 790, PapirW - 20, 790)

        Font = New Font("Arial", 9, FontStyle.Regular)
        FormatStyle.Alignment = StringAlignment.Near
        FormatStyle.LineAlignment = StringAlignment.Near
        ' The customs-officer remark gets a 110-high box from 790 to 900. The executor remark
        ' below uses an equally sized box from 922. Both use the 9-point regular font with
        ' top-left alignment set just above.
        rect = New RectangleF(41, 790, PapirW - 60, 110)
        e.Graphics.DrawString(_Nalog.NalogSS(0).PrimedbaCR, Font, myB, rect, FormatStyle)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 40, 900, PapirW - 20, 900)
        e.Graphics.DrawLine(LinijaV1, 40, 920, PapirW - 20, 920)
        rect = New RectangleF(41, 922, PapirW - 60, 110)
        e.Graphics.DrawString(_Nalog.NalogSS(0).PrimedbaIzvrsilac, Font, myB, rect, FormatStyle)

        ' The signature grid is an 80-high box from 1040 to 1120. A rule at 1060 separates the
        ' header row, and verticals at 295 and 550 split it into three cells of about 255 units.
        e.Graphics.DrawRectangle(New Pen(Color.Black, 2), 40, 1040, PapirW - 60, 80)
        e.Graphics.DrawLine(New Pen(Color.Black, 1), 40, 1060, PapirW - 20, 1060)
        e.Graphics.DrawLine(New Pen(Color.Black, 1), 295, 1040, 295, 1120)
        e.Graphics.DrawLine(New Pen(Color.Black, 1), 550, 1040, 550, 1120)

        Font = New Font("Arial", 8, FontStyle.Bold)
        FormatStyle.Alignment = StringAlignment.Near
        FormatStyle.LineAlignment = StringAlignment.Center
        ' The three header captions are vertically centred in the 20-high header row, 255 units
        ' apart, starting one unit right of each cell border.
        rect = New RectangleF(41, 1040, 250, 20)
        e.Graphics.DrawString("Predao (potpis, datum i vreme)", Font, myB, rect, FormatStyle)
        rect = New RectangleF(296, 1040, 250, 20)
        e.Graphics.DrawString("Primio (potpis, datum i vreme)", Font, myB, rect, FormatStyle)
        rect = New RectangleF(551, 1040, 250, 20)
        e.Graphics.DrawString("Vratio (potpis, datum i vreme)", Font, myB, rect, FormatStyle)

        ' Only an order whose TipNaloga equals Lokalno_kreiran gets the logged-in user's name
        ' printed in the first signature cell. Otherwise the cell is left for a handwritten entry.
        If _Nalog.NalogSS(0).TipNaloga = Logistic.General.clsNalog.Tip.Lokalno_kreiran Then
            Font = New Font("Arial", 9, FontStyle.Regular)
            FormatStyle.Alignment = StringAlignment.Near
            FormatStyle.LineAlignment = StringAlignment.Near
            rect = New RectangleF(41, 1070, 250, 20)
            e.Graphics.DrawString(_Shared.UlogovaniKorisnik.ImePrezime, Font, myB, rect, FormatStyle)
        End If

        ' The timestamp is drawn with whatever Font and FormatStyle are current. If the branch
        ' above ran, that is the 9-point regular font with top alignment. If it did not, it is the
        ' 8-point bold font with vertically centred text from the caption block.
        rect = New RectangleF(41, 1090, 250, 20)
        ' Date.Now is read at the moment the page is rendered, so each print shows its own time.
        ' The text is formatted as day.month.four-digit-year followed by 24-hour time with
        ' seconds.
        e.Graphics.DrawString(Date.Now.ToString("dd.MM.yyyy HH:mm:ss"), Font, myB, rect, FormatStyle)

    End Sub

End Class
