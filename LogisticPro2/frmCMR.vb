Imports Logistic.Documents
Imports Logistic.User

''' <summary>
''' CMR tovarni list (iz JCI ili uvoza iz XML-a). Štampa prvo pita za način štampe (frmIzborNacinStampaCMR),
''' pa za šablon (ObrazacID CMR).
''' </summary>
Public Class frmCMR
    Inherits frmJednostavanObrazac

    Private _CMR As clsCMR

    Public Property CMR() As clsCMR
        Get
            Return _CMR
        End Get
        Set(ByVal value As clsCMR)
            _CMR = value
            PostaviDokument(_CMR, "CMR")
        End Set
    End Property

    Protected Overrides Sub SnimiDokument()
        Call New clsCMRUser().SnimiCMR(_CMR)
    End Sub

    Protected Overrides Sub StampajDokument()
        Dim frmNacin As New frmIzborNacinStampaCMR(TipDokumenta.CMR)
        If frmNacin.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim frm As New frmIzborPodesavanjeStampa(TipDokumenta.CMR)
        If frm.ShowDialog = DialogResult.OK Then
            Dim frmStampa As New frmStampa
            frmStampa.StampaDokumenta = New clsStampaDokumenta(_CMR, PoljaZaStampu(), frm.Stampac, frm.PodesavanjeID)
            frmStampa.ShowDialog()
        End If
    End Sub

End Class
