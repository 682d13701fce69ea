''' <summary>
''' Shows a finished RTF letter (Content) for reading, printing or copying.
''' </summary>
Public Class DlgRTFLetterStandAlone

End Class
