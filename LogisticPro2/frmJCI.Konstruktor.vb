Imports Logistic.Biznis
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

Partial Public Class frmJCI
  Inherits System.Windows.Forms.Form

  Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Inicijalizacija()
  End Sub

  ''' <summary>
  ''' Both flags start False, so a freshly opened form reports neither a save error nor an unsaved
  ''' state.
  ''' </summary>
  Private _greskaSnimanje As Boolean = False
  Private _nijeSnimljen As Boolean = False

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Components are released only on an explicit Dispose, never from the finalizer path.
    If disposing Then
      ' components stays Nothing when the designer created no components needing disposal.
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    ' The base cleanup must run in both paths.
    MyBase.Dispose(disposing)
  End Sub

End Class
