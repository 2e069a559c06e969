Imports Logistic.Documents
Imports Logistic.User

''' <summary>
''' DCV (deklaracija o carinskoj vrednosti) napravljena iz JCI, sa dodatnim listovima (DCVBIS, po
''' tri naimenovanja JCI). Strana 0 se štampa kao DCV, listovi kao DCV BIS.
''' </summary>
Public Class frmDCV
    Inherits frmJednostavanObrazac

    Private _DCV As clsDCV
    Private _JCI As clsDeklaracija

    ''' <summary>JCI iz koga je DCV napravljena.</summary>
    Public Property JCI() As clsDeklaracija
        Get
            Return _JCI
        End Get
        Set(ByVal value As clsDeklaracija)
            _JCI = value
        End Set
    End Property

    Public Property DCV() As clsDCV
        Get
            Return _DCV
        End Get
        Set(ByVal value As clsDCV)
            _DCV = value
            PostaviDokument(_DCV, "DCV")
        End Set
    End Property

    Protected Overrides Function Listovi() As IList
        Return _DCV.DCVBIS
    End Function

    Protected Overrides Sub SnimiDokument()
        Call New clsDCVUser().SnimiDCV(_DCV)
    End Sub

    Protected Overrides Sub StampajDokument()
        Dim frm As New frmIzborPodesavanjeStampa(IIf(Strana = 0, TipDokumenta.DCV, TipDokumenta.DCVBIS))
        If frm.ShowDialog = DialogResult.OK Then
            Dim frmStampa As New frmStampa
            If Strana = 0 Then
                frmStampa.StampaDokumenta = New clsStampaDokumenta(_DCV, PoljaZaStampu(), frm.Stampac, frm.PodesavanjeID)
            Else
                frmStampa.StampaDokumenta = New clsStampaDokumenta(_DCV.DCVBIS(Strana - 1), PoljaZaStampu(), frm.Stampac, frm.PodesavanjeID)
            End If
            frmStampa.ShowDialog()
        End If
    End Sub

End Class
