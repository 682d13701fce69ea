''' <summary>
''' Reporting period for statistics as a Byte, from day 0 to interval 5.
''' </summary>
Friend Enum CStatisticPeriod As Byte
    day
    week
    month
    quarter
    year
    interval
End Enum
