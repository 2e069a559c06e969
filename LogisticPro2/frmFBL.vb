Imports Logistic.Documents
Imports Logistic.User

''' <summary>
''' FBL (FIATA teretnica): dokument ima samo zaglavlje; obrazac prikazuje opis i poziciju, napomena ide
''' preko dugmeta, a štampa dodaje i broj dokumenta (polje BrojDokumenta šablona).
''' </summary>
Public Class frmFBL
    Inherits frmJednostavanObrazac

    Private _FBL As clsFBL

    Public Property FBL() As clsFBL
        Get
            Return _FBL
        End Get
        Set(ByVal value As clsFBL)
            _FBL = value
            PostaviDokument(_FBL, "FBL")
        End Set
    End Property

    Protected Overrides Sub SnimiDokument()
        Call New clsFBLUser().SnimiFBL(_FBL)
    End Sub

    Protected Overrides Sub StampajDokument()
        Dim frm As New frmIzborPodesavanjeStampa(TipDokumenta.FBL)
        If frm.ShowDialog = DialogResult.OK Then
            Dim frmStampa As New frmStampa
            Dim Polja As PoljaZaStampuCollection = PoljaZaStampu()
            Polja.Add(New clsPoljeZaStampu("BrojDokumenta", _FBL.BrojDokumenta))
            frmStampa.StampaDokumenta = New clsStampaDokumenta(_FBL, Polja, frm.Stampac, frm.PodesavanjeID)
            frmStampa.ShowDialog()
        End If
    End Sub

End Class
