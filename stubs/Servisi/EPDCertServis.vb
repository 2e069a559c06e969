' Zamena za carinski servis za elektronski potpisane isprave (EPD sa sertifikatom, ElSubWS; proksi
' programa rs.carina.epd.ElSubWS, adresa OsnovnaPodesavanja.EPDCertAdresa). SendData proverava XML
' potpis isprave (ključ iz KeyInfo), pa odgovara kao standardni servis (EPDProvera). Radi preko
' običnog HTTP-a: lokalno nema sertifikata servera kome bi klijent verovao.
Imports System.Security.Cryptography.Xml
Imports System.Xml

Public Class EPDCertServis
    Inherits SoapServis

    Private _zakljucaj As New Object

    Public Sub New(ByVal adresa As String)
        MyBase.New(adresa)
    End Sub

    Public Overrides ReadOnly Property Naziv() As String
        Get
            Return "EPD sertifikat"
        End Get
    End Property

    Protected Overrides ReadOnly Property ImenskiProstor() As String
        Get
            Return "http://tempuri.org/"
        End Get
    End Property

    Protected Overrides Function IzvrsiOperaciju(ByVal operacija As String, ByVal p As SoapParametri) As Object
        If operacija <> "SendData" Then Throw New SoapGreska("Client", "Nepoznata operacija " & operacija & ".", "")
        SyncLock _zakljucaj
            Dim data As String = p.Tekst("data")
            Return EPDProvera.ObradiIspravu(data, Nothing, ProveriPotpis(data))
        End SyncLock
    End Function

    ''' <summary>Opis greške potpisa, ili Nothing kad je potpis ispravan.</summary>
    Private Function ProveriPotpis(ByVal data As String) As String
        Dim dok As New XmlDocument With {.PreserveWhitespace = True}
        Try
            dok.LoadXml(data)
        Catch ex As Exception
            Return Nothing
        End Try
        Dim potpisi As XmlNodeList = dok.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)
        If potpisi.Count = 0 Then Return "Isprava nije elektronski potpisana."
        Try
            Dim sx As New SignedXml(dok)
            sx.LoadXml(CType(potpisi(0), XmlElement))
            If Not sx.CheckSignature() Then Return "Elektronski potpis isprave nije ispravan."
        Catch ex As Exception
            Return "Elektronski potpis isprave nije ispravan: " & ex.Message
        End Try
        Return Nothing
    End Function

End Class
