Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Security
Imports System.Security
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Web.Services.Protocols

Imports Logistic.Biznis
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Sends a table of declaration and summary documents to an electronic submission service on a
''' BackgroundWorker. Each row is turned into XML, sent by token or by signed certificate, and its
''' reply is parsed into status columns and database marks. Results come back through four events,
''' which are raised on the worker thread.
''' </summary>
Public Class clsEPD

    ''' <summary>
    ''' Declared WithEvents so that bgrWorker_DoWork can be attached with Handles. Progress
    ''' reporting and cancellation are enabled in the constructor.
    ''' </summary>
    Private WithEvents _bgrWorker As New BackgroundWorker

    Public Event PrenosObavljen As mojPrenosObavljen
    Public Event DokumentPoslat As mojDokumentPoslat
    Public Event PrenosZaustavljen As mojPrenosZaustavljen
    Public Event GreskaUPrenosu As mojGreskaUPrenosu

    ''' <summary>
    ''' These are the rows to be sent. SlanjePodataka writes each row's Poslat, ListaGresaka,
    ''' Prosledjen, XMLDokument and XMLOdgovor columns back into it, so the caller sees status
    ''' changes in the same table.
    ''' </summary>
    Private _Dokumentacija As DSDokumentacija.vDokumentacijaDataTable
    Private BrojAgenta As String = ""
    Private _usernameOrig As String = ""
    ''' <summary>
    ''' This token is passed to the standard service on every send. SaljiDokumentaStandard never
    ''' updates it, because that method's parameter of the same name shadows it.
    ''' </summary>
    Private strToken As String = ""
    Private PIB As String = ""
    ''' <summary>
    ''' 1 selects standard token sending and 2 selects certificate sending. It is set by the public
    ''' starters just before the worker runs and read on the worker thread; any other value makes
    ''' SlanjePodataka throw a WarningException.
    ''' </summary>
    Private TipSlanja As Integer

    Public Sub New(ByVal paramDokumentacija As DSDokumentacija.vDokumentacijaDataTable, _
                   ByVal paramUsername As String, _
                   ByVal paramBrojAgenta As String, _
                   ByVal paramToken As String, _
                   ByVal paramPIB As String)

        _Dokumentacija = paramDokumentacija
        BrojAgenta = paramBrojAgenta
        _usernameOrig = paramUsername
        strToken = paramToken
        PIB = paramPIB

        ' Cancellation support is needed for ZaustaviPrenos, because CancelAsync throws when
        ' WorkerSupportsCancellation is False.
        _bgrWorker.WorkerReportsProgress = True
        _bgrWorker.WorkerSupportsCancellation = True

    End Sub
    Public Sub SaljiPodatkeStandard()
        TipSlanja = 1
        ' RunWorkerAsync throws InvalidOperationException if a previous run is still busy, so one
        ' instance handles one transfer at a time.
        _bgrWorker.RunWorkerAsync()
    End Sub

    Public Sub SaljiPodatkeCert()
        TipSlanja = 2
        _bgrWorker.RunWorkerAsync()
    End Sub

    Private Sub bgrWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _bgrWorker.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        ' This checks cancellation only once, before the loop starts. After that, SlanjePodataka
        ' checks CancellationPending itself before each row.
        If worker.CancellationPending = True Then
            e.Cancel = True
        Else
            ' Perform a time consuming operation and report progress.
            SlanjePodataka()
        End If

    End Sub



    ''' <summary>
    ''' Processes every row in order: load the document, build XML, send it, parse the reply, then
    ''' save and mark it. Any exception ends the whole run and raises GreskaUPrenosu, so rows after
    ''' the failing one stay unsent.
    ''' </summary>
    Private Sub SlanjePodataka()
        Dim odgovor As String = ""
        Dim xmlDokument As String = ""
        Dim epdUtil As New clsEPDUtil
        Dim clsUser As New clsEPDUser

        Try
            For Each docRow As DSDokumentacija.vDokumentacijaRow In _Dokumentacija
                ' Exit Sub leaves without raising PrenosObavljen, so a cancelled run is signalled
                ' only by PrenosZaustavljen.
                If _bgrWorker.CancellationPending Then Exit Sub

                ' The row status is 2 while the row is in progress, 9 when the declaration is
                ' skipped, and 1 after a reply has been processed.
                docRow.Poslat = 2

                ' For any type other than 1 or 2, xmlDokument is not reassigned. It then still
                ' holds the previous row's XML, or an empty string on the first row.
                Select Case docRow.VrstaDokumentaID
                    Case 1
                        Dim deklaracija As DSDeklaracijaEPD = clsUser.UcitajDeklaracijuZaEPD(docRow.BrojDokumenta)
                        ' The payment method is copied from the first calculation row onto the
                        ' first declaration row before the transform, which reads it from there.
                        deklaracija.Deklaracija(0).NacinPlacanja = deklaracija.DeklaracijaObracun(0).NacinPlacanja

                        'postavi prema karakteristikama carina exchanga brojeve kao deklaraciju
                        Dim jciDeklaracija As Integer = 0
                        Try
                            ' Authorization runs only when the company tax identifier setting
                            ' equals this fixed value. For every other company the declaration
                            ' goes straight to the transform.
                            If _Shared.OsnovnaPodesavanja.PIBPreduzeca = "104305502" Then
                                'samo registrovanim preduzecima
                                Dim brojdekl As String = ""
                                Dim brojinv As String = ""
                                Dim brojobr As String = ""
                                Dim orgCustDocType As New clsCDExchangeUser()

                                ' The document type from the procedure code chooses which field
                                ' triple supplies the numbers: 1 gives RUB2, 2 gives RUB8 and 3
                                ' gives RUB14. Any other result leaves all three as empty strings.
                                Select Case orgCustDocType.GetCustDocType(deklaracija.Deklaracija(0).Postupak)
                                    Case 1
                                        brojdekl = deklaracija.Deklaracija(0).RUB2P1
                                        brojinv = deklaracija.Deklaracija(0).RUB2P2
                                        brojobr = deklaracija.Deklaracija(0).RUB2P3
                                    Case 2
                                        brojdekl = deklaracija.Deklaracija(0).RUB8P1
                                        brojinv = deklaracija.Deklaracija(0).RUB8P2
                                        brojobr = deklaracija.Deklaracija(0).RUB8P3
                                    Case 3
                                        brojdekl = deklaracija.Deklaracija(0).RUB14P1
                                        brojinv = deklaracija.Deklaracija(0).RUB14P2
                                        brojobr = deklaracija.Deklaracija(0).RUB14P3
                                End Select


                                Dim brokerName As String = _Shared.OsnovnaPodesavanja.CDExchangeURL
                                Dim ws As New sollenex.cd.ws.LPSCDWS With {.Url = brokerName}

                                ' A result of 0 means the declaration is not authorized, so it is
                                ' skipped with status 9. A nonzero result marks it as authorized
                                ' before it is sent.
                                jciDeklaracija = ws.AuthorizeCustDoc(brojdekl, deklaracija.Deklaracija(0).BrojDokumenta, _Shared.UlogovanaOrgJed.OrgJedID, deklaracija.Deklaracija(0).Postupak)

                                If jciDeklaracija = 0 Then
                                    'ako nije jci deklaracija, necemo je poslati
                                    docRow.Poslat = 9
                                    Continue For
                                Else
                                    clsUser.ObeleziJCIAutorizovan(docRow.BrojDokumenta)
                                End If
                            End If
                        Catch ex As Exception
                            'ako nije jci deklaracija, necemo je poslati
                            docRow.Poslat = 9
                            Continue For
                        End Try
                        ' The company name and address are joined with no separator and passed as
                        ' one argument.
                        xmlDokument = epdUtil.TransformisiDeklaraciju(deklaracija, BrojAgenta, _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)

                    Case 2
                        Dim sazeta As DSSazetaEPD = clsUser.UcitajSazetuZaEPD(docRow.BrojDokumenta)
                        xmlDokument = epdUtil.TransformisiSazetu(sazeta, BrojAgenta, _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)
                End Select

                If TipSlanja = 1 Then
                    odgovor = SaljiDokumentaStandard(xmlDokument, _usernameOrig, strToken, PIB)
                ElseIf TipSlanja = 2 Then
                    odgovor = SaljiDokumentaCert(xmlDokument, _usernameOrig, strToken, PIB)
                Else
                    Throw New WarningException("Tip slanja nije podržan!")
                End If

                Dim dokument As New XmlDocument
                ' A reply of exactly "-2" is treated as a rejected token. The exception ends the
                ' whole run through GreskaUPrenosu, not just this row.
                If odgovor <> "-2" Then
                Else
                    Throw New Exception("Neispravan Token!" & vbCrLf & "Ulogujte se ponovo! Ako problem i dalje postoji obratite se administratoru.")
                End If

                dokument.LoadXml(odgovor)

                Dim original As New XmlDocument
                ' The sent XML is parsed again so that _Shared.NadjiDeklaracija can look up the
                ' entry matching each response's document number.
                original.LoadXml(xmlDokument)
                'parsiraj i stavi da je poslato ili ne i obelezi graske

                For Each tip As Xml.XmlElement In dokument.SelectSingleNode("//CusResMessage/Body").ChildNodes
                    If tip.Name = "Response" Then
                        Dim submitionDate = tip.Attributes("DocumentSubmitionDate").InnerText
                        Dim poruka = tip.SelectSingleNode("//Code").InnerText
                        Dim brDekl = tip.Attributes("DocumentNumber").InnerText
                        Dim strStamp = _Shared.NadjiDeklaraciju(original, brDekl)

                        ' Codes 12003 to 12005 set Prosledjen to 1, stamp the declaration and mark
                        ' it for submission again. They differ only in ListaGresaka: 1, 2 and 0
                        ' respectively. For example, 12004 under certificate sending gives
                        ' ListaGresaka 2, Prosledjen 1 and an ObeleziZaEPD call with 13.
                        Select Case poruka
                            Case "11999", "11102" 'primljen i sacuvan i primljen i sacuvan i postojao je dokument
                                docRow.ListaGresaka = 0
                                docRow.Prosledjen = 0
                                clsUser.ObeleziEPDPoslat(brDekl, docRow.VrstaDokumentaID, 1)
                            Case "12002" 'primljen i nesacuvan prevelika lista
                                docRow.ListaGresaka = 2
                                docRow.Prosledjen = 0
                                clsUser.ObeleziEPDPoslat(brDekl, docRow.VrstaDokumentaID, 1)
                            Case "12001" 'primljen i nesacuvan los opis i xml
                                docRow.ListaGresaka = 1
                                docRow.Prosledjen = 0
                                clsUser.ObeleziEPDPoslat(brDekl, docRow.VrstaDokumentaID, 1)
                            Case "12003"
                                docRow.ListaGresaka = 1
                                docRow.Prosledjen = 1
                                ' The call passes the declaration found in the sent XML, its
                                ' number, and the submission date from the response.
                                OveriZaKontrolniBroj(strStamp, brDekl, submitionDate)
                                clsUser.ObeleziEPDPoslat(brDekl, docRow.VrstaDokumentaID, 1)
                                ' The follow-up mark is 3 for standard sending and 13 for
                                ' certificate sending.
                                clsUser.ObeleziZaEPD(brDekl, docRow.VrstaDokumentaID, IIf(TipSlanja = 1, 3, 13), BrojAgenta)
                            Case "12004"
                                docRow.ListaGresaka = 2
                                docRow.Prosledjen = 1
                                OveriZaKontrolniBroj(strStamp, brDekl, submitionDate)
                                clsUser.ObeleziEPDPoslat(brDekl, docRow.VrstaDokumentaID, 1)
                                clsUser.ObeleziZaEPD(brDekl, docRow.VrstaDokumentaID, IIf(TipSlanja = 1, 3, 13), BrojAgenta)
                            Case "12005"
                                docRow.ListaGresaka = 0
                                docRow.Prosledjen = 1
                                OveriZaKontrolniBroj(strStamp, brDekl, submitionDate)
                                clsUser.ObeleziEPDPoslat(brDekl, docRow.VrstaDokumentaID, 1)
                                clsUser.ObeleziZaEPD(brDekl, docRow.VrstaDokumentaID, IIf(TipSlanja = 1, 3, 13), BrojAgenta)
                            ' An unrecognised code clears both flags and makes no database mark.
                            ' The row still gets status 1 below.
                            Case Else
                                docRow.ListaGresaka = 0
                                docRow.Prosledjen = 0
                        End Select
                    End If
                Next

                docRow.XMLDokument = xmlDokument.ToString
                docRow.XMLOdgovor = odgovor.ToString
                ' The sent XML and the raw reply are stored both on the row and through
                ' SnimiEPDIzvestaj, before the row is marked sent and DokumentPoslat is raised.
                clsUser.SnimiEPDIzvestaj(docRow.BrojDokumenta, xmlDokument, odgovor)
                docRow.Poslat = 1
                RaiseEvent DokumentPoslat(Me, New SlanjePodatakaEventArgs(odgovor, xmlDokument))

            Next
            ' This is raised only after every row has been handled without an exception.
            RaiseEvent PrenosObavljen(Me, New System.EventArgs)
        Catch ex As EPDException
            ' The sender here is the exception object, not this instance. Opis and Info carry the
            ' message and, for certificate sending, the signed XML.
            RaiseEvent GreskaUPrenosu(ex, New PrenosGreskaEventArgs(ex.Opis, ex.Info))
        Catch ex As Exception
            RaiseEvent GreskaUPrenosu(ex, New PrenosGreskaEventArgs(ex.Message, ""))
        End Try
    End Sub

    Private Sub ObradiOdgovor(ByVal odgovor As Xml.XmlDocument)

    End Sub
    ''' <summary>
    ''' The return value of SetJALVOLIAStampUponString is kept in dret but not examined.
    ''' </summary>
    Private Sub OveriZaKontrolniBroj(ByVal strDecl As String, ByVal BrojDekl As String, ByVal strStamp As String)
        Dim dret As Integer = DRADENOR.JALVOLIABox.SetJALVOLIAStampUponString(strDecl, BrojDekl, strStamp)
    End Sub

    Private ws As ElSub.ElSubWS
    Private Function SaljiDokumentaStandard(ByVal strDokumentXML As String, ByVal sUsername As String, ByVal strToken As String, ByVal sPIB As String) As String

        Dim odg As String
        Dim output As String
        Try
            ' A new service proxy is created for each document, using the configured address.
            ws = New ElSub.ElSubWS(_Shared.OsnovnaPodesavanja.EPDAdresa)
            ' A configured timeout of 0 is turned into -1, which the SOAP proxy treats as no
            ' timeout. Any other value is used as given, in milliseconds.
            If _Shared.OsnovnaPodesavanja.EPDTimeOUT = 0 Then
                ws.Timeout = -1
            Else
                ws.Timeout = _Shared.OsnovnaPodesavanja.EPDTimeOUT
            End If

            output = ws.SendData(sUsername, sPIB, strToken, strDokumentXML)
            Return output

        Catch ex As SoapException
            ' A SOAP fault with detail content is read as XML, and its Token element is returned
            ' as this method's result in place of a reply. A fault with empty detail is rethrown
            ' with its message.
            odg = ex.Detail.InnerXml
            If odg.Trim <> "" Then
                'token vec postoji
                Dim xm As New XmlDocument
                xm.LoadXml(odg)
                ' This assigns the ByVal parameter, so the class field strToken keeps its old
                ' value.
                strToken = xm.SelectSingleNode("//Token").InnerText
                Return strToken
            Else
                Throw New Exception(ex.Message & vbCrLf & odg)
            End If
        Catch ex As Exception
            ' Only the message is kept here; the original exception type and stack trace are not
            ' passed on.
            Throw New Exception(ex.Message)

        End Try
    End Function
    Private Function SaljiDokumentaCertStaro(ByVal strDokumentXML As String, ByVal sUsername As String, ByVal strToken As String, ByVal sPIB As String) As String
        Dim output As String
        Dim xmlDok As New XmlDocument
        Dim err As Logistic.General.CertificateErrorType
        Try
            xmlDok.LoadXml(strDokumentXML)

            If clsLogisticX509.SelectedCert Is Nothing Then
                clsLogisticX509.SelectedCert = clsLogisticX509.SelectCertificate
            End If

            clsLogisticX509.Sign(xmlDok, clsLogisticX509.SelectedCert, err)

            If err = CertificateErrorType.CertificateNoError Then
                output = CertWS.SendData(xmlDok.InnerXml)
            Else
                Throw New WarningException("Greška prikikom slanja elektronski potpisanog dokumenta!" & vbNewLine & _Shared.VratiTekstGreskeElPotpisivanje(err))
            End If

            Return output
        Catch ex As SoapException
            Dim greska As String
            If ex.InnerException IsNot Nothing Then
                greska = ex.InnerException.Message
            Else
                greska = ex.Message
            End If
            Throw New EPDException(greska, xmlDok.InnerXml)
        Catch ex As Exception
            Dim greska As String
            If ex.InnerException IsNot Nothing Then
                greska = ex.InnerException.Message
            Else
                greska = ex.Message
            End If
            Throw New EPDException(greska, xmlDok.InnerXml)
        End Try

    End Function

    ''' <summary>
    ''' Loads the XML, sets its declaration, signs it with the current certificate and sends it to
    ''' the shared certificate service. Every failure is wrapped in an EPDException that carries the
    ''' inner message if there is one, plus the document XML.
    ''' </summary>
    Private Function SaljiDokumentaCert(ByVal strDokumentXML As String, ByVal sUsername As String, ByVal strToken As String, ByVal sPIB As String) As String
        Dim output As String
        Dim xmlDok As New XmlDocument
        Try
            xmlDok.LoadXml(strDokumentXML)
            Dim newdecl = xmlDok.CreateXmlDeclaration("1.0", "utf-16", Nothing)
            ' The first child is replaced by a declaration that names utf-16, which is the
            ' encoding of the .NET string sent through InnerXml.
            xmlDok.ReplaceChild(newdecl, xmlDok.FirstChild)

            ' The certificate is chosen only once and then kept on XAdESSigner.Current for later
            ' documents and runs. A non-empty error text from the selection stops the send.
            If XAdESSigner.Current.Certificate Is Nothing Then
                Dim greska As String = ""
                XAdESSigner.Current.Certificate = XAdESSigner.Current.SelectCertificate(greska)

                If greska <> "" Then
                    Throw New EPDException(greska, xmlDok.InnerXml)
                End If
            End If

            XAdESSigner.Current.Sign(xmlDok)

            output = CertWS.SendData(xmlDok.InnerXml)

            Return output
        Catch ex As SoapException
            Dim greska As String
            If ex.InnerException IsNot Nothing Then
                greska = ex.InnerException.Message
            Else
                greska = ex.Message
            End If
            Throw New EPDException(greska, xmlDok.InnerXml)
        Catch ex As Exception
            Dim greska As String
            If ex.InnerException IsNot Nothing Then
                greska = ex.InnerException.Message
            Else
                greska = ex.Message
            End If
            Throw New EPDException(greska, xmlDok.InnerXml)
        End Try

    End Function

    ''' <summary>
    ''' This proxy is shared by all instances. It is created on first use and then reused for the
    ''' rest of the process.
    ''' </summary>
    Public Shared cws As rs.carina.epd.ElSubWS
    ''' <summary>
    ''' On first access this builds the proxy from EPDCertAdresa, with no timeout, and installs the
    ''' server certificate check. If the address is empty or creation fails, it shows a message box
    ''' and returns Nothing.
    ''' </summary>
    Public Shared ReadOnly Property CertWS As rs.carina.epd.ElSubWS
        Get
            If cws Is Nothing Then
                Try
                    Dim servPath As String = _Shared.OsnovnaPodesavanja.EPDCertAdresa
                    If Not String.IsNullOrEmpty(servPath) Then
                        cws = New rs.carina.epd.ElSubWS With {.Url = servPath}
                        cws.Timeout = -1

                        ' ServerCertificateValidationCallback is process-wide, so this check then
                        ' applies to every HTTPS call the application makes.
                        System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateWebServiceCall
                    Else
                        Throw New Exception("Nepravilan URL servera!" & vbNewLine & servPath)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "OBAVEŠTENJE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If

            If cws IsNot Nothing Then
                ' On every access the client certificates are replaced with the signer's current
                ' certificate, so a newly selected certificate is used on the next send.
                cws.ClientCertificates.Clear()
                cws.ClientCertificates.Add(Logistic.Biznis.XAdESSigner.Current.Certificate)
            End If

            Return cws
        End Get
    End Property

    Private Shared Function ValidateWebServiceCall(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        ' A server certificate is accepted only when TLS reports no policy errors.
        Return sslPolicyErrors = SslPolicyErrors.None
    End Function
    Public Sub ZaustaviPrenos()
        If _bgrWorker IsNot Nothing Then
            ' CancelAsync only sets CancellationPending. The document being sent still finishes,
            ' and the loop stops before the next row.
            _bgrWorker.CancelAsync()
            ' This is raised right away on the calling thread, before the worker has actually
            ' stopped.
            RaiseEvent PrenosZaustavljen(Me, New System.EventArgs)
        End If
    End Sub

    Public Delegate Sub mojDokumentPoslat(ByVal sender As Object, ByVal e As SlanjePodatakaEventArgs)
    Public Delegate Sub mojGreskaUPrenosu(ByVal sender As Object, ByVal e As PrenosGreskaEventArgs)
    Public Delegate Sub mojPrenosObavljen(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub mojPrenosZaustavljen(ByVal sender As Object, ByVal e As System.EventArgs)

End Class
