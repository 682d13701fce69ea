''' <summary>
''' Value types a variable can be read as; asString is 0.
''' </summary>
Public Enum EVarType As Integer
    asString
    asInteger
    asFloat
    asBoolean
    asScriptedBoolean
End Enum
