' Declares the fields of one part of a partial Windows Forms class. These are the public line and
' label controls, a private reference to a clsSazetaDeklaracija object whose events this class can
' handle, and private state for a timer, save flags, two bitmaps, a focused TextBoxEx, a print
' document and a barcode object.
Imports Logistic.Biznis.DeklaracijaFunkcije
Imports Logistic.Biznis.clsDeklaracijaSM
Imports Logistic.Documents.clsSazetaDeklaracija
Imports Logistic.General
Partial Public Class frmSazetaDeklaracija
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Being Public lets other code reach each control. WithEvents lets Handles clauses attach to
    ''' it, and assigning a new instance moves those handlers to the new object.
    ''' </summary>
    Public WithEvents Line1 As Logistic.Controls.Line
    Public WithEvents Line2 As Logistic.Controls.Line
    Public WithEvents Line3 As Logistic.Controls.Line
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Line4 As Logistic.Controls.Line
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Line27 As Logistic.Controls.Line
    Public WithEvents Line5 As Logistic.Controls.Line
    Public WithEvents Line6 As Logistic.Controls.Line
    Public WithEvents Line7 As Logistic.Controls.Line
    Public WithEvents Line8 As Logistic.Controls.Line
    Public WithEvents Line9 As Logistic.Controls.Line
    Public WithEvents Line10 As Logistic.Controls.Line
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Line11 As Logistic.Controls.Line
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Line12 As Logistic.Controls.Line
    Public WithEvents Line13 As Logistic.Controls.Line
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Line14 As Logistic.Controls.Line
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Line15 As Logistic.Controls.Line
    Public WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this is WithEvents, handlers declared with Handles on this field follow whatever
    ''' instance is assigned. It is Nothing, so no events arrive, until something assigns it.
    ''' </summary>
    Private WithEvents _SazetaDeklaracija As Logistic.Documents.clsSazetaDeklaracija

    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly.
    ''' </summary>
    Private _timerSnimanje As System.Windows.Forms.Timer  'ovo je timer za proveru da li treba snimiti ili ne
    ''' <summary>
    ''' Boolean fields start as False until code sets them.
    ''' </summary>
    Private _nijeSnimljen As Boolean    'za kontrolu snimanja
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private _NaimenovanjeNDX As Integer
    Private _greskasnimanje As Boolean
    Private _IkonaSnimanje As Bitmap
    Private _IkonaNijeSnimljen As Bitmap
    ''' <summary>
    ''' Nothing until assigned, so code reading it must allow for no field having been recorded.
    ''' </summary>
    Private _poljeuFokusu As Logistic.Controls.TextBoxEx
    ''' <summary>
    ''' No instance is created here; each of these stays Nothing until assigned.
    ''' </summary>
    Private prnDok1 As System.Drawing.Printing.PrintDocument
    Private b As BarcodeLib.Barcode
End Class
