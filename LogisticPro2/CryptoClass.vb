''' <summary>Šifrovanje lozinki iz podešavanja (ERP lozinka) zadatim ključem; šifrat je heksadecimalan tekst.</summary>
Public Class CryptoClass

    ''' <summary>
    ''' Encrypts Tekst under Kljuc with the Rijndael provider and returns the result as hex text,
    ''' the form Decrypt reads back.
    ''' </summary>
    Public Function Encrypt(ByVal Tekst As String, ByVal Kljuc As String) As String
        Dim symm As New Encryption.Symmetric(Encryption.Symmetric.Provider.Rijndael, True)
        Return symm.Encrypt(New Encryption.Data(Tekst), New Encryption.Data(Kljuc)).ToHex()
    End Function

    ''' <summary>
    ''' Loads the hex text into a Data object and decrypts it with Kljuc; this only undoes Encrypt
    ''' when both use the same key and the same provider arguments.
    ''' </summary>
    Public Function Decrypt(ByVal Sifrat As String, ByVal Kljuc As String) As String
        Dim symm As New Encryption.Symmetric(Encryption.Symmetric.Provider.Rijndael, True)
        Dim podaci As New Encryption.Data()
        podaci.Hex = Sifrat
        Return symm.Decrypt(podaci, New Encryption.Data(Kljuc)).ToString()
    End Function

End Class
