''' <summary>
''' States of a login session, numbered 0 to 3 in declaration order, with NotLoggedIn as the
''' default.
''' </summary>
Public Enum LoginState
    NotLoggedIn
    FirstLogin
    ReturningLogin
    LoggingOut
End Enum
