' Declares the state of a Windows Forms window: Friend WithEvents fields for its controls (drawn
' lines, labels, extended text boxes, buttons, panels, a toolbar with its buttons, an image list
' and a tooltip) and private fields holding a timer, two integers, two bitmaps, Boolean flags, a
' text-box reference, a print document and a barcode object. Because the class is Partial, these
' declarations join any other declarations of frmJCI into one type derived from Form, and every
' member of that type shares these fields. Nothing here is initialised, so reference fields stay
' Nothing and value fields hold their defaults until assigned.
Imports Logistic.User
Imports Logistic.Biznis
Imports Logistic.Documents
Imports Logistic.General
Imports BarcodeLib

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Line is its own control with the form's lifetime; WithEvents lets a Handles clause bind
    ''' its events, and reassigning the field moves those handlers from the old instance to the new
    ''' one.
    ''' </summary>
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    ''' <summary>
    ''' The text boxes use an R-number-P-number naming pattern, such as R2P1 to R2P5 and R8P1 to
    ''' R8P5; the pattern is only a naming convention, and nothing in these declarations ties one
    ''' field to another or fixes an order among them.
    ''' </summary>
    Friend WithEvents R2P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents R2P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents R2P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents R8P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single ToolBarEx field; its button items are declared further down as separate
    ''' ToolbarButtonEx fields, so each button can be referenced and handled on its own.
    ''' </summary>
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents pnlJCI As System.Windows.Forms.Panel
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Line35 As Logistic.Controls.Line
    Friend WithEvents Line36 As Logistic.Controls.Line
    Friend WithEvents Line55 As Logistic.Controls.Line
    Friend WithEvents Line62 As Logistic.Controls.Line
    Friend WithEvents Line64 As Logistic.Controls.Line
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Line70 As Logistic.Controls.Line
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' RDP1 to RDP4 follow the same letter-and-P pattern without a rubric number in the middle;
    ''' like the others they are plain TextBoxEx references with no link between them in these
    ''' declarations.
    ''' </summary>
    Friend WithEvents RDP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RDP3 As Logistic.Controls.TextBoxEx
    Friend WithEvents RDP2 As Logistic.Controls.TextBoxEx
    Friend WithEvents RDP4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents R240P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R240P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents R242P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R241P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R243P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents R245P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R246P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line113 As Logistic.Controls.Line
    Friend WithEvents Line114 As Logistic.Controls.Line
    Friend WithEvents Line115 As Logistic.Controls.Line
    Friend WithEvents Line116 As Logistic.Controls.Line
    Friend WithEvents Line117 As Logistic.Controls.Line
    Friend WithEvents Line118 As Logistic.Controls.Line
    Friend WithEvents Line119 As Logistic.Controls.Line
    Friend WithEvents Line120 As Logistic.Controls.Line
    Friend WithEvents Line121 As Logistic.Controls.Line
    Friend WithEvents Line122 As Logistic.Controls.Line
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents R334P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R337P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R336P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R339P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R334P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents R335P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R338P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R337P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R337P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R339P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R39P2 As Logistic.Controls.TextBoxEx
    ''' <summary>
    ''' Four ButtonEx fields; being WithEvents, their Click events can be bound with Handles clauses
    ''' instead of AddHandler.
    ''' </summary>
    Friend WithEvents cmdDodaj As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOduzmi As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPoslednji As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrvi As Logistic.Controls.ButtonEx
    ''' <summary>
    ''' An ImageList stores images that controls look up by index or key, so changing the order of
    ''' its images changes what those lookups return.
    ''' </summary>
    Friend WithEvents ilstJCI As System.Windows.Forms.ImageList
    Friend WithEvents Line159 As Logistic.Controls.Line
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Line160 As Logistic.Controls.Line
    Friend WithEvents Line161 As Logistic.Controls.Line
    Friend WithEvents Line162 As Logistic.Controls.Line
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Line91 As Logistic.Controls.Line
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Line93 As Logistic.Controls.Line
    Friend WithEvents Line94 As Logistic.Controls.Line
    ''' <summary>
    ''' Three LabelEx fields, distinct from the plain Label fields above; they are referenced by
    ''' name, unlike the numbered labels.
    ''' </summary>
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    ''' <summary>
    ''' One ToolTip component can supply tip text for many controls through SetToolTip, so a single
    ''' field is enough for the whole window.
    ''' </summary>
    Friend WithEvents tTipJCI As System.Windows.Forms.ToolTip
    Friend WithEvents cmdSpecifikacijaVozila As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSpecifikacijaIsprava As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrethodnaB1 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrethodnaB2 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrethodnaB3 As Logistic.Controls.ButtonEx
    ''' <summary>
    ''' Separator1 to Separator3 are declared with the same ToolbarButtonEx type as the command
    ''' buttons, so they occupy slots in the toolbar's button sequence like any other item.
    ''' </summary>
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdNapomena As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator3 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdDCV As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSpisakPosiljke As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisiSP As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdCMR As Logistic.Controls.ToolbarButtonEx

    ''' <summary>
    ''' Private and not WithEvents, so any Tick handler must be attached with AddHandler; the field
    ''' is Nothing until assigned, and any use before that raises a NullReferenceException.
    ''' </summary>
    Private _timerSnimanje As Timer

    ''' <summary>
    ''' Integer fields start at 0, so until assigned this value and the one below both read as 0.
    ''' </summary>
    Private _PrvoNaimenovanjeBIS As Integer

    Private _AktivniBis As Integer

    ''' <summary>
    ''' Two Bitmap fields, both Nothing until assigned; a Bitmap holds unmanaged GDI resources and
    ''' implements IDisposable.
    ''' </summary>
    Private _IkonaSnimanje As Bitmap
    Private _IkonaNijeSnimljen As Bitmap

    ''' <summary>
    ''' Boolean fields start as False, so this flag and the one below report False until code sets
    ''' them.
    ''' </summary>
    Private _TBPromenjen As Boolean

    Private _ValutaPromenjena As Boolean

    ''' <summary>
    ''' Holds a reference to one TextBoxEx, not a copy of its contents, so text read through this
    ''' field always reflects the control's current state; it is Nothing until assigned.
    ''' </summary>
    Private _poljeuFokusu As Logistic.Controls.TextBoxEx

    ''' <summary>
    ''' Private and not WithEvents, so PrintPage and other print events must be attached with
    ''' AddHandler; the field is Nothing until a PrintDocument is created.
    ''' </summary>
    Private prnDok1 As Printing.PrintDocument
    Private b As Barcode

    ''' <summary>
    ''' Ten Boolean flags whose names repeat a text-box-style code followed by SP, for example R8P1
    ''' to R8P5; each starts as False, and nothing in these declarations links a flag to the control
    ''' with the matching name.
    ''' </summary>
    Private _R8P1SP As Boolean
    Private _R8P2SP As Boolean
    Private _R8P3SP As Boolean
    Private _R8P4SP As Boolean
    Private _R8P5SP As Boolean
    Private _R15P1SP As Boolean
    Private _R15P2SP As Boolean
    Private _R15P3SP As Boolean
    Private _R38P1SP As Boolean
    Private _R44P1SP As Boolean
End Class
