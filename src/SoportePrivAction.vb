Imports MySql.Data.MySqlClient
''' <summary>
''' Support actions, reached only once PartnerKey has set SopDeclneNot.
''' </summary>
Public Class SoportePrivAction
    ''' <summary>
    ''' Every user's password becomes the first-run one ("0000").
    ''' </summary>
    Public Function YouClearPasword() As Boolean
        Return Ejecutar("UPDATE usuarios SET password=SHA2(@p0,256)", "0000")
    End Function

    ''' <summary>
    ''' Moves the stored schema version back by niveles, so the next start upgrades it again.
    ''' </summary>
    Public Function UpGradeDataBase(ByVal niveles As Integer) As Boolean
        Return Ejecutar("UPDATE fijos SET hdbmysqlversion=hdbmysqlversion-@p0 WHERE hdecov=10", niveles)
    End Function

    Private Function Ejecutar(ByVal sql As String, ByVal valor As Object) As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        Try
            Using cmd As New MySqlCommand(sql, CoN)
                cmd.Parameters.AddWithValue("@p0", valor)
                cmd.ExecuteNonQuery()
            End Using
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
End Class
