Partial Public Class frmEURCN
    Inherits System.Windows.Forms.Form

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Keep this after InitializeComponent: the WithEvents control fields stay Nothing until
        ' that call creates them, so any use this makes of the controls depends on that order.
        Inicijalizacija()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, so the
        ' designer components are released only then.
        If disposing Then
            ' components stays Nothing when the designer added no components, so it is checked
            ' before Dispose.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are released even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

#Region "Promenljive"

    ''' <summary>
    ''' These form-level fields keep their initial values until code changes them, so each new
    ''' instance of the form starts from the same state.
    ''' </summary>
    Dim _nijeSnimljen As Boolean = False
    Dim _EURCNBISNDX As Integer = -1

    Dim _greskasnimanje As Boolean = False
    Dim _Ucitavanje As Boolean = False

#End Region

End Class
