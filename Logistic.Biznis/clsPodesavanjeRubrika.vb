''' <summary>
''' Podešavanje rubrika obrazaca po postupku. Program ga drži samo kao polje
''' _Shared.PodesavanjeRubrika; rubrike se čitaju preko Logistic.User.clsPodesavanjeRubrikaUser
''' (DSPodesavanjeRubrika), a svako polje dobija svoj clsPoljeOpis.
''' </summary>
Public Class clsPodesavanjeRubrika

End Class
