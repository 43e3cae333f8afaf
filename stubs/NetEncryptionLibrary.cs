// Stand-in for Kellerman Software's NET Encryption Library, a commercial library that no registry
// serves. It holds only the members that Code Master 2 calls. Rijndael, DES, Triple-DES and RC2
// come from System.Security.Cryptography, Blowfish and Twofish from BouncyCastle.
using System;
using System.IO;
using System.Security.Cryptography;
using System.Text;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Crypto.Engines;
using Org.BouncyCastle.Crypto.Modes;
using Org.BouncyCastle.Crypto.Paddings;
using Org.BouncyCastle.Crypto.Parameters;

namespace KellermanSoftware.NetEncryptionLibrary
{
    // frmMain names the providers one way and frmEncryptDecryptFile the other.
    public enum EncryptionProvider
    {
        RijndaelProvider, TripleDESProvider, BlowfishProvider, DESProvider, RC2Provider, TwofishProvider,
        Rijndael = RijndaelProvider, TripleDES = TripleDESProvider, Blowfish = BlowfishProvider,
        DES = DESProvider, RC2 = RC2Provider, Twofish = TwofishProvider
    }

    public class Encryption
    {
        // Marks a string that EncryptString wrote; the program cuts it off before showing the text.
        private const string Header = "KSE:";

        public string InitializationVector { get; set; } = "A1b2C3d4E5f6G7h8";
        public string Salt { get; set; } = "";
        public CipherMode CipherMethod { get; set; } = CipherMode.CBC;

        public string EncryptString(EncryptionProvider provider, string key, string text)
        {
            return Header + Convert.ToBase64String(Transform(provider, key, Encoding.UTF8.GetBytes(text), true));
        }

        public string DecryptString(EncryptionProvider provider, string key, string text)
        {
            byte[] plain = Transform(provider, key, Convert.FromBase64String(text), false);
            return new UTF8Encoding(false, true).GetString(plain);
        }

        public string GenerateKey()
        {
            byte[] key = new byte[24];
            using (var rng = RandomNumberGenerator.Create()) rng.GetBytes(key);
            return Convert.ToBase64String(key);
        }

        public void EncryptFile(EncryptionProvider provider, string password, string inputPath, string outputPath)
        {
            File.WriteAllBytes(outputPath, Transform(provider, password, File.ReadAllBytes(inputPath), true));
        }

        public void DecryptFile(EncryptionProvider provider, string password, string inputPath, string outputPath)
        {
            File.WriteAllBytes(outputPath, Transform(provider, password, File.ReadAllBytes(inputPath), false));
        }

        public void SecureFileErase(string path)
        {
            using (var file = new FileStream(path, FileMode.Open, FileAccess.Write))
            {
                file.Write(new byte[file.Length], 0, (int)file.Length);
                file.Flush(true);
            }
            File.Delete(path);
        }

        private byte[] Transform(EncryptionProvider provider, string password, byte[] data, bool encrypting)
        {
            // The key is the SHA-256 hash of the salt and the password, cut to the cipher's key size.
            byte[] hash;
            using (var sha = SHA256.Create()) hash = sha.ComputeHash(Encoding.UTF8.GetBytes(Salt + password));
            if (provider == EncryptionProvider.BlowfishProvider || provider == EncryptionProvider.TwofishProvider)
            {
                IBlockCipher engine = provider == EncryptionProvider.BlowfishProvider ? new BlowfishEngine() : (IBlockCipher)new TwofishEngine();
                ICipherParameters keyParameter = new KeyParameter(hash, 0, provider == EncryptionProvider.BlowfishProvider ? 16 : 32);
                IBlockCipherMode mode = new EcbBlockCipher(engine);
                if (CipherMethod != CipherMode.ECB)
                {
                    keyParameter = new ParametersWithIV(keyParameter, Sized(Encoding.UTF8.GetBytes(InitializationVector), engine.GetBlockSize()));
                    mode = new CbcBlockCipher(engine);
                }
                var cipher = new PaddedBufferedBlockCipher(mode);
                cipher.Init(encrypting, keyParameter);
                return cipher.DoFinal(data);
            }
            SymmetricAlgorithm algorithm;
            switch (provider)
            {
                case EncryptionProvider.RijndaelProvider: algorithm = new RijndaelManaged(); break;
                case EncryptionProvider.TripleDESProvider: algorithm = new TripleDESCryptoServiceProvider(); break;
                case EncryptionProvider.DESProvider: algorithm = new DESCryptoServiceProvider(); break;
                default: algorithm = new RC2CryptoServiceProvider(); break;
            }
            using (algorithm)
            {
                algorithm.Mode = CipherMethod;
                algorithm.Key = Sized(hash, algorithm.KeySize / 8);
                algorithm.IV = Sized(Encoding.UTF8.GetBytes(InitializationVector), algorithm.BlockSize / 8);
                using (ICryptoTransform transform = encrypting ? algorithm.CreateEncryptor() : algorithm.CreateDecryptor())
                    return transform.TransformFinalBlock(data, 0, data.Length);
            }
        }

        // Cuts or pads with zeros to the length the cipher takes.
        private static byte[] Sized(byte[] bytes, int length)
        {
            Array.Resize(ref bytes, length);
            return bytes;
        }
    }
}
