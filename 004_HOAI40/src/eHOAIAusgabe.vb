''' <summary>
''' Editions as kept in My.Settings.HOAIAusgabe and Honorarberechnung.AusgabeGewaehlt; the last
''' four are guidelines without an input value.
''' </summary>
Public Enum eHOAIAusgabe As Short
    HOAI1991 = 4
    HOAI1996 = 5
    HOAI2002 = 6
    HOAI2009 = 7
    HOAI2013 = 8
    StaBauV = 10
    RBBau = 11
    Modernisierungsrichtlinie = 12
    KeineAngabe = 13
End Enum
