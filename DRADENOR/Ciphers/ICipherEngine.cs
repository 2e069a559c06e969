/*
 * Declares a block cipher: key setup through Initialize, block and key sizes, and one-block
 * encryption and decryption into caller-supplied arrays.
 */
namespace Ciphers
{
    [com.ms.vjsharp.cor.JavaInterface()]
    [com.ms.vjsharp.cor.JavaFlags(1536)]
    public interface ICipherEngine
    {
        void Initialize(sbyte[] key);
        int GetBlockSize();
        int GetKeySize();
        void DecryptBlock(sbyte[] input, sbyte[] output);
        void EncryptBlock(sbyte[] input, sbyte[] output);
    }
}
