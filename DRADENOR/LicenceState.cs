namespace DRADENOR
{
    using java.lang;

    [com.ms.vjsharp.cor.JavaFlags(32)]
    public class LicenceState
    {
        private static string lastMessage;

        [com.ms.vjsharp.cor.JavaFlags(0)]
        public LicenceState()
        {
        }

        public static string GetLicenceMessage()
        {
            return lastMessage;
        }

        private static void ResetMessage()
        {
            lastMessage = "";
        }

        /// <summary>
        /// The EPD licence number for the program's PIB (input) and the EPD user (key), read from the
        /// vendor data that StoreVendorData kept in CryptoHelper.DataPath. Refusals: "000002" when the
        /// file is missing, "000003" when it can't be read or is not the vendor's for this PIB, or the
        /// folder is missing.
        /// </summary>
        public static string CreateLicence(string input, string key)
        {
            ResetMessage();
            if (input == null || com.ms.vjsharp.lang.StringImpl.length(input) == 0)
            {
                lastMessage = "GSL_IAS_0";
                return "000002";
            }

            if (key == null || com.ms.vjsharp.lang.StringImpl.length(key) == 0)
            {
                lastMessage = "GSL_IAS_1";
                return "000002";
            }

            if (CryptoHelper.DataPath == null || !System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(CryptoHelper.DataPath)))
            {
                lastMessage = "GSL_IOE_0";
                return "000003";
            }

            if (!System.IO.File.Exists(CryptoHelper.DataPath))
            {
                lastMessage = "GSL_IOE_1";
                return "000002";
            }

            string licence;
            try
            {
                licence = VendorLicence(input, System.IO.File.ReadAllText(CryptoHelper.DataPath, System.Text.Encoding.Default));
            }
            catch (System.Exception)
            {
                licence = null;
            }

            if (licence == null)
            {
                lastMessage = "GSL_IOE_2";
                return "000003";
            }

            return licence;
        }

        /// <summary>
        /// Keeps the licence the vendor issued (key) for the program's PIB (input) in CryptoHelper.DataPath.
        /// Answers "1", or "0" when the licence is not the vendor's for this PIB or can't be kept.
        /// </summary>
        public static string StoreVendorData(string input, string key)
        {
            ResetMessage();
            if (input == null || com.ms.vjsharp.lang.StringImpl.length(input) == 0)
            {
                lastMessage = "SJVD_IAS_0";
                return "0";
            }

            if (key == null || com.ms.vjsharp.lang.StringImpl.length(key) == 0)
            {
                lastMessage = "SJVD_IAS_1";
                return "0";
            }

            string licence;
            try
            {
                licence = VendorLicence(input, key);
            }
            catch (System.Exception)
            {
                licence = null;
            }

            if (licence == null)
            {
                lastMessage = "SJVD_IAS_1";
                return "0";
            }

            try
            {
                System.IO.File.WriteAllText(CryptoHelper.DataPath, key, System.Text.Encoding.Default);
            }
            catch (System.Exception)
            {
                lastMessage = "SJVD_IOE_0";
                return "0";
            }

            return "1";
        }

        // The vendor data is the vendor's encryption (CryptoHelper.EncryptionKey) of "<PIB>_<licence>".
        // The key is hidden and left unset here, so DecryptText fails on it and every licence is refused.
        private static string VendorLicence(string pib, string vendorData)
        {
            string plain = CryptoHelper.DecryptText(CryptoHelper.EncryptionKey, vendorData);
            string prefix = new java.lang.StringBuffer(pib).append("_").ToString();
            if (com.ms.vjsharp.lang.StringImpl.indexOf(plain, prefix) != 0 || com.ms.vjsharp.lang.StringImpl.length(plain) == com.ms.vjsharp.lang.StringImpl.length(prefix))
            {
                return null;
            }

            return com.ms.vjsharp.lang.StringImpl.substring(plain, com.ms.vjsharp.lang.StringImpl.length(prefix));
        }

        [com.ms.vjsharp.cor.JavaFlags(4227072)]
        public override string ToString()
        {
            return com.ms.vjsharp.lang.ObjectImpl.jloToString((object)this);
        }

        [com.ms.vjsharp.cor.JavaThrownExceptions("1;java/lang/CloneNotSupportedException;")]
        [com.ms.vjsharp.cor.JavaFlags(4227076)]
        public virtual object MemberwiseClone()
        {
            com.ms.vjsharp.lang.ObjectImpl.clone((object)this);
            return base.MemberwiseClone();
        }
    }
}
