Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Polje za unos na obrascima. Blokirano i TotalnoBlokirano odbijaju unos sa tastature (tekst se
''' i dalje menja iz koda), NumberOnly pušta samo brojeve sa najviše BrojDecimala decimala i na
''' izlasku ih formatira, polje u fokusu dobija FocusColor, a polje sa greškom boju BojaGreska.
''' Enter prelazi na sledeće polje osim kad je AcceptsEnter uključen.
''' </summary>
Public Class TextBoxEx
    Inherits TextBox

#Region "Polja"
    Private _blokirano As Boolean = False
    Private _totalnoBlokirano As Boolean = False
    Private _greska As Boolean = False
    Private _numberOnly As Boolean = False
    Private _brojDecimala As Integer = 0
    Private _selectOnEnter As Boolean = True
    Private _acceptsEnter As Boolean = False
    Private _useFocusColor As Boolean = True
    Private _focusColor As Color = Color.Khaki
    Private _bojaBlokirano As Color = Color.PaleTurquoise
    Private _bojaGreska As Color = Color.Red
    Private _osnovnaBoja As Color = Color.Empty
    Private _osnovnaBojaTeksta As Color = Color.Empty
    Private _menjaBoju As Boolean = False
    Private _selektujPosleKlika As Boolean = False
#End Region

#Region "Osobine"
    ''' <summary>Korisnik ne može da menja tekst (F-tasteri i kod rade i dalje).</summary>
    <DefaultValue(False)>
    Public Property Blokirano() As Boolean
        Get
            Return _blokirano
        End Get
        Set(ByVal value As Boolean)
            _blokirano = value
            PostaviBoju()
        End Set
    End Property

    ''' <summary>Polje je potpuno zaključano: ni unos ni predefinisan tekst, kalkulator i šifarnici.</summary>
    <DefaultValue(False)>
    Public Property TotalnoBlokirano() As Boolean
        Get
            Return _totalnoBlokirano
        End Get
        Set(ByVal value As Boolean)
            _totalnoBlokirano = value
            PostaviBoju()
        End Set
    End Property

    ''' <summary>Vrednost u polju ne slaže se sa ostalim poljima: tekst se ispisuje bojom BojaGreska.</summary>
    <DefaultValue(False)>
    Public Property Greska() As Boolean
        Get
            Return _greska
        End Get
        Set(ByVal value As Boolean)
            _greska = value
            PostaviBoju()
        End Set
    End Property

    <DefaultValue(False)>
    Public Property NumberOnly() As Boolean
        Get
            Return _numberOnly
        End Get
        Set(ByVal value As Boolean)
            _numberOnly = value
        End Set
    End Property

    <DefaultValue(0)>
    Public Property BrojDecimala() As Integer
        Get
            Return _brojDecimala
        End Get
        Set(ByVal value As Integer)
            _brojDecimala = value
        End Set
    End Property

    <DefaultValue(True)>
    Public Property SelectOnEnter() As Boolean
        Get
            Return _selectOnEnter
        End Get
        Set(ByVal value As Boolean)
            _selectOnEnter = value
        End Set
    End Property

    ''' <summary>Enter ostaje u polju (i ide formi); inače Enter prelazi na sledeće polje.</summary>
    <DefaultValue(False)>
    Public Property AcceptsEnter() As Boolean
        Get
            Return _acceptsEnter
        End Get
        Set(ByVal value As Boolean)
            _acceptsEnter = value
        End Set
    End Property

    <DefaultValue(True)>
    Public Property UseFocusColor() As Boolean
        Get
            Return _useFocusColor
        End Get
        Set(ByVal value As Boolean)
            _useFocusColor = value
        End Set
    End Property

    Public Property FocusColor() As Color
        Get
            Return _focusColor
        End Get
        Set(ByVal value As Color)
            _focusColor = value
        End Set
    End Property

    Public Property BojaBlokirano() As Color
        Get
            Return _bojaBlokirano
        End Get
        Set(ByVal value As Color)
            _bojaBlokirano = value
            PostaviBoju()
        End Set
    End Property

    Public Property BojaGreska() As Color
        Get
            Return _bojaGreska
        End Get
        Set(ByVal value As Color)
            _bojaGreska = value
            PostaviBoju()
        End Set
    End Property

    Public Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As Color)
            If Not _menjaBoju Then _osnovnaBoja = value
            MyBase.BackColor = value
        End Set
    End Property

    Public Overrides Property ForeColor() As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal value As Color)
            If Not _menjaBoju Then _osnovnaBojaTeksta = value
            MyBase.ForeColor = value
            If Not _menjaBoju Then PostaviBoju()
        End Set
    End Property

    Private ReadOnly Property ZakljucanUnos() As Boolean
        Get
            Return _blokirano OrElse _totalnoBlokirano
        End Get
    End Property
#End Region

#Region "Boje"
    ''' <summary>Boja pozadine: u fokusu FocusColor, zaključano BojaBlokirano, inače boja iz dizajnera.</summary>
    Private Sub PostaviBoju()
        _menjaBoju = True
        Try
            Dim pozadina As Color = _osnovnaBoja
            If ZakljucanUnos AndAlso Not _bojaBlokirano.IsEmpty Then
                pozadina = _bojaBlokirano
            ElseIf Focused AndAlso _useFocusColor AndAlso Not _focusColor.IsEmpty Then
                pozadina = _focusColor
            End If
            If pozadina.IsEmpty Then pozadina = SystemColors.Window
            MyBase.BackColor = pozadina

            Dim tekst As Color = _osnovnaBojaTeksta
            If _greska AndAlso Not _bojaGreska.IsEmpty Then tekst = _bojaGreska
            If tekst.IsEmpty Then tekst = SystemColors.WindowText
            MyBase.ForeColor = tekst
        Finally
            _menjaBoju = False
        End Try
    End Sub
#End Region

#Region "Dogadjaji"
    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        MyBase.OnEnter(e)
        PostaviBoju()
        If _selectOnEnter Then
            SelectAll()
            ' Klik mišem bi izbor odmah poništio, pa se tekst označava i posle klika.
            _selektujPosleKlika = (MouseButtons And MouseButtons.Left) = MouseButtons.Left
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal mevent As MouseEventArgs)
        MyBase.OnMouseUp(mevent)
        If _selektujPosleKlika Then
            _selektujPosleKlika = False
            If SelectionLength = 0 Then SelectAll()
        End If
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        MyBase.OnGotFocus(e)
        PostaviBoju()
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If _numberOnly AndAlso Not ZakljucanUnos Then FormatirajBroj()
        MyBase.OnLeave(e)
        PostaviBoju()
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
        MyBase.OnLostFocus(e)
        PostaviBoju()
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.Handled Then Exit Sub
        If e.KeyCode = Keys.Enter AndAlso Not _acceptsEnter AndAlso e.Modifiers = Keys.None Then
            e.Handled = True
            e.SuppressKeyPress = True
            ' Sledeće polje po TabIndex-u na celoj formi, i preko granica panela.
            Dim kontejner As Control = If(CType(FindForm(), Control), Parent)
            If kontejner IsNot Nothing Then kontejner.SelectNextControl(Me, True, True, True, True)
        ElseIf ZakljucanUnos AndAlso (e.KeyCode = Keys.Delete OrElse (e.Control AndAlso (e.KeyCode = Keys.V OrElse e.KeyCode = Keys.X))) Then
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If e.Handled Then Exit Sub
        If ZakljucanUnos Then
            e.Handled = True
        ElseIf _numberOnly AndAlso Not DozvoljenZnak(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_PASTE As Integer = &H302
        Const WM_CUT As Integer = &H300
        If (m.Msg = WM_PASTE OrElse m.Msg = WM_CUT) AndAlso ZakljucanUnos Then Exit Sub
        MyBase.WndProc(m)
    End Sub
#End Region

#Region "Brojevi"
    Private Shared ReadOnly Property DecimalniZnak() As String
        Get
            Return CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End Get
    End Property

    ''' <summary>
    ''' Znak koji se sme upisati u numeričko polje na mestu kursora: cifra, minus na početku,
    ''' jedan decimalni znak (i tačka ili zarez umesto njega) kad polje ima decimale, i cifra
    ''' iza decimalnog znaka samo dok ih nema više od BrojDecimala.
    ''' </summary>
    Protected Function DozvoljenZnak(ByVal znak As Char) As Boolean
        If Char.IsControl(znak) Then Return True
        Dim pre As String = Text.Substring(0, SelectionStart)
        Dim posle As String = Text.Substring(SelectionStart + SelectionLength)
        Dim ostatak As String = pre & posle
        If Char.IsDigit(znak) Then
            Dim poz As Integer = ostatak.IndexOf(DecimalniZnak)
            If poz >= 0 AndAlso pre.Length > poz Then
                Return ostatak.Length - poz - DecimalniZnak.Length < _brojDecimala
            End If
            Return True
        End If
        If znak = "-"c Then Return pre.Length = 0 AndAlso Not ostatak.Contains("-")
        If _brojDecimala > 0 AndAlso (znak.ToString() = DecimalniZnak OrElse znak = "."c OrElse znak = ","c) Then
            If ostatak.Contains(DecimalniZnak) Then Return False
            If znak.ToString() <> DecimalniZnak Then
                ' Tačka ili zarez sa numeričkog dela tastature upisuju se kao decimalni znak.
                Dim poz As Integer = SelectionStart
                Text = pre & DecimalniZnak & posle
                SelectionStart = poz + DecimalniZnak.Length
                Return False
            End If
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Broj iz polja se ispisuje sa BrojDecimala decimala. Celobrojna polja (šifre sa vodećim
    ''' nulama) i prazno polje ostaju kako su upisani.
    ''' </summary>
    Protected Sub FormatirajBroj()
        If _brojDecimala <= 0 OrElse Text.Trim() = "" Then Exit Sub
        Dim vrednost As Decimal
        If Decimal.TryParse(Text.Trim(), NumberStyles.Number, CultureInfo.CurrentCulture, vrednost) Then
            Dim novi As String = vrednost.ToString("N" & _brojDecimala.ToString(), CultureInfo.CurrentCulture)
            If novi <> Text Then Text = novi
        End If
    End Sub
#End Region

End Class
