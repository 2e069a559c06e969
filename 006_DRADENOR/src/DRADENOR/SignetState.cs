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
