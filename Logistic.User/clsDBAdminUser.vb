Imports MySqlConnector
Imports Logistic.Data

''' <summary>
''' Administracija baze podataka na MariaDB serveru: lokacija fajlova baze, rezervna kopija (dump
''' fajl, mariadb-dump), obnova iz rezervne kopije i dodavanje baze na server (klijent mariadb).
''' Alati mariadb-dump i mariadb moraju biti na putanji (PATH); lozinka im se predaje kroz MYSQL_PWD.
''' </summary>
Partial Public Class clsDBAdminUser

#Region "Lokacija baze"

    ''' <summary>
    ''' Red 0: folder baze u data folderu servera (tabele), red 1: InnoDB log servera. Kolona filename.
    ''' </summary>
    Public Function UcitajLokacijuBaze() As DataTable
        Return DBPristup.VratiTabelu("SELECT CONCAT(@@datadir, DATABASE()) AS filename " & _
                                     "UNION ALL SELECT CONCAT(IF(@@innodb_log_group_home_dir LIKE '.%', @@datadir, CONCAT(@@innodb_log_group_home_dir, '/')), 'ib_logfile0')")
    End Function

#End Region

#Region "Backup, restore, attach"

    Public Sub BackUpBazePodataka(ByVal baza As String, ByVal bakFajl As String)
        PokreniAlat("mariadb-dump", "--single-transaction --result-file=" & Navodnici(bakFajl) & " " & Navodnici(baza), Nothing)
    End Sub

    ''' <summary>
    ''' Briše bazu i pravi je ponovo iz rezervne kopije. MariaDB sam drži fajlove baze u svom data
    ''' folderu, pa se fajlovi podataka i loga (mdf, ldf) ne koriste.
    ''' </summary>
    Public Sub RestoreBazePodataka(ByVal baza As String, ByVal bakFajl As String, ByVal mdfFajl As String, ByVal ldfFajl As String)
        ' Baza se briše tek kada je jasno da ima iz čega da se obnovi.
        If Not IO.File.Exists(bakFajl) Then Throw New IO.FileNotFoundException("Ne postoji fajl rezervne kopije: " & bakFajl)

        Using kon As MySqlConnection = OtvoriKonekcijuNaServer()
            DBPristup.IzvrsiKomandu(kon, Nothing, "DROP DATABASE IF EXISTS " & ImeBaze(baza))
            DBPristup.IzvrsiKomandu(kon, Nothing, "CREATE DATABASE " & ImeBaze(baza))
        End Using
        MySqlConnection.ClearAllPools()

        PokreniAlat("mariadb", Navodnici(baza), bakFajl)
    End Sub

    ''' <summary>
    ''' MariaDB ne može da prikači fajlove baze kao SQL Server. Baza se dodaje na server iz fajla
    ''' baze (dump, mdf); ldf se ne koristi. Baza koja na serveru već ima tabele ostaje netaknuta.
    ''' </summary>
    Public Sub AttachBazePodataka(ByVal baza As String, ByVal mdfFajl As String, ByVal ldfFajl As String)
        Using kon As MySqlConnection = OtvoriKonekcijuNaServer()
            If CInt(DBPristup.VratiVrednost(kon, Nothing, "SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = @Baza", "@Baza", baza)) > 0 Then
                Throw New Exception("Baza podataka " & baza & " već postoji na serveru!")
            End If
            DBPristup.IzvrsiKomandu(kon, Nothing, "CREATE DATABASE IF NOT EXISTS " & ImeBaze(baza))
        End Using
        MySqlConnection.ClearAllPools()

        PokreniAlat("mariadb", Navodnici(baza), mdfFajl)
    End Sub

#End Region

#Region "Pomoćne metode"

    ''' <summary>Konekcija na server bez izabrane baze (za brisanje i pravljenje baze).</summary>
    Private Function OtvoriKonekcijuNaServer() As MySqlConnection
        Dim builder As New MySqlConnectionStringBuilder(DBPristup.ConnString)
        builder.Database = ""
        Dim kon As New MySqlConnection(builder.ConnectionString)
        kon.Open()
        Return kon
    End Function

    Private Function ImeBaze(ByVal baza As String) As String
        Return "`" & baza.Replace("`", "``") & "`"
    End Function

    Private Function Navodnici(ByVal tekst As String) As String
        Return """" & tekst.Replace("""", "\""") & """"
    End Function

    ''' <summary>
    ''' Pokreće klijentski alat MariaDB-a sa parametrima tekuće konekcije; ulazniFajl (ako nije
    ''' Nothing) ide na standardni ulaz. Greška alata se baca kao Exception sa njegovom porukom.
    ''' </summary>
    Private Sub PokreniAlat(ByVal alat As String, ByVal argumenti As String, ByVal ulazniFajl As String)
        Dim builder As New MySqlConnectionStringBuilder(DBPristup.ConnString)
        Dim ulaz As IO.FileStream = Nothing

        If ulazniFajl IsNot Nothing Then ulaz = IO.File.OpenRead(ulazniFajl)

        Try
            Dim psi As New ProcessStartInfo(alat, "--host=" & Navodnici(builder.Server) & " --port=" & builder.Port & _
                                            " --user=" & Navodnici(builder.UserID) & " " & argumenti)
            psi.UseShellExecute = False
            psi.CreateNoWindow = True
            psi.RedirectStandardError = True
            psi.RedirectStandardInput = ulaz IsNot Nothing
            psi.EnvironmentVariables("MYSQL_PWD") = builder.Password

            Using proces As Process = Process.Start(psi)
                Dim greska = proces.StandardError.ReadToEndAsync()

                If ulaz IsNot Nothing Then
                    Try
                        ulaz.CopyTo(proces.StandardInput.BaseStream)
                        proces.StandardInput.Close()
                    Catch ex As IO.IOException
                        ' Alat je prekinuo rad pre kraja ulaza; njegova poruka greške sledi ispod.
                    End Try
                End If

                proces.WaitForExit()
                If proces.ExitCode <> 0 Then
                    Throw New Exception(alat & ": " & greska.Result.Trim())
                End If
            End Using
        Finally
            If ulaz IsNot Nothing Then ulaz.Dispose()
        End Try
    End Sub

#End Region

End Class
