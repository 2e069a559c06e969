' Zamena za servis za ažuriranje programa (LM2007UpdateWS; proksi programa
' lm.update.service.LM2007UpdateWS, adresa iz podešavanja LogisticPro2_lm_update_service_LM2007UpdateWS
' i OsnovnaPodesavanja.UpdateServiceURL). Tekuća verzija je verzija LogisticPro2.exe pored servisa.
Imports System.IO
Imports System.Reflection

Public Class UpdateServis
    Inherits SoapServis

    Public Sub New(ByVal adresa As String)
        MyBase.New(adresa)
    End Sub

    Public Overrides ReadOnly Property Naziv() As String
        Get
            Return "Ažuriranje"
        End Get
    End Property

    Protected Overrides ReadOnly Property ImenskiProstor() As String
        Get
            Return "http://taltadex.rs/"
        End Get
    End Property

    Protected Overrides Function IzvrsiOperaciju(ByVal operacija As String, ByVal p As SoapParametri) As Object
        Select Case operacija
            Case "GetClientType"
                ' 0: nepoznat klijent (nedostaje partner, OJ ili broj klijenta), 1: registrovan klijent.
                If String.IsNullOrEmpty(p.Tekst("partnerID")) OrElse String.IsNullOrEmpty(p.Tekst("ouid")) OrElse String.IsNullOrEmpty(p.Tekst("clientNo")) Then Return 0
                Return 1
            Case "GetUpdateFileName"
                ' Prazno: klijent ima tekuću (ili noviju) verziju; inače ime fajla sa novom verzijom.
                Dim tekuca As Version = TekucaVerzija()
                Dim klijentska As Version = Nothing
                If Not Version.TryParse(If(p.Tekst("versionNo"), ""), klijentska) Then
                    Throw New SoapGreska("Client", "Neispravan broj verzije.", "")
                End If
                If klijentska >= tekuca Then Return ""
                Return "LogisticPro2_" & p.Broj("versionType").ToString() & "_" & tekuca.ToString() & ".zip"
            Case Else
                Throw New SoapGreska("Client", "Nepoznata operacija " & operacija & ".", "")
        End Select
    End Function

    Private Function TekucaVerzija() As Version
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LogisticPro2.exe")
        If File.Exists(program) Then Return AssemblyName.GetAssemblyName(program).Version
        Return New Version(1, 0, 0, 0)
    End Function

End Class
