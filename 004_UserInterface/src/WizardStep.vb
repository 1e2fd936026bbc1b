''' <summary>
''' The page groups of the new-user wizard; All checks every page at once.
''' </summary>
Public Enum WizardStep
    Introduction
    Personalize
    AboutYou
    Account
    All
End Enum
