Imports DordeLix

''' <summary>
''' The registration library's example: a new registration of the SQL Server stand-in's product (1),
''' saved, loaded back by its key, changed to an annual registration, saved and loaded again.
''' </summary>
Module Program

    ''' <summary>
    ''' Main runs the registration round trip in a fixed order: it builds and saves a registration,
    ''' builds a second instance from the key read after that save, prints it through Show, changes
    ''' its type and saves again, then reads the end date from a third instance. Show only reads
    ''' properties, including the component rows reached through the Data set.
    ''' </summary>
    Sub Main()
        Dim registration As New UserRegistration(Guid.Empty, 1)
        registration.RegisteredUser = "Jane Doe"
        registration.Email = "jane@example.org"
        registration.Address = "1 Main Street, Springfield"
        registration.Save()

        Dim loaded As New UserRegistration(registration.RegistrationKey, 1)
        Show(loaded)
        loaded.RegistrationType = UserRegistrationType.Annual
        loaded.Save()
        ' A third instance, built from the same key after the second Save, supplies the end date
        ' printed here.
        Console.WriteLine("After the change to Annual, registered to: " & New UserRegistration(loaded.RegistrationKey, 1).RegisteredToDate.ToShortDateString())
    End Sub

    Private Sub Show(ByVal registration As UserRegistration)
        Console.WriteLine("Registration key:  " & registration.RegistrationKey.ToString())
        Console.WriteLine("Registered:        " & registration.IsRegistered)
        Console.WriteLine("User:              " & registration.RegisteredUser & ", " & registration.Email & ", " & registration.Address)
        Console.WriteLine("PIN:               " & registration.UserPin)
        ' Values 1 to 4 each have several names in UserRegistrationType, so the name printed may
        ' be any of them. For example, 3 may show as Annual, Retail or Option_AnnualSubscription.
        Console.WriteLine("Type:              " & registration.RegistrationType & " (" & CType(registration.RegistrationType, UserRegistrationType).ToString() & ")")
        Console.WriteLine("Registered:        " & registration.RegisteredFromDate.ToShortDateString() & " to " & registration.RegisteredToDate.ToShortDateString())
        For Each component As dsRegistration.tblRegistrationComponentRow In registration.Data.tblRegistrationComponent.Rows
            Console.WriteLine("Component:         " & component.tblComponentRow.Component)
        Next
        Console.WriteLine("Encrypted data:    " & registration.EncryptionData)
    End Sub

End Module
