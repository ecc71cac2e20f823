' Declares an empty class with no members inside the CommonServices namespace.
Namespace CommonServices
Public Class Inspector

End Class
End Namespace
