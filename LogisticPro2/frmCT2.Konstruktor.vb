Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.Documents
Imports System.Drawing.Printing
Imports Syncfusion.Pdf.Parsing

Partial Public Class frmCT2
    Inherits System.Windows.Forms.Form

#Region "Dodatne mogucnosti za Menadžment"

#End Region

#Region "Promenljive obaveznih modula"

    ' Promenljve samog modula
    Public _nijeSnimljen As Boolean = False
    ''' <summary>
    ''' Starts at -1 rather than 0, so code reading it has to treat -1 as the value before anything
    ''' has been set.
    ''' </summary>
    Public _CT2BISNDX As Integer = -1
    Public _greskasnimanje As Boolean = False
    Public _Ucitavanje As Boolean = False

#End Region

#Region "Kreiranje forme"
    ''' <summary>
    ''' Inicijalizacija must stay after InitializeComponent, because the WithEvents fields below are
    ''' Nothing until they are assigned, and any code touching them earlier would throw.
    ''' </summary>
    Public Sub New()

        ' Ovaj poziv je neophodan za dizajnera.
        InitializeComponent()

        ' Dodajte bilo koji kod za inicijalizaciju posle poziva InitializeComponent().
        Inicijalizacija()

    End Sub
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose managed components on an explicit Dispose call, not when disposing is
        ' False.
        If disposing Then
            ' components may be Nothing when the designer added no components, so it is tested
            ' before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' MyBase.Dispose stays outside the disposing check so the base form still runs its own
        ' cleanup when called with disposing False, where managed members must not be touched.
        MyBase.Dispose(disposing)
    End Sub

End Class
