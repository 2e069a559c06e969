''' <summary>
''' Šifarnik stopa povlastica: kod ga samo prenosi (clsSifarnik.PovlasticaStopa), bez tabela koje bi čitao.
''' </summary>
Partial Public Class DSPovlasticaStopa
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public Overrides Function Clone() As DataSet
        Dim cln As DSPovlasticaStopa = CType(MyBase.Clone(), DSPovlasticaStopa)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPovlasticaStopa"
    End Sub
End Class
