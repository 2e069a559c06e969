' Turns a clsDCV and its DCVBIS entries into a list of print documents, each holding named fields
' whose position and font come from stored print settings. The constructor loads two layout
' datasets: one for the main page and one reused for every BIS page. MapirajDCV builds the BIS
' pages first and then inserts the main page at index 0, so the caller gets the main page followed
' by one page per BIS entry in collection order. Each page is filled with values first, and
' PodesiPozicijePolja then matches fields to layout rows by name, merging linked fields and
' copying position and font.
Imports Logistic.Documents
Imports Logistic.General

Public Class DCVPrintMapper


    ''' <summary>
    ''' Layout rows for the main page, loaded once in the constructor and applied only by
    ''' MapirajPoljaDCV.
    ''' </summary>
    Private _objDSRubrikeStampaDCV As DSRubrikeStampa
    ''' <summary>
    ''' Layout rows for BIS pages; the same dataset is applied to every BIS document, so all BIS
    ''' pages share one layout.
    ''' </summary>
    Private _objDSRubrikeStampaDCVBIS As DSRubrikeStampa

    ''' <summary>
    ''' Both layouts are read here and cached for the mapper's lifetime, so print-setting changes
    ''' made afterwards are not seen by this instance.
    ''' </summary>
    Sub New(ByVal PodesavanjeID As Integer, ByVal PodesavanjeIDBIS As Integer)

        Dim objUserPodesavanjeStampeUser As New Logistic.User.clsPodesavanjeStampeUser

        _objDSRubrikeStampaDCV = objUserPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
        _objDSRubrikeStampaDCVBIS = objUserPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeIDBIS)

    End Sub

    ''' <summary>
    ''' Produces the full print set for one DCV; with two BIS entries the result is [main, BIS1,
    ''' BIS2], and with none it holds only the main page.
    ''' </summary>
    Public Function MapirajDCV(ByVal dcv As clsDCV) As List(Of clsDokumentZaStampu)

        Dim listaZaStampuBIS As List(Of clsDokumentZaStampu) = MapirajPoljaDCVBIS(dcv, dcv.BrojDokumenta)
        ' Insert at index 0 shifts the BIS pages down by one so the main page always comes first.
        listaZaStampuBIS.Insert(0, MapirajPoljaDCV(dcv))

        Return listaZaStampuBIS

    End Function


    ''' <summary>
    ''' Copies main-page properties unformatted into fields named by dropping "UB" from the property
    ''' name (RUB1P1 becomes R1P1, RUBSBP1 becomes RSBP1); these names are the keys the layout rows
    ''' must use in Oznaka.
    ''' </summary>
    Private Function MapirajPoljaDCV(ByVal dcv As clsDCV) As clsDokumentZaStampu

        Dim dokumentZaStampu As New clsDokumentZaStampu

        'svo polja
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R1P1", dcv.RUB1P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R1P2", dcv.RUB1P2))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R1P3", dcv.RUB1P3))


        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P1", dcv.RUB2P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P2", dcv.RUB2P2))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P3", dcv.RUB2P3))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P4", dcv.RUB2P4))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P5", dcv.RUB2P5))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P6", dcv.RUB2P6))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RSBP1", dcv.RUBSBP1))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R3P1", dcv.RUB3P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R4P1", dcv.RUB4P1))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R5P1", dcv.RUB5P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R5P2", dcv.RUB5P2))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R6P1", dcv.RUB6P1))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7P1", dcv.RUB7P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7A1", dcv.RUB7A1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7A2", dcv.RUB7A2))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7B1", dcv.RUB7B1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7B2", dcv.RUB7B2))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7C1", dcv.RUB7C1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7C2", dcv.RUB7C2))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8P1", dcv.RUB8P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8A1", dcv.RUB8A1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8A2", dcv.RUB8A2))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8B1", dcv.RUB8B1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8B2", dcv.RUB8B2))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9P1", dcv.RUB9P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9A1", dcv.RUB9A1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9A2", dcv.RUB9A2))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9B1", dcv.RUB9B1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9B2", dcv.RUB9B2))

        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R10P1", dcv.RUB10P1))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R10P2", dcv.RUB10P2))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R10P3", dcv.RUB10P3))
        dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R10P4", dcv.RUB10P4))

        ' Layout is applied only after every field exists, because merged fields read the Data of
        ' other fields in this same document; a field added after this call would get no position.
        PodesiPozicijePolja(dokumentZaStampu, _objDSRubrikeStampaDCV)


        Return dokumentZaStampu

    End Function


    ''' <summary>
    ''' mapiraj BIS sa svoim a ne sa newdoc podacima
    ''' </summary>
    Private Function MapirajPoljaDCVBIS(ByVal dcv As clsDCV, ByVal brojdokumenta As String) As List(Of clsDokumentZaStampu)

        ' One print document per BIS entry, in the order the DCVBIS collection yields them.
        Dim listaPrintDokumentaBIS As New List(Of clsDokumentZaStampu)

        Dim dokumentZaStampu As clsDokumentZaStampu

        'prolazimo kroz sve bis-ove
        '' Loop through each item in a list.
        For Each DCVBIS As clsDCVBIS In dcv.DCVBIS

            ' A fresh document on each pass keeps the BIS pages from sharing field objects.
            dokumentZaStampu = New clsDokumentZaStampu

            'prebacivanje iz BIS-a u dokument.ZaStampu

            ''stavljamo vrednosti
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RSB2", DCVBIS.RUBSB2))
            ' A zero value prints as an empty box; any other value is converted to text by the
            ' default conversion, without a format string.
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RNP1", IIf(DCVBIS.RUBNP1 = 0, "", DCVBIS.RUBNP1)))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RNP2", IIf(DCVBIS.RUBNP2 = 0, "", DCVBIS.RUBNP2)))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RNP3", IIf(DCVBIS.RUBNP3 = 0, "", DCVBIS.RUBNP3)))

            ' Zero prints blank; other values use "n", a number with group separators and the
            ' culture's default decimals, e.g. 1234.5 becomes "1,234.50" under en-US. The
            ' separators come from the current culture.
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11A1", IIf(DCVBIS.RUB11A1 = 0, "", DCVBIS.RUB11A1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11A2", IIf(DCVBIS.RUB11A2 = 0, "", DCVBIS.RUB11A2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11A3", IIf(DCVBIS.RUB11A3 = 0, "", DCVBIS.RUB11A3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11B1", IIf(DCVBIS.RUB11B1 = 0, "", DCVBIS.RUB11B1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11B2", IIf(DCVBIS.RUB11B2 = 0, "", DCVBIS.RUB11B2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11B3", IIf(DCVBIS.RUB11B3 = 0, "", DCVBIS.RUB11B3.ToString("n"))))
            ' Six fixed decimals with no leading zero for fractions: 0.25 becomes ".250000" and
            ' 1.5 becomes "1.500000"; zero still prints blank.
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11C1", IIf(DCVBIS.RUB11C1 = 0, "", DCVBIS.RUB11C1.ToString("#.000000"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11C2", IIf(DCVBIS.RUB11C2 = 0, "", DCVBIS.RUB11C2.ToString("#.000000"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11C3", IIf(DCVBIS.RUB11C3 = 0, "", DCVBIS.RUB11C3.ToString("#.000000"))))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R12P1", IIf(DCVBIS.RUB12P1 = 0, "", DCVBIS.RUB12P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R12P2", IIf(DCVBIS.RUB12P2 = 0, "", DCVBIS.RUB12P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R12P3", IIf(DCVBIS.RUB12P3 = 0, "", DCVBIS.RUB12P3.ToString("n"))))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13A1", IIf(DCVBIS.RUB13A1 = 0, "", DCVBIS.RUB13A1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13A2", IIf(DCVBIS.RUB13A2 = 0, "", DCVBIS.RUB13A2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13A3", IIf(DCVBIS.RUB13A3 = 0, "", DCVBIS.RUB13A3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13B1", IIf(DCVBIS.RUB13B1 = 0, "", DCVBIS.RUB13B1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13B2", IIf(DCVBIS.RUB13B2 = 0, "", DCVBIS.RUB13B2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13B3", IIf(DCVBIS.RUB13B3 = 0, "", DCVBIS.RUB13B3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13C1", IIf(DCVBIS.RUB13C1 = 0, "", DCVBIS.RUB13C1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13C2", IIf(DCVBIS.RUB13C2 = 0, "", DCVBIS.RUB13C2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13C3", IIf(DCVBIS.RUB13C3 = 0, "", DCVBIS.RUB13C3.ToString("n"))))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14A1", IIf(DCVBIS.RUB14A1 = 0, "", DCVBIS.RUB14A1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14A2", IIf(DCVBIS.RUB14A2 = 0, "", DCVBIS.RUB14A2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14A3", IIf(DCVBIS.RUB14A3 = 0, "", DCVBIS.RUB14A3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14B1", IIf(DCVBIS.RUB14B1 = 0, "", DCVBIS.RUB14B1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14B2", IIf(DCVBIS.RUB14B2 = 0, "", DCVBIS.RUB14B2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14B3", IIf(DCVBIS.RUB14B3 = 0, "", DCVBIS.RUB14B3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14C1", IIf(DCVBIS.RUB14C1 = 0, "", DCVBIS.RUB14C1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14C2", IIf(DCVBIS.RUB14C2 = 0, "", DCVBIS.RUB14C2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14C3", IIf(DCVBIS.RUB14C3 = 0, "", DCVBIS.RUB14C3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14D1", IIf(DCVBIS.RUB14D1 = 0, "", DCVBIS.RUB14D1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14D2", IIf(DCVBIS.RUB14D2 = 0, "", DCVBIS.RUB14D2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14D3", IIf(DCVBIS.RUB14D3 = 0, "", DCVBIS.RUB14D3.ToString("n"))))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R15P1", IIf(DCVBIS.RUB15P1 = 0, "", DCVBIS.RUB15P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R15P2", IIf(DCVBIS.RUB15P2 = 0, "", DCVBIS.RUB15P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R15P3", IIf(DCVBIS.RUB15P3 = 0, "", DCVBIS.RUB15P3.ToString("n"))))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R16P1", IIf(DCVBIS.RUB16P1 = 0, "", DCVBIS.RUB16P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R16P2", IIf(DCVBIS.RUB16P2 = 0, "", DCVBIS.RUB16P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R16P3", IIf(DCVBIS.RUB16P3 = 0, "", DCVBIS.RUB16P3.ToString("n"))))

            ' Passed through unchanged, without the zero-to-blank rule used by its neighbours.
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17P1", DCVBIS.RUB17P1))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17A1", IIf(DCVBIS.RUB17A1 = 0, "", DCVBIS.RUB17A1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17A2", IIf(DCVBIS.RUB17A2 = 0, "", DCVBIS.RUB17A2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17A3", IIf(DCVBIS.RUB17A3 = 0, "", DCVBIS.RUB17A3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17B1", IIf(DCVBIS.RUB17B1 = 0, "", DCVBIS.RUB17B1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17B2", IIf(DCVBIS.RUB17B2 = 0, "", DCVBIS.RUB17B2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17B3", IIf(DCVBIS.RUB17B3 = 0, "", DCVBIS.RUB17B3.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17C1", IIf(DCVBIS.RUB17C1 = 0, "", DCVBIS.RUB17C1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17C2", IIf(DCVBIS.RUB17C2 = 0, "", DCVBIS.RUB17C2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17C3", IIf(DCVBIS.RUB17C3 = 0, "", DCVBIS.RUB17C3.ToString("n"))))
            
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R18P1", IIf(DCVBIS.RUB18P1 = 0, "", DCVBIS.RUB18P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R18P2", IIf(DCVBIS.RUB18P2 = 0, "", DCVBIS.RUB18P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R18P3", IIf(DCVBIS.RUB18P3 = 0, "", DCVBIS.RUB18P3.ToString("n"))))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R19P1", IIf(DCVBIS.RUB19P1 = 0, "", DCVBIS.RUB19P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R19P2", IIf(DCVBIS.RUB19P2 = 0, "", DCVBIS.RUB19P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R19P3", IIf(DCVBIS.RUB19P3 = 0, "", DCVBIS.RUB19P3.ToString("n"))))
            
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R20P1", IIf(DCVBIS.RUB20P1 = 0, "", DCVBIS.RUB20P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R20P2", IIf(DCVBIS.RUB20P2 = 0, "", DCVBIS.RUB20P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R20P3", IIf(DCVBIS.RUB20P3 = 0, "", DCVBIS.RUB20P3.ToString("n"))))
            
            ' The print name R21PN does not follow the RUB-to-R pattern of the source property
            ' RUB21N1, so layout rows must use R21PN.
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R21PN", DCVBIS.RUB21N1))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R21P1", IIf(DCVBIS.RUB21P1 = 0, "", DCVBIS.RUB21P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R21P2", IIf(DCVBIS.RUB21P2 = 0, "", DCVBIS.RUB21P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R21P3", IIf(DCVBIS.RUB21P3 = 0, "", DCVBIS.RUB21P3.ToString("n"))))

            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R22P1", IIf(DCVBIS.RUB22P1 = 0, "", DCVBIS.RUB22P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R22P2", IIf(DCVBIS.RUB22P2 = 0, "", DCVBIS.RUB22P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R22P3", IIf(DCVBIS.RUB22P3 = 0, "", DCVBIS.RUB22P3.ToString("n"))))
            
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R23P1", IIf(DCVBIS.RUB23P1 = 0, "", DCVBIS.RUB23P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R23P2", IIf(DCVBIS.RUB23P2 = 0, "", DCVBIS.RUB23P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R23P3", IIf(DCVBIS.RUB23P3 = 0, "", DCVBIS.RUB23P3.ToString("n"))))
            
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R24P1", IIf(DCVBIS.RUB24P1 = 0, "", DCVBIS.RUB24P1.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R24P2", IIf(DCVBIS.RUB24P2 = 0, "", DCVBIS.RUB24P2.ToString("n"))))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("R24P3", IIf(DCVBIS.RUB24P3 = 0, "", DCVBIS.RUB24P3.ToString("n"))))

            ' These three are passed without formatting or the zero-to-blank rule.
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RRedniBroj", DCVBIS.RUBRedniBroj))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RIznosValuta", DCVBIS.RUBIznosValuta))
            dokumentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu("RKursValuta", DCVBIS.RUBKursValuta))

            ' Every BIS page is positioned with the BIS layout, not the main-page one.
            PodesiPozicijePolja(dokumentZaStampu, _objDSRubrikeStampaDCVBIS)

            'add dokument to list
            'appending each dok. in list
            listaPrintDokumentaBIS.Add(dokumentZaStampu) 'ovo vraca vec popunjene

        Next

        ' If the DCV has no BIS entries this list is empty, and MapirajDCV returns just the main
        ' page.
        Return listaPrintDokumentaBIS

    End Function

    ''' <summary>
    ''' Podesavanje polja za stampu - za sva polja koja imaju setovanje
    ''' </summary>
    Private Sub PodesiPozicijePolja(ByVal dokumentStampa As clsDokumentZaStampu, ByVal Rubrike As DSRubrikeStampa)

        ' Compares every layout row with every field, so cost grows with rows times fields. Each
        ' field whose Naziv equals the row's Oznaka gets that row's layout; fields with no
        ' matching row are left untouched. If two rows share an Oznaka, the later row wins.
        ' Merging reads other fields' current Data, so when a listed field was already replaced by
        ' an earlier row's merge, that merged text is what gets joined, and row order matters.
        For Each redRubrike As DSRubrikeStampa.RubrikeStampaRow In Rubrike.RubrikeStampa

            For Each poljeZaStampu As clsPoljeZaStampu In dokumentStampa.PoljaZaStampu
                'spajanje vrednosti
                If redRubrike.Oznaka = poljeZaStampu.Naziv Then
                    'vezana polja, konkatenacja
                    If Not redRubrike.Polja.IndexOf(",") = -1 Then
                        ' Only a Polja list containing a comma triggers a merge; a single name
                        ' leaves Data as it was. If the field lists its own name, its pre-merge
                        ' value is used, because the assignment happens after the join is built.
                        poljeZaStampu.Data = VratiPodatakZaStampu(redRubrike.Polja, redRubrike.ZnakSpajanje, dokumentStampa.PoljaZaStampu)
                    End If

                    poljeZaStampu.PozicijaX = redRubrike.PozicijaX
                    poljeZaStampu.PozicijaY = redRubrike.PozicijaY
                    poljeZaStampu.Sirina = redRubrike.Sirina
                    poljeZaStampu.Visina = redRubrike.Visina

                    poljeZaStampu.NazivFonta = redRubrike.NazivFonta
                    poljeZaStampu.VelicinaFonta = redRubrike.VelicinaFonta
                    poljeZaStampu.UravnanjeFonta = redRubrike.Uravnanje
                    poljeZaStampu.StilFonta = redRubrike.StilFonta
                    ' Print visibility is switched on only here, so a field without a matching
                    ' layout row keeps whatever StampaSe its constructor gave it.
                    poljeZaStampu.StampaSe = True

                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Joins the Data of the fields named in a comma-separated list, in list order, with a
    ''' separator. Blank values and unknown names are left out, and the trailing separator is
    ''' removed.
    ''' </summary>
    Private Function VratiPodatakZaStampu(ByVal Polja As String, ByVal Znak As String, ByVal ListaPolja As List(Of clsPoljeZaStampu)) As String

        'vezana polja, konkatenacja
        Dim vrednostVezanihPolja As String
        vrednostVezanihPolja = ""
        ' Names are not trimmed, so "R1P1, R1P2" looks for " R1P2" and skips it.
        Dim PoljaNiz() As String = Polja.Split(CType(",", Char))
        ' Separator codes: "13" becomes a line break, "13/" a line break then "/", and "/13" a "/"
        ' then a line break; any other value is used literally.
        Select Case Znak
            Case "13"
                Znak = vbNewLine
            Case "13/"
                Znak = vbNewLine & "/"
            Case "/13"
                Znak = "/" & vbNewLine
        End Select
        For Each Pol As String In PoljaNiz
            'pronalazim vrednost vezanog polja
            For Each Pronadjeno As clsPoljeZaStampu In ListaPolja
                ' Only the first field with a matching name is used (Exit For); a name with no
                ' matching field adds nothing.
                If Pronadjeno.Naziv = Pol Then
                    'spajam vrednost vezanog polja sa znakom
                    If Pronadjeno.Data.Trim.Length > 0 Then
                        ' Blank or whitespace-only values are skipped so they leave no doubled
                        ' separators. For example, with R1P1="A", R1P2="" and R1P3="C" and code
                        ' "13", this builds "A", newline, "C", newline.
                        vrednostVezanihPolja &= Pronadjeno.Data & Znak
                    End If
                    Exit For
                End If
            Next
        Next
        'Micanje viska 
        If vrednostVezanihPolja.EndsWith(Znak) And vrednostVezanihPolja.Length > 0 And Not Znak = "" Then
            ' Removes the single trailing separator using the translated length (two characters
            ' for a line break), giving "A", newline, "C" in the example above.
            vrednostVezanihPolja = vrednostVezanihPolja.Remove(vrednostVezanihPolja.Length - Znak.Length, Znak.Length)
        End If
        Return vrednostVezanihPolja

    End Function

    ''' <summary>
    ''' Wraps the clsPoljeZaStampu constructor; because the value parameter is String, the Object
    ''' results of IIf and numeric values are converted to text at the call site.
    ''' </summary>
    Private Function KreirajPoljeZaStampu(ByVal nazivpolja As String, ByVal vrednost As String) As clsPoljeZaStampu

        Dim poljeZaStampu As New clsPoljeZaStampu(nazivpolja, vrednost)

        Return poljeZaStampu

    End Function
    ''' <summary>
    ''' Joins every value with the separator, including empty ones, so blanks produce adjacent
    ''' separators. Only "13" and "13/" are translated here; "/13" is used as literal text.
    ''' </summary>
    Private Function SpojVezanaPolja(ByVal Znak As String, ByVal vrednosti() As String) As String
        Dim rezultat As String = ""
        Select Case Znak
            Case "13"
                Znak = vbNewLine
            Case "13/"
                Znak = vbNewLine & "/"
        End Select
        For Each vrednost As String In vrednosti
            rezultat = rezultat & vrednost & Znak
        Next
        'Micanje viska
        If rezultat.EndsWith(Znak) And rezultat.Length > 0 And Not Znak = "" Then
            ' Drops the one trailing separator; with an empty separator nothing is removed.
            rezultat = rezultat.Remove(rezultat.Length - Znak.Length, Znak.Length)
        End If
        Return rezultat

    End Function

End Class
