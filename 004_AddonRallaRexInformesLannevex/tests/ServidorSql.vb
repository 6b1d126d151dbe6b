Imports System.Data.SqlClient
Imports System.Diagnostics
Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' Starts the SQL Server stand-in on a free port with a fresh data folder and database/schema.sql,
''' and points the add-on's connection globals (mi_Servidor, bdempresa, usuario, pass, StrCon) at
''' the company database. Test data is added with Ejecutar.
''' </summary>
Public Class ServidorSql
    Implements IDisposable

    Public Const UsuarioSql As String = "sa"
    Public Const Clave As String = "Prueba.2026"
    Public Const BaseEmpresa As String = "Prixus_76543210"
    Public ReadOnly Raiz As String = Raiz_Repositorio()
    Public ReadOnly Servidor As String
    Private ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), "lannevex-sql-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly proceso As Process

    Public Sub New()
        Dim programa As String = Directory.GetFiles(Path.Combine(Raiz, "stubs", "SqlServer", "bin"), "SqlServerStandIn.dll", SearchOption.AllDirectories)(0)
        Dim inicio As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port 0 --data ""{1}"" --user {2} --password {3} --init ""{4}""",
                                                                   programa, carpeta, UsuarioSql, Clave, Path.Combine(Raiz, "database", "schema.sql")))
        inicio.UseShellExecute = False
        inicio.RedirectStandardOutput = True
        proceso = Process.Start(inicio)
        ' The stand-in prints "listening on 127.0.0.1:PORT" once it is ready.
        Dim linea As String = proceso.StandardOutput.ReadLine()
        Servidor = linea.Substring(linea.LastIndexOf(" "c) + 1).Replace(":", ",")
        Dim resto As New Threading.Thread(Sub() proceso.StandardOutput.ReadToEnd())
        resto.IsBackground = True
        resto.Start()
        Conectar(Clave)
    End Sub

    ''' <summary>
    ''' Points the module's connection globals at this server, with the given password.
    ''' </summary>
    Public Sub Conectar(ByVal clave As String)
        mi_Servidor = Servidor
        bdempresa = BaseEmpresa
        usuario = UsuarioSql
        pass = clave
        Dim conexion As New ClsConexion
        conexion.BDD_(bdempresa)
    End Sub

    ''' <summary>
    ''' Runs test data statements on the company database (or the one the text names with USE).
    ''' </summary>
    Public Sub Ejecutar(ByVal sql As String)
        Using cn As New SqlConnection(StrCon)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Consultar(ByVal sql As String) As Object
        Using cn As New SqlConnection(StrCon)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared Function Raiz_Repositorio() As String
        Dim carpeta As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(carpeta, "AddonRallaRexInformesLannevex.sln"))
            carpeta = Path.GetDirectoryName(carpeta.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return carpeta
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        proceso.Kill()
        proceso.WaitForExit()
        Directory.Delete(carpeta, True)
    End Sub
End Class

<CollectionDefinition("Servidor")>
Public Class ColeccionServidor
    Implements ICollectionFixture(Of ServidorSql)
End Class
