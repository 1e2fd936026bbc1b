using System;
using Microsoft.VisualBasic;
using DordeLix.dsRegistrationTableAdapters;


namespace DordeLix
{
    public class UserRegistration
    {
        #region Class Data Members
        
        private dsRegistration _dsRegistration;
        private dsRegistration.tblUserRegistrationRow _registrationRow;
        private dsRegistration.tblRegisteredUsersRow _userRow;
        private bool _isRegistered;
        private int _productID;
        private int _appBits;
        private System.Guid _registrationKey;
        private int[] _defaultComponentIDs;

        #endregion Class Data Members

        //Constructors
        public UserRegistration(System.Guid RegistrationKey, int ProductID, params int[] DefaultComponentIDs)
        {

            _isRegistered = false;
            _appBits = 0;
            _productID = ProductID;
            _defaultComponentIDs = DefaultComponentIDs;

            if (RegistrationKey == Guid.Empty)
            {
                _registrationKey = Guid.NewGuid();
            }
            else
            {
                _registrationKey = RegistrationKey;
            }

            GetUserData();
            if (_registrationRow.IstsNull())
                _isRegistered = false;
            else
                _isRegistered = true;

        } //End Constructor UserRegistration

        #region Class Methods
        /// <summary>
        /// Gets our user's data from the database
        /// </summary>
        private void GetUserData()
        {
            try
            {

                _dsRegistration = new dsRegistration();
                _dsRegistration.EnforceConstraints = false;
                DAProduct _DAProduct = new DAProduct();
                _DAProduct.Connection = null;
                _DAProduct.Fill(_dsRegistration.tblProduct, _productID);
                DAComponent _daComponents = new DAComponent();
                _daComponents.FillByProduct(_dsRegistration.tblComponent, _productID);
                daUserRegistration _daregUser = new daUserRegistration();
                _daregUser.FillBy(_dsRegistration.tblUserRegistration, _registrationKey);
                
                if (_dsRegistration.tblUserRegistration.Rows.Count == 0)
                {
                    //This is a new registration, we need to create a new empty row
                    _userRow = _dsRegistration.tblRegisteredUsers.NewtblRegisteredUsersRow();
                    _userRow.DateCreated = DateTime.Now;
                    _userRow.UserPin = GetUserPin();
                    _dsRegistration.tblRegisteredUsers.AddtblRegisteredUsersRow(_userRow);

                    _registrationRow = _dsRegistration.tblUserRegistration.NewtblUserRegistrationRow();
                   
                    _registrationRow.RegisteredUserID = _userRow.ID;
                    _registrationRow.ProductID = _productID;
                    _registrationRow.RegistrationKey = _registrationKey;
                    _registrationRow.RegisteredFromDate = DateTime.Today;
                    _registrationRow.RegistrationTypeID = My.MySettingsProperty.Settings.DefaultRegistrationType;
                    _registrationRow.NumberCals = 1;
                    _registrationRow.NumberSubs = My.MySettingsProperty.Settings.DefaultSubs;
                    _registrationRow.RegisteredToDate = GetRegisteredToDate((UserRegistrationType)My.MySettingsProperty.Settings.DefaultRegistrationType, 1);
                    _dsRegistration.tblUserRegistration.AddtblUserRegistrationRow(_registrationRow);

                    _dsRegistration.tblRegistrationComponent.UserRegistrationIDColumn.DefaultValue = _registrationRow.ID;

                    if (_defaultComponentIDs != null && _defaultComponentIDs.Length > 0)
                    {
                        Array.Sort(_defaultComponentIDs);
                        foreach (dsRegistration.tblComponentRow _componentrow in _dsRegistration.tblComponent.Rows)
                        {
                            if (Array.BinarySearch(_defaultComponentIDs, _componentrow.ID) >=0)
                            {
                                _dsRegistration.tblRegistrationComponent.AddtblRegistrationComponentRow(_componentrow, _registrationRow, DateAndTime.Today, null);
                            }
                        }
                    }
                    else
                    {
                        foreach (dsRegistration.tblComponentRow _componentrow in _dsRegistration.tblComponent.Rows)
                        {
                            if (_componentrow.IsDefault)
                            {
                                _dsRegistration.tblRegistrationComponent.AddtblRegistrationComponentRow(_componentrow, _registrationRow, DateAndTime.Today, null);
                            }
                        }
                    }
                }
                else
                {
                    //The select returned a registration that matches
                    //this is an existing registration, ew simply need to update
                    //it
                    _registrationRow = (dsRegistration.tblUserRegistrationRow)_dsRegistration.tblUserRegistration.Rows[0];
                    daRegisteredUsers _daRegisteredUsers = new daRegisteredUsers();
                    _daRegisteredUsers.Fill(_dsRegistration.tblRegisteredUsers, _registrationRow.RegisteredUserID);
                    _userRow = (dsRegistration.tblRegisteredUsersRow)_registrationRow.tblRegisteredUsersRow;
                    DARegistrationComponent _daRegistrationComponent = new DARegistrationComponent();
                    _daRegistrationComponent.Fill(_dsRegistration.tblRegistrationComponent, _registrationRow.ID, _productID);
                }

                //Set default values for registration components
                _dsRegistration.tblRegistrationComponent.UserRegistrationIDColumn.DefaultValue = _registrationRow.ID;
                _dsRegistration.EnforceConstraints = true;
            }
            catch (Exception ex)
            {
                throw new Exception("Error getting registration data: " + ex.Message);
            }

        }//End Private Sub GetUserData
        /// <summary>
        /// Generates a unique pin - the pin is used to prevent users
        /// from copying a registration data to another computer.
        /// </summary>
        /// <returns></returns>
        private string GetUserPin()
        {
            string tmp;
            Guid newGuid;
            do
            {
                newGuid = Guid.NewGuid();
                tmp = newGuid.ToString("N").Substring(0, 16);
            } while (!IsUserPinUnique(tmp));

            return tmp;
        }

        /// <summary>
        /// Checks if the pin is unique in the database
        /// </summary>
        /// <param name="Pin"></param>
        /// <returns></returns>
        private bool IsUserPinUnique(string Pin)
        {
            daQuery _daqueryPin = new daQuery();
            bool result = false;
            _daqueryPin.PinUnique(Pin, ref result);
            return result;
        }
        /// <summary>
        /// Gets the registered to date for a registration type
        /// </summary>
        /// <param name="RegType"></param>
        /// <param name="NumberofSubscriptions"></param>
        /// <returns></returns>
        private DateTime GetRegisteredToDate(UserRegistrationType RegType, int NumberofSubscriptions)
        {
            DateTime result;

            switch (RegType)
            {
                case UserRegistrationType.Annual:
                    result = DateTime.Today.AddYears(1);
                    if (NumberofSubscriptions > 1)
                        result = DateTime.Today.AddYears(NumberofSubscriptions - 1);
                    break;
                case UserRegistrationType.Demo30Day:
                    result = DateTime.Today.AddDays(30);
                    break;
                case UserRegistrationType.Demo60Day:
                    result = DateTime.Today.AddDays(60);
                    break;
                case UserRegistrationType.Perpetual:
                    result = DateTime.Today.AddYears(100); 
                    break;
                default:
                    throw new Exception("Unknown registration type selected");
            }
            return result;
        }

        /// <summary>
        /// Saves our registration information.
        /// </summary>
        public void Save()
        {
            try
            {
                if (Validate())
                {
                    _appBits = GetAppBits();
                    UserEncryptionData _userData = new UserEncryptionData();
                    string tmp = _userData.Encrypt(RegisteredUser,
                                RegistrationKey,
                               RegisteredFromDate, RegisteredToDate,
                               (UserRegistrationType)RegistrationType, NumberCals, _appBits, NumberSubs,
                                                  UserPin,
                                                 ProductID);
                    _registrationRow.EncryptedData = tmp;
                    daRegisteredUsers _daRegisteredUsers = new daRegisteredUsers();
                    _daRegisteredUsers.Update(_userRow);


                    daUserRegistration _daUserRegistration = new daUserRegistration();
                    _daUserRegistration.Update(_registrationRow);
                    DARegistrationComponent _daRegistrationComponent = new DARegistrationComponent();
                    _daRegistrationComponent.Update(_dsRegistration.tblRegistrationComponent);
                }
                else
                {
                    throw new Exception("Users data cannot be saved, does not pass validation.");
                }


            }
            catch (Exception ex)
            {
                throw new Exception("Save error: " + ex.Message);
            }
        }

        /// <summary>
        /// Gets the app bit flags for the components that are selected in this registration
        /// </summary>
        /// <returns></returns>
        private int GetAppBits()
        {
            int tmp = 0;

            foreach (dsRegistration.tblRegistrationComponentRow _registrationComponentRow in _dsRegistration.tblRegistrationComponent.Rows)
            {
                tmp = tmp | _registrationComponentRow.tblComponentRow.AppBitFlags;
            }
            return tmp;
        }

        /// <summary>
        /// Validates the registration record
        /// </summary>
        /// <returns></returns>
        private bool Validate()
        {
            int rowLen;
            //All necessary data must be valid before saving

            dsRegistration.tblUserRegistrationRow tmp = _registrationRow;
            rowLen = tmp.GettblRegistrationComponentRows().Length;
            if (tmp.NumberCals == 0 ||
                rowLen == 0 ||
                tmp.NumberSubs == 0)
            {
                    return false;
            }
            tmp = null;
            dsRegistration.tblRegisteredUsersRow tmp2 = _userRow;
            if (tmp2.IsRegisteredUserNull() ||
                tmp2.IsEmailNull() ||
                tmp2.RegisteredUser.Length == 0 ||
                tmp2.Email.Length == 0)
            {
                return false;
            }
            tmp2 = null;
                return true;
        }

        #endregion Class Methods
         #region Public Properties
        /// <summary>
        /// Let's us know if there is a registration in the database for the selected users.
        /// </summary>
        public bool IsRegistered
        {
            get { return _isRegistered; }
        }
        /// <summary>
        /// Gets our one row dataset that has our registration data.  
        /// This is needed for setting binding sets to controls.
        /// </summary>
        public dsRegistration Data
        {
            get { return _dsRegistration; }
        }
        /// <summary>
        /// User's registration id
        /// </summary>
        public int UserRegistrationID
        {
            get { return _registrationRow.ID; }
        }

        /// <summary>
        /// table id for the users data
        /// </summary>
        public int RegisteredUserID
        {
            get { return _registrationRow.RegisteredUserID; }
        }
        /// <summary>
        /// Product's id
        /// </summary>
        public int ProductID
        {
            get { return _registrationRow.ProductID; }
        }

        /// <summary>
        /// Registration Key unique to each product registration
        /// </summary>
        public Guid RegistrationKey
        {
            get { return _registrationRow.RegistrationKey; }
        }
        /// <summary>
        /// Returns the encoded registration data
        /// </summary>
        public string EncryptionData
        {
            get { return _registrationRow.EncryptedData; }
        }

        /// <summary>
        /// From date of registration
        /// </summary>
        public DateTime RegisteredFromDate
        {
            get { return _registrationRow.RegisteredFromDate; }
            set { _registrationRow.RegisteredFromDate = value;}
        }
        /// <summary>
        /// Registered to date of registration.
        /// </summary>
        public DateTime RegisteredToDate
        {
            get { return _registrationRow.RegisteredToDate; }
        }
        /// <summary>
        /// Registration Type as defined by the enumeration UserRegistrationType
        /// </summary>
        public int RegistrationType
        {
            get { return _registrationRow.RegistrationTypeID; }
            set { _registrationRow.RegistrationTypeID = value;
                _registrationRow.RegisteredToDate = GetRegisteredToDate((UserRegistrationType)value, NumberSubs);
            }
        }

        /// <summary>
        /// Number of license CALs
        /// </summary>
        public int NumberCals
        {
            get { return _registrationRow.NumberCals; }
            set { _registrationRow.NumberCals = value; }
        }

        /// <summary>
        /// Number of Annual Subscription included in licenses
        /// </summary>
        public int NumberSubs
        {
            get { return _registrationRow.NumberSubs; }
            set { _registrationRow.NumberSubs = value;
                _registrationRow.RegisteredToDate = GetRegisteredToDate((UserRegistrationType)_registrationRow.RegistrationTypeID, value);
            }
        }

        /// <summary>
        /// The table id of the users data
        /// </summary>
        public int UserID
        {
            get { return _userRow.ID; }
        }

        /// <summary>
        /// Registered name of the product's user
        /// </summary>
        public string RegisteredUser
        {
            get { return _userRow.RegisteredUser; }
            set { _userRow.RegisteredUser = value; }
        }

        /// <summary>
        /// User's business address
        /// </summary>
        public string Address
        {
            get { return _userRow.Address; }
            set { _userRow.Address = value; }
        }

        /// <summary>
        /// User's email address
        /// </summary>
        public string Email
        {
            get { return _userRow.Email; }
            set { _userRow.Email = value; }
        }
        /// <summary>
        /// Other user info such as contact name, phone number, etc.
        /// </summary>
        public string OtherUserInfo
        {
            get { return _userRow.OtherUserInfo; }
            set { _userRow.OtherUserInfo = value; }
        }
        /// <summary>
        /// Date the registered user was created
        /// </summary>
        public DateTime DateCreated
        {
            get { return _userRow.DateCreated; }
        }
        /// <summary>
        /// This is the pin that is encoded with the registration data.  At app load the app
        /// check the pin against the databased registration pin.  If its not the same, the users
        /// got the encoded registration info from another users and the registration invalid is invalid
        /// </summary>
        public string UserPin
        {
            get { return _userRow.UserPin; }
        }

        #endregion Public Properties
    }
}
