// Stands in for the one member of the framework's PasswordDeriveBytes that Mono lacks: CryptDeriveKey,
// which on Windows asks the CryptoAPI (CAPI) and under Mono throws "CspParameters are not supported".
// UserEncryptionData's own lines reach it unchanged: inside namespace DordeLix this class is found
// before System.Security.Cryptography's. It derives the key as the CryptoAPI documentation describes
// CryptDeriveKey for a hash at least as long as the key: the first keySize/8 bytes of the named hash
// of the password's bytes. Compiled into the C# project of 003 (DordeLix.Registration).
using System;
using System.Security.Cryptography;
using System.Text;

namespace DordeLix
{
    internal class PasswordDeriveBytes : System.Security.Cryptography.PasswordDeriveBytes
    {
        private readonly byte[] _password;

        public PasswordDeriveBytes(string strPassword, byte[] rgbSalt) : base(strPassword, rgbSalt)
        {
            // The framework class keeps the password as these bytes.
            _password = new UTF8Encoding(false).GetBytes(strPassword);
        }

        public new byte[] CryptDeriveKey(string algname, string alghashname, int keySize, byte[] rgbIV)
        {
            byte[] key = new byte[keySize / 8];
            using (HashAlgorithm hash = HashAlgorithm.Create(alghashname))
                Array.Copy(hash.ComputeHash(_password), key, key.Length);
            return key;
        }
    }
}
