' Declares the state fields of a Windows Forms partial class; they are shared by every method of
' the class and start as Nothing or zero until assigned.
Imports System.ComponentModel
Imports Logistic.Biznis
Imports LogisticPro2.clsGlobal
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmObracunDazbina
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Globalne promenljive "
    Dim _JCI As clsDeklaracija
    Dim _PostupakDazbine As DSPostupakDazbine
    ''' <summary>
    ''' The list is not created here, so code must assign it before adding items.
    ''' </summary>
    Dim _listaDazbina As List(Of clsCarinskaDazbina)
    Dim objPodeciDeduktivniMetod As clsPodaciDeduktivniMetod
    Dim _TekstZaStampu As String
    Dim prnDok As PrintDocument
    ''' <summary>
    ''' An Integer field starts at 0.
    ''' </summary>
    Dim checkPrint As Integer
#End Region

End Class
