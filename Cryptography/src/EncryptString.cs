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
			ICryptoTransform engine = null;
			DESCryptoServiceProvider des = new DESCryptoServiceProvider();
			MD5CryptoServiceProvider md5 = new MD5CryptoServiceProvider();
			des.Key = md5.ComputeHash(Encoding.ASCII.GetBytes(passkey)).Take(8).ToArray();
			des.Mode = CipherMode.ECB;
			engine = des.CreateEncryptor();
			byte[] buffer = Encoding.UTF8.GetBytes(text);
			text = Convert.ToBase64String(engine.TransformFinalBlock(buffer, 0, buffer.Length));
			return text;
		}
		public static string StringDecryptDES(string passkey, string text)
		{
			ICryptoTransform engine = null;
			DESCryptoServiceProvider des = new DESCryptoServiceProvider();
			MD5CryptoServiceProvider md5 = new MD5CryptoServiceProvider();
			des.Key = md5.ComputeHash(Encoding.ASCII.GetBytes(passkey)).Take(8).ToArray();
			des.Mode = CipherMode.ECB;
			engine = des.CreateDecryptor();
			byte[] buffer = Convert.FromBase64String(text);
			text = Encoding.UTF8.GetString(engine.TransformFinalBlock(buffer, 0, buffer.Length));
			return text;
		}
		public static string StringEncryptRijndael(string plainText, string passPhrase, string saltValue, string hashAlgorithm, int passwordIterations, string initVector, int keySize)
		{
			string cipherText = null;
			byte[] cipherTextBytes = default;
			CryptoStream cryptoStream = null;
			ICryptoTransform encryptor = null;
			byte[] initVectorBytes = Encoding.ASCII.GetBytes(initVector);
			byte[] keyBytes = default;
			MemoryStream memoryStream = null;
			PasswordDeriveBytes password = null;
			byte[] plainTextBytes = default;
			byte[] saltValueBytes = Encoding.ASCII.GetBytes(saltValue);
			plainTextBytes = Encoding.UTF8.GetBytes(plainText);
			password = new PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations);
			keyBytes = password.GetBytes(Convert.ToInt32(Math.Round(keySize / 8d)));
			RijndaelManaged symmetricKey = new RijndaelManaged();
			symmetricKey.Mode = CipherMode.CBC;
			encryptor = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes);
			memoryStream = new MemoryStream();
			cryptoStream = new CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write);
			cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length);
			cryptoStream.FlushFinalBlock();
			cipherTextBytes = memoryStream.ToArray();
			memoryStream.Close();
			cryptoStream.Close();
			cipherText = Convert.ToBase64String(cipherTextBytes);
			return cipherText;
		}
		public static string StringDecryptRijndael(string cipherText, string passPhrase, string saltValue, string hashAlgorithm, int passwordIterations, string initVector, int keySize)
		{
			byte[] cipherTextBytes;
			CryptoStream cryptoStream = null;
			int byteCount = 0;
			ICryptoTransform decryptor = null;
			byte[] initVectorBytes = Encoding.ASCII.GetBytes(initVector);
			byte[] keyBytes = default;
			MemoryStream memoryStream = null;
			PasswordDeriveBytes password = null;
			string plainText = null;
			byte[] plainTextBytes = default;
			byte[] saltValueBytes = Encoding.ASCII.GetBytes(saltValue);
			cipherTextBytes = Convert.FromBase64String(cipherText);
			password = new PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations);
			keyBytes = password.GetBytes(Convert.ToInt32(Math.Round(keySize / 8d)));
			RijndaelManaged symmetricKey = new RijndaelManaged();
			symmetricKey.Mode = CipherMode.CBC;
			decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes);
			memoryStream = new MemoryStream(cipherTextBytes);
			cryptoStream = new CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read);
			plainTextBytes = new byte[cipherTextBytes.Length + 1];
			int read;
			while ((read = cryptoStream.Read(plainTextBytes, byteCount, plainTextBytes.Length - byteCount)) > 0)
				byteCount += read;
			memoryStream.Close();
			cryptoStream.Close();
			plainText = Encoding.UTF8.GetString(plainTextBytes, 0, byteCount);
			return plainText;
		}
		public static string Monoalphabetic(string inputtext, string key1, string key2)
		{
			int Row = 0;
			StringBuilder Outputtext = new StringBuilder();
			if (key1.Length != key2.Length)
			{
				return "Error: Key lengths do not match\r\nKey1: " + key1.Length + "\r\n" + "Key2: " + key2.Length;
			}
			else
			{
				foreach (char letter in inputtext)
				{
					Row = key1.IndexOf(letter);
					if (Row >= 0)
					{
						Outputtext.Append(key2[Row]);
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
			int LNG;
			int R = 0;
			int C = 0;
			int I = 0;
			int i = 0;
			int J = 0;
			int K = 0;
			string Temp;
			int XOR = 165;
			R = Convert.ToInt32(Math.Round(Conversion.Val(Rows)));
			C = Convert.ToInt32(Math.Round(Conversion.Val(Columns)));
			// An empty grid would never move on through the text.
			if (R < 1 || C < 1)
				throw new ArgumentException("Rows and Columns must each be at least 1.");
			T = new string[R + 1, C + 1];
			Temp = "";
			for (I = 1; I <= text.Length;)
			{
				for (y = 0; y <= R; y++)
				{
					for (x = 0; x <= C; x++)
						T[y, x] = Convert.ToChar(1).ToString();
				}
				if ((I + R * C - 1) <= text.Length)
				{
					LNG = I + R * C - 1;
				}
				else
				{
					LNG = text.Length;
				}
				y = 0;
				x = 0;
				for (i = I; i <= LNG; i++)
				{
					if (CHKXOR)
					{
						string s = Strings.Mid(text, i, 1);
						T[y, x] = Strings.Chr(Strings.Asc(s) ^ XOR).ToString();
					}
					else
					{
						T[y, x] = Strings.Mid(text, i, 1);
					}
					x = x + 1;
					if (y > (R - 1))
					{
						y = 0;
						x = 0;
					}
					if (x > (C - 1))
					{
						x = 0;
						y = y + 1;
					}
				}
				if (FillSpace)
				{
					for (x = 0; x <= (C - 1); x++)
					{
						for (y = 0; y <= (R - 1); y++)
							Temp = Temp + T[y, x];
					}
				}
				else
				{
					string TempString = "";
					J = 1;
					K = 1;
					for (y = 0; y <= (R - 1); y++)
					{
						for (x = 0; x <= (C - 1); x++)
							TempString = TempString + T[y, x];
					}
					for (; J <= TempString.Length; )
					{
						if (CHKXOR)
							Temp = Temp + Strings.Replace(Strings.Replace(Strings.Mid(TempString, K, 1), Strings.Chr(1 ^ XOR).ToString(), "", 1, -1, CompareMethod.Binary), Convert.ToChar(1).ToString(), "", 1, -1, CompareMethod.Binary);
						else
							Temp = Temp + Strings.Replace(Strings.Mid(TempString, K, 1), Convert.ToChar(1).ToString(), "", 1, -1, CompareMethod.Binary);
						J = J + 1;
						K = K + R;
						if (K > TempString.Length)
							K = K - TempString.Length + 1;
					}
				}
				I = I + R * C;
			}
			return Temp;
		}
	}
}
