''' <summary>
''' Lists information categories with explicit numbers, and those numbers are not in declaration
''' order: My_Finances is 47 and My_Goals is 4, and 7, 10, 11 and 19 are never used. Unknown = 0 is
''' the value an unset variable holds. Most names share their number with PanelDisplayName, but
''' My_Finances and My_Goals do not, and here 46 belongs to My_GoalsF.
''' </summary>
Public Enum InfoItemDef
    Unknown = 0
    PIM = 1
    My_Information = 2
    My_Diary = 3
    My_Finances = 47
    My_Interests = 5
    My_Aspirations = 6
    My_Goals = 4
    My_Health = 8
    My_Property = 9
    My_Addresses = 12
    My_Contacts = 13
    My_Education = 14
    My_Qualifications = 15
    My_Key_Documents = 16
    My_Loyalty_Cards = 17
    My_Memberships = 18
    My_Weekly_Routines = 20
    My_Employment = 21
    My_Service_Providers = 22
    My_UserIDs = 23
    My_Tax_Information = 24
    Income_and_Expenditure_Budget = 25
    Nett_Worth = 26
    Financial_Information = 27
    My_Bank_Accounts = 28
    My_Loans_and_HP = 29
    My_Credit_Cards = 30
    My_Safe_Deposit = 31
    My_Superannuation = 32
    My_Insurance = 33
    My_Investments = 34
    My_Shares = 35
    My_Residences = 36
    My_Vehicles = 37
    My_Appliances = 38
    My_Jewellery = 39
    My_Collectables = 40
    My_Music_and_Movies = 41
    My_Furniture = 42
    My_Other_Items = 43
    My_Family_History = 44
    My_Family_Data = 45
    My_GoalsF = 46
End Enum
