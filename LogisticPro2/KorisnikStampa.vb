''' <summary>
''' Holds a user's name and ID as two settable string properties.
''' </summary>
Public Class KorisnikStampa
    Public Property ImeKorisnika As String
    Public Property KorisnikID As String
End Class
