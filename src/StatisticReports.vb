''' <summary>
''' Typ der Statistik
''' </summary>
''' <remarks>alle Typen müssen über 1 einstelliges bis endliches exponentielles Wachstum fortzuschreiben sein</remarks>
Friend Enum StatisticReports
    ''' <summary>
    ''' Each report is a single bit so reports combine with Or; a new one takes 32 and joins
    ''' All.
    ''' </summary>
    ProductNService = 1
    Turnover = 2
    EmployeeSuccess = 4
    TopProducts = 8
    CustomerTurnover = 16

    All = ProductNService Or Turnover Or EmployeeSuccess Or TopProducts Or
        CustomerTurnover
End Enum
