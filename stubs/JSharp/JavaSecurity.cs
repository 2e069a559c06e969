// Stand-in for the J# runtime (vjslib.dll, Visual J# redistributable): java.security.MessageDigest
// (MD5 only, the one algorithm DRADENOR asks for) and its exceptions.
namespace java.security
{
    public class GeneralSecurityException : java.lang.Exception
    {
        public GeneralSecurityException(string message) : base(message) { }
    }

    public class NoSuchAlgorithmException : GeneralSecurityException
    {
        public NoSuchAlgorithmException(string message) : base(message) { }
    }

    public class MessageDigest
    {
        private MessageDigest() { }

        [com.ms.vjsharp.cor.JavaThrownExceptions("1;java/security/NoSuchAlgorithmException;")]
        public static MessageDigest getInstance(string algorithm)
        {
            // Only MD5 is offered here; the Java runtime also provides SHA-1 and others, which
            // this stub rejects with NoSuchAlgorithmException.
            if (!string.Equals(algorithm, "MD5", System.StringComparison.OrdinalIgnoreCase))
            {
                throw new NoSuchAlgorithmException(algorithm + " MessageDigest not available");
            }

            return new MessageDigest();
        }

        public sbyte[] digest(sbyte[] input)
        {
            byte[] ulaz = new byte[input.Length];
            System.Buffer.BlockCopy(input, 0, ulaz, 0, input.Length);
            byte[] hes;
            using (System.Security.Cryptography.MD5 md5 = System.Security.Cryptography.MD5.Create())
            {
                hes = md5.ComputeHash(ulaz);
            }

            sbyte[] izlaz = new sbyte[hes.Length];
            System.Buffer.BlockCopy(hes, 0, izlaz, 0, hes.Length);
            return izlaz;
        }
    }
}
