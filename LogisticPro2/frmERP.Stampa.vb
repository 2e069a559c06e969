Imports System.Drawing.Printing

''' <summary>Štampa izveštaja ERP prenosa (rchIzvestajERP) kroz pregled štampe frmStampaTabele.</summary>
Partial Public Class frmERP

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to each new PrintDocument stored here.
    ''' </summary>
    Private WithEvents _prnIzvestaj As PrintDocument
    Private _linije As String()
    ''' <summary>
    ''' The next report line to draw. It carries over between PrintPage calls, so each page
    ''' continues where the last one stopped.
    ''' </summary>
    Private _sledecaLinija As Integer

    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStampaj.Click
        Try
            _prnIzvestaj = New PrintDocument
            _prnIzvestaj.DocumentName = "Izveštaj ERP prenosa"
            Dim frmStampa As New frmStampaTabele
            frmStampa.Document = _prnIzvestaj
            frmStampa.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub prnIzvestaj_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles _prnIzvestaj.BeginPrint
        ' Each print run raises BeginPrint, so the lines are split again and the counter is reset;
        ' a second run then starts from the first line. CrLf becomes Lf first so that both line
        ' endings split the same way.
        _linije = rchIzvestajERP.Text.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
        _sledecaLinija = 0
    End Sub

    ''' <summary>Linije izveštaja redom, koliko staje na stranu; ostatak ide na sledeću.</summary>
    Private Sub prnIzvestaj_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles _prnIzvestaj.PrintPage
        Using font As New Font("Tahoma", 9), naslov As New Font("Tahoma", 9, FontStyle.Bold)
            Dim y As Single = e.MarginBounds.Top
            Dim visina As Single = font.GetHeight(e.Graphics)
            e.Graphics.DrawString(lblNaslov.Text, naslov, Brushes.Black, e.MarginBounds.Left, y)
            y += visina * 2
            ' A line is drawn only if its full height fits above the bottom margin. For example,
            ' with top 100, bottom 1000 and height 15, the title is at 100 and the lines run from
            ' 130 to 985, which is 58 lines per page.
            While _sledecaLinija < _linije.Length AndAlso y + visina <= e.MarginBounds.Bottom
                e.Graphics.DrawString(_linije(_sledecaLinija), font, Brushes.Black, e.MarginBounds.Left, y)
                y += visina
                _sledecaLinija += 1
            End While
        End Using
        ' An empty report still gives one page with the title, because Split returns one empty
        ' line.
        e.HasMorePages = _sledecaLinija < _linije.Length
    End Sub

End Class
