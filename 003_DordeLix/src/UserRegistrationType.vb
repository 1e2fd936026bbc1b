Namespace DordeLix

    ''' <summary>
    ''' The kinds of product registration. The numbers are stored (RegistrationTypeID, and the
    ''' encrypted registration data), so they must not change. 2 is the type that is not registered.
    ''' The later names are the program's (004) for the same kinds, matched by their terms (30 days,
    ''' 60 days, a year, for life); the family subscription matches none of them and has its own number.
    ''' </summary>
    Public Enum UserRegistrationType As Integer
        Demo30Day = 1
        Demo60Day = 2
        Annual = 3
        Perpetual = 4

        Demo = Demo30Day
        EvaluationNotRegister = Demo60Day
        Retail = Annual

        Option_AnnualSubscription = Annual
        Option_LifeSubscription = Perpetual
        Option_FamilySubscription = 5
    End Enum
End Namespace
