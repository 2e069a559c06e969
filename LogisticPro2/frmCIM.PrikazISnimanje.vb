' Partial frmCIM code that shows a CIM document in text fields, keeps a status icon for its saved
' state and saves it through clsCIMUser. Assigning the CIM property saves the document at once,
' sets the caption and Tag, fills the fields, then calls PodesiObrazacZaPostupak. A Timer created
' in Inicijalizacija calls SnimiCIM on each tick while _nijeSnimljen is True. SnimiCIM stops and
' restarts that timer, so Inicijalizacija should run before CIM is assigned.
Imports Logistic.Documents.clsCIM

Partial Public Class frmCIM
    Inherits System.Windows.Forms.Form

#Region "Public properties"

    Public Property CIM() As Logistic.Documents.clsCIM
        Get
            Return _CIM
        End Get
        Set(ByVal value As Logistic.Documents.clsCIM)
            _CIM = value
            ' The current user's KorisnikID is stamped on the document before the first save, so
            ' that save already carries it.
            _CIM.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            ' If Inicijalizacija has not run yet, _timerSnimanje is Nothing and SnimiCIM's Stop
            ' throws. The exception is caught and shown in a message box, and the rest of this
            ' setter still runs.
            SnimiCIM()
            Me.Text = "CIM: " + _CIM.BrojDokumenta + ", " + _CIM.Pozicija + ", " + _CIM.Opis
            ' Tag holds the document number, so code outside this form can identify the window by
            ' it.
            Me.Tag = _CIM.BrojDokumenta
            PrikaziCIM()
            PodesiObrazacZaPostupak(_CIM.Postupak)

        End Set
    End Property

    Private Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(ByVal value As Boolean)
            ' The icon is swapped on every assignment, even when the value does not change.
            _nijeSnimljen = value
            If _nijeSnimljen Then
                lblStatusSnimanja.Image = _IkonaNijeSnimljen
            Else
                lblStatusSnimanja.Image = _IkonaSnimanje
            End If
        End Set
    End Property
#End Region

#Region "Inicijalizacija"

    Private Sub Inicijalizacija()
        ' The timer and its Tick handler are created only once, so calling this again does not add
        ' a second handler.
        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetAssembly(Me.GetType)

        Using strAdd As System.IO.Stream = asm.GetManifestResourceStream(asm.GetName().Name + ".disk_blue_ok.ico"), icoAdd As Image = Image.FromStream(strAdd)
            ' The icon is copied into a new 16x16 Bitmap, so the resource stream and the loaded
            ' Image can be disposed when the Using block ends.
            _IkonaSnimanje = New Bitmap(icoAdd, 16, 16)
        End Using
        Using strWarn As System.IO.Stream = asm.GetManifestResourceStream(asm.GetName().Name + ".disk_blue_warning.ico"), icoWarn As Image = Image.FromStream(strWarn)
            _IkonaNijeSnimljen = New Bitmap(icoWarn, 16, 16)
        End Using

        ' Timer.Interval is in milliseconds, so a setting of 30 gives 30000 ms between checks.
        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000

        Me.NijeSnimljen = False
        _timerSnimanje.Start()

    End Sub
#End Region

#Region "Podėavanje pozicije panela"

    Private Sub PodesiPozicijuPanela()

        Dim D As Integer

        ' Centers pnlCIM and reserves 18 pixels of pnlOsnova's width. For an 800 wide host and a
        ' 600 wide panel, D = (782 - 600) / 2 = 91, and 91 + 600 + 18 = 709 fits, so Left becomes
        ' 91. CInt rounds a half to the even integer, so 90.5 becomes 90.
        D = CInt(((pnlOsnova.Width - 18) - pnlCIM.Width) / 2)
        ' A host narrower than the panel plus 26 pixels gives D below 4. For example, a 610 wide
        ' host gives D = -4, and the panel is pinned at Left 1.
        If (D < 4) Or ((D + pnlCIM.Width + 18) > pnlOsnova.Width) Then
            pnlCIM.Left = 1
        Else
            pnlCIM.Left = D
        End If
        pnlOsnova.AutoScroll = False
        ' Switching AutoScroll off and on makes the panel recompute its scroll range after the
        ' child has moved.
        pnlOsnova.AutoScroll = True
    End Sub
#End Region

    Private Sub pnlOsnova_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOsnova.Resize
        PodesiPozicijuPanela()
    End Sub

    Private Sub TimerSnimanjeTick(ByVal sender As Object, ByVal e As EventArgs)
        ' Ticks do nothing unless the form is flagged as unsaved.
        If _nijeSnimljen Then SnimiCIM()
    End Sub

#Region "Rad sa prikazom CIMa"

    ''' <summary>
    ''' Copies each RUB field of _CIM into the text box with the matching R/P name. The copy runs
    ''' one way, from the document to the controls.
    ''' </summary>
    Private Sub PrikaziCIM()
        R1P1.Text = _CIM.RUB1P1
        R1P2.Text = _CIM.RUB1P2
        R1P3.Text = _CIM.RUB1P3
        R1P4.Text = _CIM.RUB1P4
        R1P5.Text = _CIM.RUB1P5
        R1P6.Text = _CIM.RUB1P6
        R1P7.Text = _CIM.RUB1P7
        R1P8.Text = _CIM.RUB1P8
        R1P9.Text = _CIM.RUB1P9
        R2P1.Text = _CIM.RUB2P1
        R3P1.Text = _CIM.RUB3P1
        R4P1.Text = _CIM.RUB4P1
        R4P2.Text = _CIM.RUB4P2
        R4P3.Text = _CIM.RUB4P3
        R4P4.Text = _CIM.RUB4P4
        R4P5.Text = _CIM.RUB4P5
        R4P6.Text = _CIM.RUB4P6
        R4P7.Text = _CIM.RUB4P7
        R4P8.Text = _CIM.RUB4P8
        R4P9.Text = _CIM.RUB4P9
        R5P1.Text = _CIM.RUB5P1
        R6P1.Text = _CIM.RUB6P1

        R7P1.Text = _CIM.RUB7P1
        R8P1.Text = _CIM.RUB8P1
        R9P1.Text = _CIM.RUB9P1

        R10P1.Text = _CIM.RUB10P1
        R10P2.Text = _CIM.RUB10P2
        R10P3.Text = _CIM.RUB10P3

        R11P1.Text = _CIM.RUB11P1

        R12P1.Text = _CIM.RUB12P1
        R12P2.Text = _CIM.RUB12P2
        R12P3.Text = _CIM.RUB12P3
        R12P4.Text = _CIM.RUB12P4
        R12P5.Text = _CIM.RUB12P5
        R12P6.Text = _CIM.RUB12P6
        R12P7.Text = _CIM.RUB12P7
        R12P8.Text = _CIM.RUB12P8

        R13P1.Text = _CIM.RUB13P1
        R14P1.Text = _CIM.RUB14P1
        R14P2.Text = _CIM.RUB14P2
        R15P1.Text = _CIM.RUB15P1

        R16P1.Text = _CIM.RUB16P1
        R16P2.Text = _CIM.RUB16P2
        R16P3.Text = _CIM.RUB16P3
        R16P4.Text = _CIM.RUB16P4
        R16P5.Text = _CIM.RUB16P5
        R16P6.Text = _CIM.RUB16P6
        R16P7.Text = _CIM.RUB16P7

        R17P1.Text = _CIM.RUB17P1
        R18P1.Text = _CIM.RUB18P1

        R20P1.Text = _CIM.RUB20P1
        R20P2.Text = _CIM.RUB20P2
        R20P3.Text = _CIM.RUB20P3
        R20P4.Text = _CIM.RUB20P4
        R20P5.Text = _CIM.RUB20P5
        R20P6.Text = _CIM.RUB20P6
        R20P7.Text = _CIM.RUB20P7
        R20P8.Text = _CIM.RUB20P8

        R21P1.Text = _CIM.RUB21P1
        R22P1.Text = _CIM.RUB22P1
        R23P1.Text = _CIM.RUB23P1

        R24P1.Text = _CIM.RUB24P1
        R24P2.Text = _CIM.RUB24P2
        R24P3.Text = _CIM.RUB24P3
        R24P4.Text = _CIM.RUB24P4
        R24P5.Text = _CIM.RUB24P5
        R24P6.Text = _CIM.RUB24P6

        R25P1.Text = _CIM.RUB25P1

        R26P1.Text = _CIM.RUB26P1
        R26P2.Text = _CIM.RUB26P2
        R26P3.Text = _CIM.RUB26P3
        R26P4.Text = _CIM.RUB26P4

        R27P1.Text = _CIM.RUB27P1
        R27P2.Text = _CIM.RUB27P2
        R27P3.Text = _CIM.RUB27P3
        R27P4.Text = _CIM.RUB27P4

        R28P1.Text = _CIM.RUB28P1
        R28P2.Text = _CIM.RUB28P2
        R28P3.Text = _CIM.RUB28P3
        R28P4.Text = _CIM.RUB28P4

        R29P1.Text = _CIM.RUB29P1

        R30P1.Text = _CIM.RUB30P1
        R30P2.Text = _CIM.RUB30P2

        R50P1.Text = _CIM.RUB50P1

        R51P1.Text = _CIM.RUB51P1
        R51P2.Text = _CIM.RUB51P2
        R51P3.Text = _CIM.RUB51P3
        R51P4.Text = _CIM.RUB51P4
        R51P5.Text = _CIM.RUB51P5
        R51P6.Text = _CIM.RUB51P6
        R51P7.Text = _CIM.RUB51P7
        R51P8.Text = _CIM.RUB51P8
        R51P9.Text = _CIM.RUB51P9

        R56P1.Text = _CIM.RUB56P1

        R57P1.Text = _CIM.RUB57P1
        R57P2.Text = _CIM.RUB57P2
        R57P3.Text = _CIM.RUB57P3
        R58P1.Text = _CIM.RUB58P1
        R59P1.Text = _CIM.RUB59P1
    End Sub
#End Region

#Region "Snimanje CIMa"

    Private Sub SnimiCIM()
        Dim cimU As New Logistic.User.clsCIMUser
        Try
            ' The timer is stopped for the call and restarted after it, so the next autosave tick
            ' counts from the end of this save.
            _timerSnimanje.Stop()
            cimU.SnimiCIM(_CIM)
            ' The flag is cleared only after clsCIMUser.SnimiCIM returns without throwing.
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch Exc As Exception
            MessageBox.Show(Exc.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure the flag keeps its earlier value, so a form already flagged as unsaved is
            ' retried on the next tick. This check guards the case where the timer was never
            ' created.
            If _timerSnimanje IsNot Nothing Then _timerSnimanje.Start()
        End Try
    End Sub

#End Region

End Class
