''' <summary>
''' A plain calculator: keys or buttons for digits, the decimal separator and + - * /, Enter or = for
''' the result. txtDisplej holds the number in the current culture, without group separators, so
''' the callers read it with Decimal.Parse. With ZaPrebacivanje, Enter also closes the form with OK
''' so the caller takes the result; without it the form only calculates. The tape (txtTraka) lives
''' in _Shared.strKalkulatorTraka, so it is kept from one opening to the next.
''' </summary>
Public Class frmKalkulator

#Region "Deklaracije"
    Private _ZaPrebacivanje As Boolean = False

    Private _Zbir As Decimal = 0
    ''' <summary>
    ''' The operation waiting for the next number: "+", "-", "*", "/" or "" for none.
    ''' </summary>
    Private _Operacija As String = ""
    ''' <summary>
    ''' True after an operation or a result: the next digit starts a new number.
    ''' </summary>
    Private _NoviBroj As Boolean = True

    Private _Separator As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
#End Region

#Region "Properties"
    Public Property ZaPrebacivanje() As Boolean
        Get
            Return _ZaPrebacivanje
        End Get
        Set(ByVal value As Boolean)
            _ZaPrebacivanje = value
            cmdPrebaci.Visible = value
            lblStatus.Text = IIf(value, "(Enter) Prebaci    (Esc) Izlaz", "(Enter) =    (Esc) Izlaz")
        End Set
    End Property
#End Region

#Region "Inicijalizacija"
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        cmdZarez.Text = _Separator
        cmdZarez.Tag = _Separator
        cmdPrebaci.Visible = False
        txtTraka.Text = _Shared.strKalkulatorTraka
    End Sub
#End Region

#Region "Racunanje"
    Private Sub UnesiZnak(ByVal znak As String)
        If _NoviBroj Then
            txtDisplej.Text = "0"
            _NoviBroj = False
        End If

        If znak = _Separator Then
            If Not txtDisplej.Text.Contains(_Separator) Then txtDisplej.Text &= _Separator
        ElseIf txtDisplej.Text = "0" Then
            txtDisplej.Text = znak
        Else
            txtDisplej.Text &= znak
        End If
    End Sub

    ''' <summary>
    ''' Applies the waiting operation to the number on the display. Division by zero leaves the total
    ''' as it was and says so.
    ''' </summary>
    Private Sub Izracunaj()
        Dim broj As Decimal = Decimal.Parse(txtDisplej.Text)
        Select Case _Operacija
            Case "+" : _Zbir += broj
            Case "-" : _Zbir -= broj
            Case "*" : _Zbir *= broj
            Case "/"
                If broj = 0 Then
                    MessageBox.Show("Deljenje nulom nije moguće!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    _Zbir /= broj
                End If
            Case Else : _Zbir = broj
        End Select
        txtDisplej.Text = PrikaziBroj(_Zbir)
    End Sub

    Private Sub Operacija(ByVal op As String)
        Try
            ' Two operation keys in a row only change the operation.
            If Not _NoviBroj OrElse _Operacija = "" Then
                DodajUTraku(txtDisplej.Text & " " & op)
                Izracunaj()
            Else
                DodajUTraku(op)
            End If
            _Operacija = op
            _NoviBroj = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Jednako()
        Try
            If _Operacija <> "" AndAlso Not _NoviBroj Then
                DodajUTraku(txtDisplej.Text & " =")
                Izracunaj()
                DodajUTraku(txtDisplej.Text)
                DodajUTraku("----------")
            End If
            _Operacija = ""
            _NoviBroj = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Ponisti()
        _Zbir = 0
        _Operacija = ""
        _NoviBroj = True
        txtDisplej.Text = "0"
    End Sub

    Private Sub ObrisiZnak()
        If _NoviBroj Then Exit Sub
        If txtDisplej.Text.Length > 1 Then
            txtDisplej.Text = txtDisplej.Text.Substring(0, txtDisplej.Text.Length - 1)
        Else
            txtDisplej.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' At most ten decimals and no group separators, so Decimal.Parse reads the text back.
    ''' </summary>
    Private Function PrikaziBroj(ByVal broj As Decimal) As String
        Return Math.Round(broj, 10).ToString("0.##########")
    End Function

    Private Sub DodajUTraku(ByVal red As String)
        _Shared.strKalkulatorTraka &= red & vbCrLf
        txtTraka.Text = _Shared.strKalkulatorTraka
        txtTraka.SelectionStart = txtTraka.TextLength
        txtTraka.ScrollToCaret()
    End Sub

    Private Sub Prebaci()
        Jednako()
        Me.DialogResult = DialogResult.OK
    End Sub
#End Region

#Region "Handlers"
    Private Sub Taster_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click,
        cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click, cmdZarez.Click, cmdPlus.Click, cmdMinus.Click, cmdPuta.Click, cmdPodeljeno.Click, cmdJednako.Click
        ObradiZnak(CStr(CType(sender, Control).Tag))
    End Sub

    Private Sub ObradiZnak(ByVal znak As String)
        Select Case znak
            Case "+", "-", "*", "/" : Operacija(znak)
            Case "=" : Jednako()
            Case Else : UnesiZnak(znak)
        End Select
    End Sub

    Private Sub cmdPonisti_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPonisti.Click
        Ponisti()
    End Sub

    Private Sub cmdBrisiTraku_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBrisiTraku.Click
        _Shared.strKalkulatorTraka = ""
        txtTraka.Clear()
    End Sub

    Private Sub cmdPrebaci_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrebaci.Click
        Prebaci()
    End Sub

    ''' <summary>
    ''' KeyPreview brings the typed characters here; both "." and "," type the decimal separator.
    ''' </summary>
    Private Sub frmKalkulator_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "+"c, "-"c, "*"c, "/"c, "="c
                ObradiZnak(e.KeyChar)
                e.Handled = True
            Case "."c, ","c
                ObradiZnak(_Separator)
                e.Handled = True
        End Select
    End Sub

    Private Sub frmKalkulator_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                If _ZaPrebacivanje Then Prebaci() Else Jednako()
            Case Keys.Escape
                Me.Close()
            Case Keys.Back
                e.Handled = True
                ObrisiZnak()
            Case Keys.Delete
                e.Handled = True
                Ponisti()
        End Select
    End Sub
#End Region

End Class
