' Zamena za spoljne servere (vidi Servisi.vbproj): zajednička osnova lokalnih servisa. Jedan
' HttpListener na zadatoj adresi, zahtevi se obrađuju redom na pozadinskoj niti.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public MustInherit Class HttpServis

#Region "Polja"
    Private _adresa As String
    Private _listener As HttpListener
    Private _nit As Thread
#End Region

#Region "Svojstva"
    ''' <summary>Prefiks na kome servis sluša, npr. http://127.0.0.1:8093/.</summary>
    Public ReadOnly Property Adresa() As String
        Get
            Return _adresa
        End Get
    End Property

    Public MustOverride ReadOnly Property Naziv() As String
#End Region

    Public Sub New(ByVal adresa As String)
        If Not adresa.EndsWith("/") Then adresa &= "/"
        _adresa = adresa
    End Sub

#Region "Pokretanje"
    Public Sub Pokreni()
        _listener = New HttpListener
        _listener.Prefixes.Add(_adresa)
        _listener.Start()
        _nit = New Thread(AddressOf Slusaj) With {.IsBackground = True, .Name = Naziv}
        _nit.Start()
    End Sub

    Public Sub Zaustavi()
        If _listener IsNot Nothing Then
            _listener.Close()
            _listener = Nothing
        End If
    End Sub

    Private Sub Slusaj()
        Dim listener As HttpListener = _listener
        While listener IsNot Nothing AndAlso listener.IsListening
            Dim kontekst As HttpListenerContext
            Try
                kontekst = listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Try
                Dim telo As String
                Using citac As New StreamReader(kontekst.Request.InputStream, Encoding.UTF8)
                    telo = citac.ReadToEnd()
                End Using
                Dim status As Integer = 200
                Dim tipSadrzaja As String = "text/xml; charset=utf-8"
                Dim odgovor As String = Obradi(kontekst.Request, telo, status, tipSadrzaja)
                Posalji(kontekst, status, tipSadrzaja, odgovor)
            Catch ex As Exception
                Console.Error.WriteLine(Naziv & ": " & ex.Message)
                Try
                    Posalji(kontekst, 500, "text/plain; charset=utf-8", ex.Message)
                Catch
                End Try
            End Try
        End While
    End Sub

    Private Sub Posalji(ByVal kontekst As HttpListenerContext, ByVal status As Integer, ByVal tipSadrzaja As String, ByVal tekst As String)
        Dim bajtovi As Byte() = New UTF8Encoding(False).GetBytes(tekst)
        kontekst.Response.StatusCode = status
        kontekst.Response.ContentType = tipSadrzaja
        kontekst.Response.ContentLength64 = bajtovi.Length
        kontekst.Response.OutputStream.Write(bajtovi, 0, bajtovi.Length)
        kontekst.Response.OutputStream.Close()
    End Sub
#End Region

    ''' <summary>Odgovor na jedan zahtev; status i tip sadržaja menja po potrebi.</summary>
    Protected MustOverride Function Obradi(ByVal zahtev As HttpListenerRequest, ByVal telo As String, ByRef status As Integer, ByRef tipSadrzaja As String) As String

End Class
