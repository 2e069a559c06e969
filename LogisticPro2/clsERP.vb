Imports System.ComponentModel
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Prenos podataka sa ERP servisom (LogisticERP, adresa OsnovnaPodesavanja.ERPAdresa) za organizacionu
''' jedinicu prijavljenog korisnika: prijava (ključ, pa lozinka iz podešavanja šifrovana ključem), slanje
''' dokumenata označenih za ERP (sa njihovim primaocima) i prijem dokumenata koje ERP upućuje ovoj
''' jedinici, pa razmena naloga spoljnoj službi (PosaljiNalogeSS, PrimiNalogeSS). Radi na pozadinskoj niti;
''' događaji stižu na nit koja je napravila objekat (prozor frmERP),
''' redom kojim su nastali.
''' </summary>
Public Class clsERP

    ''' <summary>
    ''' Every event is raised from Podigni with an ERPEventArgs holding the text given to Javi; for
    ''' ResetujBrojac that text is the item count of the step that follows, and for UvecajBrojac it
    ''' is empty.
    ''' </summary>
    Public Event PocetakPrenosa(ByVal sender As Object, ByVal e As ERPEventArgs)
    Public Event PosaoZapocet(ByVal sender As Object, ByVal e As ERPEventArgs)
    Public Event PosaoUspesnoObavljen(ByVal sender As Object, ByVal e As ERPEventArgs)
    Public Event PosaoGreska(ByVal sender As Object, ByVal e As ERPEventArgs)
    Public Event ResetujBrojac(ByVal sender As Object, ByVal e As ERPEventArgs)
    Public Event UvecajBrojac(ByVal sender As Object, ByVal e As ERPEventArgs)
    ''' <summary>
    ''' Raised only when creating the proxy or logging in fails, and then followed by
    ''' ZavrsetakPrenosa with no further work.
    ''' </summary>
    Public Event LogovanjeGreska(ByVal sender As Object, ByVal e As ERPEventArgs)
    Public Event ZavrsetakPrenosa(ByVal sender As Object, ByVal e As ERPEventArgs)
    ''' <summary>
    ''' A run that gets past login ends with either this event or ZavrsetakPrenosa, chosen by
    ''' whether cancellation was requested.
    ''' </summary>
    Public Event PrenosZaustavljen(ByVal sender As Object, ByVal e As ERPEventArgs)

    ''' <summary>
    ''' Podigni receives a single state object, so this tag tells it which public event to raise;
    ''' the members match the events one to one.
    ''' </summary>
    Private Enum Dogadjaj
        PocetakPrenosa
        PosaoZapocet
        PosaoUspesnoObavljen
        PosaoGreska
        ResetujBrojac
        UvecajBrojac
        LogovanjeGreska
        ZavrsetakPrenosa
        PrenosZaustavljen
    End Enum

#Region "Polja"
    ''' <summary>
    ''' WorkerSupportsCancellation must be True or CancelAsync throws; cancellation only sets
    ''' CancellationPending, which the step loops poll between items, so a web call already in
    ''' progress always completes.
    ''' </summary>
    Private WithEvents _bgrWorker As New BackgroundWorker With {.WorkerSupportsCancellation = True}
    ''' <summary>
    ''' Captured in the constructor; when it is Nothing, events are raised directly on the worker
    ''' thread.
    ''' </summary>
    Private _kontekst As SynchronizationContext
    ''' <summary>
    ''' Collects the text of every event except the counter events; it is cleared at the start of
    ''' each run and sent to ERP by KrajPrenosa.
    ''' </summary>
    Private _Izvestaj As New StringBuilder
#End Region

    Public Sub New()
        ' The object must be created on the thread that should handle the events, such as the
        ' form's UI thread, because that thread's context is the one Post uses.
        _kontekst = SynchronizationContext.Current
    End Sub

    ''' <summary>Ceo izveštaj poslednjeg prenosa (isti tekst koji dobijaju događaji).</summary>
    Public ReadOnly Property Izvestaj() As String
        Get
            ' During a run this returns only the text collected so far, which is what KrajPrenosa
            ' receives.
            Return _Izvestaj.ToString()
        End Get
    End Property

    Public Sub StartujPrenos()
        ' BackgroundWorker throws InvalidOperationException if this is called while a run is still
        ' busy.
        _bgrWorker.RunWorkerAsync()
    End Sub

    ''' <summary>Prenos staje posle posla koji je u toku (PrenosZaustavljen); bez prenosa u toku ne radi ništa.</summary>
    Public Sub ZaustaviPrenos()
        ' The flag is checked before each document, each order and each order list, so the run
        ' stops only after the current item.
        If _bgrWorker.IsBusy Then _bgrWorker.CancelAsync()
    End Sub

#Region "Prenos"

    Private Sub bgrWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles _bgrWorker.DoWork
        ' Setting Length to zero clears the previous run's report.
        _Izvestaj.Length = 0
        Javi(Dogadjaj.PocetakPrenosa, "POČETAK PRENOSA PODATAKA: " & DateTime.Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine)
        Dim ws As LogisticERP.LogisticERP
        Dim poslovnica As String
        Dim token As String
        ' Any exception from the proxy, OrgJedID or Prijava ends the run here, before
        ' PocetakPrenosa is sent to the service.
        Try
            ws = New LogisticERP.LogisticERP(_Shared.OsnovnaPodesavanja.ERPAdresa)
            poslovnica = _Shared.UlogovanaOrgJed.OrgJedID
            token = Prijava(ws, poslovnica)
        Catch ex As Exception
            Javi(Dogadjaj.LogovanjeGreska, "Prijava na ERP servis nije uspela!" & vbNewLine & ex.Message)
            Javi(Dogadjaj.ZavrsetakPrenosa, "PRENOS NIJE IZVRŠEN." & vbNewLine)
            Return
        End Try

        Dim brojGresaka As Integer = 0
        Try
            ' The service returns the log ID as text; a GRESKA reply or a non-numeric value throws
            ' and skips every step, including KrajPrenosa.
            Dim logID As Integer = CInt(Proveri(ws.PocetakPrenosa(poslovnica, token)))
            ' Error counts from the three counting steps are summed; ProveriPrijem returns none,
            ' so its failures appear only in events and the report.
            brojGresaka += PosaljiDokumente(ws, poslovnica, token)
            If Not _bgrWorker.CancellationPending Then ProveriPrijem(ws, poslovnica, token)
            If Not _bgrWorker.CancellationPending Then brojGresaka += PosaljiNalogeSS(ws, poslovnica, token)
            If Not _bgrWorker.CancellationPending Then brojGresaka += PrimiNalogeSS(ws, poslovnica, token)
            ' Still called after a cancellation, reporting the partial text and the errors counted
            ' up to the stop.
            ws.KrajPrenosa(logID, Izvestaj, brojGresaka, poslovnica, token)
        Catch ex As Exception
            ' Reached when a step lets an exception out, such as a failed list request; the
            ' remaining steps and KrajPrenosa are then skipped.
            Javi(Dogadjaj.PosaoGreska, "GREŠKA: " & ex.Message & vbNewLine)
        End Try

        ' Checked after the try, so a stop requested during the last step is still reported as
        ' stopped rather than finished.
        If _bgrWorker.CancellationPending Then
            Javi(Dogadjaj.PrenosZaustavljen, "PRENOS ZAUSTAVLJEN OD STRANE KORISNIKA." & vbNewLine)
        Else
            Javi(Dogadjaj.ZavrsetakPrenosa, "KRAJ PRENOSA PODATAKA: " & DateTime.Now.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine)
        End If
    End Sub

    ''' <summary>Token sesije; ERP lozinka iz podešavanja se dešifruje ključem programa i šifruje ključem sesije.</summary>
    Private Function Prijava(ByVal ws As LogisticERP.LogisticERP, ByVal poslovnica As String) As String
        ' The key returned by DajKljuc becomes the encryption key for the password sent in this
        ' session.
        Dim kljuc As String = Proveri(ws.DajKljuc(poslovnica))
        Dim crypto As New CryptoClass
        ' With no password configured, UlogujMe is called with an empty byte array.
        Dim lozinka As Byte() = New Byte() {}
        If _Shared.OsnovnaPodesavanja.ERPLozinka <> "" Then
            ' The stored password is decrypted with the program key and encrypted again with the
            ' session key; the bytes sent are the UTF-8 form of that encrypted text.
            Dim tekst As String = crypto.Decrypt(_Shared.OsnovnaPodesavanja.ERPLozinka, _Shared.Kljuc)
            lozinka = Encoding.UTF8.GetBytes(crypto.Encrypt(tekst, kljuc))
        End If
        Return Proveri(ws.UlogujMe(poslovnica, lozinka))
    End Function

    Private Function PosaljiDokumente(ByVal ws As LogisticERP.LogisticERP, ByVal poslovnica As String, ByVal token As String) As Integer
        Dim user As New clsERPUser
        Dim dokumenti As DataTable = user.UcitajDokumenteZaERP()
        Dim greske As Integer = 0
        Javi(Dogadjaj.PosaoZapocet, "Slanje dokumenata označenih za ERP (" & dokumenti.Rows.Count & ")..." & vbNewLine)
        ' Here UvecajBrojac follows only failures, not successful sends.
        Javi(Dogadjaj.ResetujBrojac, dokumenti.Rows.Count.ToString())
        For Each red As DataRow In dokumenti.Rows
            If _bgrWorker.CancellationPending Then Exit For
            Dim broj As String = CStr(red("BrojDokumenta"))
            ' Replies are checked with JeGreska rather than Proveri, so one rejected document does
            ' not stop the loop; an exception thrown by the call itself or by DokumentXML ends the
            ' whole run in DoWork.
            Dim odgovor As String = ws.PreuzmiPodatke(poslovnica, DokumentXML(red), CInt(red("VrstaDokumentaID")), token)
            If JeGreska(odgovor) Then
                greske += 1
                Javi(Dogadjaj.PosaoGreska, "   Dokument " & broj & ": " & odgovor & vbNewLine)
                Javi(Dogadjaj.UvecajBrojac, "")
            Else
                ' Only accepted documents are marked, so rejected ones are loaded and sent again
                ' on the next run.
                user.ObeleziPoslatERP(broj)
                Javi(Dogadjaj.PosaoUspesnoObavljen, "   Dokument " & broj & " poslat." & vbNewLine)
            End If
        Next
        Return greske
    End Function

    Private Sub ProveriPrijem(ByVal ws As LogisticERP.LogisticERP, ByVal poslovnica As String, ByVal token As String)
        Javi(Dogadjaj.PosaoZapocet, "Provera dokumenata za prijem..." & vbNewLine)
        Dim lista As New XmlDocument
        ' Each child of the list's root element is expected to carry Broj and VrstaDokumentaID
        ' attributes; a failed list request aborts the remaining steps.
        lista.LoadXml(Proveri(ws.DajListuDokumenataZaPrijem(poslovnica, token)))
        Javi(Dogadjaj.PosaoUspesnoObavljen, "   Dokumenata za prijem: " & lista.DocumentElement.ChildNodes.Count & vbNewLine)
        Javi(Dogadjaj.ResetujBrojac, lista.DocumentElement.ChildNodes.Count.ToString())
        Dim user As New clsERPUser
        For Each stavka As XmlElement In lista.DocumentElement.ChildNodes
            If _bgrWorker.CancellationPending Then Exit For
            Dim broj As String = stavka.GetAttribute("Broj")
            Try
                Dim dokument As New XmlDocument
                dokument.LoadXml(Proveri(ws.DajDokument(poslovnica, broj, CInt(stavka.GetAttribute("VrstaDokumentaID")), token)))
                ' False means the document already exists locally; it is still confirmed below so
                ' ERP stops offering it.
                Dim upisan As Boolean = user.SnimiPrimljeniDokument(dokument, poslovnica)
                ' Confirmation comes after saving, so a save failure leaves the document on ERP's
                ' list; if only the confirmation fails, the next run receives it again and the
                ' save reports that it already exists.
                Proveri(ws.PotvrdiPrijemDokumenta(broj, poslovnica, token))
                Javi(Dogadjaj.PosaoUspesnoObavljen, "   Dokument " & broj & IIf(upisan, " primljen.", " već postoji kao lokalni dokument.") & vbNewLine)
            Catch ex As Exception
                Javi(Dogadjaj.PosaoGreska, "   Dokument " & broj & ": " & ex.Message & vbNewLine)
                Javi(Dogadjaj.UvecajBrojac, "")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Nalozi spoljnoj službi izmenjeni ovde idu u ERP po ulozi jedinice (komercijala ceo nalog, carina i izvršilac
    ''' svoje izmene), a komercijala zatim javlja potvrdu ili storno naloga.
    ''' </summary>
    Private Function PosaljiNalogeSS(ByVal ws As LogisticERP.LogisticERP, ByVal poslovnica As String, ByVal token As String) As Integer
        Dim user As New clsNalogSSUser
        Dim nalozi As DataTable = user.UcitajNalogeSSZaERP(poslovnica)
        Dim greske As Integer = 0
        Javi(Dogadjaj.PosaoZapocet, "Slanje naloga spoljnoj službi (" & nalozi.Rows.Count & ")..." & vbNewLine)
        Javi(Dogadjaj.ResetujBrojac, nalozi.Rows.Count.ToString())
        For Each red As DataRow In nalozi.Rows
            If _bgrWorker.CancellationPending Then Exit For
            Dim broj As String = CStr(red("BrojNaloga"))
            Dim statusERP As Integer = CInt(red("ERPStatus"))
            Dim status As Integer = CInt(red("StatusNaloga"))
            Dim tekst As String = "   Nalog " & broj
            Try
                ' Zero means local changes to this order have not yet reached ERP.
                If CInt(red("AzuriranERP")) = 0 Then
                    Dim xml As String = user.UcitajNalogSS(broj).GetXml()
                    Select Case CStr(red("Uloga"))
                        Case "Kom" : Proveri(ws.PreuzmiNalogKomercijala(xml, poslovnica, token))
                        Case "Car" : Proveri(ws.AzurirajNalogCarinski(xml, poslovnica, token))
                        Case Else : Proveri(ws.AzurirajNalogIzvrsilac(xml, poslovnica, token))
                    End Select
                    ' Math.Max keeps a higher ERP status: 0 becomes 1, while 2 stays 2.
                    statusERP = Math.Max(statusERP, 1)
                    user.ObeleziPoslatERP(broj, statusERP)
                    tekst &= " poslat."
                End If
                ' Only the commercial unit reports status: StatusNaloga 1 sends a confirmation and
                ' records ERPStatus 2, StatusNaloga 2 sends a cancellation and records 3; for
                ' example, status 1 with ERPStatus 1 sends PotvrdiNalogSS, and the next run sees 2
                ' = 1 + 1 and skips it.
                If CStr(red("Uloga")) = "Kom" AndAlso (status = 1 OrElse status = 2) AndAlso statusERP <> status + 1 Then
                    If status = 1 Then Proveri(ws.PotvrdiNalogSS(broj, poslovnica, token)) Else Proveri(ws.StornirajNalogSS(broj, poslovnica, token))
                    user.ObeleziPoslatERP(broj, status + 1)
                    tekst &= IIf(status = 1, " Potvrda poslata.", " Storno poslat.")
                End If
                Javi(Dogadjaj.PosaoUspesnoObavljen, tekst & vbNewLine)
            Catch ex As Exception
                ' The failed call's mark is not written, so the next run retries that part of the
                ' order.
                greske += 1
                Javi(Dogadjaj.PosaoGreska, tekst & ": " & ex.Message & vbNewLine)
                Javi(Dogadjaj.UvecajBrojac, "")
            End Try
        Next
        Return greske
    End Function

    ''' <summary>
    ''' Nalozi koje ERP nudi jedinici kao komercijali (novi i izmenjeni), carini i izvršiocu (još i potvrđeni i
    ''' stornirani; redom liste daje status naloga): upis preko clsNalogSSUser, pa potvrda prijema.
    ''' </summary>
    Private Function PrimiNalogeSS(ByVal ws As LogisticERP.LogisticERP, ByVal poslovnica As String, ByVal token As String) As Integer
        ' The index into this array is the status given to received orders: 0 for new or changed,
        ' 1 for confirmed, 2 for cancelled.
        Dim liste As String() = {"DajListuNalogaSSZaOJ", "DajPotvrdjenNalogSSZaOJ", "DajStornoNalogSSZaOJ"}
        Dim user As New clsNalogSSUser
        Dim greske As Integer = 0
        Javi(Dogadjaj.PosaoZapocet, "Provera naloga spoljnoj službi za prijem..." & vbNewLine)
        ' Kom reads only list 0, while Car and Izvrs read all three, so each run makes seven list
        ' requests.
        For Each uloga As String In New String() {"Kom", "Car", "Izvrs"}
            For status As Integer = 0 To If(uloga = "Kom", 0, 2)
                ' Cancellation is checked before each list, not between orders within a list.
                If _bgrWorker.CancellationPending Then Return greske
                Dim lista As New XmlDocument
                ' The method name is built as list prefix plus role, such as
                ' "DajPotvrdjenNalogSSZaOJ" & "Car", and called late-bound; a failed list request
                ' aborts the remaining steps.
                lista.LoadXml(Proveri(CStr(CallByName(ws, liste(status) & uloga, CallType.Method, poslovnica, token))))
                Javi(Dogadjaj.ResetujBrojac, lista.DocumentElement.ChildNodes.Count.ToString())
                For Each stavka As XmlElement In lista.DocumentElement.ChildNodes
                    Dim broj As String = stavka.GetAttribute("Broj")
                    Try
                        Dim nalog As New DSNalogSS
                        ' The order arrives as XML text and is read into the typed DataSet.
                        nalog.ReadXml(New IO.StringReader(Proveri(CStr(CallByName(ws, "DajNalogSS" & uloga, CallType.Method, broj, poslovnica, token)))))
                        ' The list index from the outer loop is passed as the order's status.
                        user.SnimiPrimljeniNalogSS(nalog, CType(status, NalogSS.EnumStatusNaloga))
                        ' Confirmed only after saving, so a failed save leaves the order on ERP's
                        ' list for the next run.
                        Proveri(CStr(CallByName(ws, "PotvrdiPrijemNalogSS" & uloga, CallType.Method, broj, poslovnica, token)))
                        Javi(Dogadjaj.PosaoUspesnoObavljen, "   Nalog " & broj & " primljen (" & uloga & ", status " & CType(status, NalogSS.EnumStatusNaloga).ToString() & ")." & vbNewLine)
                    Catch ex As Exception
                        greske += 1
                        Javi(Dogadjaj.PosaoGreska, "   Nalog " & broj & ": " & ex.Message & vbNewLine)
                        Javi(Dogadjaj.UvecajBrojac, "")
                    End Try
                Next
            Next
        Next
        Return greske
    End Function

    ''' <summary>
    ''' Each column becomes a child element named after the column, holding its value as text,
    ''' followed by a Primaoci element.
    ''' </summary>
    Private Function DokumentXML(ByVal red As DataRow) As String
        Dim dok As New XmlDocument
        Dim koren As XmlElement = dok.AppendChild(dok.CreateElement("Dokument"))
        For Each kolona As DataColumn In red.Table.Columns
            Dim vrednost As Object = red(kolona)
            Dim tekst As String = ""
            ' Dates use a fixed year-month-day format with a T before the time, independent of
            ' culture, while other values use ToString and DBNull becomes an empty element.
            If TypeOf vrednost Is Date Then
                tekst = CDate(vrednost).ToString("yyyy-MM-ddTHH:mm:ss")
            ElseIf Not IsDBNull(vrednost) Then
                tekst = vrednost.ToString()
            End If
            koren.AppendChild(dok.CreateElement(kolona.ColumnName)).InnerText = tekst
        Next
        Dim primaoci As XmlElement = koren.AppendChild(dok.CreateElement("Primaoci"))
        ' One OrgJedID element is added per recipient; with no recipients Primaoci stays empty.
        For Each primalac As DSERPPrimalac.vERPPrimalacRow In New clsERPUser().UcitajPrimaoceZaDokument(CStr(red("BrojDokumenta"))).vERPPrimalac
            primaoci.AppendChild(dok.CreateElement("OrgJedID")).InnerText = primalac.OrgJedID
        Next
        Return dok.OuterXml
    End Function

    Private Function JeGreska(ByVal odgovor As String) As Boolean
        ' A missing reply counts as an error, as does any reply starting with the exact,
        ' case-sensitive prefix GRESKA.
        Return odgovor Is Nothing OrElse odgovor.StartsWith("GRESKA")
    End Function

    ''' <summary>Odgovor servisa, ili izuzetak sa tekstom greške servisa.</summary>
    Private Function Proveri(ByVal odgovor As String) As String
        ' The exception message is the service's own reply text, which DoWork and the step loops
        ' then put into the report.
        If JeGreska(odgovor) Then Throw New Exception(odgovor)
        Return odgovor
    End Function

#End Region

#Region "Događaji"

    Private Sub Javi(ByVal dogadjaj As Dogadjaj, ByVal tekst As String)
        ' Counter events carry counts, not report text, so they are left out of the report.
        If dogadjaj <> Dogadjaj.ResetujBrojac AndAlso dogadjaj <> Dogadjaj.UvecajBrojac Then _Izvestaj.Append(tekst)
        ' Both values go into one array because Post passes a single state object to its callback.
        Dim par As Object() = {dogadjaj, tekst}
        If _kontekst Is Nothing Then
            Podigni(par)
        Else
            ' Post does not wait, so the worker continues while the context thread raises the
            ' event; the report text has already been appended on the worker thread.
            _kontekst.Post(AddressOf Podigni, par)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the context's thread, or on the worker thread when no context was captured.
    ''' </summary>
    Private Sub Podigni(ByVal stanje As Object)
        Dim par As Object() = CType(stanje, Object())
        Dim e As New ERPEventArgs(CStr(par(1)))
        Select Case CType(par(0), Dogadjaj)
            Case Dogadjaj.PocetakPrenosa : RaiseEvent PocetakPrenosa(Me, e)
            Case Dogadjaj.PosaoZapocet : RaiseEvent PosaoZapocet(Me, e)
            Case Dogadjaj.PosaoUspesnoObavljen : RaiseEvent PosaoUspesnoObavljen(Me, e)
            Case Dogadjaj.PosaoGreska : RaiseEvent PosaoGreska(Me, e)
            Case Dogadjaj.ResetujBrojac : RaiseEvent ResetujBrojac(Me, e)
            Case Dogadjaj.UvecajBrojac : RaiseEvent UvecajBrojac(Me, e)
            Case Dogadjaj.LogovanjeGreska : RaiseEvent LogovanjeGreska(Me, e)
            Case Dogadjaj.ZavrsetakPrenosa : RaiseEvent ZavrsetakPrenosa(Me, e)
            Case Dogadjaj.PrenosZaustavljen : RaiseEvent PrenosZaustavljen(Me, e)
        End Select
    End Sub

#End Region

End Class
