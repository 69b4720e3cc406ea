''' <summary>
''' Declares the public class desbloqueo; this declaration adds no members of its own.
''' </summary>
Public Class desbloqueo

End Class
