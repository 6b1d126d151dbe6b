Imports System.Data.SqlClient
Imports Addon_RallaRex_Informes_Lannevex

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The add-on's own SQL access (BD, the connection check, the session log, payroll values) against
''' the SQL Server stand-in.
''' </summary>
<Collection("Servidor")>
Public Class BaseDatosTests
    Private ReadOnly servidor As ServidorSql

    ''' <summary>
    ''' Every test reconnects with the right key, because the wrong-key test at 408 leaves the
    ''' shared server on a bad key.
    ''' </summary>
    Public Sub New(ByVal servidor As ServidorSql)
        Me.servidor = servidor
        servidor.Conectar(ServidorSql.Clave)
    End Sub

    <Fact>
    Public Sub BD_EjecutaLeeYConsulta()
        Dim bd As New BD(StrCon)
        ' EjecutarSQL returns True on success. Unit 71 is test data used only here.
        Assert.True(bd.EjecutarSQL("INSERT INTO conUnidadNegocio (uni_negocio, descripcion) VALUES (71, 'UNIDAD PRUEBA')"))

        Dim lector As SqlDataReader = bd.obtenerDatos("SELECT descripcion FROM conUnidadNegocio WHERE uni_negocio = 71")
        Assert.True(lector.Read())
        Assert.Equal("UNIDAD PRUEBA", lector.Item("descripcion"))
        ' The reader is closed before the same BD runs its next query.
        lector.Close()

        bd.SetSentencia("SELECT uni_negocio, descripcion FROM conUnidadNegocio WHERE uni_negocio = 71")
        Dim datos As DataSet = bd.ConsultarSQL()
        Assert.Equal("La consulta de datos fue Exitosa", bd.Mensaje)
        ' ConsultarSQL puts its rows in a table named TablaConsultada.
        Assert.Equal(1, datos.Tables("TablaConsultada").Rows.Count)
        Assert.Equal(71, datos.Tables("TablaConsultada").Rows(0)("uni_negocio"))
    End Sub

    <Fact>
    Public Sub BD_SentenciaErroneaDevuelveFalsoYGuardaElNumero()
        Dim bd As New BD(StrCon)
        ' The flag is turned off only around the failing statement and set back to True
        ' afterwards, so later code sees it on.
        msg_error_bd = False
        number_ex = 0
        Assert.False(bd.EjecutarSQL("UPDATE conUnidadNegocio SET WHERE"))
        ' number_ex and mensaje_ex keep the number and text of the SQL error.
        Assert.Equal(102, number_ex)
        Assert.False(String.IsNullOrEmpty(mensaje_ex))
        msg_error_bd = True

        bd.SetSentencia("SELECT * FROM TablaQueNoExiste")
        ' A failed ObtenerDataset gives a DataSet with no tables rather than Nothing, and Mensaje
        ' starts with the error prefix.
        Assert.Equal(0, bd.ObtenerDataset().Tables.Count)
        Assert.StartsWith("Se presento el Siguiente Error: ", bd.Mensaje)
    End Sub

    <Fact>
    Public Sub ConexionOK_RespondeSoloConLaClaveCorrecta()
        Assert.True(ConexionOK())
        Assert.True(validar_coneccion())

        ' A wrong key makes ConexionOK return False, and mensaje_error names the login sa.
        servidor.Conectar("clave equivocada")
        Assert.False(ConexionOK())
        Assert.Contains("sa", mensaje_error)
    End Sub

    <Fact>
    Public Sub Insertar_Log_RegistraLaSesionYNoLaRepite()
        rutempresa = "76543210"
        login_id = "prueba-log"
        Dim filas As String = "SELECT COUNT(*) FROM [PRIXUS].[dbo].[Log] WHERE login_id = 'prueba-log'"
        ' Only the True call is expected to add a row for this login_id, and the two False calls
        ' leave the count at 1.
        Insertar_Log(True)
        Assert.Equal(1, CInt(servidor.Consultar(filas)))
        Insertar_Log(False)
        Insertar_Log(False)
        Assert.Equal(1, CInt(servidor.Consultar(filas)))
        Assert.Equal("Contabilidad", servidor.Consultar("SELECT sistema FROM [PRIXUS].[dbo].[Log] WHERE login_id = 'prueba-log'"))
    End Sub

    <Fact>
    Public Sub ClsResultados_LeeResultadoYDatoFijo()
        servidor.Ejecutar("INSERT INTO remResultados (periodo, mes, ficha, resultado, valor) VALUES (2026, 3, 15, 1, 987654)")
        servidor.Ejecutar("INSERT INTO remDatosFijosFicha (PERIODO, Mes, ficha, idconcepto, valor) VALUES (2026, 3, 15, 7, 45000)")
        Dim resultados As New ClsResultados(StrCon)
        ' Rows are looked up by periodo, mes and ficha plus the result or concept number. Concept
        ' 8 has no row, so DatoFijoFicha returns False.
        Assert.True(resultados.LeerResultado(2026, 3, 15, 1))
        Assert.Equal(987654L, resultados.valor)
        Assert.True(resultados.DatoFijoFicha(2026, 3, 15, 7))
        Assert.Equal(45000L, resultados.valordatoficha)
        Assert.False(resultados.DatoFijoFicha(2026, 3, 15, 8))
        ' The same object, for a ficha with no result: False, so the previous ficha's valor is not taken.
        Assert.False(resultados.LeerResultado(2026, 3, 16, 1))
    End Sub
End Class
