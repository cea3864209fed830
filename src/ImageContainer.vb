''' <summary>
''' An empty class that declares no members and adds no behaviour.
''' </summary>
Public Class ImageContainer

End Class
