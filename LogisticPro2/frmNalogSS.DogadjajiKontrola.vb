' Connects the form's buttons and close events to routines defined elsewhere in the class, so each
' button handler just forwards to one method. The closing handler is the only one with logic: it
' stops _timerSnimanje while it asks whether unsaved changes should be saved.
Imports BarcodeLib
Imports Logistic.Cls
Imports LogisticPro2.ModuleGeneric
Imports LogisticPro2.SharedModule
Imports System.ComponentModel

Partial Public Class frmNalogSS


    Inherits System.Windows.Forms.Form

    Private Sub cmdSnimi_Click(sender As Object, e As EventArgs) Handles cmdSnimi.Click
        SnimiNalog()
    End Sub

    Private Sub frmNalogSS_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Closed is raised only when closing was not cancelled, so the form's Tag leaves the
        ' open-documents list only once the form is really gone.
        ObrisiFormuIzListeOtvornihDokumenata(Me.Tag)
    End Sub

    Private Sub cmdStampaj_Click(sender As Object, e As EventArgs) Handles cmdStampaj.Click
        StampajNalog()
    End Sub

    Private Sub cmdKopiraj_Click(sender As Object, e As EventArgs) Handles cmdKopiraj.Click
        KopirajNalog()
    End Sub

    Private Sub frmNalogSS_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' The timer is stopped first so it cannot fire while the prompt is open.
        _timerSnimanje.Stop()
        If NijeSnimljen = True Then
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    ' Yes saves, then closing continues.
                    SnimiNalog()
                Case DialogResult.Cancel
                    ' Cancel keeps the form open, so the timer stopped above must be started
                    ' again.
                    _timerSnimanje.Start()
                    e.Cancel = True
                ' No, or any other result, closes the form without saving.
                Case Else
            End Select
        End If

    End Sub
    Private Sub cmdSpecifikacijaIsprava_Click(sender As Object, e As EventArgs) Handles cmdSpecifikacijaIsprava.Click
        PrikaziSpecifikacijuIsprava()
    End Sub

    Private Sub cmdSpecifikacijaVozila_Click(sender As Object, e As EventArgs) Handles cmdSpecifikacijaVozila.Click
        PrikaziSpecifikacijuVozila()
    End Sub

    Private Sub cmdSpecifikacija_Click(sender As Object, e As EventArgs) Handles cmdSpecifikacija.Click
        PrikaziSpecifikaciju()
    End Sub

    Private Sub cmdJCI_Click(sender As Object, e As EventArgs) Handles cmdJCI.Click
        PrikaziJCI()
    End Sub

    Private Sub cmdIzmeniOJ_Click(sender As Object, e As EventArgs) Handles cmdIzmeniOJ.Click
        IzmeniOJ()
    End Sub

End Class
