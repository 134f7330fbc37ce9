// Stand-in for the maker's Peaks.Common64 library: text encryption (Peaks.Common64.Crypto).
// Written from the callers: EncryptString(text, key) gives Base64 text that DecryptString(text, key)
// turns back. AES with a key derived from the key string (SHA-256) and a random IV in front.
using System;
using System.IO;
using System.Security.Cryptography;
using System.Text;

namespace Peaks.Common64
{
    public static class Crypto
    {
        public static string EncryptString(string text, string key)
        {
            if (string.IsNullOrEmpty(text))
            {
                return "";
            }
            using (Aes aes = CreateAes(key))
            {
                aes.GenerateIV();
                using (MemoryStream ms = new MemoryStream())
                {
                    ms.Write(aes.IV, 0, aes.IV.Length);
                    using (CryptoStream cs = new CryptoStream(ms, aes.CreateEncryptor(), CryptoStreamMode.Write))
                    {
                        byte[] plain = Encoding.UTF8.GetBytes(text);
                        cs.Write(plain, 0, plain.Length);
                    }
                    return Convert.ToBase64String(ms.ToArray());
                }
            }
        }

        /// <summary>Throws when the text is not something EncryptString made with this key.</summary>
        public static string DecryptString(string text, string key)
        {
            if (string.IsNullOrEmpty(text))
            {
                return "";
            }
            byte[] data = Convert.FromBase64String(text.Trim());
            using (Aes aes = CreateAes(key))
            {
                byte[] iv = new byte[aes.BlockSize / 8];
                if (data.Length < iv.Length * 2)
                {
                    throw new CryptographicException("The text is not encrypted data.");
                }
                Array.Copy(data, iv, iv.Length);
                aes.IV = iv;
                using (ICryptoTransform dec = aes.CreateDecryptor())
                {
                    byte[] plain = dec.TransformFinalBlock(data, iv.Length, data.Length - iv.Length);
                    return Encoding.UTF8.GetString(plain);
                }
            }
        }

        private static Aes CreateAes(string key)
        {
            Aes aes = Aes.Create();
            aes.Mode = CipherMode.CBC;
            aes.Padding = PaddingMode.PKCS7;
            using (SHA256 sha = SHA256.Create())
            {
                aes.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(key ?? ""));
            }
            return aes;
        }
    }
}
