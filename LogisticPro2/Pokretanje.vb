Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2.SharedModule

''' <summary>
''' Start programa: splash, baza iz ../Pomocni/DBSetup.xml, osnovna podešavanja, inicijalizacija pri prvom
''' startu, provera aktivacije (actv.key), pa šifarnici. Posle provere aktivacije sve ide kroz
''' PokreniPosleAktivacije, koji se može pozvati i sam.
''' </summary>
Public Module Pokretanje

    ''' <summary>
    ''' Dijalog posle ShowDialog niko ne oslobađa (ni Mono svoj MessageBox). Mono-ov finalizer (Form.Dispose(False))
    ''' ga odvaja od vlasnika i od prozora koje on poseduje, pa raspoređuje kontrole vlasnika na svojoj niti, nad
    ''' fontovima koje je možda već finalizovao, i program pada. Zato nijedan prozor koji je bio otvoren ne ide
    ''' finalizeru: Idle stiže i iz petlje svakog modalnog dijaloga, i sa niti splash ekrana (zato SyncLock, kao Mono).
    ''' </summary>
    Sub New()
        AddHandler Application.Idle, Sub()
                                         SyncLock Application.OpenForms
                                             For Each f As Form In Application.OpenForms
                                                 GC.SuppressFinalize(f)
                                             Next
                                         End SyncLock
                                     End Sub
    End Sub

    Public Function Pokreni() As Boolean
        SplashScreen.ShowSplashScreen()
        Try
            SplashScreen.StatusText = "Povezivanje sa bazom podataka..."
            PoveziBazu()

            SplashScreen.StatusText = "Učitavanje podešavanja..."
            UcitajPodesavanja()

            If _Shared.OsnovnaPodesavanja.PIBPreduzeca = "" Then
                SplashScreen.CloseForm()
                If New frmInicijalizacija().ShowDialog() <> DialogResult.OK Then Return False
                UcitajPodesavanja()
            End If

            SplashScreen.StatusText = "Provera aktivacije..."
            _Shared.FingerPrint = IzracunajFingerPrint()
            _Shared.sKey = New Encryption.Data(_Shared.sKeyString)
            If Not ProveriAktivaciju() Then
                SplashScreen.CloseForm()
                If New frmRegistracija().ShowDialog() <> DialogResult.OK Then Return False
                ' Upisani kod mora proći i punu proveru (PIB preduzeća i otisak ovog računara).
                If Not ProveriAktivaciju() Then
                    MessageBox.Show("Aktivacioni kod ne odgovara ovom preduzeću i računaru!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            Return PokreniPosleAktivacije()
        Catch ex As Exception
            SplashScreen.CloseForm()
            _Shared.WriteToErrorLog(ex)
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            SplashScreen.CloseForm()
        End Try
    End Function

    ''' <summary>Koraci posle provere aktivacije: šifarnici i podešavanja štampe i rubrika.</summary>
    Public Function PokreniPosleAktivacije() As Boolean
        SplashScreen.StatusText = "Učitavanje šifarnika..."
        _Shared.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        _Shared.PodesavanjeRubrika = New Logistic.Biznis.clsPodesavanjeRubrika
        _Shared.Stampanje = New Logistic.Biznis.clsPodesavanjeStampa
        Return True
    End Function

    Public Sub PoveziBazu()
        Dim xml As New System.Xml.XmlDocument
        xml.Load("../Pomocni/DBSetup.xml")
        GeneralFunctions.Inicijalizacija(xml.SelectSingleNode("BazaPodataka/Server").InnerText, _
                                         xml.SelectSingleNode("BazaPodataka/Baza").InnerText, _
                                         xml.SelectSingleNode("BazaPodataka/Username").InnerText, _
                                         xml.SelectSingleNode("BazaPodataka/Password").InnerText)
    End Sub

    Public Sub UcitajPodesavanja()
        _Shared.OsnovnaPodesavanja = New clsPodesavanjeUser().UcitajOsnovnaPodesavanja()
    End Sub

    ''' <summary>
    ''' actv.key (šifrovan): znaci 0-4 skraćeni PIB, 5-6 broj klijenta, 7-9 serijski broj org. jedinice,
    ''' ostatak otisak ovog računara.
    ''' </summary>
    Public Function ProveriAktivaciju() As Boolean
        If Not File.Exists("actv.key") Then Return False
        Dim kod As String = _Shared.Decrypt(File.ReadAllText("actv.key").Trim)
        If kod Is Nothing OrElse kod.Length < 10 Then Return False
        If kod.Substring(0, 5) <> _Shared.VratiSkraceniPIB() OrElse kod.Substring(10) <> _Shared.FingerPrint Then Return False
        _Shared.SkraceniPIB = kod.Substring(0, 5)
        _Shared.BrojKlijenta = kod.Substring(5, 2)
        _Shared.OrgJedSN = kod.Substring(7, 3)
        Return True
    End Function

    ''' <summary>Otisak računara iz onoga što ovaj sistem nudi: ime računara, procesori, operativni sistem.</summary>
    Public Function IzracunajFingerPrint() As String
        Dim opis As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & Environment.OSVersion.ToString()
        If File.Exists("/etc/machine-id") Then opis &= "|" & File.ReadAllText("/etc/machine-id").Trim
        Using md5 As MD5 = MD5.Create()
            Dim sb As New StringBuilder
            For Each b As Byte In md5.ComputeHash(Encoding.UTF8.GetBytes(opis))
                sb.Append(b.ToString("X2"))
            Next
            Return sb.ToString().Substring(0, 16)
        End Using
    End Function

End Module

Namespace My
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Function OnStartup(ByVal e As ApplicationServices.StartupEventArgs) As Boolean
            Return Pokretanje.Pokreni()
        End Function

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.LogisticPro2.frmPregled
        End Sub

    End Class
End Namespace
