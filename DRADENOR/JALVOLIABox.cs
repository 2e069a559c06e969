/*
 * Public static entry points that forward each call to PasswordProtector, LicenceState or
 * SignetState and then copy that class's last message into last_error, which LAST_ERROR returns.
 * The message reflects only the most recent forwarded call and is shared by all callers. Uncipher
 * adds a gate: it decrypts only when separator equals the hex MD5 of gateValue.
 */
namespace DRADENOR
{
    using java.lang;

    public class JALVOLIABox
    {
        /// <summary>
        /// Holds the message code of the last forwarded call, such as "GPP_IAS_0", or an empty
        /// string after a call that hit no error.
        /// </summary>
        private static string last_error;
        /// <summary>
        /// Uncipher compares this against a hash; any other value makes Uncipher return gateValue
        /// without decrypting and without changing last_error.
        /// </summary>
        [com.ms.vjsharp.cor.JavaFlags(12)]
        public static string separator;

        public JALVOLIABox()
        {
        }

        public static string LAST_ERROR()
        {
            return last_error;
        }

        private static void resetError()
        {
            last_error = "";
        }

        public static string SetRootPath(string rootPath)
        {
            // RegisterRootPath rewrites the shared CryptoHelper paths, and the licence and stamp
            // calls then read the paths it sets.
            string result = PasswordProtector.RegisterRootPath(rootPath);
            last_error = PasswordProtector.GetLastMessage();
            return result;
        }

        public static string GetProtectedPassword(string password)
        {
            string result = PasswordProtector.ProtectPassword(password);
            last_error = PasswordProtector.GetLastMessage();
            return result;
        }

        public static string GetSCAPGMLicence(string input, string key)
        {
            // GetSCAPGMLicence and SetJALVOLIAVendorData share LicenceState's message, in the same
            // way that the signet and stamp methods share SignetState's.
            string result = LicenceState.CreateLicence(input, key);
            last_error = LicenceState.GetLicenceMessage();
            return result;
        }

        public static string GetJALVOLIASignet(string input, string key)
        {
            string result = SignetState.ComputeSignet(input, key);
            last_error = SignetState.GetSignetMessage();
            return result;
        }

        public static string GetJALVOLIASignetUponString(string input, string key)
        {
            string result = SignetState.ComputeSignetFromString(input, key);
            last_error = SignetState.GetSignetMessage();
            return result;
        }

        public static string SetJALVOLIAStamp(string input, string key, string value)
        {
            string result = SignetState.ApplyStamp(input, key, value);
            last_error = SignetState.GetSignetMessage();
            return result;
        }

        public static string SetJALVOLIAStampUponString(string input, string key, string value)
        {
            string result = SignetState.ApplyStampToString(input, key, value);
            last_error = SignetState.GetSignetMessage();
            return result;
        }

        public static string SetJALVOLIAVendorData(string input, string key)
        {
            string result = LicenceState.StoreVendorData(input, key);
            last_error = LicenceState.GetLicenceMessage();
            return result;
        }

        public static string Uncipher(string input, string key)
        {
            string gateValue = "";
            string expected = CryptoHelper.ToHexString(CryptoHelper.ComputeMd5(com.ms.vjsharp.lang.StringImpl.getBytes(gateValue)));
            // compareTo returns 0 only for equal strings; on a mismatch, last_error keeps the
            // previous call's message.
            if (com.ms.vjsharp.lang.StringImpl.compareTo(separator, expected) != 0)
            {
                return gateValue;
            }

            string result = PasswordProtector.UncipherText(input, key);
            last_error = PasswordProtector.GetLastMessage();
            return result;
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
