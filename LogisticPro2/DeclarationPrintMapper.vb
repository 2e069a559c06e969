' Turns a declaration (clsDeklaracija) and its numbered items into a list of printable documents.
' The first document is a main form with the declaration boxes and the first item, and it is
' followed by continuation pages that each hold up to three more items. MapirajJCI is the entry
' point: it may obtain a control number, builds the continuation pages with MapirajPoljaBIS,
' builds the main form with MapirajPoljaJCI and puts the main form first. Every mapped value
' becomes a named clsPoljeZaStampu. PodesiPozicijePolja then matches those names against layout
' rows loaded once in the constructor, which sets position, size and font, marks the field for
' printing and merges comma-listed fields through VratiPodatakZaStampu. Company PIB and other
' settings are read from _Shared.OsnovnaPodesavanja on each call rather than stored.
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Biznis
Imports System.Xml
Imports DRADENOR
Imports LogisticPro2.SharedModule

''' <summary>
''' Holds no per-declaration state after construction, so one instance can map many declarations
''' that use the same two layouts; each MapirajJCI call builds fresh document objects.
''' </summary>
Public Class DeclarationPrintMapper

    ''' <summary>
    ''' Layout rows for the main form. Each row's Oznaka is compared with field names to give a
    ''' field its position, size, font and print flag.
    ''' </summary>
    Private _objDSRubrikeStampaJCI As DSRubrikeStampa
    ''' <summary>
    ''' Layout rows for continuation pages, applied to every page built by MapirajPoljaBIS; it has
    ''' the same DSRubrikeStampa shape as the main-form layout.
    ''' </summary>
    Private _objDSRubrikeStampaBIS As DSRubrikeStampa

    ''' <summary>
    ''' Loads both layouts by their settings IDs up front, so a layout edited after construction is
    ''' only seen by a newly created mapper.
    ''' </summary>
    Sub New(ByVal PodesavanjeIDJCI As Integer, ByVal PodesavanjeIDBIS As Integer)
        Dim rStampa As New clsPodesavanjeStampeUser
        _objDSRubrikeStampaJCI = rStampa.UcitajRubrikeStampa(PodesavanjeIDJCI)
        _objDSRubrikeStampaBIS = rStampa.UcitajRubrikeStampa(PodesavanjeIDBIS)
    End Sub

    ''' <summary>
    ''' Returns the main form at index 0 followed by the continuation pages in item order. One item
    ''' yields a one-element list, four items yield two elements, and five items yield three.
    ''' </summary>
    Public Function MapirajJCI(ByVal jci As clsDeklaracija) As List(Of clsDokumentZaStampu)
        Dim KontrolniBroj As String = ""
        ' A control number is only requested for EPD status 3 or 13; for any other status it stays
        ' empty and no page gets a KontrolniBroj field. GenerisiKontrolniBroj checks the stored
        ' status again, so it can still come back empty here.
        If jci.EPDStatus = 3 Or jci.EPDStatus = 13 Then
            KontrolniBroj = GenerisiKontrolniBroj(jci)
        End If

        ' The same control number string goes to both builders, so every page in the result
        ' carries identical KontrolniBroj text.
        Dim listaBIS As List(Of clsDokumentZaStampu) = MapirajPoljaBIS(jci, jci.BrojDokumenta, KontrolniBroj)
        Dim dokumentStampaJCI As clsDokumentZaStampu = MapirajPoljaJCI(jci, KontrolniBroj)
        ' The main form is built second but inserted at index 0, so it precedes the continuation
        ' pages in the returned list.
        listaBIS.Insert(0, dokumentStampaJCI)
        Return listaBIS
    End Function


    ''' <summary>
    ''' Builds the main form from the declaration-level boxes and from the first entry of
    ''' Naimenovanja only. It indexes Naimenovanja(0) and Obracuni(0) through Obracuni(8) of that
    ''' entry, so it expects at least one item carrying at least nine calculation rows.
    ''' </summary>
    Private Function MapirajPoljaJCI(ByVal jci As clsDeklaracija, ByVal kontrolniBroj As String) As clsDokumentZaStampu
        Dim data As New clsDokumentZaStampu
        ' The first entry fills the item boxes on this form, and continuation pages skip RedniBroj
        ' 1, so the item list is expected to start with item 1.
        Dim Naimenovanje1 As clsNaimenovanje = jci.Naimenovanja(0)

        ' Each box is added under a fixed key. A key prints only if it equals an Oznaka in the
        ' main-form layout, so renaming a key without the matching layout row drops that box from
        ' the print without any error.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R1P1", jci.RUB1P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R1P2", jci.RUB1P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R1P3", jci.RUB1P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R1P4", jci.RUB1P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P1", jci.RUB2P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P2", jci.RUB2P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P3", jci.RUB2P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P4", jci.RUB2P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R2P5", jci.RUB2P5))
        ' R3P1 and R3P2 are printed blank when the declaration has exactly one item and the
        ' Rubrika3 setting is off. With two or more items, or with Rubrika3 on, the stored values
        ' are used.
        If jci.Naimenovanja.Count = 1 And Not (_Shared.OsnovnaPodesavanja.Rubrika3) Then
            data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R3P1", ""))
            data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R3P2", ""))
        Else
            data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R3P1", jci.RUB3P1))
            data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R3P2", jci.RUB3P2))
        End If

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R4P1", jci.RUB4P1))
        ' Box 5 shows the item count padded to at least three digits by "###000": 7 items give
        ' "007", 42 give "042", and 1234 give "1234".
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R5P1", jci.Naimenovanja.Count.ToString("###000")))
        ' A zero in RUB6P1 prints as an empty box. IIf evaluates both branches and returns Object,
        ' which is converted to the String parameter of KreirajPoljeZaStampu; every zero-blanked
        ' box below uses this same pattern.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R6P1", IIf(jci.RUB6P1 = 0, "", jci.RUB6P1)))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7P1", jci.RUB7P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R7P2", jci.RUB7P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8P1", jci.RUB8P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8P2", jci.RUB8P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8P3", jci.RUB8P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8P4", jci.RUB8P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R8P5", jci.RUB8P5))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9P1", jci.RUB9P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9P2", jci.RUB9P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R9P3", jci.RUB9P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R10P1", jci.RUB10P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R10P2", jci.RUB10P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R11P1", jci.RUB11P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R12P1", jci.RUB12P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R13P1", jci.RUB13P1))
        ' R14PP sits beside the numbered box-14 parts and is mapped as its own key.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14PP", jci.RUB14PP))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14P1", jci.RUB14P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14P2", jci.RUB14P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14P3", jci.RUB14P3))
        ' The keys R14P4_1 and R14P4_2 carry RUB14P4 and RUB14P5 respectively, so the layout must
        ' use these suffixed names.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14P4_1", jci.RUB14P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R14P4_2", jci.RUB14P5))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R15P1", jci.RUB15P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R15P2", jci.RUB15P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R15P3", jci.RUB15P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R16P1", jci.RUB16P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R16P2", jci.RUB16P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17P1", jci.RUB17P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17P2", jci.RUB17P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R17P3", jci.RUB17P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R18P1", jci.RUB18P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R18P2", jci.RUB18P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R18P3", jci.RUB18P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R19P1", jci.RUB19P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R20P1", jci.RUB20P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R20P2", jci.RUB20P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R20P3", jci.RUB20P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R21P1", jci.RUB21P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R21P2", jci.RUB21P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R21P3", jci.RUB21P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R22P1", jci.RUB22P1))
        ' "n" formats with group separators and two decimals in the current culture, so 1234.5
        ' prints as "1,234.50" under en-US; zero prints blank.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R22P2", IIf(jci.RUB22P2 = 0, "", jci.RUB22P2.ToString("n"))))
        ' Six fixed decimals are printed: 1.5 becomes "1.500000" and 117.25 becomes "117.250000",
        ' with the culture's decimal separator; zero prints blank.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R23P1", IIf(jci.RUB23P1 = 0, "", jci.RUB23P1.ToString("##0.000000"))))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R24P1", jci.RUB24P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R24P2", jci.RUB24P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R25P1", jci.RUB25P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R26P1", jci.RUB26P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R27P1", jci.RUB27P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R28P1", jci.RUB28P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R28P2", jci.RUB28P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R29P1", jci.RUB29P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R30P1", jci.RUB30P1))
        ' The declaration-level boxes jump from 30 to 48 here, because boxes 31 to 47 are item
        ' boxes filled further down from the first item.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R48P1", jci.RUB48P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R48P2", jci.RUB48P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R48P3", jci.RUB48P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R48P4", jci.RUB48P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R48P5", jci.RUB48P5))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R49P1", jci.RUB49P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R49P2", jci.RUB49P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R49P3", jci.RUB49P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R49P4", jci.RUB49P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R50P1", jci.RUB50P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R50P2", jci.RUB50P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R50P3", jci.RUB50P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R50P4", jci.RUB50P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R50P5", jci.RUB50P5))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R50P6", jci.RUB50P6))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R51P1", jci.RUB51P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R51P2", jci.RUB51P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R51P3", jci.RUB51P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R51P4", jci.RUB51P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R51P5", jci.RUB51P5))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R51P6", jci.RUB51P6))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R52P1", jci.RUB52P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R52P2", jci.RUB52P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R52P3", jci.RUB52P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R52P4", jci.RUB52P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R53P1", jci.RUB53P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R54P1", jci.RUB54P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R54P2", jci.RUB54P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R54P3", jci.RUB54P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R54P4", jci.RUB54P4))
        ' "Pozicija" is a plain field name rather than a box code; it is positioned only if the
        ' main-form layout has a row with exactly that Oznaka.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("Pozicija", jci.Pozicija))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R54P5", jci.RUB54P5))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R54P6", jci.RUB54P6))
        ' Letter boxes A, C, D and B are declaration-level. A and C are also repeated on every
        ' continuation page as the BRAP and BRCP fields.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RAP1", jci.RUBAP1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RAP2", jci.RUBAP2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RAP3", jci.RUBAP3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RCP1", jci.RUBCP1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RCP2", jci.RUBCP2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RCP3", jci.RUBCP3))
        ' The D-box mapping crosses over: RDP2 takes RUBDJP3 (blank when zero) and RDP3 takes
        ' RUBDJP2, while RDP1 and RDP4 map straight across.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RDP1", jci.RUBDJP1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RDP2", IIf(jci.RUBDJP3 = 0, "", jci.RUBDJP3)))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RDP3", jci.RUBDJP2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RDP4", jci.RUBDJP4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("RBP1", jci.RUBBP1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R31P1", IIf(Naimenovanje1.RUB31P1 = 0, "", Naimenovanje1.RUB31P1)))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R31P2", Naimenovanje1.RUB31P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R31P3", Naimenovanje1.RUB31P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R31P4", Naimenovanje1.RUB31P4))
        'PrvoNaimenovanje
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R32P1", Naimenovanje1.RedniBroj.ToString))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R33P1", Naimenovanje1.RUB33P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R33P2", Naimenovanje1.RUB33P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R33P3", Naimenovanje1.RUB33P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R33P4I", Naimenovanje1.RUB33P4I))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R33P4II", Naimenovanje1.RUB33P4II))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R33P5I", Naimenovanje1.RUB33P5I))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R33P5II", Naimenovanje1.RUB33P5II))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R34P1", Naimenovanje1.RUB34P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R34P2", Naimenovanje1.RUB34P2))
        ' The amount boxes 35, 38, 41, 42, 45 and 46 use "n" and are blank on zero; boxes 31P1,
        ' 40P5 and 43 are blank on zero but are passed without a format.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R35P1", IIf(Naimenovanje1.RUB35P1 = 0, "", Naimenovanje1.RUB35P1.ToString("n"))))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R36P1", Naimenovanje1.RUB36P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R37P1", Naimenovanje1.RUB37P1I))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R37P2", Naimenovanje1.RUB37P1II))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R37P3", Naimenovanje1.RUB37P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R38P1", IIf(Naimenovanje1.RUB38P1 = 0, "", Naimenovanje1.RUB38P1.ToString("n"))))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R39P1", Naimenovanje1.RUB39P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R39P2", Naimenovanje1.RUB39P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R40P1", Naimenovanje1.RUB40P1))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R40P2", Naimenovanje1.RUB40P2))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R40P3", Naimenovanje1.RUB40P3))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R40P4", Naimenovanje1.RUB40P4))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R40P5", IIf(Naimenovanje1.RUB40P5 = 0, "", Naimenovanje1.RUB40P5)))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R41P1", IIf(Naimenovanje1.RUB41P1 = 0, "", Naimenovanje1.RUB41P1.ToString("n"))))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R42P1", IIf(Naimenovanje1.RUB42P1 = 0, "", Naimenovanje1.RUB42P1.ToString("n"))))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R43P1", IIf(Naimenovanje1.RUB43P1 = 0, "", Naimenovanje1.RUB43P1)))
        ' Box 44 is a composed text listing the item's attached documents, or "SPECIFIKACIJA" when
        ' the item's SpecifikacijaR44 flag is set.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R44P1", PopuniPoljePrilozeneIsprave(Naimenovanje1)))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R45P1", IIf(Naimenovanje1.RUB45P1 = 0, "", Naimenovanje1.RUB45P1.ToString("n"))))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R46P1", IIf(Naimenovanje1.RUB46P1 = 0, "", Naimenovanje1.RUB46P1.ToString("n"))))

        ' Calculation rows are laid out in blocks of five keys. Row k fills R47P(5k+1) to
        ' R47P(5k+5) with Vrsta, Osnovica, Stopa, Iznos and NacinPlacanja, so row 2 lands in
        ' R47P11 to R47P15; all nine rows are mapped whether or not they hold values.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P1", Naimenovanje1.Obracuni(0).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P2", Naimenovanje1.Obracuni(0).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P3", Naimenovanje1.Obracuni(0).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P4", Naimenovanje1.Obracuni(0).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P5", Naimenovanje1.Obracuni(0).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P6", Naimenovanje1.Obracuni(1).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P7", Naimenovanje1.Obracuni(1).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P8", Naimenovanje1.Obracuni(1).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P9", Naimenovanje1.Obracuni(1).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P10", Naimenovanje1.Obracuni(1).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P11", Naimenovanje1.Obracuni(2).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P12", Naimenovanje1.Obracuni(2).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P13", Naimenovanje1.Obracuni(2).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P14", Naimenovanje1.Obracuni(2).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P15", Naimenovanje1.Obracuni(2).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P16", Naimenovanje1.Obracuni(3).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P17", Naimenovanje1.Obracuni(3).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P18", Naimenovanje1.Obracuni(3).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P19", Naimenovanje1.Obracuni(3).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P20", Naimenovanje1.Obracuni(3).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P21", Naimenovanje1.Obracuni(4).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P22", Naimenovanje1.Obracuni(4).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P23", Naimenovanje1.Obracuni(4).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P24", Naimenovanje1.Obracuni(4).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P25", Naimenovanje1.Obracuni(4).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P26", Naimenovanje1.Obracuni(5).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P27", Naimenovanje1.Obracuni(5).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P28", Naimenovanje1.Obracuni(5).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P29", Naimenovanje1.Obracuni(5).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P30", Naimenovanje1.Obracuni(5).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P31", Naimenovanje1.Obracuni(6).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P32", Naimenovanje1.Obracuni(6).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P33", Naimenovanje1.Obracuni(6).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P34", Naimenovanje1.Obracuni(6).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P35", Naimenovanje1.Obracuni(6).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P36", Naimenovanje1.Obracuni(7).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P37", Naimenovanje1.Obracuni(7).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P38", Naimenovanje1.Obracuni(7).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P39", Naimenovanje1.Obracuni(7).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P40", Naimenovanje1.Obracuni(7).NacinPlacanja))

        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P41", Naimenovanje1.Obracuni(8).Vrsta))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P42", Naimenovanje1.Obracuni(8).Osnovica))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P43", Naimenovanje1.Obracuni(8).Stopa))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P44", Naimenovanje1.Obracuni(8).Iznos))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P45", Naimenovanje1.Obracuni(8).NacinPlacanja))
        ' R47P46 takes the item total, which follows the nine five-key calculation blocks.
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("R47P46", Naimenovanje1.RUB47Ukupno))
        data.PoljaZaStampu.Add(KreirajPoljeZaStampu("MRN", Naimenovanje1.MRN))


        ' These fields are created directly with the constructor, which builds the same object as
        ' KreirajPoljeZaStampu. They are not box values but are positioned like any other field
        ' when the layout names them.
        data.PoljaZaStampu.Add(New clsPoljeZaStampu("BrojDokumenta", jci.BrojDokumenta))
        data.PoljaZaStampu.Add(New clsPoljeZaStampu("PIB", _Shared.OsnovnaPodesavanja.PIBPreduzeca))
        ' With an empty control number the KontrolniBroj field is left out entirely, so no layout
        ' row can match it and nothing prints in that spot.
        If Not String.IsNullOrEmpty(kontrolniBroj) Then
            data.PoljaZaStampu.Add(New clsPoljeZaStampu("KontrolniBroj", kontrolniBroj))
        End If
        ' Positioning has to come last because combined layout fields read the Data of other
        ' fields already in the list. A field added after this call would be neither positioned
        ' nor available for merging.
        PodesiPozicijePolja(data, _objDSRubrikeStampaJCI)
        Return data
    End Function


    ''' <summary>
    ''' Builds one continuation page for every three items after the first and returns the pages in
    ''' order; with only one item it returns an empty list. Pages are opened inside the loop. Each
    ''' page is finished with header fields, page numbers and positions either when the next item
    ''' needs a new page or when the item whose RedniBroj equals the item count is reached.
    ''' </summary>
    Private Function MapirajPoljaBIS(ByVal jci As clsDeklaracija, ByVal brojdokumenta As String, ByVal kontrolniBroj As String) As List(Of clsDokumentZaStampu)

        Dim data As New List(Of clsDokumentZaStampu)
        ' The page count is the ceiling of (count - 1) / 3. Five items give 4 \ 3 = 1 with
        ' remainder 1, so 2 pages; four items give 1 with remainder 0, so 1 page; one item gives
        ' 0. BR3P2 later adds one for the main form.
        Dim BrojBISStranica As Integer = (jci.Naimenovanja.Count - 1) \ 3
        Dim ZadnjaBISStranica As Integer = (jci.Naimenovanja.Count - 1) Mod 3
        If ZadnjaBISStranica > 0 Then
            BrojBISStranica += 1
        End If

        ' Index of the page currently being filled. The value -1 means no page is open, so the
        ' first continuation item always opens page 0.
        Dim poslednjaStrana = -1
        ' Stays Nothing until the first continuation item arrives; the Nothing check below stops
        ' the first page opening from trying to finish a page that does not exist.
        Dim bis As clsDokumentZaStampu
        ' Page and slot are computed from each item's RedniBroj, not from its position in the
        ' collection.
        For Each naimenovanje As clsNaimenovanje In jci.Naimenovanja
            ' Item 1 is already printed on the main form.
            If naimenovanje.RedniBroj = 1 Then Continue For
            ' Page index of this continuation item. Items 2, 3 and 4 give 0, items 5, 6 and 7 give
            ' 1, and so on. A new page opens whenever the index rises above poslednjaStrana, so this
            ' only works when items arrive in ascending RedniBroj with no gaps.
            Dim id = (naimenovanje.RedniBroj - 2) \ 3
            ' A higher page index first finishes the page in hand and then opens a new one. Here
            ' id is already the new index, so the page being finished is id - 1 and its printed
            ' number is id + 1, since the main form is page 1. With five items, item 5 gives id 1,
            ' and page 0 is closed with BR3P1 "2" and BR3P2 "3".
            If id > poslednjaStrana Then
                If bis IsNot Nothing Then   'inicijalizacija zadnjeg stampanog bisa
                    ' BR3P1 is the page's printed number and BR3P2 the total page count including
                    ' the main form. Boxes 1, A and C are copied from the declaration so that each
                    ' continuation page repeats them.
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR3P1", CStr(id + 1)))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR3P2", CStr(BrojBISStranica + 1)))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P1", jci.RUB1P1))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P2", jci.RUB1P2))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P3", jci.RUB1P3))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P4", jci.RUB1P4))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRAP1", jci.RUBAP1))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRAP2", jci.RUBAP2))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRAP3", jci.RUBAP3))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRCP1", jci.RUBCP1))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRCP2", jci.RUBCP2))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRCP3", jci.RUBCP3))

                    ' The BR8 header fields come from box 2 when Posao is 1 and from box 8 when
                    ' Posao is 2; for 3 or any other value no BR8 fields are added. This block
                    ' must stay in step with the matching block that closes the last page.
                    Select Case jci.Posao
                        Case 1
                            bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P1", jci.RUB2P1))
                            bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P2", jci.RUB2P2))
                            bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P3", jci.RUB2P3))
                        Case 2
                            bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P1", jci.RUB8P1))
                            bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P2", jci.RUB8P2))
                            bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P3", jci.RUB8P3))
                        Case 3

                    End Select

                    ' Repeats the main form's document number, PIB and optional control number, so
                    ' every page carries the same identifying fields.
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BrojDokumenta", brojdokumenta))
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("PIB", _Shared.OsnovnaPodesavanja.PIBPreduzeca))
                    If Not String.IsNullOrEmpty(kontrolniBroj) Then
                        bis.PoljaZaStampu.Add(New clsPoljeZaStampu("KontrolniBroj", kontrolniBroj))
                    End If
                    ' A page is positioned only after all its items and header fields are in
                    ' place, because combined layout fields read other fields on the same page.
                    PodesiPozicijePolja(bis, _objDSRubrikeStampaBIS)
                End If
                ' The new page is added to the result at once and filled by this item and the
                ' following ones; one of the two closing blocks finishes it later.
                poslednjaStrana = id
                bis = New clsDokumentZaStampu
                data.Add(bis)
            End If
            ' The slot comes from (RedniBroj - 1) Mod 3. Items 2, 5 and 8 give 1 (first slot, R1
            ' keys and MRN1), items 3, 6 and 9 give 2 (second slot), and items 4, 7 and 10 give 0
            ' (third slot). Item 7 therefore fills the third slot of page (7 - 2) \ 3 = 1.
            Select Case ((naimenovanje.RedniBroj - 1) Mod 3)
                Case 1
                    ' First slot: the same box set as the main form's item area, with the slot
                    ' digit inserted after the R, so R31P1 becomes R131P1. The blank-on-zero and
                    ' "n" rules match the main form.
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R131P1", IIf(naimenovanje.RUB31P1 = 0, "", naimenovanje.RUB31P1)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R131P2", naimenovanje.RUB31P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R131P3", naimenovanje.RUB31P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R131P4", naimenovanje.RUB31P4))
                    'PrvoNaimenovanje
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R132P1", naimenovanje.RedniBroj.ToString))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R133P1", naimenovanje.RUB33P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R133P2", naimenovanje.RUB33P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R133P3", naimenovanje.RUB33P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R133P4I", naimenovanje.RUB33P4I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R133P4II", naimenovanje.RUB33P4II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R133P5I", naimenovanje.RUB33P5I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R133P5II", naimenovanje.RUB33P5II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R134P1", naimenovanje.RUB34P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R134P2", naimenovanje.RUB34P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R135P1", IIf(naimenovanje.RUB35P1 = 0, "", naimenovanje.RUB35P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R136P1", naimenovanje.RUB36P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R137P1", naimenovanje.RUB37P1I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R137P2", naimenovanje.RUB37P1II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R137P3", naimenovanje.RUB37P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R138P1", IIf(naimenovanje.RUB38P1 = 0, "", naimenovanje.RUB38P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R139P1", naimenovanje.RUB39P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R139P2", naimenovanje.RUB39P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R140P1", naimenovanje.RUB40P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R140P2", naimenovanje.RUB40P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R140P3", naimenovanje.RUB40P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R140P4", naimenovanje.RUB40P4))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R140P5", IIf(naimenovanje.RUB40P5 = 0, "", naimenovanje.RUB40P5)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R141P1", IIf(naimenovanje.RUB41P1 = 0, "", naimenovanje.RUB41P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R142P1", IIf(naimenovanje.RUB42P1 = 0, "", naimenovanje.RUB42P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R143P1", IIf(naimenovanje.RUB43P1 = 0, "", naimenovanje.RUB43P1)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R144P1", PopuniPoljePrilozeneIsprave(naimenovanje)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R145P1", IIf(naimenovanje.RUB45P1 = 0, "", naimenovanje.RUB45P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R146P1", IIf(naimenovanje.RUB46P1 = 0, "", naimenovanje.RUB46P1.ToString("n"))))

                    ' Calculation rows use the same five-key blocks as on the main form, so every
                    ' continuation item is likewise expected to have nine rows.
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P1", naimenovanje.Obracuni(0).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P2", naimenovanje.Obracuni(0).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P3", naimenovanje.Obracuni(0).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P4", naimenovanje.Obracuni(0).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P5", naimenovanje.Obracuni(0).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P6", naimenovanje.Obracuni(1).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P7", naimenovanje.Obracuni(1).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P8", naimenovanje.Obracuni(1).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P9", naimenovanje.Obracuni(1).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P10", naimenovanje.Obracuni(1).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P11", naimenovanje.Obracuni(2).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P12", naimenovanje.Obracuni(2).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P13", naimenovanje.Obracuni(2).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P14", naimenovanje.Obracuni(2).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P15", naimenovanje.Obracuni(2).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P16", naimenovanje.Obracuni(3).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P17", naimenovanje.Obracuni(3).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P18", naimenovanje.Obracuni(3).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P19", naimenovanje.Obracuni(3).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P20", naimenovanje.Obracuni(3).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P21", naimenovanje.Obracuni(4).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P22", naimenovanje.Obracuni(4).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P23", naimenovanje.Obracuni(4).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P24", naimenovanje.Obracuni(4).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P25", naimenovanje.Obracuni(4).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P26", naimenovanje.Obracuni(5).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P27", naimenovanje.Obracuni(5).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P28", naimenovanje.Obracuni(5).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P29", naimenovanje.Obracuni(5).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P30", naimenovanje.Obracuni(5).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P31", naimenovanje.Obracuni(6).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P32", naimenovanje.Obracuni(6).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P33", naimenovanje.Obracuni(6).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P34", naimenovanje.Obracuni(6).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P35", naimenovanje.Obracuni(6).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P36", naimenovanje.Obracuni(7).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P37", naimenovanje.Obracuni(7).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P38", naimenovanje.Obracuni(7).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P39", naimenovanje.Obracuni(7).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P40", naimenovanje.Obracuni(7).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P41", naimenovanje.Obracuni(8).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P42", naimenovanje.Obracuni(8).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P43", naimenovanje.Obracuni(8).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P44", naimenovanje.Obracuni(8).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P45", naimenovanje.Obracuni(8).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R147P46", naimenovanje.RUB47Ukupno))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("MRN1", naimenovanje.MRN))
                Case 2
                    ' Second slot: identical to the first slot except that the keys carry the
                    ' digit 2 after the R, as in R231P1, and the MRN key is MRN2.
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R231P1", IIf(naimenovanje.RUB31P1 = 0, "", naimenovanje.RUB31P1)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R231P2", naimenovanje.RUB31P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R231P3", naimenovanje.RUB31P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R231P4", naimenovanje.RUB31P4))
                    'DrugoNaimenovanje
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R232P1", naimenovanje.RedniBroj.ToString))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R233P1", naimenovanje.RUB33P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R233P2", naimenovanje.RUB33P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R233P3", naimenovanje.RUB33P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R233P4I", naimenovanje.RUB33P4I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R233P4II", naimenovanje.RUB33P4II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R233P5I", naimenovanje.RUB33P5I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R233P5II", naimenovanje.RUB33P5II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R234P1", naimenovanje.RUB34P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R234P2", naimenovanje.RUB34P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R235P1", IIf(naimenovanje.RUB35P1 = 0, "", naimenovanje.RUB35P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R236P1", naimenovanje.RUB36P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R237P1", naimenovanje.RUB37P1I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R237P2", naimenovanje.RUB37P1II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R237P3", naimenovanje.RUB37P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R238P1", IIf(naimenovanje.RUB38P1 = 0, "", naimenovanje.RUB38P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R239P1", naimenovanje.RUB39P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R239P2", naimenovanje.RUB39P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R240P1", naimenovanje.RUB40P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R240P2", naimenovanje.RUB40P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R240P3", naimenovanje.RUB40P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R240P4", naimenovanje.RUB40P4))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R240P5", IIf(naimenovanje.RUB40P5 = 0, "", naimenovanje.RUB40P5)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R241P1", IIf(naimenovanje.RUB41P1 = 0, "", naimenovanje.RUB41P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R242P1", IIf(naimenovanje.RUB42P1 = 0, "", naimenovanje.RUB42P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R243P1", IIf(naimenovanje.RUB43P1 = 0, "", naimenovanje.RUB43P1)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R244P1", PopuniPoljePrilozeneIsprave(naimenovanje)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R245P1", IIf(naimenovanje.RUB45P1 = 0, "", naimenovanje.RUB45P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R246P1", IIf(naimenovanje.RUB46P1 = 0, "", naimenovanje.RUB46P1.ToString("n"))))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P1", naimenovanje.Obracuni(0).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P2", naimenovanje.Obracuni(0).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P3", naimenovanje.Obracuni(0).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P4", naimenovanje.Obracuni(0).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P5", naimenovanje.Obracuni(0).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P6", naimenovanje.Obracuni(1).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P7", naimenovanje.Obracuni(1).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P8", naimenovanje.Obracuni(1).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P9", naimenovanje.Obracuni(1).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P10", naimenovanje.Obracuni(1).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P11", naimenovanje.Obracuni(2).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P12", naimenovanje.Obracuni(2).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P13", naimenovanje.Obracuni(2).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P14", naimenovanje.Obracuni(2).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P15", naimenovanje.Obracuni(2).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P16", naimenovanje.Obracuni(3).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P17", naimenovanje.Obracuni(3).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P18", naimenovanje.Obracuni(3).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P19", naimenovanje.Obracuni(3).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P20", naimenovanje.Obracuni(3).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P21", naimenovanje.Obracuni(4).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P22", naimenovanje.Obracuni(4).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P23", naimenovanje.Obracuni(4).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P24", naimenovanje.Obracuni(4).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P25", naimenovanje.Obracuni(4).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P26", naimenovanje.Obracuni(5).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P27", naimenovanje.Obracuni(5).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P28", naimenovanje.Obracuni(5).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P29", naimenovanje.Obracuni(5).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P30", naimenovanje.Obracuni(5).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P31", naimenovanje.Obracuni(6).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P32", naimenovanje.Obracuni(6).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P33", naimenovanje.Obracuni(6).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P34", naimenovanje.Obracuni(6).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P35", naimenovanje.Obracuni(6).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P36", naimenovanje.Obracuni(7).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P37", naimenovanje.Obracuni(7).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P38", naimenovanje.Obracuni(7).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P39", naimenovanje.Obracuni(7).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P40", naimenovanje.Obracuni(7).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P41", naimenovanje.Obracuni(8).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P42", naimenovanje.Obracuni(8).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P43", naimenovanje.Obracuni(8).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P44", naimenovanje.Obracuni(8).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P45", naimenovanje.Obracuni(8).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R247P46", naimenovanje.RUB47Ukupno))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("MRN2", naimenovanje.MRN))
                Case 0
                    ' Third slot, reached by items whose number leaves remainder 1 when divided by
                    ' three. Keys carry the digit 3 after the R, as in R331P1, and the MRN key is
                    ' MRN3.
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R331P1", IIf(naimenovanje.RUB31P1 = 0, "", naimenovanje.RUB31P1)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R331P2", naimenovanje.RUB31P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R331P3", naimenovanje.RUB31P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R331P4", naimenovanje.RUB31P4))
                    'TreceNaimenovanje
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R332P1", naimenovanje.RedniBroj.ToString))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R333P1", naimenovanje.RUB33P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R333P2", naimenovanje.RUB33P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R333P3", naimenovanje.RUB33P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R333P4I", naimenovanje.RUB33P4I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R333P4II", naimenovanje.RUB33P4II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R333P5I", naimenovanje.RUB33P5I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R333P5II", naimenovanje.RUB33P5II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R334P1", naimenovanje.RUB34P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R334P2", naimenovanje.RUB34P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R335P1", IIf(naimenovanje.RUB35P1 = 0, "", naimenovanje.RUB35P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R336P1", naimenovanje.RUB36P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R337P1", naimenovanje.RUB37P1I))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R337P2", naimenovanje.RUB37P1II))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R337P3", naimenovanje.RUB37P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R338P1", IIf(naimenovanje.RUB38P1 = 0, "", naimenovanje.RUB38P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R339P1", naimenovanje.RUB39P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R339P2", naimenovanje.RUB39P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R340P1", naimenovanje.RUB40P1))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R340P2", naimenovanje.RUB40P2))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R340P3", naimenovanje.RUB40P3))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R340P4", naimenovanje.RUB40P4))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R340P5", IIf(naimenovanje.RUB40P5 = 0, "", naimenovanje.RUB40P5)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R341P1", IIf(naimenovanje.RUB41P1 = 0, "", naimenovanje.RUB41P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R342P1", IIf(naimenovanje.RUB42P1 = 0, "", naimenovanje.RUB42P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R343P1", IIf(naimenovanje.RUB43P1 = 0, "", naimenovanje.RUB43P1)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R344P1", PopuniPoljePrilozeneIsprave(naimenovanje)))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R345P1", IIf(naimenovanje.RUB45P1 = 0, "", naimenovanje.RUB45P1.ToString("n"))))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R346P1", IIf(naimenovanje.RUB46P1 = 0, "", naimenovanje.RUB46P1.ToString("n"))))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P1", naimenovanje.Obracuni(0).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P2", naimenovanje.Obracuni(0).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P3", naimenovanje.Obracuni(0).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P4", naimenovanje.Obracuni(0).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P5", naimenovanje.Obracuni(0).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P6", naimenovanje.Obracuni(1).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P7", naimenovanje.Obracuni(1).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P8", naimenovanje.Obracuni(1).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P9", naimenovanje.Obracuni(1).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P10", naimenovanje.Obracuni(1).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P11", naimenovanje.Obracuni(2).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P12", naimenovanje.Obracuni(2).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P13", naimenovanje.Obracuni(2).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P14", naimenovanje.Obracuni(2).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P15", naimenovanje.Obracuni(2).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P16", naimenovanje.Obracuni(3).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P17", naimenovanje.Obracuni(3).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P18", naimenovanje.Obracuni(3).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P19", naimenovanje.Obracuni(3).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P20", naimenovanje.Obracuni(3).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P21", naimenovanje.Obracuni(4).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P22", naimenovanje.Obracuni(4).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P23", naimenovanje.Obracuni(4).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P24", naimenovanje.Obracuni(4).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P25", naimenovanje.Obracuni(4).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P26", naimenovanje.Obracuni(5).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P27", naimenovanje.Obracuni(5).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P28", naimenovanje.Obracuni(5).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P29", naimenovanje.Obracuni(5).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P30", naimenovanje.Obracuni(5).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P31", naimenovanje.Obracuni(6).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P32", naimenovanje.Obracuni(6).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P33", naimenovanje.Obracuni(6).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P34", naimenovanje.Obracuni(6).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P35", naimenovanje.Obracuni(6).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P36", naimenovanje.Obracuni(7).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P37", naimenovanje.Obracuni(7).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P38", naimenovanje.Obracuni(7).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P39", naimenovanje.Obracuni(7).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P40", naimenovanje.Obracuni(7).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P41", naimenovanje.Obracuni(8).Vrsta))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P42", naimenovanje.Obracuni(8).Osnovica))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P43", naimenovanje.Obracuni(8).Stopa))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P44", naimenovanje.Obracuni(8).Iznos))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P45", naimenovanje.Obracuni(8).NacinPlacanja))

                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("R347P46", naimenovanje.RUB47Ukupno))
                    bis.PoljaZaStampu.Add(KreirajPoljeZaStampu("MRN3", naimenovanje.MRN))
            End Select
            ' The last page is finished when the item whose RedniBroj equals the item count is
            ' processed. Here id is the current page, so its printed number is id + 2: with five
            ' items, item 5 on page 1 gives BR3P1 "3" of "3". If no item carries that number, the
            ' last page is returned without header fields or positions.
            If naimenovanje.RedniBroj = jci.Naimenovanja.Count Then
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR3P1", CStr(id + 2)))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR3P2", CStr(BrojBISStranica + 1)))
                ' These are the same copies of boxes 1, A and C from the declaration as in the
                ' page-change block above.
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P1", jci.RUB1P1))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P2", jci.RUB1P2))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P3", jci.RUB1P3))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR1P4", jci.RUB1P4))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRAP1", jci.RUBAP1))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRAP2", jci.RUBAP2))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRAP3", jci.RUBAP3))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRCP1", jci.RUBCP1))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRCP2", jci.RUBCP2))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BRCP3", jci.RUBCP3))

                ' This is the same Posao-dependent BR8 choice as in the page-change block.
                Select Case jci.Posao
                    Case 1
                        bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P1", jci.RUB2P1))
                        bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P2", jci.RUB2P2))
                        bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P3", jci.RUB2P3))
                    Case 2
                        bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P1", jci.RUB8P1))
                        bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P2", jci.RUB8P2))
                        bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BR8P3", jci.RUB8P3))
                    Case 3

                End Select

                ' The same identifying fields as on every other page, including KontrolniBroj only
                ' when it is non-empty.
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("BrojDokumenta", brojdokumenta))
                bis.PoljaZaStampu.Add(New clsPoljeZaStampu("PIB", _Shared.OsnovnaPodesavanja.PIBPreduzeca))
                If Not String.IsNullOrEmpty(kontrolniBroj) Then
                    bis.PoljaZaStampu.Add(New clsPoljeZaStampu("KontrolniBroj", kontrolniBroj))
                End If
                ' The final page is positioned with the continuation layout once everything for it
                ' has been added.
                PodesiPozicijePolja(bis, _objDSRubrikeStampaBIS)
            End If
        Next
        Return data
    End Function


    ''' <summary>
    ''' Applies a layout to one document by matching each row's Oznaka to field names. Matching
    ''' fields get position, size, font, alignment and style and are marked StampaSe. Fields with no
    ''' matching row keep what they had, and rows with no matching field have no effect. The nested
    ''' full scans cost rows times fields.
    ''' </summary>
    Private Sub PodesiPozicijePolja(ByVal dokumentStampa As clsDokumentZaStampu, ByVal rubrike As DSRubrikeStampa)
        For Each rubrika As DSRubrikeStampa.RubrikeStampaRow In rubrike.RubrikeStampa
            For Each polje As clsPoljeZaStampu In dokumentStampa.PoljaZaStampu
                If rubrika.Oznaka = polje.Naziv Then
                    ' A comma in the row's Polja makes the field a combined one, and its Data is
                    ' rebuilt from the listed fields. Rows run in table order, so when a combined
                    ' field lists another combined field, it sees that field's value from before
                    ' or after merging depending on which row comes first.
                    If rubrika.Polja.IndexOf(",") <> -1 Then
                        polje.Data = VratiPodatakZaStampu(rubrika.Polja, rubrika.ZnakSpajanje, dokumentStampa.PoljaZaStampu)
                    End If
                    ' Layout values are copied onto every matching field, combined or not. If two
                    ' fields share a name, both get the same layout.
                    polje.PozicijaX = rubrika.PozicijaX
                    polje.PozicijaY = rubrika.PozicijaY
                    polje.Sirina = rubrika.Sirina
                    polje.Visina = rubrika.Visina
                    polje.NazivFonta = rubrika.NazivFonta
                    polje.VelicinaFonta = rubrika.VelicinaFonta
                    polje.UravnanjeFonta = rubrika.Uravnanje
                    polje.StilFonta = rubrika.StilFonta
                    ' This method only ever sets StampaSe to True and never clears it.
                    polje.StampaSe = True
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Joins the Data of the fields named in a comma list, in list order, using a separator. The
    ''' Znak codes "13", "13/" and "/13" stand for a line break, a line break then a slash, and a
    ''' slash then a line break; any other value is used literally. For example, Polja
    ''' "R2P1,R2P2,R2P3" with Znak "13" and data "A", "" and "B" gives "A", a line break, then "B".
    ''' </summary>
    Private Function VratiPodatakZaStampu(ByVal Polja As String, ByVal Znak As String, ByVal ListaPolja As List(Of clsPoljeZaStampu)) As String
        Dim retval As String = ""
        ' Names are not trimmed, so a list such as "R2P1, R2P2" looks for " R2P2" and finds
        ' nothing.
        Dim lista() As String = Polja.Split(",")
        ' Znak2 keeps the original code so the Select can test it while Znak is overwritten with
        ' the real separator text.
        Dim Znak2 As String = Znak
        Select Case Znak2
            Case "13"
                Znak = System.Environment.NewLine
            Case "13/"
                Znak = System.Environment.NewLine & "/"
            Case "/13"
                Znak = "/" & System.Environment.NewLine
        End Select
        ' The output follows the order of names in Polja, not the order of fields in the document.
        For Each polje As String In lista
            For Each polje2 As clsPoljeZaStampu In ListaPolja
                ' Only the first field with a matching name is used, because of Exit For; a name
                ' with no matching field is skipped silently.
                If polje2.Naziv = polje Then
                    ' Blank or whitespace-only values are skipped along with their separator, so
                    ' an empty field in the list does not produce a doubled separator.
                    If polje2.Data.Trim.Length > 0 Then
                        retval = retval & polje2.Data & Znak
                    End If
                    Exit For
                End If
            Next
        Next
        ' Drops the one trailing separator left by the loop. The Znak <> "" test matters because
        ' every string ends with the empty string; with an empty separator the values are simply
        ' concatenated. A list whose values are all blank returns "".
        If retval.EndsWith(Znak) And retval.Length > 0 And Znak <> "" Then retval = retval.Remove(retval.Length - Znak.Length, Znak.Length)

        Return retval
    End Function

    ''' <summary>
    ''' Thin factory for a named field. Every box value passes through here, so Object results from
    ''' IIf are converted to String at this call.
    ''' </summary>
    Private Function KreirajPoljeZaStampu(ByVal nazivpolja As String, ByVal vrednost As String) As clsPoljeZaStampu
        Dim polje As New clsPoljeZaStampu(nazivpolja, vrednost)
        Return polje
    End Function

    ''' <summary>
    ''' Joins values by appending the separator after each one and then removing the last character
    ''' if the result ends with the separator. Only "13" and "13/" are turned into line-break forms;
    ''' any other Znak, including "/13", is used as written. With Znak "/" and values A and B the
    ''' result is "A/B".
    ''' </summary>
    Private Function SpojVezanaPolja(ByVal Znak As String, ByVal vrednosti() As String) As String
        Dim bafer As String = ""
        Select Case Znak
            Case "13"
                Znak = System.Environment.NewLine
            Case "13/"
                Znak = System.Environment.NewLine & "/"
        End Select
        For Each vrednost As String In vrednosti
            bafer = bafer & vrednost & Znak
        Next
        If bafer.EndsWith(Znak) And bafer.Length > 0 And Znak <> "" Then bafer = bafer.Remove(bafer.Length - 1, 1)
        Return bafer
    End Function


    ''' <summary>
    ''' Builds the control number by reloading the declaration by document number, transforming it,
    ''' and signing the selected text with JALVOLIABox.
    ''' </summary>
    Private Function GenerisiKontrolniBroj(ByVal jci As clsDeklaracija) As String
        ' The EPD loader and utility are created for this call only; nothing from them is kept on
        ' the mapper.
        Dim clsEpd As New clsEPDUser
        Dim clsEpdUtil As New clsEPDUtil
        Dim dsD As DSDeklaracijaEPD
        Dim xmlTransformisan As String = ""
        Dim deklaracijaTrans As String = ""

        ' The declaration is read again by document number, so the control number is computed from
        ' the stored record and not from the object passed in.
        dsD = clsEpd.UcitajDeklaracijuZaEPD(jci.BrojDokumenta)
        ' The first calculation row's payment method is copied onto the declaration row before the
        ' transform, so both tables are expected to have at least one row.
        dsD.Deklaracija(0).NacinPlacanja = dsD.DeklaracijaObracun(0).NacinPlacanja
        ' The status is checked again on the stored record. If it is not 3 or 13 the result is an
        ' empty string, and no page then gets a KontrolniBroj field.
        If Not (dsD.Deklaracija(0).EPDStatus = 3 Or dsD.Deklaracija(0).EPDStatus = 13) Then
            Return ""
        End If

        ' The second argument is passed empty, and the company name and address are concatenated
        ' with no separator into a single argument; the company PIB is passed last.
        xmlTransformisan = clsEpdUtil.TransformisiDeklaraciju(dsD, "", _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)

        Dim xml As New XmlDocument
        ' LoadXml throws XmlException if the transformed text is not well-formed XML; nothing here
        ' catches it, so the exception reaches MapirajJCI's caller.
        xml.LoadXml(xmlTransformisan)
        ' NadjiDeklaraciju picks the text for this document number out of the transformed XML, and
        ' only that text goes into the next step.
        deklaracijaTrans = _Shared.NadjiDeklaraciju(xml, jci.BrojDokumenta)

        ' The returned string is used unchanged as the KontrolniBroj field on the main form and on
        ' every continuation page.
        Return JALVOLIABox.GetJALVOLIASignetUponString(deklaracijaTrans, jci.BrojDokumenta)
    End Function


    ''' <summary>
    ''' Builds the box 44 text for one item. With SpecifikacijaR44 set, the list is ignored and
    ''' "SPECIFIKACIJA" is returned; with no attached documents the result is "". Each document
    ''' becomes Zbirni, then Sifra in parentheses, then a second pair of parentheses holding its
    ''' non-empty parts joined by "/", and documents are separated by "/".
    ''' </summary>
    Private Function PopuniPoljePrilozeneIsprave(ByVal naimenovanje As clsNaimenovanje) As String

        Dim bafer As String = ""

        If naimenovanje.SpecifikacijaR44 Then
            Return "SPECIFIKACIJA"
        End If

        For Each prilozena As clsPrilozeneIsprave In naimenovanje.PrilozeneIsprave
            ' The separator is added only once the buffer holds something, so the first document
            ' has no leading slash.
            If bafer.Trim <> "" Then bafer &= "/"
            bafer &= prilozena.Zbirni
            bafer &= "(" & prilozena.Sifra & ")"
            ' Parts are appended in a fixed order (OriginalDok, Iznos, Valuta, CI, VrstaIsprave,
            ' BrojDok, Godina, Proizvod, Datum, PIB), each followed by "/", and empty parts are
            ' skipped.
            bafer &= "("

            If prilozena.OriginalDok <> "" Then
                bafer &= prilozena.OriginalDok & "/"
            End If
            If prilozena.Iznos <> "" Then
                ' Iznos is parsed with CDbl under the current culture and reformatted with "n", so
                ' "1500" becomes "1,500.00" under en-US. A value that does not parse raises
                ' InvalidCastException.
                bafer &= CDbl(prilozena.Iznos).ToString("n") & "/"
            End If
            If prilozena.Valuta <> "" Then
                bafer &= prilozena.Valuta & "/"
            End If
            If prilozena.CI <> "" Then
                bafer &= prilozena.CI & "/"
            End If
            If prilozena.VrstaIsprave <> "" Then
                bafer &= prilozena.VrstaIsprave & "/"
            End If
            If prilozena.BrojDok <> "" Then
                bafer &= prilozena.BrojDok & "/"
            End If
            If prilozena.Godina <> "" Then
                bafer &= prilozena.Godina & "/"
            End If
            If prilozena.Proizvod <> "" Then
                bafer &= prilozena.Proizvod & "/"
            End If
            If prilozena.Datum <> "" Then
                bafer &= prilozena.Datum & "/"
            End If
            If prilozena.PIB <> "" Then
                bafer &= prilozena.PIB & "/"
            End If
            ' Removes the slash after the last part. When every part is empty the buffer ends with
            ' "(" and nothing is removed, which leaves empty parentheses. For example, Zbirni "X",
            ' Sifra "1", Iznos "1500" and Valuta "EUR" give "X(1)(1,500.00/EUR)".
            If bafer.EndsWith("/") Then
                bafer = bafer.Remove(bafer.Length - 1, 1)
            End If
            ' Closes this document's parts parentheses; the next document is then joined after a
            ' "/".
            bafer &= ")"
        Next
        Return bafer

    End Function

End Class
