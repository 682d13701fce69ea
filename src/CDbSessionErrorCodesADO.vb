''' <summary>
''' Database session error codes for exclusive-open and concurrency failures; Other is -1.
''' </summary>
Public Enum CDbSessionErrorCodesADO As Integer
    ExclusiveOpen = &H80004005
    Concurrency = &HFFFFFF9D
    Other = -1
End Enum
