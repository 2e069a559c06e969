/*
 * Converts between bytes and standard Base64 text with '=' padding, using a 64-character alphabet
 * and a 128-entry reverse map that the static constructor builds once before any call. Encoding
 * packs each group of 3 bytes into four 6-bit indexes. Decoding rejects lengths that are not a
 * multiple of 4, strips the trailing padding and reverses that packing. The string wrappers go
 * through the platform's default conversion between characters and bytes, so non-ASCII text
 * round-trips only when both sides share that default.
 */
namespace DRADENOR
{
    using java.io;
    using java.lang;

    [com.ms.vjsharp.cor.JavaFlags(32)]
    public class Base64Codec
    {
        /// <summary>
        /// Maps each index 0..63 to its Base64 character: 'A'-'Z', then 'a'-'z', then '0'-'9', then
        /// '+' and '/'.
        /// </summary>
        private static char[] alphabet;
        /// <summary>
        /// Maps an ASCII code to its 6-bit value, or -1 for a character outside the alphabet; it
        /// has only 128 entries, so callers must reject codes above 127 before indexing.
        /// </summary>
        private static sbyte[] decodeMap;

        static Base64Codec()
        {
            alphabet = new char[64];
            int index = 0;
            for (char c = 'A'; c <= 'Z'; c++)
            {
                alphabet[index++] = c;
            }

            for (char c = 'a'; c <= 'z'; c++)
            {
                alphabet[index++] = c;
            }

            for (char c = '0'; c <= '9'; c++)
            {
                alphabet[index++] = c;
            }

            alphabet[index++] = '+';
            alphabet[index] = '/';
            decodeMap = new sbyte[128];
            for (index = 0; index < decodeMap.Length; index++)
            {
                decodeMap[index] = -1;
            }

            // Runs after every slot has been set to -1, so '=' and any other ASCII character
            // outside the alphabet stays -1 and decoding rejects it.
            for (index = 0; index < alphabet.Length; index++)
            {
                decodeMap[alphabet[index]] = (sbyte)index;
            }
        }

        [com.ms.vjsharp.cor.JavaFlags(0)]
        public Base64Codec()
        {
        }

        public static string EncodeBytesToBase64(string text)
        {
            return com.ms.vjsharp.lang.StringImpl.createString(EncodeToChars(com.ms.vjsharp.lang.StringImpl.getBytes(text)));
        }

        public static char[] EncodeToChars(sbyte[] data)
        {
            int length = data.Length;
            // Counts the characters that carry data; every position from here on becomes '='. For
            // 4 bytes, (16+2)/3 = 6 data characters sit within (4+2)/3*4 = 8 output characters,
            // which leaves two '='.
            int dataLength = (length * 4 + 2) / 3;
            int outputLength = (length + 2) / 3 * 4;
            char[] output = new char[outputLength];
            int inPos = 0;
            int outPos = 0;
            while (inPos < length)
            {
                // The & 255 turns the signed byte into 0..255, so -1 becomes 255 instead of
                // shifting sign bits into the indexes.
                int first = data[inPos++] & 255;
                // Missing trailing bytes count as 0, and the dataLength test overwrites their
                // output slots with '='.
                int second = inPos < length ? data[inPos++] & 255 : 0;
                int third = inPos < length ? data[inPos++] & 255 : 0;
                // Splits the 24 bits into four 6-bit indexes: the top 6 bits of first; the last 2
                // of first with the top 4 of second; the last 4 of second with the top 2 of third;
                // the last 6 of third.
                int index0 = first >> 2;
                int index1 = (first & 3) << 4 | second >> 4;
                int index2 = (second & 15) << 2 | third >> 6;
                int index3 = third & 63;
                output[outPos++] = alphabet[index0];
                output[outPos++] = alphabet[index1];
                output[outPos] = outPos >= dataLength ? '=' : alphabet[index2];
                outPos++;
                output[outPos] = outPos >= dataLength ? '=' : alphabet[index3];
                outPos++;
            }

            return output;
        }

        public static string DecodeBase64ToString(string text)
        {
            return com.ms.vjsharp.lang.StringImpl.createString(DecodeToBytes(com.ms.vjsharp.lang.StringImpl.toCharArray(text)));
        }

        public static sbyte[] DecodeToBytes(char[] encoded)
        {
            int length = encoded.Length;
            // Padded Base64 always comes in 4-character groups; an empty array passes this check
            // and yields an empty result.
            if (length % 4 != 0)
            {
                throw new java.lang.IllegalArgumentException("Length of Base64 encoded input string is not a multiple of 4.");
            }

            while (length > 0 && encoded[length - 1] == '=')
            {
                length--;
            }

            // Gives the number of bytes the unpadded characters hold: 6 data characters give 6*3/4
            // = 4 bytes, and 7 give 5.
            int outputLength = length * 3 / 4;
            sbyte[] output = new sbyte[outputLength];
            int inPos = 0;
            int outPos = 0;
            while (inPos < length)
            {
                int char0 = encoded[inPos++];
                int char1 = encoded[inPos++];
                // A missing third or fourth character in the last group is read as 'A', value 0,
                // which adds no bits to the bytes that are kept.
                int char2 = inPos < length ? encoded[inPos++] : 'A';
                int char3 = inPos < length ? encoded[inPos++] : 'A';
                // This check runs before the lookup because decodeMap has only 128 entries.
                if (char0 > 127 || char1 > 127 || char2 > 127 || char3 > 127)
                {
                    throw new java.lang.IllegalArgumentException("Illegal character in Base64 encoded data.");
                }

                int value0 = decodeMap[char0];
                int value1 = decodeMap[char1];
                int value2 = decodeMap[char2];
                int value3 = decodeMap[char3];
                if (value0 < 0 || value1 < 0 || value2 < 0 || value3 < 0)
                {
                    throw new java.lang.IllegalArgumentException("Illegal character in Base64 encoded data.");
                }

                int out0 = value0 << 2 | value1 >> 4;
                int out1 = (value1 & 15) << 4 | value2 >> 2;
                int out2 = (value2 & 3) << 6 | value3;
                output[outPos++] = (sbyte)out0;
                // The last group may yield only one or two bytes; outputLength keeps out the extra
                // zero bytes that come from the filled-in characters.
                if (outPos < outputLength)
                {
                    output[outPos++] = (sbyte)out1;
                }

                if (outPos < outputLength)
                {
                    output[outPos++] = (sbyte)out2;
                }
            }

            return output;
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
