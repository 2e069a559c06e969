''' <summary>
''' Tok NAP razmene sa carinom: ShowfrmNAPEPDStatus otvara prozor (bez čekanja) pre razmene,
''' AddStatusText dopisuje poruke, CloseForm ga zatvara na kraju. Isti prozor, otvoren sa ShowDialog,
''' prikazuje izveštaj poslednje razmene (rchIzvestajNAP). Pozivi sa druge niti idu preko Invoke.
''' </summary>
Public Class frmNAPEPDStatus

    Private Shared _Forma As frmNAPEPDStatus

    ''' <summary>Prozor koji trenutno prikazuje tok razmene, ili Nothing.</summary>
    Public Shared ReadOnly Property Forma() As frmNAPEPDStatus
        Get
            Return _Forma
        End Get
    End Property

    Public Shared Sub ShowfrmNAPEPDStatus(ByVal vlasnik As IWin32Window)
        Try
            If _Forma Is Nothing OrElse _Forma.IsDisposed Then
                _Forma = New frmNAPEPDStatus
                _Forma.StartPosition = FormStartPosition.CenterScreen
            End If
            _Forma.rchIzvestajNAP.Clear()
            If Not _Forma.Visible Then _Forma.Show(vlasnik)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Shared Sub AddStatusText(ByVal tekst As String)
        Dim f As frmNAPEPDStatus = _Forma
        If f Is Nothing OrElse f.IsDisposed Then Exit Sub
        If f.InvokeRequired Then
            f.BeginInvoke(New Action(Of String)(AddressOf AddStatusText), tekst)
            Exit Sub
        End If
        f.rchIzvestajNAP.AppendText(tekst)
        f.rchIzvestajNAP.ScrollToCaret()
    End Sub

    Public Shared Sub CloseForm()
        Dim f As frmNAPEPDStatus = _Forma
        If f Is Nothing OrElse f.IsDisposed Then Exit Sub
        If f.InvokeRequired Then
            f.BeginInvoke(New Action(AddressOf CloseForm))
            Exit Sub
        End If
        _Forma = Nothing
        f.Close()
    End Sub

    Private Sub cmdZatvori_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdZatvori.Click
        Me.Close()
    End Sub

    Private Sub frmNAPEPDStatus_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
