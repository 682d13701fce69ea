''' <summary>
''' Where updates come from: INTERNET is 0 and DISC is 1.
''' </summary>
Public Enum EUpdateSource As Integer
    INTERNET
    DISC
End Enum
