' Event handlers for a print-settings form: picking a row in the dtgPodesavanja grid loads that
' setting's fields and fills the printer list, and choosing a printer writes it back into the same
' row. Button clicks pass straight to the form's export, import, select-all, alignment and
' user-selection routines. Icon columns pick an icon from each cell's value, and closing the form
' offers to save or discard pending changes in _objDSRubrikeStampa.
Imports Logistic.General
Imports Logistic.Controls


Partial Public Class frmPodesavanjeStampe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach to them; the resize handler
    ''' reads their widths.
    ''' </summary>
    Private WithEvents KolonaObrazacID As Logistic.Controls.DataGridNoControlColumn
    Private WithEvents KolonaNaziv As DataGridNoControlColumn
    Private WithEvents KolonaStandard As DataGridIconColumnStyle


    Private Sub dtgPodesavanja_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgPodesavanja.Resize
        Try
            ' Gives KolonaNaziv the width left over after the 18-pixel margin and the other two
            ' columns, e.g. 500 - 18 - 60 - 40 = 382. Any exception, such as a column field still
            ' being Nothing, is ignored and the width stays unchanged.
            KolonaNaziv.Width = dtgPodesavanja.Width - 18 - KolonaObrazacID.Width - KolonaStandard.Width
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dtgPodesavanja_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgPodesavanja.CurrentCellChanged
        ' Indexes DefaultView rather than the table so the row matches the grid's displayed order;
        ' the row's PodesavanjeID is converted to Integer for UcitajRubrikeStampa.
        UcitajRubrikeStampa(CType(Me._objDSPodesavanjeStampe.PodesavanjeStampa.DefaultView(dtgPodesavanja.CurrentRowIndex)("PodesavanjeID"), Integer))
        PopuniListuStampaca()
    End Sub

    Private Sub cboStampac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStampac.SelectedIndexChanged
        ' Stores the selected printer in the Stampac column of the row under the grid's current
        ' cursor position.
        Me._objDSPodesavanjeStampe.PodesavanjeStampa.DefaultView(dtgPodesavanja.CurrentRowIndex)("Stampac") = cboStampac.SelectedItem
    End Sub

    Private Sub frmPodesavanjeStampe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The prompt appears only when the dataset exists and GetChanges returns something. Cancel
        ' is never set, so the form closes whichever answer is given.
        If (Me._objDSRubrikeStampa Is Nothing = False) Then
            If Me._objDSRubrikeStampa.GetChanges() Is Nothing = False Then

                Select Case MessageBox.Show("Napravili ste izmene u podešavanju štampanja obrazaca." & "Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case DialogResult.Yes
                        Call SnimanjePromena()
                    Case DialogResult.No
                        ' Answering No discards every pending edit, so nothing unsaved survives
                        ' the close.
                        Me._objDSRubrikeStampa.RejectChanges()
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' These click handlers only delegate; the work happens in the called routines.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        EksportujPodesavanje()
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ImportujPodesavanje()
    End Sub

    Private Sub cmdOznaciSve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOznaciSve.Click
        OznaciSvaPolja()
    End Sub

    Private Sub KolonaStandard_SetCellFormat(ByVal sender As System.Object, ByVal e As Logistic.Controls.DataGridIconColumnStyle.DataGridIconCellEventArgs) Handles KolonaStandard.SetCellFormat
        Dim vrednost As Object = e.CurrentCellValue

        ' A cell value equal to 1 shows IkonaStandard; any other value leaves the cell without an
        ' icon.
        If vrednost = 1 Then
            e.Ikona = IkonaStandard
        Else
            e.Ikona = Nothing
        End If
    End Sub

    Private Sub KolonaKorisnici_SetCellFormat(ByVal sender As System.Object, ByVal e As Logistic.Controls.DataGridIconColumnStyle.DataGridIconCellEventArgs) Handles KolonaKorisnici.SetCellFormat
        Dim vrednost As Object = e.CurrentCellValue

        ' AndAlso stops before the cast when the value is DBNull, so only a non-empty string gets
        ' IkonaStandard2.
        If (vrednost IsNot System.DBNull.Value AndAlso CType(vrednost, String).Length > 0) Then
            e.Ikona = IkonaStandard2
        Else
            e.Ikona = Nothing
        End If
    End Sub

    Private Sub cmdTekstCentar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTekstCentar.Click
        UravnajTekstPoljaCentar()
    End Sub

    Private Sub cmdTekstDesno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTekstDesno.Click
        UravnajTekstPoljaUDesno()

    End Sub

    Private Sub cmdTekstLevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTekstLevo.Click
        UravnajTekstPoljaULevo()
    End Sub

    Private Sub IspisiPozicijuPolja(ByVal Polje As Logistic.Controls.PrintField)
        Dim myGraphics As Graphics = editStampa.CreateGraphics()

        ' Each millimetre value is divided by _Shared.Razmera and formatted with "n". For example,
        ' LeftInMilimeters 50 with Razmera 2 shows "X: 25.00" under the current culture.
        lblPozicija.Text = "Polje: " & CType(Polje, Control).Text & "   " _
        & "X: " & (Polje.LeftInMilimeters / Convert.ToDouble(_Shared.Razmera)).ToString("n") & "   " _
        & "Y: " & (Polje.TopInMilimeters / Convert.ToDouble(_Shared.Razmera)).ToString("n") & "   " _
        & "Širina: " & (Polje.WidthInMilimeters / Convert.ToDouble(_Shared.Razmera)).ToString("n") & "   " _
        & "Visina: " & (Polje.HeightInMilimeters / Convert.ToDouble(_Shared.Razmera)).ToString("n")
        myGraphics.Dispose()
    End Sub

    Private Sub editStampa_SelectionCleared(ByVal sender As Object, ByVal e As System.EventArgs) Handles editStampa.SelectionCleared
        ' Clears the position label so it no longer describes a field that has been deselected.
        lblPozicija.Text = ""
    End Sub

    Private Sub cmdKorisnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKorisnik.Click
        IzaberiKorisnike()

    End Sub
End Class
