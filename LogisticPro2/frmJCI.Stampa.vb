' Prints the customs declaration and its BIS sheet, draws a CODE128 barcode from a generated
' control number, stores print field layouts in the database, and opens or creates the linked DCV
' document. StampajBISIzabranuStranu and StampajJCISve collect data and hand it to separate print
' dialog forms. GenerisiKontrolniBroj feeds both the BIS print and the barcode: it returns a value
' only when the declaration's EPDStatus is 3 or 13, and an empty string otherwise. KreirajDCV and
' ProveriOtvoreneDokumete share _Shared.ListaOtvorenihDokumenata, where each open DCV form is
' found by its Tag.
Imports System.Xml
Imports DRADENOR

Imports Logistic.Documents
Imports Syncfusion.Windows.Forms.PdfViewer

Imports System.Drawing.Printing

Imports Logistic.Biznis
Imports Logistic.Controls

Imports System.Management
Imports System.Drawing.Drawing2D

Imports Logistic.User

Imports System.Data.Sql
Imports System.Data.SqlClient

Imports BarcodeLib


Imports System.Windows.Forms.Control

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the BIS print job from the current text of every pnlBIS field and shows it in a modal
    ''' frmStampa, which is disposed once the dialog closes.
    ''' </summary>
    Private Sub StampajBISIzabranuStranu(ByVal stampac As String, ByVal podesavanje As Integer)

        Try

            Dim frmStampaSve As New frmStampa

            Dim poljaZaStampu As New PoljaZaStampuCollection

            For Each c As Control In pnlBIS.Controls

                ' Matches the exact type only, so controls that subclass TextBoxEx are not
                ' printed.
                If c.GetType() Is GetType(TextBoxEx) Then

                    poljaZaStampu.Add(New clsPoljeZaStampu(c.Name, c.Text))

                End If

            Next

            ' The extra KontrolniBroj field is added only for EPDStatus 3 or 13, so other
            ' declarations print without it.
            If _JCI.EPDStatus = 3 Or _JCI.EPDStatus = 13 Then
                poljaZaStampu.Add(New clsPoljeZaStampu("KontrolniBroj", GenerisiKontrolniBroj))
            End If


            Dim clsStampa As New clsStampaDokumenta(Me.JCI, poljaZaStampu, stampac, podesavanje)

            frmStampaSve.StampaDokumenta = clsStampa

            frmStampaSve.ShowDialog()
            frmStampaSve.Dispose()

        Catch ex As Exception
            ' Any failure, including one raised while generating the control number, ends here as
            ' a message box and nothing is printed.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

    ''' <summary>
    ''' Prints the declaration through DeclarationPrintMapper, which receives separate layout
    ''' settings for the JCI and the BIS pages, and passes the page range string unchanged to
    ''' frmGrupnaStampa.
    ''' </summary>
    Private Sub StampajJCISve(ByVal stampac As String, ByVal podesavanjeIDJCI As Int32, ByVal podesavanjeIDBIS As Int32, ByVal rasponStrana As String)

        Try

            Dim kontrolniBroj As String = ""

            If _JCI.EPDStatus = 3 Or _JCI.EPDStatus = 13 Then

                kontrolniBroj = GenerisiKontrolniBroj()

            End If

            Dim declarationMapper As New DeclarationPrintMapper(podesavanjeIDJCI, podesavanjeIDBIS)

            Dim dokumentiZaStampu As List(Of clsDokumentZaStampu) = declarationMapper.MapirajJCI(Me.JCI)

            Dim frmStampa As New frmGrupnaStampa

            frmStampa.PageNumbers = rasponStrana
            frmStampa.DokumentiZaStampu = dokumentiZaStampu

            frmStampa.NazivStampaca = stampac

            frmStampa.ShowDialog()
            frmStampa.Dispose()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' A new PrintDocument is created on every call, so the PrintPage handler is attached exactly
    ''' once per document.
    ''' </summary>
    Private Sub StampajBarkod()

        Try
            prnDok1 = New Printing.PrintDocument()

            ' PrintDocument margins are in hundredths of an inch, so 40 gives 0.4 inch on each
            ' side.
            prnDok1.DefaultPageSettings.Margins.Right = 40
            prnDok1.DefaultPageSettings.Margins.Left = 40
            prnDok1.DefaultPageSettings.Margins.Bottom = 40
            prnDok1.DefaultPageSettings.Margins.Top = 40
            AddHandler prnDok1.PrintPage, AddressOf StampajBarkodIzvrsna

            Dim frmStamp As New frmStampaTabele
            frmStamp.Document = prnDok1
            frmStamp.ShowDialog()
            frmStamp.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Draws only the barcode image, placed 65 units from the top of the page.
    ''' </summary>
    Private Sub StampajBarkodIzvrsna(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

        Dim crnaFont14 As Font = New Font("Arial", 14, FontStyle.Bold)

        Dim SF As StringFormat = New StringFormat()
        Dim SB As SolidBrush = New SolidBrush(Color.Black)
        SF.Alignment = StringAlignment.Center

        Dim visinaStavke As Integer

        ' The barcode encoder is created on first use and reused by later pages and calls.
        If b Is Nothing Then
            b = New Barcode
        End If

        Dim kontrolniBroj As String = GenerisiKontrolniBroj()

        Dim sourceString As String = kontrolniBroj

        ' Encoded text is the control number, then RUB14P1, four spaces, the document code for the
        ' procedure, and the document number, in that order.
        sourceString = kontrolniBroj & JCI.RUB14P1
        sourceString &= "    "
        sourceString = sourceString & _Shared.Sifarnici.SifraDokumentaZaPostupak(_JCI.Postupak)
        sourceString &= JCI.BrojDokumenta

        Dim img_Barkod As Image = KreirajBarkodImage(sourceString)

        If img_Barkod IsNot Nothing Then
            visinaStavke = b.EncodedImage.Height

            Dim spacingBarkod As Integer = 65

            ' Centres the image across an 860-unit width; for an image 500 wide, (860 - 500) / 2 =
            ' 180.
            Dim barkodX As Integer = (860 - b.EncodedImage.Width) / 2
            Dim barkodY As Integer = spacingBarkod

            e.Graphics.DrawImage(img_Barkod, barkodX, barkodY)
        End If

        crnaFont14.Dispose()
        SF.Dispose()
        SB.Dispose()


    End Sub

    ''' <summary>
    ''' Encodes the text as CODE128 into a 500 by 150 image with black bars on white and the
    ''' readable label included, using the shared encoder that StampajBarkodIzvrsna creates.
    ''' </summary>
    Private Function KreirajBarkodImage(ByVal kontrolniBroj As String) As Image

        Dim widthBarkod As Integer = 500
        Dim heightBarkod As Integer = 150

        Dim tip As TYPE
        tip = TYPE.CODE128

        Dim imgBarkod As Image

        Try

            If tip Then

                b.IncludeLabel = True

                imgBarkod = b.Encode(tip, kontrolniBroj, Color.Black, Color.White, widthBarkod, heightBarkod)

            Else

                Return Nothing

            End If

        Catch ex As Exception
            ' An encoding error is shown to the user and then the function continues to its final
            ' return.
            MessageBox.Show(ex.Message)


        End Try

        Return imgBarkod

    End Function

    ''' <summary>
    ''' Reloads the declaration by document number and checks the EPDStatus stored in that data, not
    ''' the one on the form, before generating anything.
    ''' </summary>
    Private Function GenerisiKontrolniBroj() As String

        Dim epdUser As New clsEPDUser
        Dim epdUtil As New clsEPDUtil
        Dim dsDeklaracija As Logistic.General.DSDeklaracijaEPD
        Dim xmlDeklaracija As String = ""
        Dim jalvolia As New JALVOLIABox
        Dim kontrolniBroj As String = ""

        dsDeklaracija = epdUser.UcitajDeklaracijuZaEPD(_JCI.BrojDokumenta)

        ' Copies the payment method from the first calculation row onto the first declaration row
        ' so that it is part of the XML built below; both rows must exist or this line throws.
        dsDeklaracija.Deklaracija(0).NacinPlacanja = dsDeklaracija.DeklaracijaObracun(0).NacinPlacanja

        If Not dsDeklaracija.Deklaracija(0).EPDStatus = 3 And Not dsDeklaracija.Deklaracija(0).EPDStatus = 13 Then

            Return ""

        Else

            ' The company name and address are joined into one string with no separator, and the
            ' tax number is passed separately.
            xmlDeklaracija = epdUtil.TransformisiDeklaraciju(dsDeklaracija, "", _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)

            Dim xmlDoc As New XmlDocument
            xmlDoc.LoadXml(xmlDeklaracija)

            ' Narrows the transformed XML down to the part for this document number before it is
            ' passed to JALVOLIABox.
            xmlDeklaracija = _Shared.NadjiDeklaraciju(xmlDoc, _JCI.BrojDokumenta)

            kontrolniBroj = JALVOLIABox.GetJALVOLIASignetUponString(xmlDeklaracija, _JCI.BrojDokumenta)

            Return kontrolniBroj

        End If

    End Function

    ''' <summary>
    ''' Calls JALVOLIABox.SetJALVOLIAStampUponString with the declaration text, its number and the
    ''' stamp text; the integer it returns is kept in rezultat.
    ''' </summary>
    Private Sub OveriZaKontrolniBroj(ByVal strDecl As String, ByVal BrojDekl As String, ByVal strStamp As String)

        Dim rezultat As Integer

        Dim jalvolia As New JALVOLIABox

        rezultat = JALVOLIABox.SetJALVOLIAStampUponString(strDecl, BrojDekl, strStamp)

    End Sub

    ''' <summary>
    ''' Writes one RubrikeStampa row per TextBoxEx on pnlJCI, all in one transaction, so a failure
    ''' on any row rolls back every insert.
    ''' </summary>
    Private Sub SnimiPoljaZaPodesavanjeStampe()

        Dim conn As New SqlConnection(Logistic.General.GeneralFunctions.ConnString)
        Dim cmd As New SqlCommand
        Dim tran As SqlTransaction = Nothing

        Try

            conn.Open()

            tran = conn.BeginTransaction()

            cmd.CommandText = "INSERT INTO RubrikeStampa (Oznaka,PozicijaX,PozicijaY,Sirina,Visina,NazivFonta,VelicinaFonta,StilFonta,Uravnanje) VALUES (@Oznaka,@PozicijaX,@PozicijaY,@Sirina,@Visina,@NazivFonta,@VelicinaFonta,@StilFonta,@Uravnanje)"
            cmd.Connection = conn
            cmd.Transaction = tran

            For Each c As Control In pnlJCI.Controls

                If c.GetType() Is GetType(TextBoxEx) Then

                    ' The same command object is reused for each control, so its parameters must
                    ' be cleared or the next Add would fail on duplicate names.
                    cmd.Parameters.Clear()

                    cmd.Parameters.Add("@Oznaka", SqlDbType.NVarChar).Value = CType(c, TextBoxEx).Name
                    ' Every row gets the same position and size; only the name, font and alignment
                    ' come from the control.
                    cmd.Parameters.Add("@PozicijaX", SqlDbType.Int).Value = 10
                    cmd.Parameters.Add("@PozicijaY", SqlDbType.Int).Value = 20
                    cmd.Parameters.Add("@Sirina", SqlDbType.Int).Value = 40
                    cmd.Parameters.Add("@Visina", SqlDbType.Int).Value = 20
                    cmd.Parameters.Add("@NazivFonta", SqlDbType.NVarChar).Value = CType(c, TextBoxEx).Font.Name
                    cmd.Parameters.Add("@VelicinaFonta", SqlDbType.Int).Value = CType(c, TextBoxEx).Font.SizeInPoints
                    cmd.Parameters.Add("@StilFonta", SqlDbType.NVarChar).Value = CType(c, TextBoxEx).Font.Style.ToString()
                    cmd.Parameters.Add("@Uravnanje", SqlDbType.NVarChar).Value = CType(c, TextBoxEx).TextAlign

                    cmd.ExecuteNonQuery()

                End If

            Next

            tran.Commit()

            MessageBox.Show("Operacija zavrsena!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            If tran IsNot Nothing Then
                tran.Rollback()
            End If

            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            cmd.Dispose()
            conn.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Paints fixed pale turquoise rectangles onto the panel background, in panel pixel
    ''' coordinates, behind its child controls.
    ''' </summary>
    Private Sub pnlJCI_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlJCI.Paint

        Using cetka As New SolidBrush(Color.PaleTurquoise)
            e.Graphics.FillRectangle(cetka, 0, 36, 382, 196)
            e.Graphics.FillRectangle(cetka, 382, 22, 166, 106)
            e.Graphics.FillRectangle(cetka, 384, 232, 170, 52)
            e.Graphics.FillRectangle(cetka, 554, 282, 208, 48)
            e.Graphics.FillRectangle(cetka, 0, 328, 384, 118)
            e.Graphics.FillRectangle(cetka, 51, 488, 428, 313)
            e.Graphics.FillRectangle(cetka, 568, 528, 116, 80)
            e.Graphics.FillRectangle(cetka, 479, 608, 282, 64)
            e.Graphics.FillRectangle(cetka, 51, 1010, 435, 194)
            e.Graphics.FillRectangle(cetka, 486, 1130, 276, 74)
        End Using

    End Sub

    ''' <summary>
    ''' Same as pnlJCI_Paint, with the rectangle set for the BIS layout.
    ''' </summary>
    Private Sub pnlBIS_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlBIS.Paint

        Using cetka As New SolidBrush(Color.PaleTurquoise)
            e.Graphics.FillRectangle(cetka, 56, 36, 478, 78)
            e.Graphics.FillRectangle(cetka, 56, 114, 426, 788)
            e.Graphics.FillRectangle(cetka, 572, 152, 116, 76)
            e.Graphics.FillRectangle(cetka, 482, 221, 282, 51)
            e.Graphics.FillRectangle(cetka, 572, 414, 116, 76)
            e.Graphics.FillRectangle(cetka, 482, 479, 282, 54)
            e.Graphics.FillRectangle(cetka, 572, 676, 116, 76)
            e.Graphics.FillRectangle(cetka, 482, 746, 282, 52)
        End Using

    End Sub


    ''' <summary>
    ''' Opens the DCV linked to the declaration, or after confirmation builds a new one with
    ''' UkupanBrojDCVBIS() BIS entries numbered from 1; if that count is 0 the loop adds none.
    ''' </summary>
    Private Sub KreirajDCV()


        Dim user As New clsDCVUser

        Dim brojDCV As String = ""

        brojDCV = user.UcitajBrojDCVZaDeklaraciju(JCI.BrojDokumenta)

        Dim dcv As clsDCV

        If brojDCV = "" Then

            If MessageBox.Show("Dokument nema za sebe vezan DCV." & vbNewLine & "Da li želite da kreirate DCV za dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If


            dcv = New clsDCV

            Dim brojBIS = UkupanBrojDCVBIS()

            For i As Integer = 1 To brojBIS

                Dim dcvBIS As New clsDCVBIS
                dcvBIS.RedniBroj = i

                dcv.DCVBIS.Add(dcvBIS)


            Next


            PopuniDCV(dcv)


        Else

            ' If a form for this DCV number is already open, it has just been brought to the front
            ' and no second copy is opened.
            If ProveriOtvoreneDokumete(brojDCV) = True Then

                Exit Sub

            Else

                dcv = user.UcitajDCV(brojDCV)


            End If


        End If

        Dim form As New frmDCV

        form.JCI = Me._JCI

        ' The Tag holds the DCV number that ProveriOtvoreneDokumete compares against; a new DCV
        ' gets an empty string here.
        form.Tag = brojDCV

        form.DCV = dcv


        form.Height = Screen.PrimaryScreen.Bounds.Height - 30

        form.StartPosition = FormStartPosition.CenterScreen

        form.Top = 1


        ' Registering the form before Show lets later calls find it while it is open.
        _Shared.ListaOtvorenihDokumenata.Add(form)

        form.Show()

    End Sub

    ''' <summary>
    ''' Returns True and activates the first open form whose Tag equals the number; a missing list
    ''' or no match gives False.
    ''' </summary>
    Private Function ProveriOtvoreneDokumete(ByVal BrojDokumenta As String) As Boolean

        If _Shared.ListaOtvorenihDokumenata Is Nothing Then

        Else

            For Each frm As Form In _Shared.ListaOtvorenihDokumenata

                If frm.Tag = BrojDokumenta Then
                    frm.Activate()
                    frm.BringToFront()


                    Return True

                End If

            Next


        End If


        Return False

    End Function


End Class
