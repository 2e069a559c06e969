' Lays out and initialises the declaration form, keeping the two document panels centred inside a
' scrollable base panel and auto-saving the declaration on a timer. Assigning JCI stamps the
' logged-in user, saves at once if needed, sets the caption, runs the count and mass checks, then
' displays the declaration. Inicijalizacija must run before JCI is assigned, because the setter
' starts the timer it creates. NijeSnimljen drives both the status icon and whether a timer tick
' saves.
Imports Logistic.Documents
Imports LogisticPro2.SharedModule

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

#Region "--> Private Functions"
    Private Sub PodesiPozicijuPanela()
        ' Leaves 18 pixels out of the centring; e.g. base 1000 and panel 800 give (1000-18-800)/2
        ' = 91.
        Dim pozicija As Integer = (pnlOsnova.Width - 18 - pnlJCI.Width) / 2
        ' When there is no room to centre, both panels are pinned at the left so scrolling can
        ' reach all of them.
        If pozicija < 4 Or (pozicija + pnlJCI.Width + 18) > pnlOsnova.Width Then
            pnlJCI.Left = 1
            pnlBIS.Left = 1
        Else
            pnlJCI.Left = pozicija
            pnlBIS.Left = pozicija
        End If
        'postavi scroll bar
        pnlOsnova.AutoScroll = False
        ' Turning AutoScroll off and on again makes the panel recompute its scroll area for the
        ' moved panels.
        pnlOsnova.AutoScroll = True
    End Sub

    Private Sub pnlOsnova_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlOsnova.Resize
        PodesiPozicijuPanela()
    End Sub
#End Region


#Region "--> Public Properties"
    Private WithEvents _JCI As clsDeklaracija
    Public Property JCI() As clsDeklaracija
        Get
            Return _JCI
        End Get
        Set(ByVal value As clsDeklaracija)
            _JCI = value
            _JCI.KorisnikID = UlogovaniKorisnik.KorisnikID

            ' Saving happens before the caption and display are refreshed.
            If JCI.TipDokumenta = TipDokumenta.JCI And NijeSnimljen = True Then SnimiDeklaraciju()

            Me.Text = "JCI: " & _JCI.BrojDokumenta & ", " & _JCI.Pozicija & ", " & _JCI.Opis
            Me.Tag = _JCI.BrojDokumenta

            ProveriBrojKoleta()
            ProveriBrutoMasu()

            PrikaziJCI()

            ' Only JCI documents start auto-saving.
            If JCI.TipDokumenta = TipDokumenta.JCI Then _timerSnimanje.Start()
        End Set
    End Property
#End Region


#Region "--> Vars"

    Public Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(ByVal value As Boolean)
            _nijeSnimljen = value
            If _nijeSnimljen = True Then
                lblStatusSnimanja.Image = _IkonaNijeSnimljen
            Else
                lblStatusSnimanja.Image = _IkonaSnimanje
            End If
        End Set
    End Property

#End Region

#Region "--> Private Functions"
    Private Sub Inicijalizacija()
        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer()
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim ass = System.Reflection.Assembly.GetAssembly(Me.GetType)
        Using s As System.IO.Stream = ass.GetManifestResourceStream(ass.GetName.Name & ".disk_blue_ok.ico")
            Using i As System.Drawing.Image = System.Drawing.Image.FromStream(s)
                _IkonaSnimanje = New Bitmap(i, 16, 16)
            End Using
        End Using

        Using s As System.IO.Stream = ass.GetManifestResourceStream(ass.GetName.Name & ".disk_blue_warning.ico")
            Using i As System.Drawing.Image = System.Drawing.Image.FromStream(s)
                _IkonaNijeSnimljen = New Bitmap(i, 16, 16)
            End Using
        End Using

        ' Converts the seconds setting to milliseconds, e.g. 30 becomes 30000.
        _timerSnimanje.Interval = OsnovnaPodesavanja.SnimanjeInterval * 1000

        NijeSnimljen = False
    End Sub

#End Region

#Region "--> Timer Events"
    Private Sub TimerSnimanjeTick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A tick does nothing unless there are unsaved changes.
        If _nijeSnimljen = True Then SnimiDeklaraciju()
    End Sub
#End Region
End Class
