Partial Class frmPodesavanjeStampe
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tlbPodesavanjeStampe As Logistic.Controls.ToolBarEx
    Friend WithEvents tabPodesavanjeStampa As System.Windows.Forms.TabControl
    Friend WithEvents tpgTabela As System.Windows.Forms.TabPage
    Friend WithEvents tpgVizuelnoPodesavanje As System.Windows.Forms.TabPage
    Friend WithEvents dtgPoljaStampa As Logistic.Controls.DataGridEx
    Friend WithEvents cboObrazac As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents editStampa As Logistic.Controls.EditorSurface
    Friend WithEvents pnlPodloga As System.Windows.Forms.Panel
    Friend WithEvents ilstToolBar As System.Windows.Forms.ImageList
    Friend WithEvents pnlRulerHorizontal As System.Windows.Forms.Panel
    Friend WithEvents pnlVerticalRuler As System.Windows.Forms.Panel
    Friend WithEvents VRuler As Logistic.Controls.VerticalRuler
    Friend WithEvents HRuler As Logistic.Controls.HorizontalRuler
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdFont As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdLevo As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdDesno As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdGore As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdDole As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSirina As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdVisina As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdDimenzije As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents dtgPodesavanja As Logistic.Controls.DataGridEx
    Friend WithEvents pnlGornji As System.Windows.Forms.Panel
    Friend WithEvents SplitterEx1 As Logistic.Controls.SplitterEx
    Friend WithEvents pnlDonji As System.Windows.Forms.Panel
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents hdrRubrike As Logistic.Controls.HeaderEx
    Friend WithEvents hdrPodesavanja As Logistic.Controls.HeaderEx
    Friend WithEvents cmdStandard As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboStampac As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOznaciSve As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdExport As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdImport As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator4 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator3 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdTekstLevo As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdTekstDesno As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdTekstCentar As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Spearator4 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblPozicija As Logistic.Controls.LabelEx
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents lblNaziv As Logistic.Controls.LabelEx
    Friend WithEvents cmdKorisnik As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents LabelEx1 As Logistic.Controls.LabelEx
    Private stil As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents KolonaRubPodesavanjeID As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaOznaka As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaPolja As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaPozicijaX As Logistic.Controls.DataGridTextBoxExColumn
    Friend WithEvents KolonaPozicijaY As Logistic.Controls.DataGridTextBoxExColumn
    Friend WithEvents KolonaSirina As Logistic.Controls.DataGridTextBoxExColumn
    Friend WithEvents KolonaVisina As Logistic.Controls.DataGridTextBoxExColumn
    Friend WithEvents KolonaZnak As Logistic.Controls.DataGridNoControlColumn
    Private stil2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents KolonaKorisnici As Logistic.Controls.DataGridIconColumnStyle
    Friend WithEvents KolonaStampac As Logistic.Controls.DataGridNoControlColumn
    Private IkonaStandard As System.Drawing.Icon
    Private IkonaStandard2 As System.Drawing.Icon
    Private _objDSRubrikeStampa As Logistic.General.DSRubrikeStampa
    Private _objDSPodesavanjeStampe As Logistic.General.DSPodesavanjeStampa

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Inicijalizacija()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
