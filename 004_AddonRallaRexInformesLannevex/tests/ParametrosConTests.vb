Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' The accounting parameters, the open months of a year and the server date (ClsParametrosCon)
''' against the SQL Server stand-in. Year 2033 and the period 2034 of the charts are these tests' own.
''' </summary>
<Collection("Servidor")>
Public Class ParametrosConTests
    Private ReadOnly servidor As ServidorSql

    Public Sub New(ByVal servidor As ServidorSql)
        Me.servidor = servidor
        servidor.Conectar(ServidorSql.Clave)
    End Sub

    ''' <summary>
    ''' conParametros is emptied for this test; afterwards it holds again exactly one row with the
    ''' code lengths 2, 2 and 4 that other tests rely on. The date the server holds goes through Leer
    ''' and Grabar as text of the program's culture (es-CL) and comes back unchanged.
    ''' </summary>
    <Fact>
    Public Sub Parametros_SeCreanEnLaTablaVacia_SeLeenYSeActualizan()
        servidor.Ejecutar("DELETE FROM conParametros")
        Try
            Dim nuevos As New ClsParametrosCon(StrCon)
            Assert.False(nuevos.Leer())
            nuevos.Largo_cla = 2 : nuevos.Largo_sub = 2 : nuevos.Largo_cta = 4
            nuevos.Largo_cla_IFRS = 1 : nuevos.Largo_sub_IFRS = 3 : nuevos.Largo_cta_IFRS = 5
            nuevos.Foliacion = 1 : nuevos.Periodo = 2033 : nuevos.Mes = 4 : nuevos.honctabruto = "4-01-03-0001"
            Assert.True(nuevos.Grabar())
            servidor.Ejecutar("UPDATE conParametros SET fecha = '2025-03-01T00:00:00'")

            Dim leidos As New ClsParametrosCon(StrCon)
            Assert.True(leidos.Leer())
            Assert.Equal({2, 2, 4, 1, 3, 5, 1, 2033, 4}, {leidos.Largo_cla, leidos.Largo_sub, leidos.Largo_cta, leidos.Largo_cla_IFRS,
                                                          leidos.Largo_sub_IFRS, leidos.Largo_cta_IFRS, leidos.Foliacion, leidos.Periodo, leidos.Mes})
            Assert.Equal("4-01-03-0001", leidos.honctabruto)
            leidos.Afedefcompra = "1-01-05-0001" : leidos.Mes = 5
            ' A year with no open months, read in between, leaves Grabar updating the row it read.
            leidos.agno = "2034"
            Assert.False(leidos.Leer_Periodo())
            Assert.True(leidos.Grabar())

            Dim actualizados As New ClsParametrosCon(StrCon)
            Assert.True(actualizados.Leer())
            Assert.Equal("1-01-05-0001", actualizados.Afedefcompra)
            Assert.Equal(5, actualizados.Mes)
            Assert.Equal(New Date(2025, 3, 1), actualizados.Fecha)
            Assert.Equal(1, CInt(servidor.Consultar("SELECT COUNT(*) FROM conParametros")))
        Finally
            servidor.Ejecutar("DELETE FROM conParametros; INSERT INTO conParametros (largo_Cla, largo_Sub, largo_Cta) VALUES (2, 2, 4)")
        End Try
    End Sub

    <Fact>
    Public Sub Periodo_SeCreaLeeYActualizaSusMeses()
        Dim periodo As New ClsParametrosCon(StrCon)
        periodo.agno = "2033"
        Assert.False(periodo.Leer_Periodo())
        periodo.mes01 = True : periodo.mes03 = True
        Assert.True(periodo.Grabar_Periodo())

        Dim leido As New ClsParametrosCon(StrCon)
        leido.agno = "2033"
        Assert.True(leido.Leer_Periodo())
        Assert.Equal({True, False, True, False}, {leido.mes01, leido.mes02, leido.mes03, leido.mes12})
        leido.mes01 = False : leido.mes12 = True
        Assert.True(leido.Grabar_Periodo())

        Dim actualizado As New ClsParametrosCon(StrCon)
        actualizado.agno = "2033"
        Assert.True(actualizado.Leer_Periodo())
        Assert.Equal({False, False, True, True}, {actualizado.mes01, actualizado.mes02, actualizado.mes03, actualizado.mes12})

        ' An object that did not read the year inserts it again: the key refuses it, and Grabar_Periodo says so.
        Dim repetido As New ClsParametrosCon(StrCon)
        repetido.agno = "2033"
        Assert.Single(CerrandoMensajes(Sub() Assert.False(repetido.Grabar_Periodo())))
    End Sub

    ''' <summary>
    ''' The server's dd-mm-yyyy text is read in that form, whatever the client's culture.
    ''' </summary>
    <Fact>
    Public Sub FechaServer_EsLaFechaDelServidor()
        Assert.Equal(Date.Today, New ClsParametrosCon(StrCon).Fecha_Server())
    End Sub

    <Fact>
    Public Sub ExistenCuentas_DicenSiCadaPlanTieneCuentas()
        Dim parametros As New ClsParametrosCon(StrCon)
        Try
            Assert.Equal(CInt(servidor.Consultar("SELECT COUNT(*) FROM conPlanCuentas")) > 0, parametros.Existen_Cuentas())
            Assert.Equal(CInt(servidor.Consultar("SELECT COUNT(*) FROM conPlanIFRS")) > 0, parametros.Existen_Cuentas_IFRS())
            servidor.Ejecutar("INSERT INTO conPlanCuentas (periodo, cuenta, descripcion) VALUES (2034, '1', 'ACTIVO');" &
                              "INSERT INTO conPlanIFRS (periodo, cuenta, descripcion) VALUES (2034, '1', 'ACTIVO')")
            Assert.True(parametros.Existen_Cuentas())
            Assert.True(parametros.Existen_Cuentas_IFRS())
        Finally
            servidor.Ejecutar("DELETE FROM conPlanCuentas WHERE periodo = 2034; DELETE FROM conPlanIFRS WHERE periodo = 2034")
        End Try
    End Sub
End Class
