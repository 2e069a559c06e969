' Pokreće zamene za spoljne servere (vidi Servisi.vbproj) na 127.0.0.1, na portovima iz podešavanja
' programa (app.config LogisticPro2 i tabela OsnovnaPodesavanja): 8091 ažuriranje, 8092 CD razmena,
' 8093 EPD, 8094 EPD sa sertifikatom, 8095 NAP, 8096 ERP. Radi dok se proces ne zaustavi.
Imports System.Threading

Module Program

    Public Function NapraviServise(ByVal host As String) As List(Of HttpServis)
        Return New List(Of HttpServis) From {
            New UpdateServis("http://" & host & ":8091/"),
            New CDExchangeServis("http://" & host & ":8092/"),
            New EPDServis("http://" & host & ":8093/"),
            New EPDCertServis("http://" & host & ":8094/"),
            New NAPServis("http://" & host & ":8095/"),
            New ERPServis("http://" & host & ":8096/")}
    End Function

    Sub Main()
        For Each servis As HttpServis In NapraviServise("127.0.0.1")
            servis.Pokreni()
            Console.WriteLine(servis.Naziv & ": " & servis.Adresa)
        Next
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
