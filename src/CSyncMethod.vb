''' <summary>
''' Synchronisation state of a record, stored as a Byte; NoAction is 0.
''' </summary>
Public Enum CSyncMethod As Byte
    NoAction
    Added
    Updated
    Deleted
    Requested
    Answered
    SendToSync
End Enum
