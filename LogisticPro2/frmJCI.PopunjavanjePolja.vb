' Fills the form's fields from the document object and shared lookup tables. When _AktivniBis is 0
' the R-prefixed fields are used; otherwise the BR-prefixed fields are. PopuniPrvuRubriku copies
' the R1 fields into the BR1 fields, so the R1 fields must be filled first.
' ProveriEURSpecifikacija marks or clears the error flag on the field that matches an item's
' ordinal.
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.Controls


Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

	Private Function ProveriEURSpecifikacija(ByVal naim As clsNaimenovanje) As Boolean

        ' Only items with a favourable-origin EUR specification can fail. A non-empty RUB36P1
        ' flags the matching field and returns False, and an empty one clears the flag.
        If naim.SpecEUR = TipSpecifikacijeEUR.sa_povoljnim_poreklom Then
            If Not String.IsNullOrEmpty(naim.RUB36P1) Then
                If _AktivniBis = 0 And naim.RedniBroj = 1 Then
                    R36P1.Greska = True
                Else
                    ' With _AktivniBis 2, BrojBIS is 1+(2-1)*3+1 = 5, so items 5, 6 and 7 map to
                    ' R136P1, R236P1 and R336P1.
                    Dim BrojBIS As Integer = 1 + (_AktivniBis - 1) * 3 + 1
                    If naim.RedniBroj = BrojBIS Then R136P1.Greska = True
                    If naim.RedniBroj = BrojBIS + 1 Then R236P1.Greska = True
                    If naim.RedniBroj = BrojBIS + 2 Then R336P1.Greska = True
                End If
                Return False
            Else
                If _AktivniBis = 0 And naim.RedniBroj = 1 Then
                    R36P1.Greska = False
                Else
                    Dim BrojBIS As Integer = 1 + (_AktivniBis - 1) * 3 + 1
                    If naim.RedniBroj = BrojBIS Then R136P1.Greska = False
                    If naim.RedniBroj = BrojBIS + 1 Then R236P1.Greska = False
                    If naim.RedniBroj = BrojBIS + 2 Then R336P1.Greska = False
                End If
                Return True
            End If
        Else
            Return True
        End If
	End Function

	Private Sub PopuniPoljaObrasciJCI()

		' With a single item and Rubrika3 off, box 3 is left blank and zero. Otherwise it reads
		' "1" and UkupanBrojBIS()+1, so a result of 2 gives "3".
		If JCI.Naimenovanja.Count = 1 And Not _Shared.OsnovnaPodesavanja.Rubrika3 Then
			R3P1.Text = "" : R3P2.Text = ""
			_JCI.RUB3P1 = 0
			_JCI.RUB3P2 = 0

		Else
			R3P1.Text = "1"
			R3P2.Text = (UkupanBrojBIS() + 1)
			_JCI.RUB3P1 = R3P1.Text
			_JCI.RUB3P2 = R3P2.Text
		End If

	End Sub

	Private Sub PopuniNazivAdresuKomintenta(ByVal PIB As String, ByVal poljeNaziv As TextBoxEx, ByVal poljeAdresa As TextBoxEx)

		If PIB.Trim = "" Then Exit Sub

		Dim k As clsKomintent
		k = _Shared.Sifarnici.KomintentZaPIB(PIB)

		If k IsNot Nothing Then
			poljeNaziv.Text = k.Naziv
			poljeAdresa.Text = k.Mesto
			' The separator is added only when both parts are non-empty.
			If k.Mesto.Trim <> "" And k.Adresa.Trim <> "" Then
				poljeAdresa.Text &= ", "
			End If
			poljeAdresa.Text &= k.Adresa
		End If
	End Sub

	Private Sub PopuniPoljaObrasciBIS()
		BR3P1.Text = (_AktivniBis + 1)
		BR3P2.Text = (UkupanBrojBIS() + 1)

	End Sub

	Private Sub PopuniPrvuRubriku()

		If _AktivniBis = 0 Then
			If JCI.Postupak < 100 Then
				' Codes below 100 are split into two characters plus one, so the code needs at
				' least three characters or Substring throws.
				R1P1.Text = _Shared.Sifarnici.SifraZaPostupak(JCI.Postupak).Substring(0, 2)
				R1P2.Text = _Shared.Sifarnici.SifraZaPostupak(JCI.Postupak).Substring(2, 1)

			Else
				R1P1.Text = ""
				R1P2.Text = ""
				R1P3.Text = _Shared.Sifarnici.SifraZaPostupak(JCI.Postupak)
			End If
		Else
			BR1P1.Text = R1P1.Text
			BR1P2.Text = R1P2.Text
			BR1P3.Text = R1P3.Text
			BR1P4.Text = R1P4.Text
		End If

	End Sub

	Private Sub R340P1_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R340P1.LocationChanged

	End Sub
End Class
