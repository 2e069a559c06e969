''' <summary>
''' Šifarnik otrova (clsSifarnik.Otrovi): tabela Otrov, tarifni broj (TB + ExBroj) i naziv.
''' </summary>
Partial Public Class DSOtrovi
    Inherits DataSet

    ''' <summary>
    ''' This is a plain DataTable with no typed row class, so callers reach cells by the column
    ''' names "TarifniBroj" and "Naziv" that InitClass adds.
    ''' </summary>
    Private tableOtrov As DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property Otrov() As DataTable
        Get
            Return Me.tableOtrov
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        Dim cln As DSOtrovi = CType(MyBase.Clone(), DSOtrovi)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' After Clone, this re-reads the table by name, giving Nothing if the clone has no "Otrov"
        ' table.
        Me.tableOtrov = MyBase.Tables("Otrov")
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSOtrovi"
        Me.tableOtrov = New DataTable("Otrov")
        Me.tableOtrov.Columns.Add("TarifniBroj", GetType(String))
        Me.tableOtrov.Columns.Add("Naziv", GetType(String))
        MyBase.Tables.Add(Me.tableOtrov)
    End Sub
End Class
