Partial Public Class frmAWB
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' VB runs these field initializers after MyBase.New() and before the rest of the constructor,
    ''' so the starting values are in place before InitializeComponent and Inicijalizacija run.
    ''' </summary>
    Private _nijeSnimljen As Boolean = False
    Private _AWBBISNDX As Integer = 0
    Private _greskasnimanje As Boolean = False

    Public Sub New()
        MyBase.New()

        'metda koja se klice prilikom insertovanja svake nove Windows forme 
        InitializeComponent()

        ' This runs after InitializeComponent. Control fields that InitializeComponent assigns
        ' would still be Nothing if this call came first.
        Inicijalizacija()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. On the finalizer path (disposing
        ' False), the objects they reference may already be finalized and must not be touched.
        If disposing Then
            ' components stays Nothing when the form holds no non-control components, so this
            ' guard avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        ' The base call runs whether disposing is True or False, so the form always releases its
        ' own window and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
