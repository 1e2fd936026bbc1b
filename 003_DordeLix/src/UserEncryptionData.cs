using System;
using System.IO;
using System.Security.Cryptography;

namespace DordeLix
{
    public class UserEncryptionData
    {
        #region Class Data Members
        
        //Our Data members
        private string _registeredName;
        private Guid _registrationKey;
        private DateTime _registeredFromdate;
        private DateTime _registeredTodate;
        private UserRegistrationType _registrationType;
        private int _numberofLicenseCals;
        private int _numberofAnnualSubcriptions;
        private int _appBitFlags;
        private byte[] _saltIV;
        private string _usersPin;
        private int _productID;
        #endregion Class Data Members

        //Constructor
        public UserEncryptionData()
        {
            
        }

        #region Public Properties

        public int ProductID
        {
            get { return _productID; }
        }

        /// <summary>
        /// Registered name of product's user
        /// </summary>
        public string RegisteredName
        {
            get { return _registeredName; }
        }

        /// <summary>
        /// Random key used to encrypt and decrypt 
        /// the other registration data
        /// </summary>
        public Guid RegistrationKey
        {
            get { return _registrationKey; }
        }

        /// <summary>
        /// Registration date 
        /// </summary>
        public DateTime RegisteredFromDate
        {
            get { return _registeredFromdate; }
        }

        /// <summary>
        /// Registered to date
        /// </summary>
        public DateTime RegisteredToDate
        {
            get { return _registeredTodate; }
        }

        /// <summary>
        /// Type of registration. Defined in
        /// enum UserRegistrationType
        /// </summary>
        public UserRegistrationType RegistrationType
        {
            get { return _registrationType; }
        }
        /// <summary>
        /// Number of license CALs
        /// </summary>

        public int NumberCals
        {
            get { return _numberofLicenseCals; }
        }

        /// <summary>
        /// Number of annual subscriptions
        /// </summary>
        public int NumberAnnualSubs
        {
            get { return _numberofAnnualSubcriptions; }
        }

        /// <summary>
        /// Bit flags component permission flags
        /// </summary>
        public int ComponentBitFlags
        {
            get { return _appBitFlags; }
        }

        /// <summary>
        /// Gets the user's pin.  the users prin plus registration key
        /// must be unique in the registration database
        /// </summary>
        public string Pin
        {
            get { return _usersPin; }
        }
        #endregion Public Properties

        #region Class Methods

        /// <summary>
        /// Does the encryption of the registered users data into an encryption string using
        /// Rijndael
        /// </summary>
        /// <param name="RegisteredName">Name of the registered user</param>
        /// <param name="RegistrationKey">The registration key</param>
        /// <param name="RegisteredFromDate">registration from date</param>
        /// <param name="RegisteredToDate">registration to date</param>
        /// <param name="RegistrationType">registrations type</param>
        /// <param name="NumberofLicenseCals">Number of license CALs</param>
        /// <param name="AppBitFlags">registration components bit flags denoting available contents</param>
        /// <param name="NumberofAnnualSubcriptions">Number of annual subscriaptions included in the registration</param>
        /// <param name="UsersPin">A unuique pin used for installation verification</param>
        /// <param name="ProductID">Product's id</param>
        /// <returns>The encrypted string of the above data</returns>
        public string Encrypt(string RegisteredName, Guid RegistrationKey, DateTime RegisteredFromDate, DateTime RegisteredToDate,
                                            UserRegistrationType RegistrationType, int NumberofLicenseCals, int AppBitFlags, int NumberofAnnualSubcriptions, string UsersPin,
                                           int ProductID)
        {
            string result = "";
            try
            {
                _registeredName = RegisteredName;
                _registrationKey = RegistrationKey;
                _registeredFromdate = RegisteredFromDate;
                _registeredTodate = RegisteredToDate;
                _registrationType = RegistrationType;
                _numberofLicenseCals = NumberofLicenseCals;
                _appBitFlags = AppBitFlags;
                _numberofAnnualSubcriptions = NumberofAnnualSubcriptions;
                _usersPin = UsersPin;
                _productID = ProductID;
                _saltIV = _registrationKey.ToByteArray();
                result =  Encrypt();
            }
            catch (Exception ex)
            {
                throw new Exception("Error encrypting user registration information: " + ex.Message);
            }
            return result;
        } //End method Encrypt

        /// <summary>
        /// Generate the users key without saving it to the class
        /// </summary>
        /// <returns>Returns the algorithm symetric key derived from the password</returns>
        private byte[] GetUserKey()
        {
            byte[] key;
            byte[] salt = new byte[8];
            byte[] xorWith = _saltIV;
            //Derive a salt unique for this users name. Salt is 8 bytes.

            //Derive the salt from the data in the IV which is 8 bytes
            //with essentially the same randomness.  XOR the 8 bytes of the 
            //IV with its counterpart
            for (int i = 0; i <= 7; i++)
                salt[i] = (byte)(xorWith[i] ^ xorWith[i + 8]);

            //Create a new PasswordDeriveBytes for our users name and coded 
            //data salt
            PasswordDeriveBytes salter = 
                new PasswordDeriveBytes(_registeredName, salt);

            //Get the key to use for our encryption
            key = salter.CryptDeriveKey("RC2", "SHA", 128, salt);
            return key;
        } //End method GetUserKey

        /// <summary>
        /// Compares two byte array for equality.  
        /// </summary>
        /// <param name="a"></param>
        /// <param name="b"></param>
        /// <returns></returns>
        private bool CompareByteArray(byte[] a, byte[] b)
        {
            if (a.Length != b.Length)
            {
                return false;
            }
            else
            {
                for (int i = 0; i <= b.Length - 1; i++)
                {
                    if (a[i] != b[i])
                    {
                        return false;
                    }
                }
            }
            return true;

        } //End Compare Byte Array

        /// <summary>
        /// Encypts our user info
        /// </summary>
        /// <returns>Returns Base64 string of our encrypted user info</returns>
        private string Encrypt()
        {
            CryptoStream crWriter;
            byte[] streamHash;
            MemoryStream tMemStream;
            string result;

            //Create Rijndael Encryptor
            RijndaelManaged encryptor = new RijndaelManaged();
            encryptor.KeySize = 128;
            encryptor.IV = _saltIV;
            encryptor.Key = GetUserKey();
            ICryptoTransform tEncryptor = encryptor.CreateEncryptor();


            //Create the stream we write our data out to
            tMemStream = new MemoryStream();

            //Open an encyrption stream startign at the begining of the IV
            crWriter = new CryptoStream(tMemStream, tEncryptor, CryptoStreamMode.Write);


            System.IO.BinaryWriter tmpWriter = new System.IO.BinaryWriter(crWriter);
            //Write the data to the cipher stream
            tmpWriter.Write(_registeredName);
            tmpWriter.Write(_registeredFromdate.ToLongDateString());
            tmpWriter.Write(_registeredTodate.ToLongDateString());
            tmpWriter.Write(_numberofLicenseCals);
            tmpWriter.Write(_appBitFlags);
            tmpWriter.Write(_numberofAnnualSubcriptions);
            tmpWriter.Write((int)_registrationType);
            tmpWriter.Write(_usersPin);
            tmpWriter.Write(_productID);


            //Finish out the crypto stream if we have any remaining data
            crWriter.FlushFinalBlock();

            //Write out the salt
            tMemStream.Write(_saltIV, 0, _saltIV.Length);

            //Compute a hash for our new stream thus far, this will 
            //be used to compare against at decryption
            MD5CryptoServiceProvider md5Hash = new MD5CryptoServiceProvider();
            tMemStream.Position = 0;
            streamHash = md5Hash.ComputeHash(tMemStream);

            //Write the hash to the end of the output stream
            tMemStream.Write(streamHash, 0, streamHash.Length);



            //Convert to Base64 string it will be much easier to deal with
            result = Convert.ToBase64String(tMemStream.ToArray());

            //Close our streams we're done
            tMemStream.Close();
            crWriter.Close();
            tmpWriter.Close();
            md5Hash.Clear();

            return result;
        } //End method Encrypt
        #endregion Classs Methods
    }
}
