''' <summary>
''' Ids of fixed texts in the language file system.cfg.
''' </summary>
Public Enum EConstString
    _TestPrint = 103
End Enum
