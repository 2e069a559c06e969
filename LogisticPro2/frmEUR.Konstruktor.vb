Imports System.ComponentModel
Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.Documents


Partial Public Class frmEUR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inicijalizacija runs only after InitializeComponent, so every designer control declared
    ''' below already exists when it is called.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicijalizacija()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The designer leaves components as Nothing when no component on the form needs it, so
            ' this check prevents a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is disposed in both cases, including a finalizer call with disposing
        ' False, where managed components must not be touched.
        MyBase.Dispose(disposing)
    End Sub

    Private _nijeSnimljen As Boolean = False
    ''' <summary>
    ''' This field is Public and starts at -1, so other code can set it before the form is shown,
    ''' and it keeps -1 until then.
    ''' </summary>
    Public _EURBISNDX As Integer = -1
    Private _greskasnimanje As Boolean = False

End Class
