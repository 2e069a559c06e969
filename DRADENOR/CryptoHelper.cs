/*
 * Static helpers shared by the licence, signet and password classes: Base64 wrappers, a string
 * cipher, MD5 with hex formatting, a short document hash, literal string replacement and recursive
 * directory deletion. EncryptText and DecryptText key a BlockCipher with the hex MD5 of the key
 * text and work on zero-padded 16-byte blocks, carrying the result as Base64. The public static
 * path fields are shared state: PasswordProtector.RegisterRootPath rewrites RootPath, PathTail and
 * DataPath, and the licence and stamp code then reads them.
 */
namespace DRADENOR
{
    using System;
    using java.io;
    using java.lang;
    using java.security;

    public class CryptoHelper
    {
        /// <summary>
        /// A mutable prefix; RegisterRootPath sets it to the given root plus RootSuffix and puts it
        /// in front of PathTail and DataPath.
        /// </summary>
        public static string RootPath;
        public static string RootSuffix;
        /// <summary>
        /// The stamp folder that SignetState writes to and reads from, prefixed by
        /// RegisterRootPath.
        /// </summary>
        public static string PathTail;
        /// <summary>
        /// The vendor data file that LicenceState reads and writes, prefixed by RegisterRootPath.
        /// </summary>
        public static string DataPath;
        public static readonly string EncryptionKey;
        public static readonly string InitVector;
        public static readonly string SaltValue;
        public static readonly string PasswordSeed;
        public static readonly string ChecksumPrefix;
        public static readonly string ReservedValue;

        public CryptoHelper()
        {
        }

        public static string DecodeBase64Text(string text)
        {
            return Base64Codec.DecodeBase64ToString(text);
        }

        public static string EncodeBase64Bytes(string text)
        {
            return Base64Codec.EncodeBytesToBase64(text);
        }

        public static string EncryptText(string key, string plainText)
        {
            Ciphers.BlockCipher cipher = new Ciphers.BlockCipher();
            int paddedLength = com.ms.vjsharp.lang.StringImpl.length(plainText);
            // Rounds the length up to a multiple of 16; for example, 20 becomes 20 + 16 - 4 = 32,
            // while a length that is already a multiple of 16, including 0, stays as it is.
            paddedLength = paddedLength % 16 == 0 ? paddedLength : paddedLength + 16 - paddedLength % 16;
            // Bytes past the end of the text stay 0; DecryptText stops each block at its first
            // zero byte, so this padding drops out again.
            sbyte[] buffer = new sbyte[paddedLength];
            // The cipher key is the bytes of the 32-character hex MD5 of the key text, so a key
            // text of any length gives a key of the same size.
            string keyHash = ToHexString(ComputeMd5(com.ms.vjsharp.lang.StringImpl.getBytes(key)));
            cipher.Initialize(com.ms.vjsharp.lang.StringImpl.getBytes(keyHash));
            sbyte[] plainBytes = com.ms.vjsharp.lang.StringImpl.getBytes(plainText);
            for (int index = 0; index < plainBytes.Length; index++)
            {
                buffer[index] = plainBytes[index];
            }

            for (int offset = 0; offset < paddedLength; offset += 16)
            {
                sbyte[] block = new sbyte[16];
                for (int index = 0; index < 16; index++)
                {
                    block[index] = buffer[offset + index];
                }

                sbyte[] transformed = new sbyte[16];
                // Each block is transformed on its own with the same key and written back in
                // place; DecryptText runs the engine's other direction on the same blocks to
                // reverse this.
                cipher.DecryptBlock(block, transformed);
                for (int index = offset; index < offset + 16; index++)
                {
                    buffer[index] = transformed[index - offset];
                }
            }

            return com.ms.vjsharp.lang.StringImpl.createString(Base64Codec.EncodeToChars(buffer));
        }

        public static string DecryptText(string key, string cipherText)
        {
            Ciphers.BlockCipher cipher = new Ciphers.BlockCipher();
            // The decoded bytes are walked in 16-byte blocks, and the output of EncryptText always
            // decodes to a multiple of 16 bytes.
            sbyte[] buffer = Base64Codec.DecodeToBytes(com.ms.vjsharp.lang.StringImpl.toCharArray(cipherText));
            string keyHash = ToHexString(ComputeMd5(com.ms.vjsharp.lang.StringImpl.getBytes(key)));
            cipher.Initialize(com.ms.vjsharp.lang.StringImpl.getBytes(keyHash));
            int textLength = 0;
            for (int offset = 0; offset < buffer.Length; offset += 16)
            {
                sbyte[] block = new sbyte[16];
                for (int index = 0; index < 16; index++)
                {
                    block[index] = buffer[offset + index];
                }

                sbyte[] transformed = new sbyte[16];
                cipher.EncryptBlock(block, transformed);
                // Copying within a block stops at its first zero byte, and textLength ends just
                // past the last byte copied, so zero padding is dropped; text that itself contains
                // a zero byte is cut at that byte.
                for (int index = offset; index < offset + 16 && transformed[index - offset] != 0; index++)
                {
                    textLength = index + 1;
                    buffer[index] = transformed[index - offset];
                }
            }

            return com.ms.vjsharp.lang.StringImpl.createString(buffer, 0, textLength);
        }

        public static bool DeleteDirectoryTree(java.io.File directory)
        {
            // Children are deleted first, depth first, because a directory that is not empty can't
            // be deleted; the first failure returns false at once and leaves the rest in place.
            if (directory.isDirectory())
            {
                string[] children = directory.list();
                for (int index = 0; index < children.Length; index++)
                {
                    java.io.File child = new java.io.File(directory, children[index]);
                    if (!DeleteDirectoryTree(child))
                    {
                        return false;
                    }
                }
            }

            return directory.delete();
        }

        public static string ComputeShortHash(string first, string second)
        {
            // forward is first + second and backward is its reverse, reverse(second) +
            // reverse(first), so the XOR below mixes character i with character n-1-i. For "ab"
            // and "c", "abc" and "cba" give 'a'^'c', 0 and 'c'^'a'.
            java.lang.StringBuffer builder = new java.lang.StringBuffer(com.ms.vjsharp.lang.StringImpl.valueOf((object)first));
            string forward = builder.append(second).ToString();
            builder = new java.lang.StringBuffer(com.ms.vjsharp.lang.StringImpl.valueOf((object)ReverseString(second)));
            string backward = builder.append(ReverseString(first)).ToString();
            char[] forwardChars = com.ms.vjsharp.lang.StringImpl.toCharArray(forward);
            char[] backwardChars = com.ms.vjsharp.lang.StringImpl.toCharArray(backward);
            int length = backwardChars.Length;
            char[] mixed = new char[length];
            sbyte[] mixedBytes = new sbyte[length];
            for (int index = 0; index < length; index++)
            {
                mixed[index] = (char)(forwardChars[index] ^ backwardChars[index]);
                // The cast keeps only the low 8 bits of each mixed character.
                mixedBytes[index] = (sbyte)mixed[index];
            }

            sbyte[] digest = ComputeMd5(mixedBytes);
            string hex = ToHexString(digest);
            // The 32-character hex digest is Base64-encoded and cut to its first 10 characters,
            // which form the returned hash.
            return com.ms.vjsharp.lang.StringImpl.substring(EncodeBase64Bytes(hex), 0, 10);
        }

        public static string ToHexString(sbyte[] bytes)
        {
            string result = "";
            string digits = "";
            for (int index = 0; index < bytes.Length; index++)
            {
                // Integer.toHexString sign-extends a negative byte, so -1 gives "ffffffff", and
                // removing "ffffff" leaves "ff". A single digit, such as "a" for 10, gets a
                // leading 0, so every byte yields exactly two characters.
                digits = java.lang.Integer.toHexString((int)bytes[index]);
                digits = ReplaceAll(digits, "ffffff", "");
                java.lang.StringBuffer builder = new java.lang.StringBuffer(com.ms.vjsharp.lang.StringImpl.valueOf((object)result));
                string part;
                if (com.ms.vjsharp.lang.StringImpl.length(digits) == 1)
                {
                    part = new java.lang.StringBuffer("0").append(digits).ToString();
                }
                else
                {
                    part = digits;
                }

                result = builder.append(part).ToString();
            }

            return result;
        }

        [com.ms.vjsharp.cor.JavaThrownExceptions("1;java/lang/Exception;")]
        public static string StripSubmissionTags(string document)
        {
            // indexOf returns -1 for a missing tag, which makes the start 31 or 15; the tests
            // below catch that. The 32 and 16 are the lengths of the opening tags, so each start
            // points just after its tag.
            int dateStart = com.ms.vjsharp.lang.StringImpl.indexOf(document, "<GoodsDeclarationSubmissionDate>") + 32;
            int dateEnd = com.ms.vjsharp.lang.StringImpl.indexOf(document, "</GoodsDeclarationSubmissionDate>");
            int remarkStart = com.ms.vjsharp.lang.StringImpl.indexOf(document, "<RUB54Red1Drugi>") + 16;
            int remarkEnd = com.ms.vjsharp.lang.StringImpl.indexOf(document, "</RUB54Red1Drugi>");
            string value;
            if (dateStart > 31 && dateEnd > 0)
            {
                // Every occurrence of the tag's content is removed from the whole document, not
                // only the one between the tags. The date pair is tried first, and the remark pair
                // is used only when the date pair isn't found; with neither pair, an exception is
                // thrown.
                value = com.ms.vjsharp.lang.StringImpl.substring(document, dateStart, dateEnd);
                document = ReplaceAll(document, value, "");
                return document;
            }

            if (remarkStart > 15 && remarkEnd > 0)
            {
                value = com.ms.vjsharp.lang.StringImpl.substring(document, remarkStart, remarkEnd);
                document = ReplaceAll(document, value, "");
                return document;
            }

            throw new java.lang.Exception();
        }

        public static sbyte[] ComputeMd5(sbyte[] data)
        {
            try
            {
                // Returns null instead of throwing when no MD5 provider is available.
                return java.security.MessageDigest.getInstance("MD5").digest(data);
            }
            catch (java.security.NoSuchAlgorithmException)
            {
                return null;
            }
        }

        public static string ReplaceAll(string text, string search, string replacement)
        {
            // An empty search would match at every position without advancing, so the text is
            // returned unchanged.
            if (com.ms.vjsharp.lang.StringImpl.equals(search, (object)""))
            {
                return text;
            }

            java.lang.StringBuffer result = new java.lang.StringBuffer();
            int start = 0;
            int found;
            // Replaces literal, non-overlapping matches from left to right; for example,
            // ReplaceAll("aaa", "aa", "x") gives "xa".
            while ((found = com.ms.vjsharp.lang.StringImpl.indexOf(text, search, start)) >= 0)
            {
                result.append(com.ms.vjsharp.lang.StringImpl.substring(text, start, found));
                result.append(replacement);
                start = found + com.ms.vjsharp.lang.StringImpl.length(search);
            }

            result.append(com.ms.vjsharp.lang.StringImpl.substring(text, start));
            return result.ToString();
        }

        public static string ReverseString(string text)
        {
            char[] reversed = new char[com.ms.vjsharp.lang.StringImpl.length(text)];
            for (int index = 0; index < com.ms.vjsharp.lang.StringImpl.length(text); index++)
            {
                reversed[index] = com.ms.vjsharp.lang.StringImpl.charAt(text, com.ms.vjsharp.lang.StringImpl.length(text) - index - 1);
            }

            return com.ms.vjsharp.lang.StringImpl.createString(reversed);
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
