' Fills documents derived from the declaration held in _JCI: a DCV copy whose items are spread
' three per DCVBIS entry, a clsSpisakPosiljke list and a clsCMR. PopuniDCV copies header fields,
' recomputes item costs through clsProracun and then writes each item into one of three numbered
' slots of a DCVBIS entry. UkupanBrojDCVBIS gives how many such entries the items need, and DCVBIS
' must already hold them before PopuniDCV runs. KreirajSpisakPosiljke and KreirajCMR load the
' document linked to the declaration number, or build a new copy after the user agrees, and open
' it in its own form. KreirajCMR fills the CMR through PopuniCMR.
Option Strict Off
Imports Logistic.Documents
Imports Logistic.User
Imports Logistic.Biznis
Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indexes DCV.DCVBIS directly from item numbers and does not add entries, so DCVBIS needs at
    ''' least UkupanBrojDCVBIS entries before the call.
    ''' </summary>
    Private Sub PopuniDCV(ByVal DCV As clsDCV)
        DCV.BrojOriginalDokumenta = _JCI.BrojDokumenta
        DCV.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
        DCV.Opis = _JCI.Opis
        DCV.OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
        DCV.Pozicija = _JCI.Pozicija
        DCV.TipDokumenta = TipDokumenta.Kopija
        ' In this file the kind IDs are 3 for DCV, 4 for the shipment list and 5 for CMR.
        DCV.VrstaDokumentaID = 3
        DCV.Datum = Date.Now
        Dim postupak As String
        ' The procedure code from the code lists is placed in both reference lines of RUBSBP1,
        ' once before the document number and once before the control number.
        postupak = _Shared.Sifarnici.SifraZaPostupak(_JCI.Postupak)
        ' The first reference line reads RUBAP2/procedure code/document number/date, with the date
        ' written as two-digit day, two-digit month and four-digit year, separated by dots.
        DCV.RUBSBP1 = _JCI.RUBAP2 & "/" & postupak & "/" & _JCI.BrojDokumenta & "/" & _JCI.Datum.ToString("dd.MM.yyyy")

        'poziv za JCI
        DCV.RUBSBP1 += vbNewLine & vbNewLine & _JCI.RUBAP2 & "/" & postupak & "/" & _JCI.BrojKontrolnik & "/" & _JCI.Datum.ToString("dd.MM.yyyy")

        DCV.RUB1P1 = _JCI.RUB2P1
        DCV.RUB1P2 = _JCI.RUB2P2
        DCV.RUB1P3 = _JCI.RUB2P3

        DCV.RUB2P1 = _JCI.RUB8P1
        DCV.RUB2P2 = _JCI.RUB8P2
        DCV.RUB2P3 = _JCI.RUB8P3
        DCV.RUB2P4 = _JCI.RUB14P1
        DCV.RUB2P5 = _JCI.RUB14P2
        DCV.RUB2P6 = _JCI.RUB14P3

        DCV.RUB5P1 = _JCI.RUB7P1

        ' Stores the number of DCVBIS entries as text, so that count must be final before this
        ' line runs.
        DCV.RUB10P1 = DCV.DCVBIS.Count.ToString
        DCV.RUB10P2 = _JCI.RUB54P1
        DCV.RUB10P3 = _JCI.RUB54P2

        ' The two parts are joined with "/" only when at least one of them is not blank. For
        ' example, "A" and "" give "A/", and two empty parts give "".
        DCV.RUB3P1 = IIf((_JCI.RUB20P1 & _JCI.RUB20P2).Trim <> "", _JCI.RUB20P1 & "/" & _JCI.RUB20P2, "")

        Dim fak As String = ""
        'sada punimo Rub11,12,16...
        _JCI.ResetujTroskoveZaNaimenovanja()
        Dim pr As New clsProracun
        pr.Sifarnici = _Shared.Sifarnici
        pr.ObradiTroskove(_JCI, _JCI.RUB23P1)

        Dim rb As Integer

        For Each naim As clsNaimenovanje In _JCI.Naimenovanja
            ' Splits the 1-based item number into an entry index and a slot. Item 7 gives entry 2,
            ' slot 0, which fills the fields ending in 1. Item 5 gives entry 1, slot 1. Item
            ' number 0 gives slot -1, which matches no case, so only its invoices are collected.
            rb = (naim.RedniBroj - 1) \ 3
            Select Case (naim.RedniBroj - 1) Mod 3
                Case 0
                    DCV.DCVBIS(rb).RUBNP1 = naim.RedniBroj
                    DCV.DCVBIS(rb).RUB11A1 = naim.RUB42P1
                    DCV.DCVBIS(rb).RUB11C1 = _JCI.RUB23P1
                    ' This product leaves out RUB11B1. The With block below recomputes RUB12P1
                    ' with RUB11B1 added.
                    DCV.DCVBIS(rb).RUB12P1 = DCV.DCVBIS(rb).RUB11A1 * DCV.DCVBIS(rb).RUB11C1
                    ' Each cost is multiplied by RUB23P1 and stored as an absolute value, so a
                    ' negative cost or factor still gives a positive amount.
                    DCV.DCVBIS(rb).RUB16P1 = Math.Abs(naim.DajTroskove("T39") * _JCI.RUB23P1)

                    DCV.DCVBIS(rb).RUB17A1 = Math.Abs(naim.DajTroskove("V31") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB17B1 = Math.Abs(naim.DajTroskove("V33") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB17C1 = Math.Abs(naim.DajTroskove("V32") * _JCI.RUB23P1)

                    DCV.DCVBIS(rb).RUB19P1 = Math.Abs(naim.DajTroskove("V11") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB20P1 = Math.Abs(naim.DajTroskove("V14") * _JCI.RUB23P1)
                    ' RUB21P1 adds up thirteen cost codes with +=. It starts from whatever value
                    ' the entry already held, not from zero.
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V12") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V13") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V22") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V51") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V52") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V53") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V54") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V55") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V61") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V62") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V63") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V64") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P1 += Math.Abs(naim.DajTroskove("V65") * _JCI.RUB23P1)

                    With DCV.DCVBIS(rb)
                        ' Example: RUB11A1 = 1000, RUB11C1 = 1.2 and RUB11B1 = 0 give RUB12P1 =
                        ' 1200. With RUB18P1 = 150 and RUB23P1 = 50, RUB24P1 = 1200 + 150 - 50 =
                        ' 1300.
                        .RUB12P1 = .RUB11A1 * (.RUB11C1 + .RUB11B1)
                        ' Fields this method never writes (RUB11B, RUB13A–C, RUB14A–D, RUB15,
                        ' RUB22) enter these totals with the values the entry already had.
                        .RUB18P1 = .RUB13A1 + .RUB13B1 + .RUB13C1 + .RUB14A1 + .RUB14B1 + .RUB14C1 + .RUB14D1 +
                            .RUB15P1 + .RUB16P1 + .RUB17A1 + .RUB17B1 + .RUB17C1
                        .RUB23P1 = .RUB19P1 + .RUB20P1 + .RUB21P1 + .RUB22P1
                        .RUB24P1 = .RUB12P1 + .RUB18P1 - .RUB23P1
                    End With
                ' Second item of the triple. Same steps as slot 0, but it writes the fields ending
                ' in 2.
                Case 1
                    DCV.DCVBIS(rb).RUBNP2 = naim.RedniBroj
                    DCV.DCVBIS(rb).RUB11A2 = naim.RUB42P1
                    DCV.DCVBIS(rb).RUB11C2 = _JCI.RUB23P1
                    DCV.DCVBIS(rb).RUB12P2 = DCV.DCVBIS(rb).RUB11A2 * DCV.DCVBIS(rb).RUB11C2
                    DCV.DCVBIS(rb).RUB16P2 = Math.Abs(naim.DajTroskove("T39") * _JCI.RUB23P1)

                    DCV.DCVBIS(rb).RUB17A2 = Math.Abs(naim.DajTroskove("V31") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB17B2 = Math.Abs(naim.DajTroskove("V33") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB17C2 = Math.Abs(naim.DajTroskove("V32") * _JCI.RUB23P1)

                    DCV.DCVBIS(rb).RUB19P2 = Math.Abs(naim.DajTroskove("V11") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB20P2 = Math.Abs(naim.DajTroskove("V14") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V12") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V13") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V22") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V51") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V52") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V53") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V54") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V55") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V61") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V62") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V63") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V64") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P2 += Math.Abs(naim.DajTroskove("V65") * _JCI.RUB23P1)

                    With DCV.DCVBIS(rb)
                        .RUB12P2 = .RUB11A2 * (.RUB11C2 + .RUB11B2)
                        .RUB18P2 = .RUB13A2 + .RUB13B2 + .RUB13C2 + .RUB14A2 + .RUB14B2 + .RUB14C2 + .RUB14D2 + _
                            .RUB15P2 + .RUB16P2 + .RUB17A2 + .RUB17B2 + .RUB17C2
                        .RUB23P2 = .RUB19P2 + .RUB20P2 + .RUB21P2 + .RUB22P2
                        .RUB24P2 = .RUB12P2 + .RUB18P2 - .RUB23P2
                    End With
                ' Third item of the triple. Same steps as slot 0, but it writes the fields ending
                ' in 3.
                Case 2
                    DCV.DCVBIS(rb).RUBNP3 = naim.RedniBroj
                    DCV.DCVBIS(rb).RUB11A3 = naim.RUB42P1
                    DCV.DCVBIS(rb).RUB11C3 = _JCI.RUB23P1
                    DCV.DCVBIS(rb).RUB12P3 = DCV.DCVBIS(rb).RUB11A3 * DCV.DCVBIS(rb).RUB11C3
                    DCV.DCVBIS(rb).RUB16P3 = Math.Abs(naim.DajTroskove("T39") * _JCI.RUB23P1)

                    DCV.DCVBIS(rb).RUB17A3 = Math.Abs(naim.DajTroskove("V31") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB17B3 = Math.Abs(naim.DajTroskove("V33") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB17C3 = Math.Abs(naim.DajTroskove("V32") * _JCI.RUB23P1)

                    DCV.DCVBIS(rb).RUB19P3 = Math.Abs(naim.DajTroskove("V11") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB20P3 = Math.Abs(naim.DajTroskove("V14") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V12") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V13") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V22") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V51") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V52") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V53") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V54") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V55") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V61") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V62") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V63") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V64") * _JCI.RUB23P1)
                    DCV.DCVBIS(rb).RUB21P3 += Math.Abs(naim.DajTroskove("V65") * _JCI.RUB23P1)

                    With DCV.DCVBIS(rb)
                        .RUB12P3 = .RUB11A3 * (.RUB11C3 + .RUB11B3)
                        .RUB18P3 = .RUB13A3 + .RUB13B3 + .RUB13C3 + .RUB14A3 + .RUB14B3 + .RUB14C3 + .RUB14D3 +
                            .RUB15P3 + .RUB16P3 + .RUB17A3 + .RUB17B3 + .RUB17C3
                        .RUB23P3 = .RUB19P3 + .RUB20P3 + .RUB21P3 + .RUB22P3
                        .RUB24P3 = .RUB12P3 + .RUB18P3 - .RUB23P3
                    End With
            End Select
            ' Attached documents whose Sifra starts with "F" add their OriginalDok followed by ",
            ' ", in item order and then in attachment order.
            For Each fv As clsPrilozeneIsprave In naim.PrilozeneIsprave
                If fv.Sifra.StartsWith("F") Then
                    fak &= fv.OriginalDok & ", "
                End If
            Next
        Next
        ' Trims the trailing separator, so "A, B, " becomes "A, B". With no such documents RUB4P1
        ' is "".
        DCV.RUB4P1 = fak.Trim.TrimEnd(","c)
    End Sub

    ''' <summary>
    ''' Rounds the item count up to whole groups of three: 6 items give 2, 7 give 3 and 0 give 0.
    ''' </summary>
    Private Function UkupanBrojDCVBIS() As Integer
        Dim rez As Integer
        rez = JCI.Naimenovanja.Count \ 3
        Dim preostalo As Integer
        preostalo = JCI.Naimenovanja.Count Mod 3
        If preostalo > 0 Then rez += 1
        Return rez
    End Function

    Private Sub KreirajSpisakPosiljke()
        Dim objSPUser As New clsSpisakPosiljkeUser
        Dim brojSP As String = ""
        ' An empty string means no shipment list is linked to this declaration number.
        brojSP = objSPUser.UcitajBrojSPZaDeklaraciju(JCI.BrojDokumenta)
        Dim sp As clsSpisakPosiljke
        Dim lista As SpisakPosiljkeCollection
        ' Answering No leaves the declaration unchanged and opens nothing.
        If brojSP = "" Then
            If MessageBox.Show("Dokument nema za sebe vezan spisak pošiljke." & vbNewLine & _
                          "Da li želite da kreirate spisak pošiljke za dokument?", "Potvrdi", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return
            End If
            ' A new list starts as a collection holding one clsSpisakPosiljke with RedniBroj 1.
            sp = New clsSpisakPosiljke
            lista = New SpisakPosiljkeCollection
            sp.BrojOriginalDokumenta = _JCI.BrojDokumenta
            sp.RedniBroj = 1
            sp.BrojOriginalDokumenta = _JCI.BrojDokumenta
            sp.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            sp.Opis = _JCI.Opis
            sp.OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
            sp.Pozicija = _JCI.Pozicija
            sp.TipDokumenta = TipDokumenta.Kopija
            sp.VrstaDokumentaID = 4

            sp.Datum = Date.Now
            lista.Add(sp)
        Else
            ' If ProveriOtvoreneDokumete returns True for this number, nothing is opened or saved.
            If ProveriOtvoreneDokumete(brojSP) Then Return
            lista = objSPUser.UcitajSpisakPosiljke(brojSP)
        End If
        Dim objFormaSP As New frmSpisakPosiljke
        objFormaSP.ListaSpisakPosiljke = lista
        objFormaSP.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
        objFormaSP.StartPosition = FormStartPosition.CenterScreen
        objFormaSP.Top = 1
        ' Tag holds the linked number, which stays empty for a newly built list.
        objFormaSP.Tag = brojSP
        ' The declaration is marked and saved before the list form appears. The form is shown
        ' without waiting, so this save does not depend on what the user does in the list.
        _JCI.SpisakPosiljke = True
        SnimiDeklaraciju()
        PodesiZaSpisakPosiljke()
        ' Only this form is added to the shared open-documents list; the CMR form below is not.
        _Shared.ListaOtvorenihDokumenata.Add(objFormaSP)
        objFormaSP.Show()
    End Sub
    Private Sub KreirajCMR()
        ' Only Lokalni declarations may get a CMR. Any other type shows a warning and stops.
        If JCI.TipDokumenta <> TipDokumenta.Lokalni Then
            MessageBox.Show("CMR možete kreirati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Dim objCMRUser As New clsCMRUser
        Dim brojCMR As String = ""
        brojCMR = objCMRUser.UcitajBrojCMRZaDeklaraciju(JCI.BrojDokumenta)
        ' cmrNov stays False for a loaded CMR and is set True only when a new one is built.
        Dim cmrNov As Boolean
        Dim cmr As clsCMR
        If brojCMR = "" Then
            If MessageBox.Show("Dokument nema za sebe vezan CMR." & vbNewLine & _
                          "Da li želite da kreirate CMR za dokument?", "Potvrdi", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return
            End If
            cmr = New clsCMR
            cmr.BrojOriginalDokumenta = _JCI.BrojDokumenta
            cmr.BrojOriginalDokumenta = _JCI.BrojDokumenta
            cmr.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            cmr.Opis = _JCI.Opis
            cmr.OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
            cmr.Pozicija = _JCI.Pozicija
            cmr.TipDokumenta = TipDokumenta.Kopija
            cmr.VrstaDokumentaID = 5

            cmr.Datum = Date.Now
            cmr.Postupak = 300
            cmrNov = True
        Else
            cmr = objCMRUser.UcitajCMR(brojCMR)
        End If
        ' A loaded CMR is refilled from the declaration only if the user answers Yes. Otherwise it
        ' opens with its stored values. A new CMR is always filled.
        If Not cmrNov Then
            If MessageBox.Show("Za JCI je ve kreiran CMR obrazac." & vbNewLine & _
                                 "Da li želite da ažurirate CMR sa podacima iz JCI-a?" & vbNewLine & _
                                 "CMR obrazac e biti ponovo popunjen" & _
                                 " i podaci u rubrikama koje se uatomatski popunjavaju e biti pregaženi.", "Potvrdi", MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PopuniCMR(cmr)
            End If
        Else
            PopuniCMR(cmr)
        End If
        ' The CMR form is shown without waiting and is not added to the shared open-documents
        ' list.
        Dim objCMRForm As New frmCMR
        objCMRForm.CMR = cmr
        objCMRForm.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
        objCMRForm.StartPosition = FormStartPosition.CenterScreen
        objCMRForm.Top = 1
        objCMRForm.Show()
    End Sub


    Private Sub PopuniCMR(ByVal objCMR As clsCMR)
        ' RUB1P1 is fixed to "RS", and RUB1P4 gets the name looked up for that code in list 2,
        ' just as RUB2P4 does for RUB8P4.
        objCMR.RUB1P1 = "RS"
        objCMR.RUB1P2 = _JCI.RUB2P2
        objCMR.RUB1P3 = _JCI.RUB2P3
        objCMR.RUB1P4 = _Shared.Sifarnici.VratiNazivZaSifru("RS", 2)

        objCMR.RUB2P2 = _JCI.RUB8P2
        objCMR.RUB2P3 = _JCI.RUB8P3
        objCMR.RUB2P1 = _JCI.RUB8P4
        objCMR.RUB2P4 = _Shared.Sifarnici.VratiNazivZaSifru(_JCI.RUB8P4, 2)
        objCMR.RUB3P3 = _JCI.RUB17P3
        Dim fakture As String = ""
        Dim u01 As String = ""
        For Each nai As clsNaimenovanje In _JCI.Naimenovanja

            ' Invoice numbers from all items come first, then all U01 strings, each in item order.
            ' Any separators come from the item methods.
            fakture &= nai.DajFaktureSamoBrojeviCMR
            u01 &= nai.DajU01ZaCMR
        Next
        objCMR.RUB5P1 = fakture & u01
        ' Reads the first item, so the declaration must have at least one item.
        objCMR.RUB6P1 = _JCI.RUB6P1.ToString & "/" & _JCI.Naimenovanja(0).RUB31P2 'broj kontejnera
        objCMR.RUB6P1 &= " " & _JCI.SviTrgNazivi
        ' The "n" format writes the gross mass with group separators and two decimals, following
        ' the current culture.
        objCMR.RUB11P1 = _JCI.SumaBrutoMasa.ToString("n")
        ' The two parts are always joined with ", ", so two empty parts give ", ".
        objCMR.RUB14P2 = _JCI.RUB20P1 & ", " & _JCI.RUB20P2
        objCMR.RUB16P3 = _JCI.RUB18P1 & " " & _JCI.RUB18P2
        objCMR.RUB21P1 = _JCI.RUB54P1
        objCMR.RUB21P2 = _JCI.RUB54P2
        ' RUB22P1 holds RUB2P2 and RUB2P3 on two lines. RUB16P3 and RUB23P1 receive the same RUB18
        ' text.
        objCMR.RUB22P1 = _JCI.RUB2P2
        objCMR.RUB22P1 &= vbNewLine & _JCI.RUB2P3
        objCMR.RUB23P1 = _JCI.RUB18P1 & " " & _JCI.RUB18P2
    End Sub
End Class
