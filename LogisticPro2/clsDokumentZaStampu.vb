Imports Logistic.Documents

''' <summary>
''' Klasa za stampu dokumenata.
''' Treba da sadrzi polja koja treba popuniti na dokumentu za stampu
''' </summary>
Public Class clsDokumentZaStampu
    Private _poljaZaStampu As List(Of clsPoljeZaStampu)

    Private _ListePodataka As List(Of PoljaZaStampuCollection)
    ''' <summary>
    ''' Only the field list is created here; ListePodataka stays Nothing until assigned, so check it
    ''' before use.
    ''' </summary>
    Public Sub New()
        PoljaZaStampu = New List(Of clsPoljeZaStampu)
    End Sub

    ''' <summary>
    ''' Polja za stampu
    ''' </summary>
    Public Property PoljaZaStampu() As List(Of clsPoljeZaStampu)
        Get
            Return _poljaZaStampu
        End Get
        Set(ByVal value As List(Of clsPoljeZaStampu))
            ' Keeps the caller's list itself, not a copy, and accepts Nothing.
            _poljaZaStampu = value
        End Set
    End Property
    Public Property ListePodataka() As List(Of PoljaZaStampuCollection)
        Get
            Return _ListePodataka
        End Get
        Set(ByVal value As List(Of PoljaZaStampuCollection))
            _ListePodataka = value
        End Set
    End Property

End Class
