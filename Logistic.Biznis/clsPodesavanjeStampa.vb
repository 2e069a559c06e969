''' <summary>
''' Podešavanje štampe obrazaca. Program ga drži samo kao polje _Shared.Stampanje; šabloni se čitaju
''' preko Logistic.User.clsPodesavanjeStampeUser (DSPodesavanjeStampa, DSRubrikeStampa).
''' </summary>
Public Class clsPodesavanjeStampa

End Class
