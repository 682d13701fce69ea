''' <summary>
''' The bonus system of a customer (kunde.bonus_system): 2 collects bonus points.
''' </summary>
Public Enum EBonusSystems
    PointsSystem = 2
End Enum
