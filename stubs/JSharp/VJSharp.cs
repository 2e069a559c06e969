// Stand-in for the J# runtime (vjslib.dll, Visual J# redistributable): the com.ms.vjsharp helpers
// through which J# code reaches System.String and System.Object, with java.lang.String's behaviour:
// substring(begin, end) takes an end index, bytes are signed and come from the default code page,
// a call on a null string throws.
namespace com.ms.vjsharp.cor
{
    [System.AttributeUsage(System.AttributeTargets.All, AllowMultiple = false)]
    public sealed class JavaFlagsAttribute : System.Attribute
    {
        public JavaFlagsAttribute(int flags)
        {
            Flags = flags;
        }

        public int Flags { get; }
    }

    [System.AttributeUsage(System.AttributeTargets.Interface)]
    public sealed class JavaInterfaceAttribute : System.Attribute
    {
    }

    [System.AttributeUsage(System.AttributeTargets.Method | System.AttributeTargets.Constructor)]
    public sealed class JavaThrownExceptionsAttribute : System.Attribute
    {
        public JavaThrownExceptionsAttribute(string exceptions)
        {
            Exceptions = exceptions;
        }

        public string Exceptions { get; }
    }
}

namespace com.ms.vjsharp.lang
{
    public sealed class StringImpl
    {
        private StringImpl() { }

        private static string Proveri(string s)
        {
            if (s == null)
            {
                throw new System.NullReferenceException();
            }

            return s;
        }

        private static byte[] UBajtove(sbyte[] data, int offset, int count)
        {
            byte[] bajtovi = new byte[count];
            System.Buffer.BlockCopy(data, offset, bajtovi, 0, count);
            return bajtovi;
        }

        public static string valueOf(object obj)
        {
            return obj == null ? "null" : obj.ToString();
        }

        public static sbyte[] getBytes(string s)
        {
            byte[] bajtovi = System.Text.Encoding.Default.GetBytes(Proveri(s));
            sbyte[] rezultat = new sbyte[bajtovi.Length];
            System.Buffer.BlockCopy(bajtovi, 0, rezultat, 0, bajtovi.Length);
            return rezultat;
        }

        public static string createString(char[] value)
        {
            // A null array gives an empty string here, since new string((char[])null) is
            // String.Empty, whereas java.lang.String's char[] constructor throws
            // NullPointerException.
            return new string(value);
        }

        public static string createString(sbyte[] data)
        {
            return createString(data, 0, data.Length);
        }

        public static string createString(sbyte[] data, int offset, int length)
        {
            if (offset < 0 || length < 0 || offset + length > data.Length)
            {
                throw new java.lang.StringIndexOutOfBoundsException("String index out of range: " + (offset + length));
            }

            return System.Text.Encoding.Default.GetString(UBajtove(data, offset, length));
        }

        public static char[] toCharArray(string s)
        {
            return Proveri(s).ToCharArray();
        }

        public static int length(string s)
        {
            return Proveri(s).Length;
        }

        public static string substring(string s, int beginIndex)
        {
            return substring(s, beginIndex, length(s));
        }

        public static string substring(string s, int beginIndex, int endIndex)
        {
            Proveri(s);
            if (beginIndex < 0)
            {
                throw new java.lang.StringIndexOutOfBoundsException("String index out of range: " + beginIndex);
            }

            if (endIndex > s.Length)
            {
                throw new java.lang.StringIndexOutOfBoundsException("String index out of range: " + endIndex);
            }

            if (beginIndex > endIndex)
            {
                throw new java.lang.StringIndexOutOfBoundsException("String index out of range: " + (endIndex - beginIndex));
            }

            return s.Substring(beginIndex, endIndex - beginIndex);
        }

        public static int indexOf(string s, string str)
        {
            return indexOf(s, str, 0);
        }

        public static int indexOf(string s, string str, int fromIndex)
        {
            Proveri(s);
            Proveri(str);
            if (fromIndex < 0)
            {
                fromIndex = 0;
            }

            if (fromIndex >= s.Length)
            {
                return str.Length == 0 ? s.Length : -1;
            }

            return s.IndexOf(str, fromIndex, System.StringComparison.Ordinal);
        }

        public static bool equals(string s, object obj)
        {
            return Proveri(s).Equals(obj as string);
        }

        public static int compareTo(string s, string anotherString)
        {
            Proveri(s);
            Proveri(anotherString);
            int najmanje = System.Math.Min(s.Length, anotherString.Length);
            for (int i = 0; i < najmanje; i++)
            {
                if (s[i] != anotherString[i])
                {
                    return s[i] - anotherString[i];
                }
            }

            return s.Length - anotherString.Length;
        }

        public static char charAt(string s, int index)
        {
            if (index < 0 || index >= Proveri(s).Length)
            {
                throw new java.lang.StringIndexOutOfBoundsException("String index out of range: " + index);
            }

            return s[index];
        }
    }

    public sealed class ObjectImpl
    {
        private ObjectImpl() { }

        // java.lang.Object.toString(): class name, "@", hash code in hex.
        public static string jloToString(object obj)
        {
            return obj.GetType().FullName + "@" + java.lang.Integer.toHexString(obj.GetHashCode());
        }

        // java.lang.Object.clone() of a class that does not implement Cloneable (none in DRADENOR does).
        [com.ms.vjsharp.cor.JavaThrownExceptions("1;java/lang/CloneNotSupportedException;")]
        public static object clone(object obj)
        {
            throw new java.lang.CloneNotSupportedException(obj.GetType().FullName);
        }
    }
}
