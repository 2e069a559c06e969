''' <summary>
''' Reports the progress of a data transfer run by clsERP, and carries each of its text messages in
''' ERPEventArgs. Loading the form creates a clsERP and starts the transfer. The object's events
''' then append messages to the rich text box, drive the progress bar and switch which buttons are
''' enabled. The Stop button and closing the form both call ZaustaviPrenos, and closing also
''' releases the object.
''' </summary>
Public Class ERPEventArgs
    Inherits EventArgs
    ''' <summary>
    ''' Set only by the constructor, so every handler reads a fixed message.
    ''' </summary>
    Private _Odgovor As String
    Public ReadOnly Property Odgovor() As String
        Get
            Return _Odgovor
        End Get
    End Property
    Public Sub New(ByVal strOdgovor As String)
        Me._Odgovor = strOdgovor
    End Sub
End Class

Public Class frmERP
    Inherits System.Windows.Forms.Form

    'Inicijalizacije
    Friend WithEvents objERP As clsERP

    ''' <summary>
    ''' Assigning to the WithEvents field connects every Handles objERP handler before StartujPrenos
    ''' runs. A failure in either step shows only a message box, and the form stays open.
    ''' </summary>
    Private Sub OtpocniPrenosPodataka()
        Try
            objERP = New clsERP
            objERP.StartujPrenos()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region "ERP dogadjaji"

    Private Sub objERP_PosaoGreska(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.PosaoGreska
        rchIzvestajERP.Text += e.Odgovor
        ' A zero-length selection at the end, followed by ScrollToCaret, keeps the newest text in
        ' view; the other handlers repeat this.
        rchIzvestajERP.Select(Me.rchIzvestajERP.Text.Length, 0)
        rchIzvestajERP.ScrollToCaret()
    End Sub


    Private Sub objERP_PosaoUspesnoObavljen(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.PosaoUspesnoObavljen
        rchIzvestajERP.Text += e.Odgovor
        rchIzvestajERP.Select(Me.rchIzvestajERP.Text.Length, 0)
        rchIzvestajERP.ScrollToCaret()
        ' Guards PerformStep so that a full bar is not stepped again.
        If prgPrenos.Value < prgPrenos.Maximum Then
            prgPrenos.PerformStep()
        End If

    End Sub


    Private Sub objERP_PosaoZapocet(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.PosaoZapocet
        ' Each job starts with a range of 0..1, so one success fills the bar unless ResetujBrojac
        ' later sets a larger maximum.
        prgPrenos.Minimum = 0
        prgPrenos.Maximum = 1
        prgPrenos.Step = 1
        prgPrenos.Value = 0
        rchIzvestajERP.Text += e.Odgovor
        rchIzvestajERP.Select(Me.rchIzvestajERP.Text.Length, 0)
        Me.rchIzvestajERP.ScrollToCaret()

    End Sub

    Private Sub frmERP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OtpocniPrenosPodataka()
    End Sub

    Private Sub objERP_LogovanjeGreska(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.LogovanjeGreska
        MessageBox.Show(e.Odgovor, "Greška!", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    Private Sub objERP_PocetakPrenosa(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.PocetakPrenosa
        rchIzvestajERP.Text += e.Odgovor
        rchIzvestajERP.Select(Me.rchIzvestajERP.Text.Length, 0)
        Me.rchIzvestajERP.ScrollToCaret()
        ' While a transfer runs, only Stop is available; ZavrsetakPrenosa and PrenosZaustavljen
        ' re-enable Exit and Print.
        cmdIzlaz.Enabled = False
        cmdStampaj.Enabled = False
        cmdStop.Enabled = True

    End Sub

    Private Sub objERP_ZavrsetakPrenosa(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.ZavrsetakPrenosa

        rchIzvestajERP.Text += e.Odgovor
        Me.rchIzvestajERP.Select(Me.rchIzvestajERP.Text.Length, 0)
        Me.rchIzvestajERP.ScrollToCaret()
        prgPrenos.Value = 0
        cmdIzlaz.Enabled = True
        cmdStampaj.Enabled = True
        cmdStop.Enabled = False
        lblNaslov.Text = "PRENOS PODATAKA ZAVRŠEN."
    End Sub

    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        objERP.ZaustaviPrenos()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.Close()
    End Sub

    Private Sub frmERP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The object may be missing if the form closes before it was created.
        If Not objERP Is Nothing Then
            objERP.ZaustaviPrenos()
        End If
        ' Setting a WithEvents field to Nothing also detaches its handlers, so no further events
        ' reach this closing form.
        objERP = Nothing

    End Sub

    Private Sub objERP_PrenosZaustavljen(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.PrenosZaustavljen
        ' The newline starts the stop message on its own line.
        rchIzvestajERP.Text += ControlChars.NewLine + e.Odgovor
        Me.rchIzvestajERP.Select(Me.rchIzvestajERP.Text.Length, 0)
        Me.rchIzvestajERP.ScrollToCaret()
        cmdIzlaz.Enabled = True
        cmdStampaj.Enabled = True
        cmdStop.Enabled = False
    End Sub

    Private Sub ResetujProgresBar(ByVal n As Integer)
        prgPrenos.Minimum = 0
        prgPrenos.Maximum = n
        prgPrenos.Step = 1
        prgPrenos.Value = 0
    End Sub

    Private Sub objERP_ResetujBrojac(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.ResetujBrojac
        prgPrenos.Minimum = 0
        ' Here the message carries a step count as text, so "25" gives a 25-step bar. Text that
        ' CInt cannot convert throws.
        prgPrenos.Maximum = CInt(e.Odgovor)
        prgPrenos.Step = 1
        prgPrenos.Value = 0
    End Sub

    Private Sub objERP_UvecajBrojac(ByVal sender As System.Object, ByVal e As LogisticPro2.ERPEventArgs) Handles objERP.UvecajBrojac
        ' Same full-bar guard as in PosaoUspesnoObavljen.
        If prgPrenos.Value < prgPrenos.Maximum Then
            prgPrenos.PerformStep()
        End If
    End Sub
#End Region

End Class
