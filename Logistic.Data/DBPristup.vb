Imports MySqlConnector

''' <summary>
''' Pristup bazi podataka (MariaDB): konekcija, komande i adapteri nad jednim ConnString-om,
''' koji postavlja Logistic.General.GeneralFunctions.Inicijalizacija.
''' Parametri se daju u parovima ime, vrednost: ("@ID", 5, "@Naziv", "x").
''' </summary>
Public NotInheritable Class DBPristup

#Region "Konekcija"

    ''' <summary>
    ''' Shared by all callers and empty until set; each new connection takes the value current at
    ''' the moment it is created.
    ''' </summary>
    Private Shared _ConnString As String = ""

    Public Shared Property ConnString() As String
        Get
            Return _ConnString
        End Get
        Set(ByVal value As String)
            _ConnString = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an unopened connection; the caller owns it and must dispose it.
    ''' </summary>
    Public Shared Function NovaKonekcija() As MySqlConnection
        Return New MySqlConnection(_ConnString)
    End Function

    Public Shared Function OtvoriKonekciju() As MySqlConnection
        Dim kon As MySqlConnection = NovaKonekcija()
        ' Open throws if the server cannot be reached; on success the caller owns the open
        ' connection.
        kon.Open()
        Return kon
    End Function

#End Region

#Region "Komande"

    Public Shared Function NovaKomanda(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal sql As String, ByVal ParamArray parametri() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, kon, tr)
        ' Parameters are read as name, value pairs; with an odd count the last name has no value
        ' and is skipped, so ("@ID", 5, "@Naziv") adds only @ID.
        For i As Integer = 0 To parametri.Length - 2 Step 2
            Dim vrednost As Object = parametri(i + 1)
            ' Nothing becomes DBNull so the parameter is sent as SQL NULL; AddWithValue infers the
            ' type from the value.
            If vrednost Is Nothing Then vrednost = DBNull.Value
            cmd.Parameters.AddWithValue(CStr(parametri(i)), vrednost)
        Next
        Return cmd
    End Function

    ''' <summary>Izvršava komandu u datoj konekciji i transakciji; vraća broj izmenjenih redova.</summary>
    Public Shared Function IzvrsiKomandu(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal sql As String, ByVal ParamArray parametri() As Object) As Integer
        Using cmd As MySqlCommand = NovaKomanda(kon, tr, sql, parametri)
            ' Returns the number of rows the server reports as affected.
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Shared Function IzvrsiKomandu(ByVal sql As String, ByVal ParamArray parametri() As Object) As Integer
        Using kon As MySqlConnection = OtvoriKonekciju()
            ' This overload opens its own connection, runs without a transaction and closes the
            ' connection when done.
            Return IzvrsiKomandu(kon, Nothing, sql, parametri)
        End Using
    End Function

    ''' <summary>Izvršava INSERT i vraća ID novog reda (AUTO_INCREMENT).</summary>
    Public Shared Function IzvrsiInsert(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal sql As String, ByVal ParamArray parametri() As Object) As Integer
        Using cmd As MySqlCommand = NovaKomanda(kon, tr, sql, parametri)
            cmd.ExecuteNonQuery()
            ' LastInsertedId is a Long; CInt throws OverflowException for an ID above
            ' Integer.MaxValue.
            Return CInt(cmd.LastInsertedId)
        End Using
    End Function

    Public Shared Function IzvrsiInsert(ByVal sql As String, ByVal ParamArray parametri() As Object) As Integer
        Using kon As MySqlConnection = OtvoriKonekciju()
            Return IzvrsiInsert(kon, Nothing, sql, parametri)
        End Using
    End Function

    Public Shared Function VratiVrednost(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal sql As String, ByVal ParamArray parametri() As Object) As Object
        Using cmd As MySqlCommand = NovaKomanda(kon, tr, sql, parametri)
            ' ExecuteScalar gives the first column of the first row: Nothing when there are no
            ' rows, DBNull when that value is NULL.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Shared Function VratiVrednost(ByVal sql As String, ByVal ParamArray parametri() As Object) As Object
        Using kon As MySqlConnection = OtvoriKonekciju()
            Return VratiVrednost(kon, Nothing, sql, parametri)
        End Using
    End Function

#End Region

#Region "Adapteri"

    ''' <summary>Puni datu (i tipiziranu) tabelu rezultatom upita.</summary>
    Public Shared Function PopuniTabelu(ByVal tabela As DataTable, ByVal sql As String, ByVal ParamArray parametri() As Object) As DataTable
        Using kon As MySqlConnection = OtvoriKonekciju()
            ' The connection is already open, so it stays open through Fill and is closed by the
            ' outer Using; Fill appends rows to whatever the table already holds.
            Using da As New MySqlDataAdapter(NovaKomanda(kon, Nothing, sql, parametri))
                da.Fill(tabela)
            End Using
        End Using
        ' The same instance that was passed in is returned, so typed tables keep their type.
        Return tabela
    End Function

    Public Shared Function VratiTabelu(ByVal sql As String, ByVal ParamArray parametri() As Object) As DataTable
        ' A new, untyped table whose columns come from the query result.
        Return PopuniTabelu(New DataTable(), sql, parametri)
    End Function

#End Region

End Class
