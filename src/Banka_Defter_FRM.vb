''' <summary>
''' Declares an empty public class with no fields, methods or behavior in its body.
''' </summary>
Public Class Banka_Defter_FRM
End Class
