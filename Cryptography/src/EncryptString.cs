/*
 * Offers static routines that turn a string into ciphertext and back: DES and Rijndael encryption
 * that return or accept Base64 text, a character substitution driven by two equal-length key
 * strings, and a block transposition through a Rows-by-Columns grid with an optional XOR of each
 * character. Each method stands alone and none touches the instance fields, so they can be called
 * in any order. An encrypt and decrypt pair only round-trips when given the same passkey, or the
 * same passphrase, salt, hash name, iteration count, IV and key size.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Security;
using System.Security.AccessControl;
using System.Security.Cryptography;
using System.Text;
using System.Timers;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Cryptography
{
	public class EncryptString
	{
		public string UndoTemp;
		private byte[] numConv = new byte[11];
		private object Plain;
		private string[] Code = new string[29];
		private string[] Square = new string[37];
		private string[] SquareCode = new string[6];
		private short[] Row;
		private string PlaySquare;
		public static string StringEncryptDES(string passkey, string text)
		{
			DESCryptoServiceProvider des = new DESCryptoServiceProvider();
			MD5CryptoServiceProvider md5 = new MD5CryptoServiceProvider();
			// The DES key is the first 8 bytes of the MD5 hash of the ASCII passkey, so a passkey
			// of any length yields a fixed-size key, and the same passkey always yields the same
			// key.
			des.Key = md5.ComputeHash(Encoding.ASCII.GetBytes(passkey)).Take(8).ToArray();
			// ECB uses no IV, so the key alone is enough to decrypt.
			des.Mode = CipherMode.ECB;
			ICryptoTransform engine = des.CreateEncryptor();
			byte[] buffer = Encoding.UTF8.GetBytes(text);
			return Convert.ToBase64String(engine.TransformFinalBlock(buffer, 0, buffer.Length));
		}
		public static string StringDecryptDES(string passkey, string text)
		{
			DESCryptoServiceProvider des = new DESCryptoServiceProvider();
			MD5CryptoServiceProvider md5 = new MD5CryptoServiceProvider();
			// Must derive the key exactly as StringEncryptDES does, or the result will not match
			// the original text.
			des.Key = md5.ComputeHash(Encoding.ASCII.GetBytes(passkey)).Take(8).ToArray();
			des.Mode = CipherMode.ECB;
			ICryptoTransform engine = des.CreateDecryptor();
			byte[] buffer = Convert.FromBase64String(text);
			return Encoding.UTF8.GetString(engine.TransformFinalBlock(buffer, 0, buffer.Length));
		}
		public static string StringEncryptRijndael(string plainText, string passPhrase, string saltValue, string hashAlgorithm, int passwordIterations, string initVector, int keySize)
		{
			byte[] initVectorBytes = Encoding.ASCII.GetBytes(initVector);
			byte[] saltValueBytes = Encoding.ASCII.GetBytes(saltValue);
			byte[] plainTextBytes = Encoding.UTF8.GetBytes(plainText);
			PasswordDeriveBytes password = new PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations);
			// Key length in bytes is keySize/8, e.g. 256 gives 32; Rijndael accepts 16, 24 or
			// 32-byte keys.
			byte[] keyBytes = password.GetBytes(Convert.ToInt32(Math.Round(keySize / 8d)));
			RijndaelManaged symmetricKey = new RijndaelManaged();
			symmetricKey.Mode = CipherMode.CBC;
			// The ASCII bytes of initVector become the IV and must match the 16-byte default block
			// size.
			ICryptoTransform encryptor = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes);
			MemoryStream memoryStream = new MemoryStream();
			CryptoStream cryptoStream = new CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write);
			cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length);
			// Writes the padded last block; the memory stream holds the full ciphertext only after
			// this call.
			cryptoStream.FlushFinalBlock();
			byte[] cipherTextBytes = memoryStream.ToArray();
			memoryStream.Close();
			cryptoStream.Close();
			return Convert.ToBase64String(cipherTextBytes);
		}
		public static string StringDecryptRijndael(string cipherText, string passPhrase, string saltValue, string hashAlgorithm, int passwordIterations, string initVector, int keySize)
		{
			byte[] initVectorBytes = Encoding.ASCII.GetBytes(initVector);
			byte[] saltValueBytes = Encoding.ASCII.GetBytes(saltValue);
			byte[] cipherTextBytes = Convert.FromBase64String(cipherText);
			PasswordDeriveBytes password = new PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations);
			byte[] keyBytes = password.GetBytes(Convert.ToInt32(Math.Round(keySize / 8d)));
			RijndaelManaged symmetricKey = new RijndaelManaged();
			symmetricKey.Mode = CipherMode.CBC;
			ICryptoTransform decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes);
			MemoryStream memoryStream = new MemoryStream(cipherTextBytes);
			CryptoStream cryptoStream = new CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read);
			// Plaintext is never longer than its ciphertext, so this buffer always fits; byteCount
			// records how much was actually decrypted.
			byte[] plainTextBytes = new byte[cipherTextBytes.Length + 1];
			int byteCount = 0;
			int read;
			// Read may return fewer bytes than requested, so it loops until the stream reports 0
			// at the end.
			while ((read = cryptoStream.Read(plainTextBytes, byteCount, plainTextBytes.Length - byteCount)) > 0)
				byteCount += read;
			memoryStream.Close();
			cryptoStream.Close();
			return Encoding.UTF8.GetString(plainTextBytes, 0, byteCount);
		}
		public static string Monoalphabetic(string inputtext, string key1, string key2)
		{
			StringBuilder Outputtext = new StringBuilder();
			// A mismatch comes back as the ordinary return value, not as an exception.
			if (key1.Length != key2.Length)
			{
				return "Error: Key lengths do not match\r\nKey1: " + key1.Length + "\r\n" + "Key2: " + key2.Length;
			}
			else
			{
				foreach (char letter in inputtext)
				{
					// IndexOf returns the first match, so a letter repeated in key1 maps by its
					// first position; characters absent from key1 are copied unchanged, e.g. key1
					// "abc", key2 "xyz" turn "cab!" into "zxy!".
					int position = key1.IndexOf(letter);
					if (position >= 0)
					{
						Outputtext.Append(key2[position]);
					}
					else
					{
						Outputtext.Append(letter);
					}
				}
				return Outputtext.ToString();
			}
		}
		public static string Transposition(string text, int Rows, int Columns, bool CHKXOR, bool FillSpace)
		{
			int y = 0;
			int x = 0;
			string[,] T;
			int last;
			int first = 0;
			int position = 0;
			int J = 0;
			int K = 0;
			string Temp;
			// When CHKXOR is set, each character code is XORed with 165 as it enters the grid.
			int XOR = 165;
			// An empty grid would never move on through the text.
			if (Rows < 1 || Columns < 1)
				throw new ArgumentException("Rows and Columns must each be at least 1.");
			T = new string[Rows + 1, Columns + 1];
			Temp = "";
			// first is 1-based to match Strings.Mid and advances one whole block of Rows*Columns
			// characters per pass; cells of a short last block keep the filler code 1.
			for (first = 1; first <= text.Length;)
			{
				for (y = 0; y <= Rows; y++)
				{
					for (x = 0; x <= Columns; x++)
						T[y, x] = Convert.ToChar(1).ToString();
				}
				if ((first + Rows * Columns - 1) <= text.Length)
				{
					last = first + Rows * Columns - 1;
				}
				else
				{
					last = text.Length;
				}
				y = 0;
				x = 0;
				for (position = first; position <= last; position++)
				{
					if (CHKXOR)
					{
						T[y, x] = Strings.Chr(Strings.Asc(Strings.Mid(text, position, 1)) ^ XOR).ToString();
					}
					else
					{
						T[y, x] = Strings.Mid(text, position, 1);
					}
					x = x + 1;
					if (y > (Rows - 1))
					{
						y = 0;
						x = 0;
					}
					if (x > (Columns - 1))
					{
						x = 0;
						y = y + 1;
					}
				}
				if (FillSpace)
				{
					// Reads column by column: with Rows=2 and Columns=3, "ABCDEF" fills rows ABC
					// and DEF and comes out as "ADBECF"; filler cells stay in the output.
					for (x = 0; x <= (Columns - 1); x++)
					{
						for (y = 0; y <= (Rows - 1); y++)
							Temp = Temp + T[y, x];
					}
				}
				else
				{
					string TempString = "";
					J = 1;
					K = 1;
					for (y = 0; y <= (Rows - 1); y++)
					{
						for (x = 0; x <= (Columns - 1); x++)
							TempString = TempString + T[y, x];
					}
					// Walks the row-major string with stride Rows, wrapping to the next start
					// offset: for the same 2x3 "ABCDEF", K runs 1,3,5, then 7-6+1=2, then 4,6,
					// giving "ACEBDF"; filler code 1 is dropped, and with CHKXOR so is code 1^165.
					while (J <= TempString.Length)
					{
						if (CHKXOR)
							Temp = Temp + Strings.Replace(Strings.Replace(Strings.Mid(TempString, K, 1), Strings.Chr(1 ^ XOR).ToString(), "", 1, -1, CompareMethod.Binary), Convert.ToChar(1).ToString(), "", 1, -1, CompareMethod.Binary);
						else
							Temp = Temp + Strings.Replace(Strings.Mid(TempString, K, 1), Convert.ToChar(1).ToString(), "", 1, -1, CompareMethod.Binary);
						J = J + 1;
						K = K + Rows;
						if (K > TempString.Length)
							K = K - TempString.Length + 1;
					}
				}
				first = first + Rows * Columns;
			}
			return Temp;
		}
	}
}
