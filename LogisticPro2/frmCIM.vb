' Declares the fields of a Windows Forms form: its toolbar, panels, labels, drawn lines and text
' boxes, plus a few private working objects the rest of the class shares. Each control field is
' declared WithEvents, so any method in the class that names it in a Handles clause is wired to
' that control's events. That wiring moves with the field: assigning a new instance detaches the
' handlers from the old control and attaches them to the new one. The fields start as Nothing, and
' other code in this Partial class must create and place the controls before they are used. The
' four private fields at the end hold a Logistic.Documents.clsCIM object, a timer and two bitmaps
' for the form's own logic.
Partial Public Class frmCIM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface, whose Dispose disposes every component added to it.
    ''' Unlike the control fields it is Private and not WithEvents, so only this class can reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The toolbar and the four ToolbarButtonEx fields after it are Friend, so other code in the
    ''' same assembly can read or replace them. Because they are WithEvents, replacing one also
    ''' moves any Handles-based handlers to the new instance.
    ''' </summary>
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    ''' <summary>
    ''' Separator1 has the same ToolbarButtonEx type as the command buttons around it, so its type
    ''' alone does not set it apart from them. Code that loops over or handles toolbar buttons in
    ''' general has to tell it apart by reference.
    ''' </summary>
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    ''' <summary>
    ''' Panel7 is a plain Forms panel declared just before four LabelEx fields. Those labels must be
    ''' added to a container's Controls collection before they become visible.
    ''' </summary>
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    Friend WithEvents LabelEx1 As Logistic.Controls.LabelEx
    ''' <summary>
    ''' pnlOsnova is a second panel, declared ahead of the long run of Line, Label and TextBoxEx
    ''' fields that follows it.
    ''' </summary>
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    ''' <summary>
    ''' The Line fields are numbered Line1 to Line68 and then Line108 to Line110. The numbers are
    ''' only part of the names: the type imposes no order, and field order here does not decide
    ''' drawing order.
    ''' </summary>
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents Line15 As Logistic.Controls.Line
    Friend WithEvents Line16 As Logistic.Controls.Line
    Friend WithEvents Line17 As Logistic.Controls.Line
    Friend WithEvents Line18 As Logistic.Controls.Line
    Friend WithEvents Line19 As Logistic.Controls.Line
    Friend WithEvents Line20 As Logistic.Controls.Line
    Friend WithEvents Line21 As Logistic.Controls.Line
    Friend WithEvents Line22 As Logistic.Controls.Line
    Friend WithEvents Line23 As Logistic.Controls.Line
    Friend WithEvents Line24 As Logistic.Controls.Line
    Friend WithEvents Line25 As Logistic.Controls.Line
    Friend WithEvents Line26 As Logistic.Controls.Line
    Friend WithEvents Line27 As Logistic.Controls.Line
    Friend WithEvents Line28 As Logistic.Controls.Line
    Friend WithEvents Line29 As Logistic.Controls.Line
    Friend WithEvents Line30 As Logistic.Controls.Line
    Friend WithEvents Line31 As Logistic.Controls.Line
    Friend WithEvents Line32 As Logistic.Controls.Line
    Friend WithEvents Line33 As Logistic.Controls.Line
    Friend WithEvents Line34 As Logistic.Controls.Line
    Friend WithEvents Line35 As Logistic.Controls.Line
    Friend WithEvents Line36 As Logistic.Controls.Line
    Friend WithEvents Line37 As Logistic.Controls.Line
    Friend WithEvents Line38 As Logistic.Controls.Line
    Friend WithEvents Line39 As Logistic.Controls.Line
    Friend WithEvents Line40 As Logistic.Controls.Line
    Friend WithEvents Line41 As Logistic.Controls.Line
    Friend WithEvents Line42 As Logistic.Controls.Line
    Friend WithEvents Line43 As Logistic.Controls.Line
    Friend WithEvents Line44 As Logistic.Controls.Line
    Friend WithEvents Line45 As Logistic.Controls.Line
    Friend WithEvents Line46 As Logistic.Controls.Line
    Friend WithEvents Line47 As Logistic.Controls.Line
    Friend WithEvents Line48 As Logistic.Controls.Line
    Friend WithEvents Line49 As Logistic.Controls.Line
    Friend WithEvents Line50 As Logistic.Controls.Line
    Friend WithEvents Line51 As Logistic.Controls.Line
    Friend WithEvents Line52 As Logistic.Controls.Line
    Friend WithEvents Line53 As Logistic.Controls.Line
    Friend WithEvents Line54 As Logistic.Controls.Line
    Friend WithEvents Line55 As Logistic.Controls.Line
    Friend WithEvents Line56 As Logistic.Controls.Line
    Friend WithEvents Line57 As Logistic.Controls.Line
    Friend WithEvents Line58 As Logistic.Controls.Line
    Friend WithEvents Line59 As Logistic.Controls.Line
    Friend WithEvents Line60 As Logistic.Controls.Line
    Friend WithEvents Line61 As Logistic.Controls.Line
    Friend WithEvents Line62 As Logistic.Controls.Line
    Friend WithEvents Line63 As Logistic.Controls.Line
    Friend WithEvents Line64 As Logistic.Controls.Line
    Friend WithEvents Line65 As Logistic.Controls.Line
    Friend WithEvents Line66 As Logistic.Controls.Line
    Friend WithEvents Line67 As Logistic.Controls.Line
    Friend WithEvents Line68 As Logistic.Controls.Line
    ''' <summary>
    ''' The plain Label fields use the standard Forms type, unlike the LabelEx fields above. Code
    ''' that sets LabelEx-specific members cannot treat these two kinds interchangeably.
    ''' </summary>
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Line108 As Logistic.Controls.Line
    Friend WithEvents Line109 As Logistic.Controls.Line
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Line110 As Logistic.Controls.Line
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TextBoxEx fields are declared in the order R1P1, R1P2, R1P5, R1P3. Any code that walks
    ''' fields by declaration order, for example through reflection, will not see them in numeric
    ''' order.
    ''' </summary>
    Friend WithEvents R1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P3 As Logistic.Controls.TextBoxEx
    ''' <summary>
    ''' _CIM is Private and not WithEvents, so events raised by clsCIM cannot be caught with a
    ''' Handles clause. They need AddHandler, and the field stays Nothing until the class's other
    ''' code assigns it.
    ''' </summary>
    Private _CIM As Logistic.Documents.clsCIM
    ''' <summary>
    ''' This timer is also not declared WithEvents, so its Tick handler must be attached with
    ''' AddHandler. Without a matching RemoveHandler, the timer keeps a reference to the form
    ''' through that delegate.
    ''' </summary>
    Private _timerSnimanje As Timer
    ''' <summary>
    ''' Both icons are System.Drawing.Bitmap objects, which hold GDI+ resources until they are
    ''' disposed. Neither field is tied to components by these declarations, so releasing them
    ''' depends on the class's other code.
    ''' </summary>
    Private _IkonaSnimanje As Bitmap
    Private _IkonaNijeSnimljen As Bitmap
End Class
