' Holds a Windows form's state as fields: typed data set objects, two Boolean flags, a timer, two
' bitmaps, an integer and a print document.
Imports System.Drawing.Printing

Partial Public Class frmNalogSS
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private _Nalog As Logistic.General.DSNalogSS
    Private _Ucitavanje As Boolean
    Private _timerSnimanje As Timer
    Private _nijeSnimljen As Boolean
    Private _IkonaSnimanje, _IkonaNijeSnimljen As Bitmap
    ''' <summary>
    ''' Unlike the other fields, these two are public, so code outside the form can read or replace
    ''' them.
    ''' </summary>
    Public objDSSpecifikacijaIsprava As Logistic.General.DSSpecifikacijaIsprava
    Public objDSSpecifikacijaVozila As Logistic.General.DSSpecifikacijaVozila
    Private tmpPostupak As Integer
    Private prnDok As PrintDocument

End Class
