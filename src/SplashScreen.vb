''' <summary>
''' Sealed class that declares no members and cannot be subclassed.
''' </summary>
Public NotInheritable Class SplashScreen

End Class
