Imports Xunit
Imports Logistic.User

''' <summary>Podešavanje rubrika za svaki postupak JCI.</summary>
Public Class PodesavanjeRubrikaTests

    ''' <summary>
    ''' Instance members of any visibility, so the helper below can reach the form's non-public
    ''' control properties.
    ''' </summary>
    Private Const Sve As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>
    ''' Reads a property, not a field, by name through reflection and casts it to T; if the name is
    ''' wrong, GetProperty returns Nothing and the call fails with a NullReferenceException.
    ''' </summary>
    Private Shared Function Polje(Of T)(ByVal frm As Form, ByVal ime As String) As T
        Return CType(frm.GetType().GetProperty(ime, Sve).GetValue(frm, Nothing), T)
    End Function

    ''' <summary>frmPodesavanjeRubrika menja samo redove koji postoje, pa svaki postupak JCI
    ''' (izvoz i uvoz) koji forma nudi mora imati svoje rubrike.</summary>
    <Fact>
    Public Sub PodesavanjeRubrika_SvakiPostupakJCIImaRubrike()
        TestBaza.Povezi()
        ' Fills the program's shared Sifarnici field through reflection before the form is created
        ' and shown, so anything the form reads from that field while loading is already there.
        GetType(LogisticPro2.frmJCI).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField("Sifarnici").SetValue(Nothing, New clsSifarnikUser().UcitajSifarnike())
        Using frm As New LogisticPro2.frmPodesavanjeRubrika
            frm.Show()
            Dim vrsta As ComboBox = Polje(Of ComboBox)(frm, "cmbPosaoVrsta")
            Dim podvrsta As ComboBox = Polje(Of ComboBox)(frm, "cmbPosaoPodvrsta")
            Dim postupak As ComboBox = Polje(Of ComboBox)(frm, "cmbPostupak")
            Dim grid As DataGrid = Polje(Of DataGrid)(frm, "dtgPostupak")
            Dim provereno As New List(Of Integer)
            ' The loops re-read podvrsta.Items.Count and postupak.Items.Count after each
            ' selection, so they depend on each selection refilling the next combo box.
            For Each v As Integer In New Integer() {1, 2}
                vrsta.SelectedValue = v
                For i As Integer = 0 To podvrsta.Items.Count - 1
                    podvrsta.SelectedIndex = i
                    For j As Integer = 0 To postupak.Items.Count - 1
                        postupak.SelectedIndex = j
                        ' Each offered procedure code is recorded for the final check. The
                        ' assertion message is the procedure's text, so a failure names the
                        ' procedure that has no rows.
                        provereno.Add(CInt(postupak.SelectedValue))
                        Assert.True(CType(grid.DataSource, DataTable).Rows.Count > 0, postupak.Text)
                    Next
                Next
            Next
            ' Distinct and sorted, so codes repeated across subtypes and the order of the loops do
            ' not matter. The offered set must be exactly these four codes: one missing or one
            ' extra fails the test.
            Assert.Equal(New Integer() {10, 40, 51, 71}, provereno.Distinct().OrderBy(Function(p) p).ToArray())
        End Using
    End Sub

    ''' <summary>frmPostupakDazbine (dugme dažbina u podešavanju rubrika): posle sortiranja grida
    ''' menja se dažbina iz izabranog reda.</summary>
    <Fact>
    Public Sub PostupakDazbine_PosleSortiranjaOtvaraIzabranuDazbinu()
        TestBaza.Povezi()
        Using frm As New LogisticPro2.frmPostupakDazbine
            ' Duties for procedure 40 are assigned before Show, so the grid binds to them when the
            ' form loads.
            frm.PostupakDazbine = New clsPodesavanjeRubrikaUser().UcitajDazbineZaPostupak(40)
            frm.Show()
            ' Klik na zaglavlje šifre: opadajuće, pa je prvi red grida PDV (09).
            frm.PostupakDazbine.PostupakDazbine.DefaultView.Sort = "SifraDazbine DESC"
            ' Row 0 of the sorted view is not row 0 of the underlying table, so the check shows
            ' whether the handler follows the view or the table.
            Polje(Of DataGrid)(frm, "dtgPostupak").CurrentRowIndex = 0
            Dim sifra As String = ""
            ' The handler reads the code label of the dialog that opens and cancels it, so
            ' PodesiOpciju returns without changing anything.
            Using New NaloziTests.Dijalozi(Sub(f)
                                               sifra = CType(PregledTests.Kontrola(f, "lblSifra"), Label).Text
                                               f.DialogResult = DialogResult.Cancel
                                           End Sub)
                ' Calls the form's PodesiOpciju by name. The handler above answers the dialog it
                ' opens.
                DokumentaTests.Pozovi(frm, "PodesiOpciju")
            End Using
            Assert.Equal("09", sifra)
        End Using
    End Sub

End Class
