''' <summary>
''' Declares the public class XtraForm1 and gives it no members here.
''' </summary>
Public Class XtraForm1


End Class
