// Stand-in for the J# runtime (vjslib.dll, Visual J# redistributable): the java.lang types that
// DRADENOR calls, with Java's behaviour (null appends as "null", toHexString is unsigned).
namespace java.lang
{
    public class Throwable : System.Exception
    {
        public Throwable() { }
        public Throwable(string message) : base(message) { }
    }

    public class Exception : Throwable
    {
        public Exception() { }
        public Exception(string message) : base(message) { }
    }

    public class RuntimeException : Exception
    {
        public RuntimeException() { }
        public RuntimeException(string message) : base(message) { }
    }

    public class IllegalArgumentException : RuntimeException
    {
        public IllegalArgumentException(string message) : base(message) { }
    }

    public class StringIndexOutOfBoundsException : RuntimeException
    {
        public StringIndexOutOfBoundsException(string message) : base(message) { }
    }

    public class CloneNotSupportedException : Exception
    {
        public CloneNotSupportedException(string message) : base(message) { }
    }

    public sealed class StringBuffer
    {
        /// <summary>
        /// Unlike java.lang.StringBuffer, whose methods are synchronized, this buffer takes no lock
        /// around its appends.
        /// </summary>
        private readonly System.Text.StringBuilder _tekst;

        public StringBuffer()
        {
            _tekst = new System.Text.StringBuilder();
        }

        public StringBuffer(string text)
        {
            if (text == null)
            {
                throw new System.NullReferenceException();
            }

            _tekst = new System.Text.StringBuilder(text);
        }

        public StringBuffer append(string text)
        {
            _tekst.Append(text ?? "null");
            return this;
        }

        public override string ToString()
        {
            return _tekst.ToString();
        }
    }

    public sealed class Integer
    {
        private Integer() { }

        public static string toHexString(int value)
        {
            return ((uint)value).ToString("x");
        }
    }
}
