''' <summary>
''' Declares a public class with no members, so its instances hold no state and have no behavior of
''' their own.
''' </summary>
Public Class invent

End Class
