''' <summary>
''' Declares a public class with no members, fields, constructors or behavior.
''' </summary>
Public Class A_Destru
End Class
