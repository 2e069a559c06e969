' The tests share one database (logistic_test) and the working folder; some restore the database: none run in parallel.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: Xunit.TestFramework("Logistic.Tests.TestOkvir", "Logistic.Tests")>

''' <summary>Test database: logistic_test on the local MariaDB, made by .ci/db-setup from db/*.sql
''' (LOGISTIC_TEST_DB names another one).</summary>
Public Module TestBaza
    Public ReadOnly Property Naziv() As String
        Get
            Dim baza As String = Environment.GetEnvironmentVariable("LOGISTIC_TEST_DB")
            Return If(String.IsNullOrEmpty(baza), "logistic_test", baza)
        End Get
    End Property

    Public Sub Povezi()
        Logistic.General.GeneralFunctions.Inicijalizacija("127.0.0.1", Naziv, "logistic", "logistic")
    End Sub
End Module

''' <summary>Pre svih testova procesa: sopstvena baza sertifikata (TestSertifikat.OdvojiSkladiste).</summary>
Public Class TestOkvir
    Inherits Xunit.Sdk.XunitTestFramework

    Public Sub New(ByVal poruke As Xunit.Abstractions.IMessageSink)
        MyBase.New(poruke)
        TestSertifikat.OdvojiSkladiste()
        ' Mono-ov dijalog za fajlove se vraća na folder Desktop kada njegovog poslednjeg foldera (obrisan folder
        ' testa) više nema, a ako ni Desktop ne postoji, pokazuje još jednu poruku o grešci.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
    End Sub
End Class
