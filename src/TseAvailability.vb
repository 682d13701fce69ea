''' <summary>
''' Reported TSE status, from Online (0) to NoTse (4).
''' </summary>
Public Enum TseAvailability
    Online
    Offline
    CertificateError
    TseError
    NoTse
End Enum
