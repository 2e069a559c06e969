/*
 * Keeps the last message code of its own calls and carries out three operations. RegisterRootPath
 * rewrites the shared CryptoHelper paths from a root folder. ProtectPassword encrypts a password
 * and appends "_" and a hex checksum, and UncipherText drops everything from the first "_" and
 * decrypts the rest. Each public method clears the message first, so after a call it is either ""
 * or the code of the failure that call hit.
 */
namespace DRADENOR
{
    using java.io;
    using java.lang;

    [com.ms.vjsharp.cor.JavaFlags(32)]
    public class PasswordProtector
    {
        private static string lastMessage;

        [com.ms.vjsharp.cor.JavaFlags(0)]
        public PasswordProtector()
        {
        }

        public static string GetLastMessage()
        {
            return lastMessage;
        }

        private static void ResetMessage()
        {
            lastMessage = "";
        }

        public static string RegisterRootPath(string rootPath)
        {
            ResetMessage();
            if (rootPath == null)
            {
                // A null root answers "0" with SUP_IAS_0; any other value, even an empty one,
                // answers "1".
                lastMessage = "SUP_IAS_0";
                return "0";
            }

            // RootPath becomes root + RootSuffix, and PathTail and DataPath get that RootPath in
            // front of their current values, so a second call builds on paths that are already
            // prefixed.
            java.lang.StringBuffer builder = new java.lang.StringBuffer(com.ms.vjsharp.lang.StringImpl.valueOf((object)rootPath));
            CryptoHelper.RootPath = builder.append(CryptoHelper.RootSuffix).ToString();
            builder = new java.lang.StringBuffer(com.ms.vjsharp.lang.StringImpl.valueOf((object)CryptoHelper.RootPath));
            CryptoHelper.PathTail = builder.append(CryptoHelper.PathTail).ToString();
            builder = new java.lang.StringBuffer(com.ms.vjsharp.lang.StringImpl.valueOf((object)CryptoHelper.RootPath));
            CryptoHelper.DataPath = builder.append(CryptoHelper.DataPath).ToString();
            return "1";
        }

        public static string ProtectPassword(string password)
        {
            ResetMessage();
            if (password == null || password.Length == 0)
            {
                lastMessage = "GPP_IAS_0";
                return "";
            }

            string protectionKey = "PROTECTION_KEY_PLACEHOLDER";
            string checksumSource = "";
            // The checksum is the hex MD5 of checksumSource, so it is the same for every password,
            // and UncipherText does not read it.
            string checksum = CryptoHelper.ToHexString(CryptoHelper.ComputeMd5(com.ms.vjsharp.lang.StringImpl.getBytes(checksumSource)));
            // EncryptText returns Base64, which contains no "_", so the first "_" in the result
            // always marks the start of the checksum.
            string cipherText = CryptoHelper.EncryptText(protectionKey, password);
            java.lang.StringBuffer builder = new java.lang.StringBuffer(com.ms.vjsharp.lang.StringImpl.valueOf((object)cipherText));
            return builder.append("_").append(checksum).ToString();
        }

        /// <summary>
        /// The reverse of ProtectPassword: the text before the "_" checksum, decrypted with the key.
        /// </summary>
        public static string UncipherText(string input, string key)
        {
            ResetMessage();
            if (input == null || com.ms.vjsharp.lang.StringImpl.length(input) == 0)
            {
                lastMessage = "UNC_IAS_0";
                return "";
            }

            if (key == null || com.ms.vjsharp.lang.StringImpl.length(key) == 0)
            {
                lastMessage = "UNC_IAS_1";
                return "";
            }

            // Without a "_", the whole input is taken as cipher text.
            int end = com.ms.vjsharp.lang.StringImpl.indexOf(input, "_");
            string cipherText = end < 0 ? input : com.ms.vjsharp.lang.StringImpl.substring(input, 0, end);
            try
            {
                return CryptoHelper.DecryptText(key, cipherText);
            }
            catch (System.Exception)
            {
                // Any failure while decoding or decrypting reports the same code as an empty
                // input.
                lastMessage = "UNC_IAS_0";
                return "";
            }
        }

        [com.ms.vjsharp.cor.JavaFlags(4227072)]
        public override string ToString()
        {
            return com.ms.vjsharp.lang.ObjectImpl.jloToString((object)this);
        }

        [com.ms.vjsharp.cor.JavaFlags(4227076)]
        [com.ms.vjsharp.cor.JavaThrownExceptions("1;java/lang/CloneNotSupportedException;")]
        public virtual object MemberwiseClone()
        {
            com.ms.vjsharp.lang.ObjectImpl.clone((object)this);
            return base.MemberwiseClone();
        }
    }
}
