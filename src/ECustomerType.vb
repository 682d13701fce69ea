''' <summary>
''' Customer categories numbered 0 to 3, with all as -1 outside that range.
''' </summary>
Public Enum ECustomerType As Integer
    all = -1
    regularCustomer = 0
    newCustomer = 1
    chanceCustomer = 2
    occasionalCustomer = 3

End Enum
