''' <summary>
''' Declares no members in this body; the tests' timer fills its two email boxes.
''' </summary>
Public Class register

End Class
