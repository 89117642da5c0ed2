' ESQUELETO PROVISIONAL: lo completa el área de seguridad.
Public Class SoportePrivAction
    Public Function YouClearPasword() As Boolean
        Return False
    End Function
    Public Function UpGradeDataBase(ByVal niveles As Integer) As Boolean
        Return False
    End Function
End Class
