Imports System.Reflection
Imports System.Runtime.Serialization
Imports DordeLix
Imports Xunit

Public Class DordeLixTests

    <Fact>
    Public Sub DsRegistration_RowsReachTheirParentsAndChildren()
        Dim ds As New dsRegistration
        Dim product = ds.tblProduct.AddtblProductRow("PIM", Nothing, 1D, Today, Nothing)
        Dim component = ds.tblComponent.AddtblComponentRow("Budget", Nothing, 1D, product, 4, Today, Nothing, True)
        Dim user = ds.tblRegisteredUsers.AddtblRegisteredUsersRow("Jane Doe", "0123456789abcdef", Nothing, "jane@example.org", Nothing, Now, Nothing)
        Dim registration = ds.tblUserRegistration.AddtblUserRegistrationRow(user, product.ID, Guid.NewGuid, Today, Today.AddDays(30), UserRegistrationType.Demo30Day, 1, Nothing, Nothing, 1)
        Dim registered = ds.tblRegistrationComponent.AddtblRegistrationComponentRow(component, registration, Today, Nothing)

        Assert.Same(product, component.tblProductRow)
        Assert.Same(component, Assert.Single(product.GettblComponentRows()))
        Assert.Same(user, registration.tblRegisteredUsersRow)
        Assert.Same(registration, Assert.Single(user.GettblUserRegistrationRows()))
        Assert.Same(registration, registered.tblUserRegistrationRow)
        Assert.Same(registered, Assert.Single(registration.GettblRegistrationComponentRows()))
        Assert.Same(component, registered.tblComponentRow)
        Assert.Same(registered, Assert.Single(component.GettblRegistrationComponentRows()))
    End Sub

    <Fact>
    Public Sub UserRegistration_RegisteredToDateFollowsTheType()
        ' The constructor loads the registration from its SQL Server database, which can't be had
        ' here; the instance is given a registration row of its own and used through its members.
        Dim ds As New dsRegistration
        Dim user = ds.tblRegisteredUsers.AddtblRegisteredUsersRow("Jane Doe", "0123456789abcdef", Nothing, Nothing, Nothing, Now, Nothing)
        Dim row = ds.tblUserRegistration.AddtblUserRegistrationRow(user, 1, Guid.NewGuid, Today, Today, UserRegistrationType.Annual, 1, Nothing, Nothing, 1)
        Dim registration = CType(FormatterServices.GetUninitializedObject(GetType(UserRegistration)), UserRegistration)
        GetType(UserRegistration).GetField("_registrationRow", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(registration, row)

        registration.RegistrationType = UserRegistrationType.Demo30Day
        Assert.Equal(Today.AddDays(30), registration.RegisteredToDate)
        registration.RegistrationType = UserRegistrationType.Demo60Day
        Assert.Equal(Today.AddDays(60), registration.RegisteredToDate)
        registration.RegistrationType = UserRegistrationType.Annual
        Assert.Equal(Today.AddYears(1), registration.RegisteredToDate)
        registration.RegistrationType = UserRegistrationType.Perpetual
        Assert.Equal(Today.AddYears(100), registration.RegisteredToDate)

        ' Setting the number of subscriptions works the date out again from the stored type.
        row.RegistrationTypeID = UserRegistrationType.Demo30Day
        registration.NumberSubs = 1
        Assert.Equal(Today.AddDays(30), registration.RegisteredToDate)

        Dim ex = Assert.Throws(Of Exception)(Sub() registration.RegistrationType = 0)
        Assert.Equal("Unknown registration type selected", ex.Message)
    End Sub

End Class
