''' <summary>
''' Builds a SQL Server connection string into StrCon for the given database name, using server and
''' login values held outside this class.
''' </summary>
Public Class ClsConexion
    Public SQL_SERVIDOR As String

    Public Sub BDD_(ByVal BDD As String)
        StrCon = "Data Source=" & mi_Servidor & ";Initial Catalog=" & BDD & ";Persist Security Info=True;User ID=" & usuario & ";Password=" & pass & ";Connect Timeout=100"
    End Sub


End Class
