' Declares the controls and private state of the frmAWB form as a partial class. The visible
' layout is built from three groups: a toolbar with command buttons and separators, a row of
' status labels, and an outer panel holding a second panel filled with numbered Label and Line
' controls. Four private fields that are not controls hold the form's clsAWB object, a timer and
' two bitmaps.
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.Biznis
Imports Logistic.General
Imports Logistic.User
Imports DRADENOR
Imports System.Drawing.Printing

Partial Public Class frmAWB
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind to this toolbar. Assigning another instance to
    ''' the field detaches those handlers from the old control and attaches them to the new one, so
    ''' swap controls through these fields.
    ''' </summary>
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    ''' <summary>
    ''' Separators use the same ToolbarButtonEx type as the command buttons, so a loop over toolbar
    ''' buttons by type will meet them as well and must tell them apart some other way.
    ''' </summary>
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdNapomena As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    Friend WithEvents LabelEx1 As Logistic.Controls.LabelEx
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    ''' <summary>
    ''' The Line and Label fields below are named only by a running counter. A suffix says nothing
    ''' about where a control sits on screen, so check a control's placement before reusing or
    ''' removing it.
    ''' </summary>
    Friend WithEvents pnlAWB As System.Windows.Forms.Panel
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents Line15 As Logistic.Controls.Line
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Line16 As Logistic.Controls.Line
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Line17 As Logistic.Controls.Line
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Line18 As Logistic.Controls.Line
    Friend WithEvents Line19 As Logistic.Controls.Line
    Friend WithEvents Line20 As Logistic.Controls.Line
    Friend WithEvents Line21 As Logistic.Controls.Line
    Friend WithEvents Line22 As Logistic.Controls.Line
    Friend WithEvents Line23 As Logistic.Controls.Line
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Line24 As Logistic.Controls.Line
    Friend WithEvents Line25 As Logistic.Controls.Line
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Line26 As Logistic.Controls.Line
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Line27 As Logistic.Controls.Line
    Friend WithEvents Line28 As Logistic.Controls.Line
    Friend WithEvents Line29 As Logistic.Controls.Line
    Friend WithEvents Line30 As Logistic.Controls.Line
    Friend WithEvents Line31 As Logistic.Controls.Line
    Friend WithEvents Line32 As Logistic.Controls.Line
    Friend WithEvents Line33 As Logistic.Controls.Line
    Friend WithEvents Line34 As Logistic.Controls.Line
    Friend WithEvents Line35 As Logistic.Controls.Line

    ''' <summary>
    ''' _AWB holds the clsAWB instance the form works on. It is Private and not WithEvents, so any
    ''' events it raises cannot be bound through Handles clauses.
    ''' </summary>
    Private _AWB As clsAWB
    ''' <summary>
    ''' The timer is a plain Private field, not WithEvents. Any Tick handler must be attached with
    ''' AddHandler, and it is not rewired automatically if the field is reassigned.
    ''' </summary>
    Private _timerSnimanje As Timer

    ''' <summary>
    ''' A Bitmap holds unmanaged GDI+ resources until it is disposed. These two plain fields are not
    ''' released through the components container unless they are added to it.
    ''' </summary>
    Private _IkonaSnimanje As Bitmap
    Private _IkonaNijeSnimljen As Bitmap
End Class
