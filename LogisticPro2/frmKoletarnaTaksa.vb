' Shows the KoletarnaTaksa table from the shared Sifarnici data in a grid. The constructor builds
' the grid's table style before it binds the data source, so the four styled columns are in place
' when rows appear. The Izlaz button and the Escape key both close the form.
Imports Logistic.Controls
Imports LogisticPro2.SharedModule

Public Class frmKoletarnaTaksa

    Dim Stil As DataGridTableStyle
    Dim KolonaOD As DataGridNoControlColumn
    Dim KolonaDO As DataGridNoControlColumn
    Dim KolonaNaSvakih As DataGridNoControlColumn
    Dim KolonaIznos As DataGridNoControlColumn

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because PodesiGrid reads the designer-created grid's
        ' HeaderFont and adds to its TableStyles.
        Inicijalizacija()
    End Sub

    Private Sub Inicijalizacija()
        PodesiGrid()
        UcitajPodatke()
    End Sub

    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        KolonaOD = New DataGridNoControlColumn
        KolonaDO = New DataGridNoControlColumn
        KolonaNaSvakih = New DataGridNoControlColumn
        KolonaIznos = New DataGridNoControlColumn

        _Shared.PodesiStilGrida(Stil)
        ' The shared styling is applied first, so this header font replaces whatever font it set.
        Stil.HeaderFont = dtgKoletarnaTaksa.HeaderFont

        With KolonaOD
            ' The "n" format adds group separators and culture decimals, for example 1234.5 shows
            ' as 1,234.50 under en-US. NullText "" leaves null cells blank.
            .Format = "n"
            .HeaderText = "OD"
            .MappingName = "OD"
            .NullText = ""
            .Width = 90
            .Alignment = HorizontalAlignment.Right
        End With
        With KolonaDO
            .Format = "n"
            .HeaderText = "DO"
            .MappingName = "DO"
            .NullText = ""
            .Width = 90
            .Alignment = HorizontalAlignment.Right
        End With
        With KolonaNaSvakih
            .Format = "n"
            .HeaderText = "Na svakih"
            .MappingName = "NaSvakih"
            .NullText = ""
            .Width = 110
            .Alignment = HorizontalAlignment.Right
        End With
        With KolonaIznos
            .Format = "n"
            .HeaderText = "Iznos"
            .MappingName = "Iznos"
            .NullText = ""
            .Width = 130
            .Alignment = HorizontalAlignment.Right
        End With

        Stil.GridColumnStyles.Add(KolonaOD)
        Stil.GridColumnStyles.Add(KolonaDO)
        Stil.GridColumnStyles.Add(KolonaNaSvakih)
        Stil.GridColumnStyles.Add(KolonaIznos)
        ' The grid applies this style only to a bound table named KoletarnaTaksa. Otherwise it
        ' falls back to its default columns.
        Stil.MappingName = "KoletarnaTaksa"
        dtgKoletarnaTaksa.TableStyles.Add(Stil)
    End Sub

    Private Sub UcitajPodatke()
        dtgKoletarnaTaksa.DataSource = _Shared.Sifarnici.KoletarnaTaksa.KoletarnaTaksa
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.Close()
    End Sub

    Private Sub frmKoletarnaTaksa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes the form, and other keys are ignored.
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

End Class
