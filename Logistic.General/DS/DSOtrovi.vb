''' <summary>
''' Šifarnik otrova: kod ga samo prenosi (clsSifarnik.Otrovi), bez tabela koje bi čitao.
''' </summary>
Partial Public Class DSOtrovi
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public Overrides Function Clone() As DataSet
        Dim cln As DSOtrovi = CType(MyBase.Clone(), DSOtrovi)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSOtrovi"
    End Sub
End Class
