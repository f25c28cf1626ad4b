/*
 * Wraps the cryptography of the bootstrap: hybrid encryption of text under the MCL public key,
 * signature checks with the CCL public key, SHA-256 hashing, password-derived symmetric keys, and
 * per-user protection of settings values. encryptBytes encrypts the payload with a fresh random
 * Rijndael key and IV, wraps both under RSA, and joins the three parts as Base64 lines. Settings
 * values go through Windows DPAPI for the current user with this assembly's GUID attribute as
 * extra entropy, so a value only decrypts for the same user and the same GUID. One shared instance
 * holds that entropy.
 */
using System;
using System.IO;
using System.IO.IsolatedStorage;
using System.Security.Cryptography;
using System.Text;
using System.Reflection;
using System.Web;
using System.Security.Principal;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
	/// <summary>
	/// Summary description for Crypto.
	/// </summary>
	public class Crypto
	{
		#region SINGLETON IMPLEMENTATION
		private static Crypto			cryptInstance	= null;
		private static readonly object  objLock = new object();

		public static Crypto Instance
		{
			get 
			{
				lock( objLock )
				{
					if ( cryptInstance == null )
					{
						cryptInstance		= new Crypto();
					}
				}
				return cryptInstance;
			}
		}
		#endregion

		/// <summary>
		/// Set once in the constructor as the UTF-16 bytes of the assembly's GuidAttribute;
		/// changing that attribute changes the entropy, after which values saved earlier no longer
		/// decrypt.
		/// </summary>
		private byte[] arrEntropy;

		private Crypto()
		{
			Assembly synAssembly				= this.GetType().Assembly;
			string entropyGUID					= AssemblyUtil.Instance.getAssemblyGUID( synAssembly );
			arrEntropy							= Encoding.Unicode.GetBytes( entropyGUID );
		}

		public string XmlPublicKeyMCL
		{
			get
			{
				return com.galdalor.pelnevan.synergy.bootstrap.Properties.Resources.MCL_PUBLIC_KEY_XML;
			}
		}

		public string XmlPublicKeyCCL
		{
			get
			{
				return com.galdalor.pelnevan.synergy.bootstrap.Properties.Resources.CCL_PUBLIC_KEY_XML;
			}
		}

		#region ENCRYPT AND DECRYPT
		public string encryptFileForMCL( string strFileName )
		{
			return encryptFile( strFileName, XmlPublicKeyMCL );
		}

		public string encryptFile( string strFileName, string strXmlKey )
		{
			string strEncryptedData = null;
			if ( strFileName != null )
			{
				try
				{
					// The file is read as text, so its content is decoded by the reader and
					// re-encoded as UTF-8 before encryption; any failure, including a missing
					// file, returns null.
					FileStream fsFile			= new FileStream( strFileName, FileMode.Open, FileAccess.Read, FileShare.Read );
					StreamReader sr				= new StreamReader( fsFile );
					string strFileData			= sr.ReadToEnd();
					sr.Close();			
					strEncryptedData			= encryptString( strFileData, strXmlKey );
				}
				catch( Exception )
				{
				}
			}
			return strEncryptedData;
		}

		public string encryptStringForMCL( string strData )
		{
			return encryptString( strData, XmlPublicKeyMCL );
		}

		public string encryptString( string strData, string strXmlKey )
		{
			byte [] arrBytes						= Encoding.UTF8.GetBytes( strData );
			return encryptBytes( arrBytes, strXmlKey );
		}

		public string encryptBytes( byte [] byteData, string strXmlKey )
		{
			string strFinalData						= String.Empty;

			// Output is three Base64 parts: the RSA-encrypted IV and the RSA-encrypted key, each
			// followed by CRLF, then the Rijndael ciphertext with no trailing line break; a reader
			// must split on CRLF in that order.
			RSACryptoServiceProvider rsaEncrypt		= (RSACryptoServiceProvider) RSACryptoServiceProvider.Create( );
			rsaEncrypt.FromXmlString( strXmlKey );	
			SymmetricAlgorithm alg					= Rijndael.Create( );
			alg.GenerateIV();
			alg.GenerateKey();
			// IV and key are wrapped separately, each with PKCS#1 v1.5 padding because the second
			// argument is false.
			byte[] encryptedIV						= rsaEncrypt.Encrypt( alg.IV, false );
			byte[] encryptedKey						= rsaEncrypt.Encrypt( alg.Key, false );
			strFinalData							= strFinalData + System.Convert.ToBase64String( encryptedIV ) + "\r\n";
			strFinalData							= strFinalData + System.Convert.ToBase64String( encryptedKey ) + "\r\n";

			ICryptoTransform xForm					= alg.CreateEncryptor( );
			MemoryStream msEncrypt					= new MemoryStream( );
			CryptoStream csEncrypt					= new CryptoStream( msEncrypt, xForm, CryptoStreamMode.Write );
			csEncrypt.Write( byteData, 0, byteData.Length );
			// FlushFinalBlock writes the padded last block; reading the memory stream before it
			// would lose the tail of the data.
			csEncrypt.FlushFinalBlock( );
			byte[] encryptedData					= msEncrypt.ToArray( );
			msEncrypt.Close( );
			csEncrypt.Close( );

			strFinalData							= strFinalData + System.Convert.ToBase64String( encryptedData );

			return strFinalData;
		}

		/// <summary>
		/// strData arrives URL-encoded; it is decoded to bytes, hashed with SHA-1 and checked
		/// against the signature with the CCL public key.
		/// </summary>
		public bool validateHashFromCCL( string strData, byte[] byteSignedHash )
		{
			RSACryptoServiceProvider rsaEncrypt		= (RSACryptoServiceProvider) RSACryptoServiceProvider.Create( );
			SHA1CryptoServiceProvider sha			= new SHA1CryptoServiceProvider();
   
			//Convert string into a byte array
			byte[] byteDecodedData					= HttpUtility.UrlDecodeToBytes( strData );

			bool bValid								= false;

			rsaEncrypt.FromXmlString( XmlPublicKeyCCL );
   
			// A null algorithm name makes VerifyHash assume SHA-1, matching the hash computed
			// above; any exception, such as a malformed signature, yields false.
			try
			{
				//Hash the data
				byte[] byteHashData					= sha.ComputeHash( byteDecodedData );

				//Verify the signature with the hash
				bValid								= rsaEncrypt.VerifyHash( byteHashData, null, byteSignedHash );
			}
			catch( Exception )
			{
				bValid								= false;
			}
			return bValid;
		}

		public byte[] decryptBytes( byte[] encByteData, string strXmlKey )
		{
			RSACryptoServiceProvider RSA		= (RSACryptoServiceProvider) RSACryptoServiceProvider.Create( );
			RSA.FromXmlString( strXmlKey );	
			// Decrypts a single RSA block with PKCS#1 v1.5 padding; the key XML must carry the
			// private parameters or Decrypt throws, and nothing here catches it.
			byte[] byteData						= RSA.Decrypt( encByteData, false );
			return byteData;
		}
		#endregion

		#region COMPUTE HASH
		public byte [] computeHash( string strData )
		{
			byte [] arrBytes						= Encoding.UTF8.GetBytes( strData );
			return computeHash( arrBytes );
		}

		public byte[] computeHash( byte[] byteData )
		{
			byte[] byteHash							= null;
			// Null input returns null rather than throwing.
			if ( byteData != null )
			{
				SHA256Managed hash256				= (SHA256Managed) SHA256.Create( );
				byteHash							= hash256.ComputeHash( byteData );
			}
			return byteHash;
		}

		public string computeHashString( string strData )
		{
			byte [] byteHash						= computeHash( strData );
			return System.Convert.ToBase64String( byteHash );
		}
		#endregion

		#region SYMMETRIC CRYPTO
		public SymmetricAlgorithm createSymmetricCrypto( string strPassword )
		{
			SymmetricAlgorithm cryptoAlg			= Rijndael.Create( );

			// With a null password the key and IV are random; otherwise both come from one SHA-512
			// hash of the password, so the same password always gives the same key and IV.
			if ( strPassword == null )
			{
				cryptoAlg.GenerateIV();
				cryptoAlg.GenerateKey();
			}
			else
			{
				char [] charsPassword				= strPassword.ToCharArray();
				int nUpperBound						= charsPassword.GetUpperBound(0);
				byte [] byteBuffer					= new byte[nUpperBound+1];
				int i;
				// The cast keeps only the low 8 bits of each char, so 'A' (0x0041) contributes the
				// byte 0x41.
				for( i=0; i <= nUpperBound; i++ )
					byteBuffer[i]					= (byte) charsPassword[i];

				SHA512Managed shaMgd				= (SHA512Managed) SHA512.Create( );
				byte [] byteHash					= shaMgd.ComputeHash( byteBuffer );

				byte [] byteKey						= new byte[32];
				byte [] byteIV						= new byte[16];
				for( i=0; i <= 31; i++ )
					byteKey[i]						= byteHash[i];
				for( i=0; i <= 15; i++ )
					byteIV[i]						= (byte) byteHash[i+32];

				cryptoAlg.Key						= byteKey;
				cryptoAlg.IV						= byteIV;
			}
			return cryptoAlg;
		}
		#endregion

		#region ENCRYPT DECRYPT INI VALUES
		public string encryptIniValue( string strValue )
		{
			string strEncryptedValue				= null;
			if ( strValue != null )
			{
				// An empty string yields no bytes and returns null, as does any DPAPI failure.
				byte[] byteData						= Encoding.Unicode.GetBytes( strValue );
				if ( (byteData != null) && (byteData.Length > 0) )
				{
					byte[] byteDataEnc	= null;
					try
					{
						// CurrentUser scope ties the result to this Windows user; another account
						// cannot unprotect it.
						byteDataEnc					= ProtectedData.Protect( byteData, arrEntropy, DataProtectionScope.CurrentUser );
					}
					catch( Exception )
					{
						byteDataEnc					= null;
					}

					if ( (byteDataEnc != null) && (byteDataEnc.Length > 0) )
					{
						strEncryptedValue			= System.Convert.ToBase64String( byteDataEnc );
					}
				}
			}
			return strEncryptedValue;
		}

		public string decryptIniValue( string strEncryptedValue )
		{
			string strValue							= null;
			if ( (strEncryptedValue != null) && (strEncryptedValue.Length > 0) )
			{
				// Malformed Base64 throws FormatException here, outside the try below, instead of
				// returning null.
				byte [] byteDataEnc					= System.Convert.FromBase64String( strEncryptedValue );
				if ( (byteDataEnc != null) && (byteDataEnc.Length > 0) )
				{
					byte [] byteData				= null;
					try
					{
						// Fails, and so returns null, for a different user or a changed entropy.
						byteData					= System.Security.Cryptography.ProtectedData.Unprotect( byteDataEnc, arrEntropy, System.Security.Cryptography.DataProtectionScope.CurrentUser );
					}
					catch( Exception )
					{
						byteData					= null;
					}

					if ( (byteData != null) && (byteData.Length > 0) )
					{
						strValue					= System.Text.Encoding.Unicode.GetString( byteData );
					}
				}
			}
			return strValue;
		}
		#endregion
	}
}
