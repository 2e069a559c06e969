Imports System.Security.Cryptography
Imports System.Text

Namespace Encryption

    ''' <summary>
    ''' Niz bajtova za šifrovanje: iz teksta (UTF-8), iz heksadecimalnog zapisa ili kao ključ.
    ''' </summary>
    Public Class Data

        ''' <summary>
        ''' Starts as an empty array rather than Nothing, so ToHex returns "" and ToString returns
        ''' "" for an instance built with the parameterless constructor.
        ''' </summary>
        Private _Bytes() As Byte = New Byte() {}

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Encodes the text as UTF-8, so "ab" becomes the two bytes 0x61 0x62; ToString reverses
        ''' this.
        ''' </summary>
        Public Sub New(ByVal tekst As String)
            _Bytes = Encoding.UTF8.GetBytes(tekst)
        End Sub

        Public Sub New(ByVal bajtovi() As Byte)
            ' Keeps the caller's array reference as it is, so later changes to that array are seen
            ' through Bytes.
            _Bytes = bajtovi
        End Sub

        Public Property Bytes() As Byte()
            Get
                Return _Bytes
            End Get
            Set(ByVal value As Byte())
                _Bytes = value
            End Set
        End Property

        Public Property Hex() As String
            Get
                Return ToHex()
            End Get
            Set(ByVal value As String)
                ' Length \ 2 rounds down: "0A1" gives one byte (10) and the odd last character is
                ' ignored, and "" gives a zero-length array. A pair that is not hex makes
                ' Convert.ToByte throw FormatException.
                Dim b((value.Length \ 2) - 1) As Byte
                For i As Integer = 0 To b.Length - 1
                    b(i) = Convert.ToByte(value.Substring(i * 2, 2), 16)
                Next
                _Bytes = b
            End Set
        End Property

        ''' <summary>
        ''' Writes two uppercase hex digits per byte, so bytes {10, 255} become "0AFF", which the
        ''' Hex setter reads back to the same bytes.
        ''' </summary>
        Public Function ToHex() As String
            Dim sb As New StringBuilder
            For Each b As Byte In _Bytes
                sb.Append(b.ToString("X2"))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Decodes the bytes as UTF-8 text; byte sequences that are not valid UTF-8 come out as
        ''' replacement characters instead of raising an error.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Encoding.UTF8.GetString(_Bytes)
        End Function

    End Class

    ''' <summary>
    ''' Simetrično šifrovanje podataka izabranim algoritmom; ključ se svodi na dozvoljenu dužinu algoritma.
    ''' </summary>
    Public Class Symmetric

        Public Enum Provider
            DES
            RC2
            Rijndael
            TripleDES
        End Enum

        ''' <summary>
        ''' A single algorithm instance is used by both Encrypt and Decrypt; each call overwrites
        ''' its Key, while the IV chosen in the constructor is kept.
        ''' </summary>
        Private _Algoritam As SymmetricAlgorithm

        Public Sub New(ByVal algoritam As Provider, ByVal podrazumevaniIV As Boolean)
            Select Case algoritam
                Case Provider.DES
                    _Algoritam = New DESCryptoServiceProvider
                Case Provider.RC2
                    _Algoritam = New RC2CryptoServiceProvider
                Case Provider.Rijndael
                    _Algoritam = New RijndaelManaged
                Case Provider.TripleDES
                    _Algoritam = New TripleDESCryptoServiceProvider
            End Select
            If podrazumevaniIV Then
                ' Sets the IV to zero bytes, one block long: 64-bit blocks give 8 bytes and
                ' Rijndael's 128-bit default gives 16. When this is False, the instance keeps its
                ' own generated IV, and decryption then needs that same instance or that same IV.
                _Algoritam.IV = New Byte(_Algoritam.BlockSize \ 8 - 1) {}
            End If
        End Sub

        Private Sub PostaviKljuc(ByVal kljuc As Data)
            ' Takes the largest size in the first legal range, in bytes: for example 32 for
            ' Rijndael, 24 for TripleDES, 16 for RC2 and 8 for DES. A shorter key is padded with
            ' zero bytes and a longer one is cut, so a 10-byte key becomes 10 key bytes plus 22
            ' zeros under Rijndael.
            Dim duzina As Integer = _Algoritam.LegalKeySizes(0).MaxSize \ 8
            Dim k(duzina - 1) As Byte
            Array.Copy(kljuc.Bytes, k, Math.Min(duzina, kljuc.Bytes.Length))
            _Algoritam.Key = k
        End Sub

        Public Function Encrypt(ByVal podaci As Data, ByVal kljuc As Data) As Data
            ' The key must be set before CreateEncryptor, because the transform takes the Key and
            ' IV the algorithm holds at that moment.
            PostaviKljuc(kljuc)
            Using t As ICryptoTransform = _Algoritam.CreateEncryptor()
                ' Encrypts the whole array in one call, with the algorithm's default padding. With
                ' an 8-byte block, 10 input bytes give 16 output bytes, and 16 input bytes give
                ' 24.
                Return New Data(t.TransformFinalBlock(podaci.Bytes, 0, podaci.Bytes.Length))
            End Using
        End Function

        Public Function Decrypt(ByVal podaci As Data, ByVal kljuc As Data) As Data
            PostaviKljuc(kljuc)
            Using t As ICryptoTransform = _Algoritam.CreateDecryptor()
                ' This needs the same provider, key bytes and IV that were used for Encrypt; when
                ' these differ, the padding check can throw CryptographicException.
                Return New Data(t.TransformFinalBlock(podaci.Bytes, 0, podaci.Bytes.Length))
            End Using
        End Function

    End Class

End Namespace
