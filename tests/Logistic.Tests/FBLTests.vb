Imports Xunit
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

''' <summary>FBL kroz frmFBL: novi dokument, upis u polja, snimanje i ponovno otvaranje.</summary>
Public Class FBLTests

    <Fact>
    Public Sub FrmFBL_UpisanoSeSnimaIOtvaraPonovo()
        TestBaza.Povezi()
        Dim modul As Type = GetType(LogisticPro2.frmFBL).Assembly.GetType("LogisticPro2.SharedModule._Shared")
        modul.GetField("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "test", .OrgJedID = "001"})
        Dim fbl As New clsFBL With {.OrgJedID = "001"}
        Using frm As New LogisticPro2.frmFBL
            frm.FBL = fbl
            ' Controls.Find also searches child containers. Index 0 takes the first match and
            ' throws when no control has that name.
            frm.Controls.Find("Opis", True)(0).Text = "FBL Hamburg - Beograd"
            frm.Controls.Find("Pozicija", True)(0).Text = "POZ-77"
            Assert.True(frm.NijeSnimljen)
            ' Clicks the first item of the ToolStrip at index 1 of the form's controls.
            ' NijeSnimljen changing from True to False shows that this click saved the document.
            CType(frm.Controls(1), ToolStrip).Items(0).PerformClick()
            Assert.False(frm.NijeSnimljen)
        End Using

        Using frm As New LogisticPro2.frmFBL
            frm.FBL = New clsFBLUser().UcitajFBL(fbl.BrojDokumenta)
            Assert.Equal("FBL Hamburg - Beograd", frm.Controls.Find("Opis", True)(0).Text)
            Assert.Equal("POZ-77", frm.Controls.Find("Pozicija", True)(0).Text)
            ' The reopened form keeps the document number in its Tag.
            Assert.Equal(fbl.BrojDokumenta, frm.Tag)
        End Using
    End Sub

End Class
