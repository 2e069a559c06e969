' Declares a Windows Forms form's controls (a toolbar, panels, labels, drawn lines and text boxes)
' plus private state: a clsEUR instance, a Timer and two Bitmap images. Every control field is
' Friend WithEvents, so code in the same assembly can reach it and Handles clauses can bind to its
' events.
Imports Logistic.Documents
Imports System.Drawing.Printing
Imports Logistic.General

Partial Public Class frmEUR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An IContainer from System.ComponentModel; it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' With WithEvents, any Handles clause for this field follows whichever instance is assigned,
    ''' so replacing the control detaches old handlers and attaches them to the new one.
    ''' </summary>
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    Friend WithEvents LabelEx1 As Logistic.Controls.LabelEx
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents Line20 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Line24 As Logistic.Controls.Line
    Friend WithEvents Line25 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' These TextBoxEx fields behave like the other controls: their events reach handlers only
    ''' through Handles clauses on these fields, so renaming one breaks those bindings.
    ''' </summary>
    Friend WithEvents R1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P1 As Logistic.Controls.TextBoxEx

    ''' <summary>
    ''' Without WithEvents, no Handles clause can target this object's events; any subscription
    ''' needs AddHandler.
    ''' </summary>
    Private _EUR As clsEUR
    ''' <summary>
    ''' Without WithEvents, any events this Timer raises must be wired with AddHandler, and removed
    ''' with RemoveHandler before it is replaced.
    ''' </summary>
    Private _timerSnimanje As Timer
    ''' <summary>
    ''' Bitmap wraps a GDI+ image and implements IDisposable, so whoever creates these two images
    ''' should dispose them when the form is done.
    ''' </summary>
    Private _IkonaSnimanje As Bitmap
    Private _IkonaNijeSnimljen As Bitmap
End Class
