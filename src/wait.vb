''' <summary>
''' An empty form class whose body declares no fields, methods or handlers.
''' </summary>
Public Class wait

End Class
