Imports DordeLix
Imports Xunit

Public Class DordeLixTests

    <Fact>
    Public Sub DsRegistration_RowsReachTheirParentsAndChildren()
        Dim ds As New dsRegistration
        ' Parent rows are passed as row objects, so each new row is linked through the dataset's
        ' relations; the registration takes the product by ID instead.
        Dim product = ds.tblProduct.AddtblProductRow("PIM", Nothing, 1D, Today, Nothing)
        Dim component = ds.tblComponent.AddtblComponentRow("Budget", Nothing, 1D, product, 4, Today, Nothing, True)
        Dim user = ds.tblRegisteredUsers.AddtblRegisteredUsersRow("Jane Doe", "0123456789abcdef", Nothing, "jane@example.org", Nothing, Now, Nothing)
        Dim registration = ds.tblUserRegistration.AddtblUserRegistrationRow(user, product.ID, Guid.NewGuid, Today, Today.AddDays(30), UserRegistrationType.Demo30Day, 1, Nothing, Nothing, 1)
        Dim registered = ds.tblRegistrationComponent.AddtblRegistrationComponentRow(component, registration, Today, Nothing)

        ' Each relation has to work both ways: a child reaches its parent, and the parent lists
        ' exactly that one child.
        Assert.Same(product, component.tblProductRow)
        Assert.Same(component, Assert.Single(product.GettblComponentRows()))
        Assert.Same(user, registration.tblRegisteredUsersRow)
        Assert.Same(registration, Assert.Single(user.GettblUserRegistrationRows()))
        Assert.Same(registration, registered.tblUserRegistrationRow)
        Assert.Same(registered, Assert.Single(registration.GettblRegistrationComponentRows()))
        Assert.Same(component, registered.tblComponentRow)
        Assert.Same(registered, Assert.Single(component.GettblRegistrationComponentRows()))
    End Sub

    ' The registrations below are saved to the SQL Server stand-in that test.sh starts; its product 1
    ' has the default components 1 and 2 and component 3. Mono's settings provider does not read the
    ' tests' config file, so 003's DBConnection setting is pointed at the stand-in here.
    Shared Sub New()
        ' The settings object is reached by reflection on the assembly that holds dsRegistration,
        ' and its Default instance is changed for the whole test run.
        Dim settings = CType(GetType(dsRegistration).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        settings("DBConnection") = "Data Source=tcp:localhost,14330;Initial Catalog=Registration;User ID=registration;Password=registration;Encrypt=False"
    End Sub

    <Fact>
    Public Sub NewRegistration_IsSavedAndLoadedByItsKey()
        ' An empty key with product 1 makes a new registration, which is not registered until
        ' saved.
        Dim registration As New UserRegistration(Guid.Empty, 1)
        registration.RegisteredUser = "Jane Doe"
        registration.Email = "jane@example.org"
        registration.Address = "1 Main Street"
        Assert.False(registration.IsRegistered)
        registration.Save()

        ' Save gives the registration its key; loading by that key is what makes IsRegistered
        ' true.
        Dim loaded As New UserRegistration(registration.RegistrationKey, 1)
        Assert.True(loaded.IsRegistered)
        Assert.Equal(registration.UserRegistrationID, loaded.UserRegistrationID)
        Assert.Equal(registration.UserID, loaded.RegisteredUserID)
        Assert.Equal({"Jane Doe", "jane@example.org", "1 Main Street"}, {loaded.RegisteredUser, loaded.Email, loaded.Address})
        ' Save gives each registration a PIN of 16 characters.
        Assert.Equal(16, loaded.UserPin.Length)
        Assert.Equal(registration.UserPin, loaded.UserPin)
        Assert.Equal(UserRegistrationType.Demo30Day, CType(loaded.RegistrationType, UserRegistrationType))
        ' A new registration is a 30-day demo that runs from today.
        Assert.Equal({Today, Today.AddDays(30)}, {loaded.RegisteredFromDate, loaded.RegisteredToDate})
        Assert.Equal(registration.EncryptionData, loaded.EncryptionData)
        ' Sorted IDs of the registration's component rows; product 1's defaults are 1 and 2.
        Assert.Equal({1, 2}, ComponentIDs(loaded))

        ' Components given to a new registration replace the product's default ones.
        Dim other As New UserRegistration(Guid.Empty, 1, 3)
        other.RegisteredUser = "John Doe"
        other.Email = "john@example.org"
        other.Save()
        Dim otherLoaded As New UserRegistration(other.RegistrationKey, 1)
        Assert.Equal({3}, ComponentIDs(otherLoaded))
        Assert.NotEqual(registration.RegistrationKey, other.RegistrationKey)
        ' Each registration gets its own key and PIN.
        Assert.NotEqual(registration.UserPin, otherLoaded.UserPin)
    End Sub

    <Fact>
    Public Sub ExistingRegistration_ChangesAreSavedAsAnUpdate()
        Dim registration As New UserRegistration(Guid.Empty, 1)
        registration.RegisteredUser = "Jane Doe"
        registration.Email = "jane@example.org"
        registration.Save()

        Dim loaded As New UserRegistration(registration.RegistrationKey, 1)
        ' Changing the type to Annual also moves the end date, as the reload shows.
        loaded.RegistrationType = UserRegistrationType.Annual
        loaded.Email = "jane.doe@example.org"
        loaded.Save()

        Dim reloaded As New UserRegistration(registration.RegistrationKey, 1)
        ' The same registration ID means the second Save updated the row instead of inserting one.
        Assert.Equal(registration.UserRegistrationID, reloaded.UserRegistrationID)
        Assert.Equal(UserRegistrationType.Annual, CType(reloaded.RegistrationType, UserRegistrationType))
        Assert.Equal(Today.AddYears(1), reloaded.RegisteredToDate)
        Assert.Equal("jane.doe@example.org", reloaded.Email)
        ' The encryption data is worked out again from the changed values.
        Assert.NotEqual(registration.EncryptionData, reloaded.EncryptionData)
    End Sub

    <Fact>
    Public Sub Save_RefusesAUserWithoutEmail()
        Dim registration As New UserRegistration(Guid.Empty, 1)
        registration.RegisteredUser = "Jane Doe"

        ' Without an email Save throws a plain Exception with this message, and nothing is stored
        ' under the key.
        Dim ex = Assert.Throws(Of Exception)(Sub() registration.Save())
        Assert.Equal("Save error: Users data cannot be saved, does not pass validation.", ex.Message)
        Assert.False(New UserRegistration(registration.RegistrationKey, 1).IsRegistered)
    End Sub

    <Fact>
    Public Sub Encrypt_EndsInTheKeyAndTheHashOfWhatPrecedesIt()
        Dim key = Guid.NewGuid()
        ' The result is Base64; decoded, it ends in the key and an MD5 hash.
        Dim data = Convert.FromBase64String(New UserEncryptionData().Encrypt("Jane Doe", key, Today, Today.AddDays(30), UserRegistrationType.Demo30Day, 1, 3, 1, "0123456789abcdef", 1))

        ' Layout: data encrypted in 16-byte blocks, then the 16-byte key, then the 16-byte hash;
        ' for 80 bytes, bytes 48 to 63 hold the key, and 64 to 79 hold the MD5 of bytes 0 to 63.
        Assert.Equal(0, (data.Length - 32) Mod 16)
        Assert.Equal(key.ToByteArray(), data.Skip(data.Length - 32).Take(16).ToArray())
        Assert.Equal(Global.System.Security.Cryptography.MD5.Create().ComputeHash(data, 0, data.Length - 16), data.Skip(data.Length - 16).ToArray())
    End Sub

    <Fact>
    Public Sub UserRegistration_RegisteredToDateFollowsTheType()
        Dim registration As New UserRegistration(Guid.Empty, 1)

        ' Setting the type sets RegisteredToDate from today: 60 days, one year, or 100 years for
        ' Perpetual.
        registration.RegistrationType = UserRegistrationType.Demo60Day
        Assert.Equal(Today.AddDays(60), registration.RegisteredToDate)
        registration.RegistrationType = UserRegistrationType.Annual
        Assert.Equal(Today.AddYears(1), registration.RegisteredToDate)
        registration.RegistrationType = UserRegistrationType.Perpetual
        Assert.Equal(Today.AddYears(100), registration.RegisteredToDate)

        ' Setting the number of subscriptions works the date out again from the stored type.
        registration.RegistrationType = UserRegistrationType.Demo30Day
        ' NumberSubs works the date out again from the stored Demo30Day type, giving 30 days with
        ' one subscription.
        registration.NumberSubs = 1
        Assert.Equal(Today.AddDays(30), registration.RegisteredToDate)

        ' 0 is not a registration type, so the setter throws.
        Dim ex = Assert.Throws(Of Exception)(Sub() registration.RegistrationType = 0)
        Assert.Equal("Unknown registration type selected", ex.Message)
    End Sub

    Private Shared Function ComponentIDs(ByVal registration As UserRegistration) As Integer()
        ' The IDs are sorted so the check does not depend on the order the rows were added in.
        Return registration.Data.tblRegistrationComponent.Select(Function(row) row.ComponentID).OrderBy(Function(id) id).ToArray()
    End Function

End Class
