Imports System.Reflection
Imports System.Windows.Forms
Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' The connection string of ClsConexion, the message box of Log and the session id of Insertar_Log.
''' </summary>
<Collection("Servidor")>
Public Class ConexionYLogTests
    Private ReadOnly servidor As ServidorSql

    ''' <summary>
    ''' Reconnects with the right key before each test.
    ''' </summary>
    Public Sub New(ByVal servidor As ServidorSql)
        Me.servidor = servidor
        servidor.Conectar(ServidorSql.Clave)
    End Sub

    <Fact>
    Public Sub BDD_ConectaALaBaseQueRecibe()
        ' bdempresa is set to a different name, so the check shows that BDD_ connects to the base
        ' it receives. The Finally block restores the fixture's connection even if the assert
        ' fails.
        bdempresa = "Prixus_00000000"
        Try
            Dim conexion As New ClsConexion
            conexion.BDD_(ServidorSql.BaseEmpresa)
            Assert.Equal(ServidorSql.BaseEmpresa, servidor.Consultar("SELECT DB_NAME()"))
        Finally
            servidor.Conectar(ServidorSql.Clave)
        End Try
    End Sub

    <Fact>
    Public Sub Log_MuestraElIconoQueSeLePide()
        ' A fresh temporary folder for each run, so log files from earlier runs don't get in the
        ' way.
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "lannevex-log-" & Guid.NewGuid().ToString("N"))
        ' Mono's message box form keeps the kind of its icon in alert_type.
        Dim alertas = CerrandoMensajes(Sub() Log(carpeta, "aviso de prueba", Nothing, True, MessageBoxIcon.Warning),
                                       Function(ventana) ventana.GetType().GetField("alert_type", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ventana).ToString())
        ' Exactly one box, carrying the requested Warning icon.
        Assert.Equal({"Warning"}, alertas)
    End Sub

    <Fact>
    Public Sub Insertar_Log_DevuelveElIdDeLaSesion()
        rutempresa = "76543210"
        login_id = "prueba-identidad"
        ' Insertar_Log returns the id_log of the row it inserted.
        Dim id As Object = Insertar_Log(True)
        Assert.Equal(CLng(servidor.Consultar("SELECT id_log FROM [PRIXUS].[dbo].[Log] WHERE login_id = 'prueba-identidad'")), CLng(id))
    End Sub
End Class
