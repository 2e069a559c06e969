' Provides the shared field handling for the frmAWB air waybill form: one set of Enter,
' TextChanged, KeyDown and Leave handlers serves every text field on the form.
' PodesiObrazacZaPostupak must run before the user reaches any field, because it stores a
' clsPoljeOpis description in each TextBoxEx Tag, and the Enter and KeyDown handlers cast that
' Tag. TextChanged copies each field's text into the matching property of _AWB and marks the form
' unsaved. The F2, F3 and F4 keys open a lookup list, a calculator or an address book, and those
' dialogs write back into form fields. Writing a field that way raises TextChanged when the text
' differs, so _AWB is updated through the same path as typing.
#Region " Imports "

Imports Logistic.Biznis
Imports Logistic.Controls
Imports Logistic.User
Imports Logistic.General
Imports Logistic.Documents
Imports LogisticPro2.SharedModule._Shared.Sifarnici
Imports LogisticPro2.Reports

#End Region

Partial Public Class frmAWB
    Inherits System.Windows.Forms.Form

    '---- PRIVATE FUNKCIJE -----
#Region " PRIVATE FUNKCIJE "

    ''' <summary>
    ''' A single handler covers every field and routes by the sender's Name, so a new field needs
    ''' both a Handles entry here and its own Case branch. Any change sets NijeSnimljen, including
    ''' text written by the lookup, calculator and address-book dialogs.
    ''' </summary>
    Private Sub Rubrika_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipperR1.TextChanged, ShipperR2.TextChanged, ShipperR3.TextChanged, ShipperR5.TextChanged, ShipperR6.TextChanged, ShipperR4.TextChanged, _
         ConsigneeR5.TextChanged, ConsigneeR2.TextChanged, ConsigneeR3.TextChanged, ConsigneeR6.TextChanged, ConsigneeR4.TextChanged, ConsigneeR1.TextChanged, _
         IssuingAgentR2.TextChanged, IATAR1.TextChanged, IssuingAgentR1.TextChanged, AccountNoR1.TextChanged, AirportR1.TextChanged, ToR2.TextChanged, ByR2.TextChanged, ToR3.TextChanged, ByR3.TextChanged, FirstCarrierR1.TextChanged, ToR1.TextChanged, _
         AirportDestR1.TextChanged, ReqFlightR1.TextChanged, AccountInfoR1.TextChanged, CHGSR1.TextChanged, ValCarriageR1.TextChanged, PPDR1.TextChanged, CollR1.TextChanged, PPDR2.TextChanged, COLLR2.TextChanged, ValCustomsR1.TextChanged, CurrencyR1.TextChanged, _
         AmountInsurR1.TextChanged, HandlInfoR1.TextChanged, KgLbR1.TextChanged, RateClassR1.TextChanged, RCPR1.TextChanged, GrossR1.TextChanged, CommodityR1.TextChanged, ChWeightR1.TextChanged, RateR1.TextChanged, TotalR1.TextChanged, NatQuanGoodsR1.TextChanged, _
         TotalR2.TextChanged, PrepaidR1.TextChanged, CollectR1.TextChanged, OthChrAgentR2.TextChanged, OthChrAgentR1.TextChanged, OtherChrCarrierR2.TextChanged, OthChrCarrierR1.TextChanged, TotalCollectR1.TextChanged, TotalPrepaidR1.TextChanged, _
         ExecDateR1.TextChanged, ExecPlcR1.TextChanged, SignatureR1.TextChanged, SngShipperR1.TextChanged, OtherChrR1.TextChanged, ReqFlightR2.TextChanged, IssuedBy.TextChanged, AWBNum1.TextChanged, AWBNum2.TextChanged, AWBNum3.TextChanged, RCPR2.TextChanged, GrossR2.TextChanged, DodatniTekst.TextChanged
        '----- Kod unosa podaka u polja obrasca ---------

        NijeSnimljen = True

        ' Shows the current text length, for example "Ch 12" for twelve characters. The cast
        ' requires every handled control to be a TextBoxEx.
        CType(Me.lblDuzinaTeksta, System.Windows.Forms.Label).Text = "Ch " + CType(sender, TextBoxEx).Text.Length.ToString

        ' Cases are compared in order against control names, which are unique on the form, so at
        ' most one branch runs per event.
        Select Case CType(sender, TextBoxEx).Name

            Case ShipperR1.Name
                _AWB.ShipperR1 = ShipperR1.Text

            Case ShipperR2.Name
                _AWB.ShipperR2 = ShipperR2.Text

            Case ShipperR3.Name
                _AWB.ShipperR3 = ShipperR3.Text

            Case ShipperR4.Name
                _AWB.ShipperR4 = ShipperR4.Text

            Case ShipperR5.Name
                _AWB.ShipperR5 = ShipperR5.Text

            Case ShipperR6.Name
                _AWB.ShipperR6 = ShipperR6.Text

            Case ConsigneeR1.Name
                _AWB.ConsigneeR1 = ConsigneeR1.Text

            Case ConsigneeR2.Name
                _AWB.ConsigneeR2 = ConsigneeR2.Text

            Case ConsigneeR3.Name
                _AWB.ConsigneeR3 = ConsigneeR3.Text

            Case ConsigneeR4.Name
                _AWB.ConsigneeR4 = ConsigneeR4.Text

            Case ConsigneeR5.Name
                _AWB.ConsigneeR5 = ConsigneeR5.Text

            Case ConsigneeR6.Name
                _AWB.ConsigneeR6 = ConsigneeR6.Text

            Case IssuingAgentR1.Name
                _AWB.IssuingAgentR1 = IssuingAgentR1.Text

            Case IssuingAgentR2.Name
                _AWB.IssuingAgentR2 = IssuingAgentR2.Text

            Case IATAR1.Name
                _AWB.IATAR1 = IATAR1.Text

            Case AccountNoR1.Name
                _AWB.AccountNoR1 = AccountNoR1.Text

            Case AccountInfoR1.Name
                _AWB.AccountInfoR1 = AccountInfoR1.Text

            Case AirportR1.Name
                _AWB.AirportR1 = AirportR1.Text

            Case ToR1.Name
                _AWB.ToR1 = ToR1.Text

            Case FirstCarrierR1.Name
                _AWB.FirstCarrierR1 = FirstCarrierR1.Text

            Case ToR2.Name
                _AWB.ToR2 = ToR2.Text

            Case ByR2.Name
                _AWB.ByR2 = ByR2.Text

            Case ToR3.Name
                _AWB.ToR3 = ToR3.Text

            Case ByR3.Name
                _AWB.ByR3 = ByR3.Text

            Case CurrencyR1.Name
                _AWB.CurrencyR1 = CurrencyR1.Text

            Case CHGSR1.Name
                _AWB.CHGSR1 = CHGSR1.Text

            Case PPDR1.Name
                _AWB.PPDR1 = PPDR1.Text

            ' The control CollR1 feeds the property COLLR1. Keep this pairing if either name
            ' changes.
            Case CollR1.Name
                _AWB.COLLR1 = CollR1.Text

            Case PPDR2.Name
                _AWB.PPDR2 = PPDR2.Text

            Case COLLR2.Name
                _AWB.COLLR2 = COLLR2.Text

            Case ValCarriageR1.Name
                _AWB.ValCarriageR1 = ValCarriageR1.Text

            Case ValCustomsR1.Name
                _AWB.ValCustomsR1 = ValCustomsR1.Text

            Case AirportDestR1.Name
                _AWB.AirportDestR1 = AirportDestR1.Text

            Case ReqFlightR1.Name
                _AWB.ReqFlightR1 = ReqFlightR1.Text

            Case ReqFlightR2.Name
                _AWB.ReqFlightR2 = ReqFlightR2.Text

            Case AmountInsurR1.Name
                _AWB.AmountInsurR1 = AmountInsurR1.Text

            ' The control HandlInfoR1 writes to the property HandInfoR1, so the two names differ.
            Case HandlInfoR1.Name
                _AWB.HandInfoR1 = HandlInfoR1.Text

            Case RCPR1.Name
                _AWB.RCPR1 = RCPR1.Text

            Case GrossR1.Name
                _AWB.GrossR1 = GrossR1.Text

            Case KgLbR1.Name
                _AWB.KgLbR1 = KgLbR1.Text

            Case RateClassR1.Name
                _AWB.RateClassR1 = RateClassR1.Text

            Case CommodityR1.Name
                _AWB.CommodityR1 = CommodityR1.Text

            Case ChWeightR1.Name
                _AWB.ChWeightR1 = ChWeightR1.Text

            Case RateR1.Name
                _AWB.RateR1 = RateR1.Text

            Case TotalR1.Name
                _AWB.TotalR1 = TotalR1.Text

            Case TotalR2.Name
                _AWB.TotalR2 = TotalR2.Text

            Case NatQuanGoodsR1.Name
                _AWB.NatQuanGoodsR1 = NatQuanGoodsR1.Text

            Case PrepaidR1.Name
                _AWB.PrepaidR1 = PrepaidR1.Text

            Case CollectR1.Name
                _AWB.CollectR1 = CollectR1.Text

            Case OthChrAgentR1.Name
                _AWB.OthChrAgentR1 = OthChrAgentR1.Text

            Case OthChrAgentR2.Name
                _AWB.OthChrAgentR2 = OthChrAgentR2.Text

            ' OthChrCarrierR1 and OtherChrCarrierR2 write to OuthChrCarrierR1 and
            ' OuthChrCarrierR2. The control and property names do not match here.
            Case OthChrCarrierR1.Name
                _AWB.OuthChrCarrierR1 = OthChrCarrierR1.Text

            Case OtherChrCarrierR2.Name
                _AWB.OuthChrCarrierR2 = OtherChrCarrierR2.Text

            Case TotalPrepaidR1.Name
                _AWB.TotalPrepaidR1 = TotalPrepaidR1.Text

            Case TotalCollectR1.Name
                _AWB.TotalCollectR1 = TotalCollectR1.Text

            Case OtherChrR1.Name
                _AWB.OtherChrR1 = OtherChrR1.Text

            Case SngShipperR1.Name
                _AWB.SngShipperR1 = SngShipperR1.Text

            Case ExecDateR1.Name
                _AWB.ExecDateR1 = ExecDateR1.Text

            Case ExecPlcR1.Name
                _AWB.ExecPlcR1 = ExecPlcR1.Text

            Case SignatureR1.Name
                _AWB.SignatureR1 = SignatureR1.Text

            Case AWBNum1.Name
                _AWB.AWBNum1 = AWBNum1.Text

            Case AWBNum2.Name
                _AWB.AWBNum2 = AWBNum2.Text

            Case AWBNum3.Name
                _AWB.AWBNum3 = AWBNum3.Text

            Case IssuedBy.Name
                _AWB.IssuedBy = IssuedBy.Text

            Case GrossR2.Name
                _AWB.GrossR2 = GrossR2.Text

            Case RCPR2.Name
                _AWB.RCPR2 = RCPR2.Text

            Case DodatniTekst.Name
                _AWB.DodatniTekst = DodatniTekst.Text

        End Select
    End Sub

    ''' <summary>
    ''' Runs when focus enters a field. The Tag must already hold a clsPoljeOpis set by
    ''' PodesiObrazacZaPostupak; if it is Nothing, reading StatusnaPoruka throws a
    ''' NullReferenceException.
    ''' </summary>
    Private Sub Rubrika_ENTER(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipperR1.Enter, ShipperR2.Enter, ShipperR3.Enter, ShipperR5.Enter, ShipperR6.Enter, ShipperR4.Enter, _
        ConsigneeR5.Enter, ConsigneeR2.Enter, ConsigneeR3.Enter, ConsigneeR6.Enter, ConsigneeR4.Enter, ConsigneeR1.Enter, _
        IssuingAgentR2.Enter, IATAR1.Enter, IssuingAgentR1.Enter, AccountNoR1.Enter, AirportR1.Enter, ToR2.Enter, ByR2.Enter, ToR3.Enter, ByR3.Enter, FirstCarrierR1.Enter, ToR1.Enter, _
         AirportDestR1.Enter, ReqFlightR1.Enter, AccountInfoR1.Enter, CHGSR1.Enter, ValCarriageR1.Enter, PPDR1.Enter, CollR1.Enter, PPDR2.Enter, COLLR2.Enter, ValCustomsR1.Enter, CurrencyR1.Enter, _
         AmountInsurR1.Enter, HandlInfoR1.Enter, KgLbR1.Enter, RateClassR1.Enter, RCPR1.Enter, GrossR1.Enter, CommodityR1.Enter, ChWeightR1.Enter, RateR1.Enter, TotalR1.Enter, NatQuanGoodsR1.Enter, _
         TotalR2.Enter, PrepaidR1.Enter, CollectR1.Enter, OthChrAgentR2.Enter, OthChrAgentR1.Enter, OtherChrCarrierR2.Enter, OthChrCarrierR1.Enter, TotalCollectR1.Enter, TotalPrepaidR1.Enter, _
         ExecDateR1.Enter, ExecPlcR1.Enter, SignatureR1.Enter, SngShipperR1.Enter, OtherChrR1.Enter, ReqFlightR2.Enter, IssuedBy.Enter, AWBNum1.Enter, AWBNum2.Enter, AWBNum3.Enter, RCPR2.Enter, GrossR2.Enter, DodatniTekst.Enter
        '----- Kod ulaska na polja obrasca ---------
        Dim objPoljeOpis As clsPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)
        ' The field's control name doubles as its label, matching the Oznaka column used when the
        ' settings were applied.
        CType(Me.lblOznakaRubrike, System.Windows.Forms.Label).Text = CType(sender, TextBoxEx).Name
        ' Shows the hint text taken from the field's description object.
        CType(Me.lblStatusnaPoruka, System.Windows.Forms.Label).Text = objPoljeOpis.StatusnaPoruka
        ' Refreshes the length counter on entry so it reflects this field before any typing
        ' happens.
        CType(Me.lblDuzinaTeksta, System.Windows.Forms.Label).Text = "Ch " + CType(sender, TextBoxEx).Text.Length.ToString
    End Sub

    ''' <summary>
    ''' Maps function keys to field helpers. Each key checks a flag in the field's description, so
    ''' only fields configured for a helper respond to it.
    ''' </summary>
    Private Sub Rubrika_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles ShipperR1.KeyDown, ShipperR2.KeyDown, ShipperR3.KeyDown, ShipperR5.KeyDown, ShipperR6.KeyDown, ShipperR4.KeyDown, _
        ConsigneeR5.KeyDown, ConsigneeR2.KeyDown, ConsigneeR3.KeyDown, ConsigneeR6.KeyDown, ConsigneeR4.KeyDown, ConsigneeR1.KeyDown, _
        IssuingAgentR2.KeyDown, IATAR1.KeyDown, IssuingAgentR1.KeyDown, AccountNoR1.KeyDown, AirportR1.KeyDown, ToR2.KeyDown, ByR2.KeyDown, ToR3.KeyDown, ByR3.KeyDown, FirstCarrierR1.KeyDown, ToR1.KeyDown, _
         AirportDestR1.KeyDown, ReqFlightR1.KeyDown, AccountInfoR1.KeyDown, CHGSR1.KeyDown, ValCarriageR1.KeyDown, PPDR1.KeyDown, CollR1.KeyDown, PPDR2.KeyDown, COLLR2.KeyDown, ValCustomsR1.KeyDown, CurrencyR1.KeyDown, _
         AmountInsurR1.KeyDown, HandlInfoR1.KeyDown, KgLbR1.KeyDown, RateClassR1.KeyDown, RCPR1.KeyDown, GrossR1.KeyDown, CommodityR1.KeyDown, ChWeightR1.KeyDown, RateR1.KeyDown, TotalR1.KeyDown, NatQuanGoodsR1.KeyDown, _
         TotalR2.KeyDown, PrepaidR1.KeyDown, CollectR1.KeyDown, OthChrAgentR2.KeyDown, OthChrAgentR1.KeyDown, OtherChrCarrierR2.KeyDown, OthChrCarrierR1.KeyDown, TotalCollectR1.KeyDown, TotalPrepaidR1.KeyDown, _
         ExecDateR1.KeyDown, ExecPlcR1.KeyDown, SignatureR1.KeyDown, SngShipperR1.KeyDown, OtherChrR1.KeyDown, ReqFlightR2.KeyDown, IssuedBy.KeyDown, AWBNum1.KeyDown, AWBNum2.KeyDown, AWBNum3.KeyDown, RCPR2.KeyDown, GrossR2.KeyDown, DodatniTekst.KeyDown
        '----- Kod pritiskanja tastera unutar edit polja ---------
        Dim objPoljeOpis As clsPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)
        Select Case e.KeyCode

            Case Keys.F2
                ' A TipSifarnika of 0 means no lookup list is configured for this field. Any other
                ' value opens the list of that type.
                If Not objPoljeOpis.TipSifarnika = 0 Then
                    ' Passes the description along so the dialog result can be written to the
                    ' fields named in its Sifra and Naziv members.
                    PrikaziSifarnik(sender, objPoljeOpis)
                End If

            Case Keys.F3
                ' The calculator opens only when Kalkulator equals exactly 1.
                If objPoljeOpis.Kalkulator = 1 Then
                    PrikaziKalkulator(CType(sender, TextBoxEx))
                End If

            Case Keys.F4
                ' F4 works only in the first three shipper or consignee rows. From any of those
                ' rows, the address book fills R1, R2 and R3 of the same party together.
                Select Case CType(sender, TextBoxEx).Name
                    Case ShipperR1.Name, ShipperR2.Name, ShipperR3.Name : PrikaziAdresar(ShipperR1, ShipperR2, ShipperR3)
                    Case ConsigneeR1.Name, ConsigneeR2.Name, ConsigneeR3.Name : PrikaziAdresar(ConsigneeR1, ConsigneeR2, ConsigneeR3)
                End Select

            Case Keys.F8
                ' Toggles the lock on the control and keeps the description's Blokirano in step,
                ' using 1 for locked and 0 for unlocked, the same encoding the settings rows use.
                If CType(sender, TextBoxEx).Blokirano = True Then
                    CType(sender, TextBoxEx).Blokirano = False
                    objPoljeOpis.Blokirano = 0
                Else
                    CType(sender, TextBoxEx).Blokirano = True
                    objPoljeOpis.Blokirano = 1
                End If
                ' The status label is read again from the description after its Blokirano value
                ' changes.
                CType(Me.lblStatusnaPoruka, System.Windows.Forms.Label).Text = objPoljeOpis.StatusnaPoruka
        End Select
    End Sub

    Private Sub Rubrika_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipperR1.Leave, ShipperR2.Leave, ShipperR3.Leave, ShipperR5.Leave, ShipperR6.Leave, ShipperR4.Leave, _
        ConsigneeR5.Leave, ConsigneeR2.Leave, ConsigneeR3.Leave, ConsigneeR6.Leave, ConsigneeR4.Leave, ConsigneeR1.Leave, _
        IssuingAgentR2.Leave, IATAR1.Leave, IssuingAgentR1.Leave, AccountNoR1.Leave, AirportR1.Leave, ToR2.Leave, ByR2.Leave, ToR3.Leave, ByR3.Leave, FirstCarrierR1.Leave, ToR1.Leave, _
         AirportDestR1.Leave, ReqFlightR1.Leave, AccountInfoR1.Leave, CHGSR1.Leave, ValCarriageR1.Leave, PPDR1.Leave, CollR1.Leave, PPDR2.Leave, COLLR2.Leave, ValCustomsR1.Leave, CurrencyR1.Leave, _
         AmountInsurR1.Leave, HandlInfoR1.Leave, KgLbR1.Leave, RateClassR1.Leave, RCPR1.Leave, GrossR1.Leave, CommodityR1.Leave, ChWeightR1.Leave, RateR1.Leave, TotalR1.Leave, NatQuanGoodsR1.Leave, _
         TotalR2.Leave, PrepaidR1.Leave, CollectR1.Leave, OthChrAgentR2.Leave, OthChrAgentR1.Leave, OtherChrCarrierR2.Leave, OthChrCarrierR1.Leave, TotalCollectR1.Leave, TotalPrepaidR1.Leave, _
         ExecDateR1.Leave, ExecPlcR1.Leave, SignatureR1.Leave, SngShipperR1.Leave, OtherChrR1.Leave, ReqFlightR2.Leave, IssuedBy.Leave, AWBNum1.Leave, AWBNum2.Leave, AWBNum3.Leave, RCPR2.Leave, GrossR2.Leave, DodatniTekst.Leave
        '----- Kod izlaska iz pojedinih polja ---------
    End Sub

    ''' <summary>
    ''' Loads the field settings for the given procedure and attaches a fresh description to each
    ''' text field in pnlAWB. Only direct children of the panel are visited. For every control, all
    ''' rows are scanned; if several rows share the control's name, the last one wins.
    ''' </summary>
    Private Sub PodesiObrazacZaPostupak(ByVal PostupakID As Integer)
        'Podesava parametre objObrazac u zavisnosti od postupka
        Dim objPodesRubUser As New clsPodesavanjeRubrikaUser
        Dim DSPostupakRub As DSPodesavanjeRubrika = objPodesRubUser.UcitajPodesavanjeRubrika(PostupakID)
        Dim objPoljeOpis As clsPoljeOpis

        For Each ctrl As Control In Me.pnlAWB.Controls
            ' This is an exact type comparison, so controls of a class derived from TextBoxEx are
            ' skipped and get no Tag.
            If ctrl.GetType = GetType(TextBoxEx) Then
                ' A new description is created per control so fields never share one object. A
                ' control with no matching row still receives an empty description and keeps its
                ' current lock and MaxLength.
                objPoljeOpis = New clsPoljeOpis
                For Each rubrika As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In DSPostupakRub.PodesavanjeRubrika
                    If rubrika.Oznaka = ctrl.Name Then
                        ' Blokirana 0 unlocks the field; any other value, such as 1, locks it.
                        CType(ctrl, TextBoxEx).Blokirano = IIf(rubrika.Blokirana = 0, False, True)
                        ' Applies the configured text length both as the control's input limit and
                        ' in the description below.
                        CType(ctrl, TextBoxEx).MaxLength = rubrika.DuzinaTeksta
                        With objPoljeOpis
                            .DuzinaTeksta = rubrika.DuzinaTeksta
                            .PredefinisanTekst = rubrika.Tekst
                            .TipSifarnika = rubrika.SifarnikTip
                            .Blokirano = rubrika.Blokirana
                            ' Sifra and Naziv hold the names of other controls, which
                            ' PrikaziSifarnik uses as targets for the chosen code and name.
                            .Sifra = rubrika.Sifra
                            .Naziv = rubrika.Naziv
                            .Kalkulator = rubrika.Kalkulator
                            .Pravilnik = rubrika.Pravilnik
                        End With
                    End If
                Next
                ' The Tag is assigned for every TextBoxEx, matched or not, so the Enter and
                ' KeyDown casts find a description.
                ctrl.Tag = objPoljeOpis
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the calculator modally and copies its display into the field on OK. A form shown with
    ''' ShowDialog is not disposed when it closes, so its controls can still be read afterwards and
    ''' it is disposed explicitly.
    ''' </summary>
    Private Sub PrikaziKalkulator(ByVal txtPolje As TextBoxEx)
        Dim frmKalk As New frmKalkulator
        frmKalk.ZaPrebacivanje = True
        If frmKalk.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Parses the trimmed display as Decimal under the current culture and reformats it
            ' with "n", for example 1234.5 becoming "1,234.50" under an en-US culture. A display
            ' that is not a number throws a FormatException here.
            txtPolje.Text = Decimal.Parse(frmKalk.txtDisplej.Text.Trim).ToString("n")
            ' Selecting the text lets the next keystroke replace the inserted value.
            txtPolje.SelectAll()
        End If
        frmKalk.Dispose()
    End Sub

    ''' <summary>
    ''' Fills three fields from the chosen address-book entry: the first gets the PIB field, the
    ''' second the name, and the third the place and street combined.
    ''' </summary>
    Private Sub PrikaziAdresar(ByVal txtPIB As TextBoxEx, ByVal txtNaziv As TextBoxEx, ByVal txtAdresa As TextBoxEx)
        Dim frmSifAdrese As New frmAdresar()
        Dim Adresa As String = ""
        frmSifAdrese.IzborZaObrazac = True
        If frmSifAdrese.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPIB.Text = frmSifAdrese.txtPIB.Text
            txtNaziv.Text = frmSifAdrese.txtNaziv.Text

            Adresa = frmSifAdrese.txtMesto.Text
            ' The separator is added only when the place is not blank. A place "A" with street "B"
            ' gives "A, B"; a blank or whitespace-only place gives just "B".
            If Not Adresa.Trim = "" Then
                Adresa = Adresa + ", "
            End If
            Adresa = Adresa + frmSifAdrese.txtAdresa.Text

            txtAdresa.Text = Adresa

        End If
        ' Disposed after its text boxes have been read, for the same modal-dialog reason as the
        ' calculator.
        frmSifAdrese.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the lookup list for the field's TipSifarnika, titled with that type's name in upper
    ''' case. On OK it writes the chosen code and name into the panel controls whose names match
    ''' Sifra and Naziv.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal objPoljeOpis As clsPoljeOpis)
        Dim frmSif As New frmSifarnik
        ' The dialog is given the shared lookup source together with the type to show.
        frmSif.Sifarnik = SharedModule._Shared.Sifarnici.Sifarnik.Sifarnik
        frmSif.SifarnikTip = objPoljeOpis.TipSifarnika
        frmSif.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper
        If frmSif.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Every panel control is checked, so the target fields can differ from the field that
            ' opened the list. If Sifra and Naziv name the same control, the name wins because it
            ' is assigned second.
            For Each contr As Control In Me.pnlAWB.Controls
                If contr.Name = objPoljeOpis.Sifra Then
                    contr.Text = frmSif.Sifra
                End If

                If contr.Name = objPoljeOpis.Naziv Then
                    contr.Text = frmSif.Naziv
                End If
                ' Runs once per panel control, leaving the originating field's text selected after
                ' the loop.
                txtPolje.SelectAll()
            Next
        End If
        ' The dialog is disposed whether or not a choice was made.
        frmSif.Dispose()
    End Sub

#End Region

End Class
