namespace DRADENOR
{
    using java.lang;

    [com.ms.vjsharp.cor.JavaFlags(32)]
    public class SignetState
    {
        private static string lastMessage;

        [com.ms.vjsharp.cor.JavaFlags(0)]
        public SignetState()
        {
        }

        public static string GetSignetMessage()
        {
            return lastMessage;
        }

        private static void ResetMessage()
        {
            lastMessage = "";
        }

        /// <summary>
        /// The control number of the declaration in the file named by input (read through the default
        /// code page); see ComputeSignetFromString.
        /// </summary>
        public static string ComputeSignet(string input, string key)
        {
            ResetMessage();
            string text = ReadDeclaration(input, "GJS");
            if (text == null)
            {
                return "";
            }

            return Signet(text, key, "GJS");
        }

        /// <summary>
        /// The control number of a declaration's text (input) for its document number (key): the short
        /// hash of the text without its submission date, so that the number is the same before and after
        /// customs set the date. Where a stamp was recorded for the number (ApplyStampToString), the
        /// text must be the stamped one, otherwise the answer is "" and the message says why.
        /// </summary>
        public static string ComputeSignetFromString(string input, string key)
        {
            ResetMessage();
            return Signet(input, key, "GJSUS");
        }

        /// <summary>
        /// Records customs' acceptance of the declaration in the file named by input; see
        /// ApplyStampToString.
        /// </summary>
        public static string ApplyStamp(string input, string key, string value)
        {
            ResetMessage();
            string text = ReadDeclaration(input, "SJS");
            if (text == null)
            {
                return "0";
            }

            return Stamp(text, key, value, "SJS");
        }

        /// <summary>
        /// Records customs' acceptance of a declaration's text (input) under its document number (key)
        /// with the submission date customs gave (value): the control number of the accepted text and
        /// the date go into the stamp folder (CryptoHelper.PathTail, set by JALVOLIABox.SetRootPath).
        /// Answers "1", or "0" with a message.
        /// </summary>
        public static string ApplyStampToString(string input, string key, string value)
        {
            ResetMessage();
            return Stamp(input, key, value, "SJSUS");
        }

        private static string Signet(string text, string number, string code)
        {
            if (text == null || com.ms.vjsharp.lang.StringImpl.length(text) == 0)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IAS_0").ToString();
                return "";
            }

            if (number == null || com.ms.vjsharp.lang.StringImpl.length(number) == 0)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IAS_1").ToString();
                return "";
            }

            string signet;
            try
            {
                signet = CryptoHelper.ComputeShortHash(CryptoHelper.StripSubmissionTags(text), number);
            }
            catch (java.lang.Exception)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IAS_0").ToString();
                return "";
            }

            string stamped;
            try
            {
                stamped = ReadStampedSignet(number);
            }
            catch (System.Exception)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IOE_0").ToString();
                return "";
            }

            if (stamped != null && !com.ms.vjsharp.lang.StringImpl.equals(stamped, (object)signet))
            {
                lastMessage = new java.lang.StringBuffer(code).append("_STM_0").ToString();
                return "";
            }

            return signet;
        }

        private static string Stamp(string text, string number, string date, string code)
        {
            if (text == null || com.ms.vjsharp.lang.StringImpl.length(text) == 0)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IAS_0").ToString();
                return "0";
            }

            if (number == null || com.ms.vjsharp.lang.StringImpl.length(number) == 0)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IAS_1").ToString();
                return "0";
            }

            if (date == null || com.ms.vjsharp.lang.StringImpl.length(date) == 0)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IAS_2").ToString();
                return "0";
            }

            string signet;
            try
            {
                signet = CryptoHelper.ComputeShortHash(CryptoHelper.StripSubmissionTags(text), number);
            }
            catch (java.lang.Exception)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IAS_0").ToString();
                return "0";
            }

            try
            {
                System.IO.Directory.CreateDirectory(CryptoHelper.PathTail);
                string record = new java.lang.StringBuffer(signet).append("\n").append(date).ToString();
                System.IO.File.WriteAllText(StampFile(number), record, System.Text.Encoding.Default);
            }
            catch (System.Exception)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IOE_0").ToString();
                return "0";
            }

            return "1";
        }

        private static string ReadDeclaration(string path, string code)
        {
            try
            {
                return System.IO.File.ReadAllText(path, System.Text.Encoding.Default);
            }
            catch (System.Exception)
            {
                lastMessage = new java.lang.StringBuffer(code).append("_IOE_0").ToString();
                return null;
            }
        }

        // The stamp of a document number: a file in the stamp folder named by the MD5 of the number.
        private static string StampFile(string number)
        {
            string name = CryptoHelper.ToHexString(CryptoHelper.ComputeMd5(com.ms.vjsharp.lang.StringImpl.getBytes(number)));
            return new java.io.File(new java.io.File(CryptoHelper.PathTail), name).ToString();
        }

        // The control number stamped for the number, or null where no stamp folder is registered or
        // no stamp was recorded for it.
        private static string ReadStampedSignet(string number)
        {
            if (CryptoHelper.PathTail == null)
            {
                return null;
            }

            string file = StampFile(number);
            if (!System.IO.File.Exists(file))
            {
                return null;
            }

            string record = System.IO.File.ReadAllText(file, System.Text.Encoding.Default);
            int end = com.ms.vjsharp.lang.StringImpl.indexOf(record, "\n");
            return end < 0 ? record : com.ms.vjsharp.lang.StringImpl.substring(record, 0, end);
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
