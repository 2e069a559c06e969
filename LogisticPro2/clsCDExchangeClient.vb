Imports System.Net
Imports Logistic.User

''' <summary>Stanje veze sa servisom za razmenu carinskih dokumenata (ikonica u glavnom prozoru).</summary>
Public Enum CDExchangeMessages
    OK
    NoConnection
    [Error]
    NotRegistrated
End Enum

''' <summary>
''' Klijent servisa za razmenu carinskih dokumenata (LPSCDWS, adresa OsnovnaPodesavanja.CDExchangeURL):
''' provera veze i registracije organizacione jedinice i slanje promena važenja dokumenata.
''' </summary>
Public Class clsCDExchangeClient

    Private _ws As sollenex.cd.ws.LPSCDWS

    Public ReadOnly Property CDWS() As sollenex.cd.ws.LPSCDWS
        Get
            If _ws Is Nothing Then _ws = New sollenex.cd.ws.LPSCDWS
            _ws.Url = _Shared.OsnovnaPodesavanja.CDExchangeURL
            Return _ws
        End Get
    End Property

    ''' <summary>Servis vraća poslati tekst; sve drugo (i izuzetak) znači da veze nema.</summary>
    Public Function TestConnection() As Boolean
        Try
            Dim proba As String = "LP" & DateTime.Now.Ticks.ToString()
            Return CDWS.TestService(proba) = proba
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Da li je klijent (korisnik) organizacione jedinice registrovan na servisu.</summary>
    Public Function CheckClient() As CDExchangeMessages
        Try
            If CDWS.CheckClient(_Shared.UlogovanaOrgJed.OrgJedID, _Shared.UlogovaniKorisnik.KorisnikID) Then
                Return CDExchangeMessages.OK
            End If
            Return CDExchangeMessages.NotRegistrated
        Catch ex As WebException
            Return CDExchangeMessages.NoConnection
        Catch ex As Exception
            Return CDExchangeMessages.Error
        End Try
    End Function

    ''' <summary>
    ''' Javlja verziju programa, pa šalje promene važenja dokumenata (označi kao važeće / nevažeće);
    ''' promena koju servis nije prihvatio ("GRESKA: ...") ostaje za sledeću razmenu.
    ''' </summary>
    Public Sub ExchangeData()
        Dim ouid As String = _Shared.UlogovanaOrgJed.OrgJedID
        CDWS.SendClientVersion(ouid, GetType(clsCDExchangeClient).Assembly.GetName().Version.ToString())

        Dim user As New clsCDExchangeUser
        For Each red As DataRow In user.UcitajNeposlatePromene().Rows
            Dim broj As String = CStr(red("BrojDokumenta"))
            If CDWS.SetCustDocStatus(broj, CInt(red("Vazeci")), ouid) = "OK" Then
                user.ObeleziPromenuPoslatom(broj)
            End If
        Next
    End Sub

End Class
