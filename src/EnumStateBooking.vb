''' <summary>
''' Booking state: normal is 0 and withdraw is 1.
''' </summary>
Public Enum EnumStateBooking As Integer
    normal
    withdraw
End Enum
