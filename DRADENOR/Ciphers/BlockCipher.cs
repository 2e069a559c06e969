/*
 * Adapts RijndaelManaged in ECB mode without padding to the sbyte arrays of ICipherEngine.
 * Initialize builds an encryptor and a decryptor from the key. EncryptBlock and DecryptBlock then
 * each copy one 16-byte block into byte buffers, run it through the matching transform and copy
 * the result out. A block call made before Initialize finds its transform null.
 */
namespace Ciphers
{
    /// <summary>
    /// The block cipher behind CryptoHelper.EncryptText/DecryptText: 16-byte blocks and a 32-byte key
    /// (the ASCII hex of an MD5), that is AES (Rijndael, 128-bit block, 256-bit key), one block at a
    /// time.
    /// </summary>
    public class BlockCipher : ICipherEngine
    {
        private System.Security.Cryptography.ICryptoTransform encryptor;
        private System.Security.Cryptography.ICryptoTransform decryptor;

        public BlockCipher()
        {
        }

        public void Initialize(sbyte[] key)
        {
            // BlockCopy keeps each bit pattern, so a key byte of -1 becomes 0xFF; RijndaelManaged
            // refuses a key that is not 16, 24 or 32 bytes.
            byte[] keyBytes = new byte[key.Length];
            System.Buffer.BlockCopy(key, 0, keyBytes, 0, key.Length);
            System.Security.Cryptography.RijndaelManaged rijndael = new System.Security.Cryptography.RijndaelManaged();
            rijndael.BlockSize = GetBlockSize() * 8;
            rijndael.Mode = System.Security.Cryptography.CipherMode.ECB;
            // Without chaining or padding each block is transformed on its own, so callers pass
            // whole 16-byte blocks only.
            rijndael.Padding = System.Security.Cryptography.PaddingMode.None;
            rijndael.Key = keyBytes;
            encryptor = rijndael.CreateEncryptor();
            decryptor = rijndael.CreateDecryptor();
        }

        public int GetBlockSize()
        {
            return 16;
        }

        public int GetKeySize()
        {
            return 32;
        }

        public void DecryptBlock(sbyte[] input, sbyte[] output)
        {
            Transform(decryptor, input, output);
        }

        public void EncryptBlock(sbyte[] input, sbyte[] output)
        {
            Transform(encryptor, input, output);
        }

        private void Transform(System.Security.Cryptography.ICryptoTransform transform, sbyte[] input, sbyte[] output)
        {
            int size = GetBlockSize();
            byte[] inBytes = new byte[size];
            byte[] outBytes = new byte[size];
            System.Buffer.BlockCopy(input, 0, inBytes, 0, size);
            transform.TransformBlock(inBytes, 0, size, outBytes, 0);
            System.Buffer.BlockCopy(outBytes, 0, output, 0, size);
        }
    }
}
