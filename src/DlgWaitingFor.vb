''' <summary>
''' "Please wait" window shown (modeless) while the card terminal works.
''' </summary>
Public Class DlgWaitingFor

End Class
