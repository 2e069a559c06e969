' Declares the fields of a Windows Forms form: a component container, a toolbar with its buttons,
' panels, labels, drawn line controls and one text box, plus private working state of a clsEURCN
' object, a timer and two bitmaps. The class is Partial, so these fields join any other Partial
' declarations of frmEURCN into one type. The Imports lets type names from Logistic.Documents be
' written without their namespace.
Imports Logistic.Documents

Partial Public Class frmEURCN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Components added to this container are disposed together when the container is disposed; the
    ''' field stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on this field receive its events; assigning a
    ''' new instance moves those handlers to it, and assigning Nothing detaches them, as for every
    ''' WithEvents field below.
    ''' </summary>
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line20 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' R1P1 is the only TextBoxEx field declared here; all other text on the form sits in labels.
    ''' </summary>
    Friend WithEvents R1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents pnlEURCN As System.Windows.Forms.Panel
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    ''' <summary>
    ''' Separator1 has the same ToolbarButtonEx type as the command buttons around it.
    ''' </summary>
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdNapomena As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlEURCNBis is a separate panel from pnlEURCN, with its own labels and lines declared after
    ''' it.
    ''' </summary>
    Friend WithEvents pnlEURCNBis As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents Line15 As Logistic.Controls.Line
    Friend WithEvents Line16 As Logistic.Controls.Line
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Line17 As Logistic.Controls.Line
    Friend WithEvents Line18 As Logistic.Controls.Line
    Friend WithEvents Line19 As Logistic.Controls.Line
    Friend WithEvents Line21 As Logistic.Controls.Line
    Friend WithEvents Line22 As Logistic.Controls.Line
    Friend WithEvents Line26 As Logistic.Controls.Line
    Friend WithEvents Line27 As Logistic.Controls.Line
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label

    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot target events of this object; any
    ''' handlers would need AddHandler.
    ''' </summary>
    Private _EURCN As clsEURCN
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly; without WithEvents it must be wired with AddHandler.
    ''' </summary>
    Private _timerSnimanje As System.Windows.Forms.Timer
    ''' <summary>
    ''' Bitmap is IDisposable and keeps its GDI+ image until disposed, as does the bitmap in the
    ''' next field.
    ''' </summary>
    Private _IkonaSnimanje As System.Drawing.Bitmap
    Private _IkonaNijeSnimljen As System.Drawing.Bitmap

End Class
