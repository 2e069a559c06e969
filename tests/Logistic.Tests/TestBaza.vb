' The tests share one database (logistic_test) and the working folder; some restore the database: none run in parallel.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Test database: logistic_test on the local MariaDB, made by .ci/db-setup from db/*.sql
''' (LOGISTIC_TEST_DB names another one).</summary>
Public Module TestBaza
    Public Sub Povezi()
        Dim baza As String = Environment.GetEnvironmentVariable("LOGISTIC_TEST_DB")
        Logistic.General.GeneralFunctions.Inicijalizacija("127.0.0.1", If(String.IsNullOrEmpty(baza), "logistic_test", baza), "logistic", "logistic")
    End Sub
End Module
