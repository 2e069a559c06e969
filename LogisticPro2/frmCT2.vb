' Declares the fields of the Windows Forms form frmCT2. They cover a toolbar with ToolbarButtonEx
' commands, four status LabelEx controls, three panels, many plain labels and Line controls, and
' one TextBoxEx. Private state sits beside them: a clsCT2 document, a Windows Forms timer and two
' bitmaps. The control fields are Friend WithEvents, so code in the same assembly can reach them,
' and any Handles clause follows whichever instance the field holds at the moment. The four
' private fields are not WithEvents, so events on them can only be wired with AddHandler.
Imports Logistic.Controls
Imports System.ComponentModel
Imports Logistic.General
Imports Logistic.Biznis
Imports Logistic.User
Imports Logistic.Documents

Partial Public Class frmCT2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new toolbar to this WithEvents field moves every Handles-bound handler to the
    ''' new instance. Assigning Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The four status LabelEx fields are Friend, so any type in the assembly can write their text,
    ''' not only this form.
    ''' </summary>
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    ''' <summary>
    ''' pnlOsnova, pnlCT2 and pnlCT2Bis are separate Panel fields. Setting one to Nothing does not
    ''' remove the control it held from the form's Controls collection.
    ''' </summary>
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line20 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' R1P1 is the only text input declared among these fields; every other field under the panels
    ''' is a Label or a Line.
    ''' </summary>
    Friend WithEvents R1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents pnlCT2 As System.Windows.Forms.Panel
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    ''' <summary>
    ''' Separator1 is typed as a ToolbarButtonEx like the real commands, so code that walks the
    ''' toolbar's buttons meets it alongside them.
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
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents pnlCT2Bis As System.Windows.Forms.Panel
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

    ''' <summary>
    ''' Private and without WithEvents, so no Handles clause can bind to events of this clsCT2
    ''' instance.
    ''' </summary>
    Private _CT2 As Logistic.Documents.clsCT2
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread. Because this field is not
    ''' WithEvents, its handler has to be attached with AddHandler.
    ''' </summary>
    Private _timerSnimanje As System.Windows.Forms.Timer
    ''' <summary>
    ''' Bitmap holds GDI+ resources that are released only by Dispose. Replacing either field
    ''' without disposing the old image leaves that release to finalization.
    ''' </summary>
    Private _IkonaSnimanje As System.Drawing.Bitmap
    Private _IkonaNijeSnimljen As System.Drawing.Bitmap

End Class
