Imports System.Drawing.Printing
Imports Logistic.User
Imports Logistic.General
Imports Logistic.Documents

Partial Public Class frmCIM
    Inherits System.Windows.Forms.Form

#Region "Global Variabile"
    ''' <summary>
    ''' Each new form starts with these flags False and the integer at zero; they are per instance,
    ''' not shared between open forms.
    ''' </summary>
    Private _nijeSnimljen As Boolean = False
    Private _CIMBISNDX As Integer = 0
    Private _greskasnimanje As Boolean = False
#End Region

#Region "Konstruktor"
    ''' <summary>
    ''' Order matters: Inicijalizacija is called after InitializeComponent, so it runs only once the
    ''' designer code has executed and the controls exist.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicijalizacija()
    End Sub
#End Region

    'Required by the Windows Form Designer

    ''' <summary>
    ''' disposing is True only on an explicit Dispose call; on the finalizer path the components
    ''' container is left alone, since its objects may already be finalized.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the designer added no component that needs a
            ' container, so the check avoids a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are released even when
        ' components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
