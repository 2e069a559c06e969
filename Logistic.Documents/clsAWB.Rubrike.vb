Partial Public Class clsAWB
    Inherits clsDokument

#Region "Rubrike"
    ''' <summary>
    ''' Every backing field starts as an empty string, so a new instance returns "" rather than
    ''' Nothing from each getter until a setter runs. Assigning Nothing through a setter is stored
    ''' as is, and later reads then return Nothing.
    ''' </summary>
    Private _AWBNum1 As String = ""
    Private _AWBNum2 As String = ""
    Private _AWBNum3 As String = ""
    Private _AccountInfoR1 As String = ""
    Private _AccountNoR1 As String = ""
    Private _AirportDestR1 As String = ""
    Private _AirportR1 As String = ""
    Private _AmountInsurR1 As String = ""
    Private _ByR2 As String = ""
    Private _ByR3 As String = ""
    Private _CHGSR1 As String = ""
    Private _COLLR1 As String = ""
    Private _COLLR2 As String = ""
    Private _ChWeightR1 As String = ""
    Private _CollectR1 As String = ""
    Private _CommodityR1 As String = ""
    Private _ConsigneeR1 As String = ""
    Private _ConsigneeR2 As String = ""
    Private _ConsigneeR3 As String = ""
    Private _ConsigneeR4 As String = ""
    Private _ConsigneeR5 As String = ""
    Private _ConsigneeR6 As String = ""
    Private _CurrencyR1 As String = ""
    ''' <summary>
    ''' DodatniTekst is the only field in this block without an R1/R2 or numeric suffix apart from
    ''' IssuedBy. It is a single free-text slot with no length limit enforced here.
    ''' </summary>
    Private _DodatniTekst As String = ""
    ''' <summary>
    ''' ExecDateR1 is kept as a String, not a Date. Nothing here parses or checks its format, so any
    ''' text a caller assigns is stored unchanged.
    ''' </summary>
    Private _ExecDateR1 As String = ""
    Private _ExecPlcR1 As String = ""
    Private _FirstCarrierR1 As String = ""
    ''' <summary>
    ''' GrossR1 and GrossR2 are text, as are RateR1, the Total* fields and the Val* fields. Code
    ''' that sums or compares them must convert them first. An empty or non-numeric string will fail
    ''' that conversion unless the caller guards it.
    ''' </summary>
    Private _GrossR1 As String = ""
    Private _GrossR2 As String = ""
    Private _HandInfoR1 As String = ""
    Private _IATAR1 As String = ""
    Private _IssuedBy As String = ""
    Private _IssuingAgentR1 As String = ""
    Private _IssuingAgentR2 As String = ""
    Private _KgLbR1 As String = ""
    Private _NatQuanGoodsR1 As String = ""
    Private _OthChrAgentR1 As String = ""
    Private _OthChrAgentR2 As String = ""
    Private _OtherChrR1 As String = ""
    Private _OuthChrCarrierR1 As String = ""
    Private _OuthChrCarrierR2 As String = ""
    Private _PPDR1 As String = ""
    Private _PPDR2 As String = ""
    Private _PrepaidR1 As String = ""
    Private _RCPR1 As String = ""
    Private _RCPR2 As String = ""
    Private _RateClassR1 As String = ""
    Private _RateR1 As String = ""
    Private _ReqFlightR1 As String = ""
    Private _ReqFlightR2 As String = ""
    ''' <summary>
    ''' ShipperR1 through ShipperR6 are six independent fields, and ConsigneeR1 through ConsigneeR6
    ''' above follow the same pattern. No member here joins, splits or reorders them. Filling R3
    ''' while leaving R1 empty is stored as given.
    ''' </summary>
    Private _ShipperR1 As String = ""
    Private _ShipperR2 As String = ""
    Private _ShipperR3 As String = ""
    Private _ShipperR4 As String = ""
    Private _ShipperR5 As String = ""
    Private _ShipperR6 As String = ""
    Private _SignatureR1 As String = ""
    Private _SngShipperR1 As String = ""
    Private _ToR1 As String = ""
    Private _ToR2 As String = ""
    Private _ToR3 As String = ""
    Private _TotalCollectR1 As String = ""
    Private _TotalPrepaidR1 As String = ""
    Private _TotalR1 As String = ""
    Private _TotalR2 As String = ""
    Private _ValCarriageR1 As String = ""
    Private _ValCustomsR1 As String = ""

    ''' <summary>
    ''' Each property's getter returns its backing field, and its setter overwrites that field. No
    ''' setter trims, validates, raises an event or touches any other field, so setting one property
    ''' never changes another.
    ''' </summary>
    Public Property AWBNum1() As String
        Get
            Return _AWBNum1
        End Get
        Set(ByVal value As String)
            _AWBNum1 = value
        End Set
    End Property
    ''' <summary>
    ''' AWBNum1, AWBNum2 and AWBNum3 are stored separately. Nothing here combines them or checks
    ''' them against each other, so a caller that needs them joined must do it itself.
    ''' </summary>
    Public Property AWBNum2() As String
        Get
            Return _AWBNum2
        End Get
        Set(ByVal value As String)
            _AWBNum2 = value
        End Set
    End Property
    Public Property AWBNum3() As String
        Get
            Return _AWBNum3
        End Get
        Set(ByVal value As String)
            _AWBNum3 = value
        End Set
    End Property
    Public Property AccountInfoR1() As String
        Get
            Return _AccountInfoR1
        End Get
        Set(ByVal value As String)
            _AccountInfoR1 = value
        End Set
    End Property
    Public Property AccountNoR1() As String
        Get
            Return _AccountNoR1
        End Get
        Set(ByVal value As String)
            _AccountNoR1 = value
        End Set
    End Property
    Public Property AirportDestR1() As String
        Get
            Return _AirportDestR1
        End Get
        Set(ByVal value As String)
            _AirportDestR1 = value
        End Set
    End Property
    Public Property AirportR1() As String
        Get
            Return _AirportR1
        End Get
        Set(ByVal value As String)
            _AirportR1 = value
        End Set
    End Property
    Public Property AmountInsurR1() As String
        Get
            Return _AmountInsurR1
        End Get
        Set(ByVal value As String)
            _AmountInsurR1 = value
        End Set
    End Property
    Public Property ByR2() As String
        Get
            Return _ByR2
        End Get
        Set(ByVal value As String)
            _ByR2 = value
        End Set
    End Property
    Public Property ByR3() As String
        Get
            Return _ByR3
        End Get
        Set(ByVal value As String)
            _ByR3 = value
        End Set
    End Property
    Public Property CHGSR1() As String
        Get
            Return _CHGSR1
        End Get
        Set(ByVal value As String)
            _CHGSR1 = value
        End Set
    End Property
    Public Property COLLR1() As String
        Get
            Return _COLLR1
        End Get
        Set(ByVal value As String)
            _COLLR1 = value
        End Set
    End Property
    Public Property COLLR2() As String
        Get
            Return _COLLR2
        End Get
        Set(ByVal value As String)
            _COLLR2 = value
        End Set
    End Property
    Public Property ChWeightR1() As String
        Get
            Return _ChWeightR1
        End Get
        Set(ByVal value As String)
            _ChWeightR1 = value
        End Set
    End Property
    Public Property CollectR1() As String
        Get
            Return _CollectR1
        End Get
        Set(ByVal value As String)
            _CollectR1 = value
        End Set
    End Property
    Public Property CommodityR1() As String
        Get
            Return _CommodityR1
        End Get
        Set(ByVal value As String)
            _CommodityR1 = value
        End Set
    End Property
    ''' <summary>
    ''' Setting ConsigneeR1 affects only _ConsigneeR1; the other five Consignee slots keep their
    ''' values.
    ''' </summary>
    Public Property ConsigneeR1() As String
        Get
            Return _ConsigneeR1
        End Get
        Set(ByVal value As String)
            _ConsigneeR1 = value
        End Set
    End Property
    Public Property ConsigneeR2() As String
        Get
            Return _ConsigneeR2
        End Get
        Set(ByVal value As String)
            _ConsigneeR2 = value
        End Set
    End Property
    Public Property ConsigneeR3() As String
        Get
            Return _ConsigneeR3
        End Get
        Set(ByVal value As String)
            _ConsigneeR3 = value
        End Set
    End Property
    Public Property ConsigneeR4() As String
        Get
            Return _ConsigneeR4
        End Get
        Set(ByVal value As String)
            _ConsigneeR4 = value
        End Set
    End Property
    Public Property ConsigneeR5() As String
        Get
            Return _ConsigneeR5
        End Get
        Set(ByVal value As String)
            _ConsigneeR5 = value
        End Set
    End Property
    Public Property ConsigneeR6() As String
        Get
            Return _ConsigneeR6
        End Get
        Set(ByVal value As String)
            _ConsigneeR6 = value
        End Set
    End Property
    Public Property CurrencyR1() As String
        Get
            Return _CurrencyR1
        End Get
        Set(ByVal value As String)
            _CurrencyR1 = value
        End Set
    End Property
    ''' <summary>
    ''' DodatniTekst accepts any string, including line breaks, because the setter stores the value
    ''' without inspecting it.
    ''' </summary>
    Public Property DodatniTekst() As String
        Get
            Return _DodatniTekst
        End Get
        Set(ByVal value As String)
            _DodatniTekst = value
        End Set
    End Property
    ''' <summary>
    ''' Reading ExecDateR1 on a fresh instance gives "", not a default date. Callers that convert it
    ''' must handle the empty case.
    ''' </summary>
    Public Property ExecDateR1() As String
        Get
            Return _ExecDateR1
        End Get
        Set(ByVal value As String)
            _ExecDateR1 = value
        End Set
    End Property
    Public Property ExecPlcR1() As String
        Get
            Return _ExecPlcR1
        End Get
        Set(ByVal value As String)
            _ExecPlcR1 = value
        End Set
    End Property
    Public Property FirstCarrierR1() As String
        Get
            Return _FirstCarrierR1
        End Get
        Set(ByVal value As String)
            _FirstCarrierR1 = value
        End Set
    End Property
    ''' <summary>
    ''' GrossR1 returns exactly what was last assigned. For example, setting "12,5" returns "12,5",
    ''' because no culture-aware conversion happens here.
    ''' </summary>
    Public Property GrossR1() As String
        Get
            Return _GrossR1
        End Get
        Set(ByVal value As String)
            _GrossR1 = value
        End Set
    End Property
    Public Property GrossR2() As String
        Get
            Return _GrossR2
        End Get
        Set(ByVal value As String)
            _GrossR2 = value
        End Set
    End Property
    Public Property HandInfoR1() As String
        Get
            Return _HandInfoR1
        End Get
        Set(ByVal value As String)
            _HandInfoR1 = value
        End Set
    End Property
    Public Property IATAR1() As String
        Get
            Return _IATAR1
        End Get
        Set(ByVal value As String)
            _IATAR1 = value
        End Set
    End Property
    Public Property IssuedBy() As String
        Get
            Return _IssuedBy
        End Get
        Set(ByVal value As String)
            _IssuedBy = value
        End Set
    End Property
    Public Property IssuingAgentR1() As String
        Get
            Return _IssuingAgentR1
        End Get
        Set(ByVal value As String)
            _IssuingAgentR1 = value
        End Set
    End Property
    Public Property IssuingAgentR2() As String
        Get
            Return _IssuingAgentR2
        End Get
        Set(ByVal value As String)
            _IssuingAgentR2 = value
        End Set
    End Property
    ''' <summary>
    ''' KgLbR1 is one free-text field. Nothing here restricts it to a fixed set of values.
    ''' </summary>
    Public Property KgLbR1() As String
        Get
            Return _KgLbR1
        End Get
        Set(ByVal value As String)
            _KgLbR1 = value
        End Set
    End Property
    Public Property NatQuanGoodsR1() As String
        Get
            Return _NatQuanGoodsR1
        End Get
        Set(ByVal value As String)
            _NatQuanGoodsR1 = value
        End Set
    End Property
    Public Property OthChrAgentR1() As String
        Get
            Return _OthChrAgentR1
        End Get
        Set(ByVal value As String)
            _OthChrAgentR1 = value
        End Set
    End Property
    Public Property OthChrAgentR2() As String
        Get
            Return _OthChrAgentR2
        End Get
        Set(ByVal value As String)
            _OthChrAgentR2 = value
        End Set
    End Property
    Public Property OtherChrR1() As String
        Get
            Return _OtherChrR1
        End Get
        Set(ByVal value As String)
            _OtherChrR1 = value
        End Set
    End Property
    Public Property OuthChrCarrierR1() As String
        Get
            Return _OuthChrCarrierR1
        End Get
        Set(ByVal value As String)
            _OuthChrCarrierR1 = value
        End Set
    End Property
    Public Property OuthChrCarrierR2() As String
        Get
            Return _OuthChrCarrierR2
        End Get
        Set(ByVal value As String)
            _OuthChrCarrierR2 = value
        End Set
    End Property
    Public Property PPDR1() As String
        Get
            Return _PPDR1
        End Get
        Set(ByVal value As String)
            _PPDR1 = value
        End Set
    End Property
    Public Property PPDR2() As String
        Get
            Return _PPDR2
        End Get
        Set(ByVal value As String)
            _PPDR2 = value
        End Set
    End Property
    Public Property PrepaidR1() As String
        Get
            Return _PrepaidR1
        End Get
        Set(ByVal value As String)
            _PrepaidR1 = value
        End Set
    End Property
    Public Property RCPR1() As String
        Get
            Return _RCPR1
        End Get
        Set(ByVal value As String)
            _RCPR1 = value
        End Set
    End Property
    Public Property RCPR2() As String
        Get
            Return _RCPR2
        End Get
        Set(ByVal value As String)
            _RCPR2 = value
        End Set
    End Property
    Public Property RateClassR1() As String
        Get
            Return _RateClassR1
        End Get
        Set(ByVal value As String)
            _RateClassR1 = value
        End Set
    End Property
    Public Property RateR1() As String
        Get
            Return _RateR1
        End Get
        Set(ByVal value As String)
            _RateR1 = value
        End Set
    End Property
    Public Property ReqFlightR1() As String
        Get
            Return _ReqFlightR1
        End Get
        Set(ByVal value As String)
            _ReqFlightR1 = value
        End Set
    End Property
    Public Property ReqFlightR2() As String
        Get
            Return _ReqFlightR2
        End Get
        Set(ByVal value As String)
            _ReqFlightR2 = value
        End Set
    End Property
    ''' <summary>
    ''' ShipperR1 is the first of six Shipper slots. Writing to it leaves ShipperR2 through
    ''' ShipperR6 untouched.
    ''' </summary>
    Public Property ShipperR1() As String
        Get
            Return _ShipperR1
        End Get
        Set(ByVal value As String)
            _ShipperR1 = value
        End Set
    End Property
    Public Property ShipperR2() As String
        Get
            Return _ShipperR2
        End Get
        Set(ByVal value As String)
            _ShipperR2 = value
        End Set
    End Property
    Public Property ShipperR3() As String
        Get
            Return _ShipperR3
        End Get
        Set(ByVal value As String)
            _ShipperR3 = value
        End Set
    End Property
    Public Property ShipperR4() As String
        Get
            Return _ShipperR4
        End Get
        Set(ByVal value As String)
            _ShipperR4 = value
        End Set
    End Property
    Public Property ShipperR5() As String
        Get
            Return _ShipperR5
        End Get
        Set(ByVal value As String)
            _ShipperR5 = value
        End Set
    End Property
    Public Property ShipperR6() As String
        Get
            Return _ShipperR6
        End Get
        Set(ByVal value As String)
            _ShipperR6 = value
        End Set
    End Property
    Public Property SignatureR1() As String
        Get
            Return _SignatureR1
        End Get
        Set(ByVal value As String)
            _SignatureR1 = value
        End Set
    End Property
    Public Property SngShipperR1() As String
        Get
            Return _SngShipperR1
        End Get
        Set(ByVal value As String)
            _SngShipperR1 = value
        End Set
    End Property
    Public Property ToR1() As String
        Get
            Return _ToR1
        End Get
        Set(ByVal value As String)
            _ToR1 = value
        End Set
    End Property
    Public Property ToR2() As String
        Get
            Return _ToR2
        End Get
        Set(ByVal value As String)
            _ToR2 = value
        End Set
    End Property
    Public Property ToR3() As String
        Get
            Return _ToR3
        End Get
        Set(ByVal value As String)
            _ToR3 = value
        End Set
    End Property
    ''' <summary>
    ''' TotalCollectR1 and TotalPrepaidR1 are not computed from other fields. They hold only what a
    ''' caller assigns, so they can disagree with CollectR1 or PrepaidR1 without any error.
    ''' </summary>
    Public Property TotalCollectR1() As String
        Get
            Return _TotalCollectR1
        End Get
        Set(ByVal value As String)
            _TotalCollectR1 = value
        End Set
    End Property
    Public Property TotalPrepaidR1() As String
        Get
            Return _TotalPrepaidR1
        End Get
        Set(ByVal value As String)
            _TotalPrepaidR1 = value
        End Set
    End Property
    ''' <summary>
    ''' TotalR1 and TotalR2 are likewise plain stored text, with no total computed from other fields
    ''' here.
    ''' </summary>
    Public Property TotalR1() As String
        Get
            Return _TotalR1
        End Get
        Set(ByVal value As String)
            _TotalR1 = value
        End Set
    End Property
    Public Property TotalR2() As String
        Get
            Return _TotalR2
        End Get
        Set(ByVal value As String)
            _TotalR2 = value
        End Set
    End Property
    Public Property ValCarriageR1() As String
        Get
            Return _ValCarriageR1
        End Get
        Set(ByVal value As String)
            _ValCarriageR1 = value
        End Set
    End Property
    ''' <summary>
    ''' ValCustomsR1 is the last property in this block. Like every property before it, it is a
    ''' plain read/write pass-through to its own empty-initialised field.
    ''' </summary>
    Public Property ValCustomsR1() As String
        Get
            Return _ValCustomsR1
        End Get
        Set(ByVal value As String)
            _ValCustomsR1 = value
        End Set
    End Property
#End Region

End Class
