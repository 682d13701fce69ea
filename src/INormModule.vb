''' <summary>
''' Module contract: activates its ribbon and reports whether it validated and closed.
''' </summary>
Public Interface INormModule
    Sub ActivateRibbon()
    Function ValidateAndClose() as Boolean

End Interface
