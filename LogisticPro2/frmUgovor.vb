' Displays one contract held in a DSUgovor dataset: header fields go into text boxes, and four
' child tables go into grids. The constructor runs Inicijalizacija, which builds one
' DataGridTableStyle per grid. The Ugovor property setter must be called afterwards: it stores the
' dataset and calls PrikaziUgovor, which fills the boxes and binds each grid to a table whose name
' matches a style's MappingName. Pressing Escape closes the form.
Imports Logistic.Controls
Imports Logistic.General
Imports LogisticPro2.SharedModule

Public Class frmUgovor

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Inicijalizacija()
    End Sub

    Private _Ugovor As DSUgovor
    Private _NijeSnimljen As Boolean
    ''' <summary>
    ''' One table style per grid, each built once in the constructor and kept for the life of the
    ''' form.
    ''' </summary>
    Private StilCene, StilKamate, StilOrgJed, StilUsluge As DataGridTableStyle
    Private KolonaUslSifra, KolonaUslNaziv, KolonaOJSifra, KolonaOJNaziv As DataGridNoControlColumn
    Private KolonaKamOD, KolonaKamDO, KolonaKamIznos As DataGridNoControlColumn
    Private KolonaSifraUsluge, KolonaCeneNaziv, KolonaCeneIznos As DataGridNoControlColumn
    Private _SamoZaPregled As Boolean
    Private IkonaOK As Icon

    ''' <summary>
    ''' Setting this property redraws the whole form at once, so assigning Nothing or an empty
    ''' dataset throws out of the setter.
    ''' </summary>
    Public Property Ugovor() As DSUgovor
        Get
            Return _Ugovor
        End Get
        Set(ByVal Value As DSUgovor)
            _Ugovor = Value
            PrikaziUgovor()
        End Set
    End Property

    ''' <summary>
    ''' Runs in the constructor, before any data is bound. The styles are therefore already
    ''' registered when PrikaziUgovor later sets the grid DataSource values.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGridCene()
        PodesiGridKamate()
        PodesiGridOrgJed()
        PodesiGridUsluge()
    End Sub

    ''' <summary>
    ''' Styles the price grid. The code and service-name columns are read-only; the price column
    ''' shows numbers in "n" format, such as 1234.5 as 1,234.50 under an English culture.
    ''' </summary>
    Private Sub PodesiGridCene()
        StilCene = New DataGridTableStyle
        KolonaSifraUsluge = New DataGridNoControlColumn()
        KolonaCeneNaziv = New DataGridNoControlColumn()
        KolonaCeneIznos = New DataGridNoControlColumn()

        _Shared.PodesiStilGrida(StilCene)
        StilCene.GridLineStyle = DataGridLineStyle.Solid

        With KolonaSifraUsluge
            .HeaderText = "Šifra"
            .MappingName = "SifraUsluge"
            .NullText = ""
            .Width = 30
            .Alignment = HorizontalAlignment.Left
            .ReadOnly = True
        End With

        With KolonaCeneNaziv
            .HeaderText = "Usluga"
            .MappingName = "NazivUsluge"
            .NullText = ""
            .Width = 190
            .Alignment = HorizontalAlignment.Left
            .ReadOnly = True
            .AutoVisina = True
        End With

        With KolonaCeneIznos
            .HeaderText = "Cena"
            .MappingName = "Iznos"
            .Format = "n"
            .NullText = ""
            .Width = 90
            .Alignment = HorizontalAlignment.Right
        End With

        StilCene.GridColumnStyles.Add(KolonaSifraUsluge)
        StilCene.GridColumnStyles.Add(KolonaCeneNaziv)
        StilCene.GridColumnStyles.Add(KolonaCeneIznos)

        ' The grid applies this style only to a bound table named exactly UgovorCene, which is
        ' what PrikaziUgovor binds to dtgCene. If the name is changed here and not in the dataset,
        ' the style is ignored.
        StilCene.MappingName = "UgovorCene"
        dtgCene.TableStyles.Add(StilCene)

    End Sub

    ''' <summary>
    ''' Styles the interest grid, which shows a from/to range per row and a per-day percentage under
    ''' the header "%/Dan".
    ''' </summary>
    Private Sub PodesiGridKamate()
        StilKamate = New DataGridTableStyle
        KolonaKamOD = New DataGridNoControlColumn()
        KolonaKamDO = New DataGridNoControlColumn()
        KolonaKamIznos = New DataGridNoControlColumn()

        _Shared.PodesiStilGrida(StilKamate)
        StilKamate.GridLineStyle = DataGridLineStyle.Solid

        With KolonaKamOD
            .HeaderText = "Od"
            .MappingName = "OD"
            .NullText = ""
            .Width = 80
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaKamDO
            .HeaderText = "Do"
            .MappingName = "DO"
            .NullText = ""
            .Width = 80
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaKamIznos
            .HeaderText = "%/Dan"
            .MappingName = "Iznos"
            .Format = "n"
            .NullText = ""
            .Width = 150
            .Alignment = HorizontalAlignment.Right
            .TextBox.CharacterCasing = CharacterCasing.Upper
        End With

        StilKamate.GridColumnStyles.Add(KolonaKamOD)
        StilKamate.GridColumnStyles.Add(KolonaKamDO)
        StilKamate.GridColumnStyles.Add(KolonaKamIznos)

        ' Must match the DataTable name bound to dtgKamate in PrikaziUgovor.
        StilKamate.MappingName = "UgovorenaKamata"
        dtgKamate.TableStyles.Add(StilKamate)

    End Sub

    ''' <summary>
    ''' Styles the organisational-unit grid; only the ID column is set read-only.
    ''' </summary>
    Private Sub PodesiGridOrgJed()
        StilOrgJed = New DataGridTableStyle
        KolonaOJSifra = New DataGridNoControlColumn()
        KolonaOJNaziv = New DataGridNoControlColumn()

        _Shared.PodesiStilGrida(StilOrgJed)
        StilOrgJed.GridLineStyle = DataGridLineStyle.Solid

        With KolonaOJSifra
            .HeaderText = "ID"
            .MappingName = "OrgJedID"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .ReadOnly = True
        End With

        With KolonaOJNaziv
            .HeaderText = "Naziv"
            .MappingName = "NazivOrgJed"
            .NullText = ""
            .Width = 245
            .Alignment = HorizontalAlignment.Left
        End With

        StilOrgJed.GridColumnStyles.Add(KolonaOJSifra)
        StilOrgJed.GridColumnStyles.Add(KolonaOJNaziv)

        ' Must match the DataTable name bound to dtgOrgJed.
        StilOrgJed.MappingName = "Ugovor_OrgJed"
        dtgOrgJed.TableStyles.Add(StilOrgJed)

    End Sub

    ''' <summary>
    ''' Styles the service-type grid, in the same way as the organisational-unit grid.
    ''' </summary>
    Private Sub PodesiGridUsluge()
        StilUsluge = New DataGridTableStyle
        KolonaUslSifra = New DataGridNoControlColumn()
        KolonaUslNaziv = New DataGridNoControlColumn()

        _Shared.PodesiStilGrida(StilUsluge)
        StilUsluge.GridLineStyle = DataGridLineStyle.Solid

        With KolonaUslSifra
            .HeaderText = "ID"
            .MappingName = "VrstaUslugeID"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .ReadOnly = True
        End With

        With KolonaUslNaziv
            .HeaderText = "Naziv"
            .MappingName = "VrstaUslugeNaziv"
            .NullText = ""
            .Width = 260
            .Alignment = HorizontalAlignment.Left
        End With

        StilUsluge.GridColumnStyles.Add(KolonaUslSifra)
        StilUsluge.GridColumnStyles.Add(KolonaUslNaziv)

        ' Must match the DataTable name bound to dtgVrsteUsluga.
        StilUsluge.MappingName = "Ugovor_VrstaUsluge"
        dtgVrsteUsluga.TableStyles.Add(StilUsluge)

    End Sub

    ''' <summary>
    ''' Reads only the first row of the Ugovor table, so any further rows are not shown.
    ''' </summary>
    Private Sub PrikaziUgovor()
        If _Ugovor Is Nothing Then
            Throw New System.Exception("Nije izvršena inicijalizacija ugovora!")
        End If

        ' An empty Ugovor table means no contract was loaded for the requested identification.
        If _Ugovor.Ugovor.Count = 0 Then
            Throw New System.Exception("U bazi podataka ne postoji ugovor sa datom identifikacijom!")
        End If

        ' A type ID of 2 is shown as an annex with its ordinal; for example, RBAneks 3 gives
        ' "ANEKS Br.3". Any other type shows its type name.
        If _Ugovor.Ugovor(0).TipUgovoraID = 2 Then
            lblTipUgovora.Text = "ANEKS Br." & _Ugovor.Ugovor(0).RBAneks.ToString
        Else
            lblTipUgovora.Text = _Ugovor.Ugovor(0).TipNaziv
        End If

        txtNazivKomintenta.Text = _Ugovor.Ugovor(0).KomintentNaziv
        txtPIB.Text = _Ugovor.Ugovor(0).PIB
        txtAdresaKomintenta.Text = _Ugovor.Ugovor(0).KomintentAdresa
        txtSedisteKomintenta.Text = _Ugovor.Ugovor(0).KomintentMesto
        txtBrojUgovora.Text = _Ugovor.Ugovor(0).BrojUgovora
        txtDatumOD.Text = _Ugovor.Ugovor(0).DatumPotpisivanja.ToShortDateString
        txtDelovodniBroj.Text = _Ugovor.Ugovor(0).DelvBr
        ' A negated value of zero shows "NE", and any other value shows "DA".
        txtDeponovanoSredstvo.Text = CStr(IIf(-_Ugovor.Ugovor(0).DepSredstva = 0, "NE", "DA"))
        txtRokCarina.Text = CStr(_Ugovor.Ugovor(0).RokCarina)
        txtRokUsluga.Text = CStr(_Ugovor.Ugovor(0).RokUsluga)
        txtRokFinansiranja.Text = CStr(_Ugovor.Ugovor(0).RokFinansiranja)
        txtIznosFinansiranja.Text = _Ugovor.Ugovor(0).IznosFinansiranja.ToString("n")
        txtNacinPlacanja.Text = _Ugovor.Ugovor(0).NacinPlacanjaNaziv
        ' The valid-until date can be null. Reading a null typed-dataset column throws, so it is
        ' checked first; when it is null, txtDatumDO keeps whatever text it already had.
        If Not _Ugovor.Ugovor(0).IsDatumVazenjaNull Then txtDatumDO.Text = _Ugovor.Ugovor(0).DatumVazenja.ToShortDateString

        ' Binding these tables makes the grids pick the table styles with the matching
        ' MappingName, which were registered in Inicijalizacija.
        dtgCene.DataSource = _Ugovor.UgovorCene
        dtgKamate.DataSource = _Ugovor.UgovorenaKamata
        dtgOrgJed.DataSource = _Ugovor.Ugovor_OrgJed
        dtgVrsteUsluga.DataSource = _Ugovor.Ugovor_VrstaUsluge

        ' Freshly displayed data counts as not yet changed.
        _NijeSnimljen = False
    End Sub

    Private Sub frmUgovor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Only KeyCode is examined, so Escape closes the form whatever modifier keys are held.
        Dim ch As Integer = e.KeyCode
        Select Case ch
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

End Class
