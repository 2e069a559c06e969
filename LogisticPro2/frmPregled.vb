Imports Logistic.General
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Logistic.Controls

Partial Public Class frmPregled
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run after MyBase.New() and before InitializeComponent(), so
    ''' _listaBarkodova already exists when the designer code and Inicijalizacija() run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Inicijalizacija()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed resources are released only when disposing is True. During finalization, the
        ' objects in components may already have been collected.
        If disposing Then
            ' components stays Nothing when the designer created no component that needs
            ' disposing, so the check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on both paths so that it can release its window handle even
        ' when called from the finalizer.
        MyBase.Dispose(disposing)
    End Sub

    Dim _VrstaPregleda As Integer = 0 'Opcije: 0. klasican pregled - nema filtera; 1. napredni pregled sa filterom

    Dim _filter As String = ""

    Dim PoslednjaRazmenaIzvestaj As String = ""


    ''' <summary>
    ''' The list is created at declaration rather than in Inicijalizacija(), so it exists for the
    ''' whole lifetime of the form.
    ''' </summary>
    Private _listaBarkodova As List(Of Image) = New List(Of Image)

End Class
