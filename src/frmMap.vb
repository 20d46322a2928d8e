''' <summary>
''' Declares the public class frmMap, which has no members or behavior of its own.
''' </summary>
Public Class frmMap

End Class
