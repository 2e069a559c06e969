' Shows an air waybill (clsAWB) in the form's controls and saves it through clsAWBUser, with a
' timer that saves again only while the form is marked unsaved. Assigning AWB stamps the logged-in
' user, saves at once, then fills the controls and sets up the form for the record's procedure.
' Inicijalizacija must run before AWB is assigned, because SnimiAWB calls Stop on the timer it
' creates. The shared NijeSnimljen flag drives both the autosave and the status icon.
Imports Logistic.Documents
Imports Logistic.User

Imports System.Reflection

Partial Public Class frmAWB
    Inherits System.Windows.Forms.Form

#Region " Base "

    Public Property AWB() As clsAWB
        Get
            Return _AWB
        End Get
        Set(ByVal value As clsAWB)
            _AWB = value
            _AWB.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            SnimiAWB()
            Me.Text = "AWB: " & _AWB.BrojDokumenta & ", " & _AWB.Pozicija & ", " & _AWB.Opis
            Me.Tag = _AWB.BrojDokumenta
            PrikaziAWB()
            PodesiObrazacZaPostupak(_AWB.Postupak)
        End Set
    End Property

#Region " Status Snimanja "


    ''' <summary>
    ''' The timer is created and wired only once, so calling this again does not attach a second
    ''' Tick handler. The interval setting is in seconds: a value of 30 gives 30000 ms.
    ''' </summary>
    Private Sub Inicijalizacija()

        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim Assembly As Assembly = System.Reflection.Assembly.GetAssembly(Me.GetType)
        ' Both icons are embedded resources named after the assembly, scaled to 16x16 for the
        ' status label.
        Using Tok As System.IO.Stream = Assembly.GetManifestResourceStream(Assembly.GetName().Name & ".disk_blue_ok.ico"), Ikona As Image = Image.FromStream(Tok)
            _IkonaSnimanje = New Bitmap(Ikona, 16, 16)
        End Using

        Using Tok As System.IO.Stream = Assembly.GetManifestResourceStream(Assembly.GetName().Name & ".disk_blue_warning.ico"), Ikona As Image = Image.FromStream(Tok)
            _IkonaNijeSnimljen = New Bitmap(Ikona, 16, 16)
        End Using

        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000

        NijeSnimljen = False

        _timerSnimanje.Start()

    End Sub

    ''' <summary>
    ''' Every assignment also swaps the status label's icon, so the flag and the icon cannot
    ''' disagree.
    ''' </summary>
    Private Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(ByVal value As Boolean)

            _nijeSnimljen = value

            If _nijeSnimljen Then
                lblStatusSnimanja.Image = _IkonaNijeSnimljen
            Else
                lblStatusSnimanja.Image = _IkonaSnimanje
            End If

        End Set
    End Property

#End Region

    ''' <summary>
    ''' Centres pnlAWB in pnlOsnova with 18 px held back. Width 1000 and panel 800 give
    ''' (1000-18-800)/2 = 91. Width 810 gives -4, which is below 4, so Left becomes 1. CInt rounds
    ''' halves to even, so 91.5 becomes 92.
    ''' </summary>
    Private Sub PodesiPozicijuPanela()
        Dim xPozicija As Integer = CInt((pnlOsnova.Width - 18 - pnlAWB.Width) / 2)

        If xPozicija < 4 Or xPozicija + pnlAWB.Width + 18 > pnlOsnova.Width Then
            pnlAWB.Left = 1
        Else
            pnlAWB.Left = xPozicija
        End If

        ' Turning AutoScroll off and on again makes the panel recompute its scrollbars for the
        ' moved pnlAWB.
        pnlOsnova.AutoScroll = False
        pnlOsnova.AutoScroll = True
    End Sub

    Private Sub pnlOsnova_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlOsnova.Resize
        PodesiPozicijuPanela()
    End Sub

    ''' <summary>
    ''' Ticks only save when there are unsaved changes, so an idle form causes no save calls.
    ''' </summary>
    Private Sub TimerSnimanjeTick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _nijeSnimljen Then SnimiAWB()
    End Sub

    ''' <summary>
    ''' Copies each field one way into its control; nothing here writes back. Some pairs differ in
    ''' name (CollR1/COLLR1, HandlInfoR1/HandInfoR1, OthChrCarrierR1/OuthChrCarrierR1), so check
    ''' both sides when adding a field.
    ''' </summary>
    Private Sub PrikaziAWB()

        ShipperR1.Text = _AWB.ShipperR1
        ShipperR2.Text = _AWB.ShipperR2
        ShipperR3.Text = _AWB.ShipperR3
        ShipperR4.Text = _AWB.ShipperR4
        ShipperR5.Text = _AWB.ShipperR5
        ShipperR6.Text = _AWB.ShipperR6

        ConsigneeR1.Text = _AWB.ConsigneeR1
        ConsigneeR2.Text = _AWB.ConsigneeR2
        ConsigneeR3.Text = _AWB.ConsigneeR3
        ConsigneeR4.Text = _AWB.ConsigneeR4
        ConsigneeR5.Text = _AWB.ConsigneeR5
        ConsigneeR6.Text = _AWB.ConsigneeR6

        IssuingAgentR1.Text = _AWB.IssuingAgentR1
        IssuingAgentR2.Text = _AWB.IssuingAgentR2

        IATAR1.Text = _AWB.IATAR1
        AccountNoR1.Text = _AWB.AccountNoR1
        AccountInfoR1.Text = _AWB.AccountInfoR1

        AirportR1.Text = _AWB.AirportR1
        ToR1.Text = _AWB.ToR1
        FirstCarrierR1.Text = _AWB.FirstCarrierR1

        ToR2.Text = _AWB.ToR2
        ByR2.Text = _AWB.ByR2

        ToR3.Text = _AWB.ToR3
        ByR3.Text = _AWB.ByR3

        CurrencyR1.Text = _AWB.CurrencyR1
        CHGSR1.Text = _AWB.CHGSR1

        PPDR1.Text = _AWB.PPDR1
        CollR1.Text = _AWB.COLLR1

        PPDR2.Text = _AWB.PPDR2
        COLLR2.Text = _AWB.COLLR2

        ValCarriageR1.Text = _AWB.ValCarriageR1
        ValCustomsR1.Text = _AWB.ValCustomsR1

        AirportDestR1.Text = _AWB.AirportDestR1
        ReqFlightR1.Text = _AWB.ReqFlightR1
        ReqFlightR2.Text = _AWB.ReqFlightR2

        AmountInsurR1.Text = _AWB.AmountInsurR1

        HandlInfoR1.Text = _AWB.HandInfoR1

        RCPR1.Text = _AWB.RCPR1
        RCPR2.Text = _AWB.RCPR2

        GrossR1.Text = _AWB.GrossR1
        GrossR2.Text = _AWB.GrossR2

        KgLbR1.Text = _AWB.KgLbR1
        RateClassR1.Text = _AWB.RateClassR1
        CommodityR1.Text = _AWB.CommodityR1

        ChWeightR1.Text = _AWB.ChWeightR1

        RateR1.Text = _AWB.RateR1
        TotalR1.Text = _AWB.TotalR1
        TotalR2.Text = _AWB.TotalR2
        NatQuanGoodsR1.Text = _AWB.NatQuanGoodsR1

        PrepaidR1.Text = _AWB.PrepaidR1
        CollectR1.Text = _AWB.CollectR1

        OthChrAgentR1.Text = _AWB.OthChrAgentR1
        OthChrAgentR2.Text = _AWB.OthChrAgentR2

        OthChrCarrierR1.Text = _AWB.OuthChrCarrierR1
        OtherChrCarrierR2.Text = _AWB.OuthChrCarrierR2

        TotalPrepaidR1.Text = _AWB.TotalPrepaidR1
        TotalCollectR1.Text = _AWB.TotalCollectR1

        OtherChrR1.Text = _AWB.OtherChrR1
        SngShipperR1.Text = _AWB.SngShipperR1

        ExecDateR1.Text = _AWB.ExecDateR1
        ExecPlcR1.Text = _AWB.ExecPlcR1
        SignatureR1.Text = _AWB.SignatureR1

        AWBNum1.Text = _AWB.AWBNum1
        AWBNum2.Text = _AWB.AWBNum2
        AWBNum3.Text = _AWB.AWBNum3

        IssuedBy.Text = _AWB.IssuedBy

        DodatniTekst.Text = _AWB.DodatniTekst

    End Sub

#End Region

#Region " Snimanje Podataka "

    Private Sub SnimiAWB()

        Dim User As New clsAWBUser

        Try
            ' The timer is stopped during the save so a tick cannot start another save while this
            ' one, or its error box, is still open.
            _timerSnimanje.Stop()
            User.SnimiAWB(_AWB)
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            ' If the save fails, NijeSnimljen keeps its value and the timer starts again, so the
            ' next tick tries again.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The Nothing check matters when this runs before Inicijalizacija: then Stop has
            ' already thrown, and the timer cannot be started.
            If _timerSnimanje IsNot Nothing Then _timerSnimanje.Start()
        End Try

    End Sub

#End Region

End Class
