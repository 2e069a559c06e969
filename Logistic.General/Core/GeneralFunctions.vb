Imports MySqlConnector

''' <summary>
''' Opšte funkcije programa: parametri za povezivanje na bazu podataka (iz ../Pomocni/DBSetup.xml)
''' i putanja programa.
''' </summary>
Public NotInheritable Class GeneralFunctions

#Region "Podaci"

    ''' <summary>
    ''' Shared for the whole process and empty until Inicijalizacija runs; each later call
    ''' overwrites all three values.
    ''' </summary>
    Private Shared _NazivServera As String = ""
    Private Shared _NazivBaze As String = ""
    Private Shared _ConnString As String = ""

#End Region

#Region "Inicijalizacija"

    ''' <summary>
    ''' Pravi ConnString za MariaDB (MySqlConnector) i predaje ga Logistic.Data.DBPristup.
    ''' </summary>
    Public Shared Sub Inicijalizacija(ByVal server As String, ByVal baza As String, ByVal user As String, ByVal password As String)
        ' The builder quotes or escapes values that contain special characters, such as a password
        ' with ';', so the joined string still parses into the same four settings.
        Dim builder As New MySqlConnectionStringBuilder()
        builder.Server = server
        builder.Database = baza
        builder.UserID = user
        builder.Password = password

        ' The names are stored as passed in, not read back from the builder.
        _NazivServera = server
        _NazivBaze = baza
        _ConnString = builder.ConnectionString

        ' Hands the same string to the data layer, so DBPristup has a connection string only once
        ' Inicijalizacija has run.
        Logistic.Data.DBPristup.ConnString = _ConnString
    End Sub

#End Region

#Region "Properties"

    Public Shared ReadOnly Property ConnString() As String
        Get
            Return _ConnString
        End Get
    End Property

    Public Shared ReadOnly Property NazivServera() As String
        Get
            Return _NazivServera
        End Get
    End Property

    Public Shared ReadOnly Property NazivBaze() As String
        Get
            Return _NazivBaze
        End Get
    End Property

    ''' <summary>Folder programa (bez završnog separatora).</summary>
    Public Shared ReadOnly Property AppPutanja() As String
        Get
            ' BaseDirectory normally ends in a separator. TrimEnd strips all trailing '\' or '/'
            ' characters, e.g. C:\Prog\ becomes C:\Prog, so callers join paths with their own
            ' separator.
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar)
        End Get
    End Property

#End Region

End Class
