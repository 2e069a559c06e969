''' <summary>
''' Greška u unetim podacima. BrojGreske govori pozivaocu koje polje treba ispraviti.
''' </summary>
Public Class DataValidationException
    Inherits Exception

    Private _BrojGreske As Integer

    Public Sub New(ByVal poruka As String, ByVal BrojGreske As Integer)
        MyBase.New(poruka)
        _BrojGreske = BrojGreske
    End Sub

    Public ReadOnly Property BrojGreske() As Integer
        Get
            Return _BrojGreske
        End Get
    End Property

End Class
