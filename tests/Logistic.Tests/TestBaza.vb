' The tests share one database (logistic_test) and the working folder; some restore the database: none run in parallel.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Test database: logistic_test on the local MariaDB, made by .ci/db-setup from db/*.sql.</summary>
Public Module TestBaza
    Public Sub Povezi()
        Logistic.General.GeneralFunctions.Inicijalizacija("127.0.0.1", "logistic_test", "logistic", "logistic")
    End Sub
End Module
