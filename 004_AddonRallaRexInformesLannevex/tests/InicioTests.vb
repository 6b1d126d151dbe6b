Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' The start (config.ini, connection check, session log) and the main window handing a report its
''' fields and connection.
''' </summary>
<Collection("Servidor")>
Public Class InicioTests
    Private ReadOnly servidor As ServidorSql

    ''' <summary>
    ''' Each test gets a new instance, so this constructor runs before every test. Reconnecting with
    ''' the correct password resets mi_Servidor, bdempresa, usuario, pass and StrCon, which undoes a
    ''' wrong password an earlier test left behind.
    ''' </summary>
    Public Sub New(ByVal servidor As ServidorSql)
        Me.servidor = servidor
        servidor.Conectar(ServidorSql.Clave)
    End Sub

    ''' <summary>
    ''' Writes a temporary ini file with one line per key. It also has a line starting with ";" and
    ''' a "bdempresa" key spaced around "=", next to plain key=value lines.
    ''' </summary>
    Private Function Configuracion(ByVal clave As String) As String
        Dim archivo As String = Path.GetTempFileName()
        File.WriteAllLines(archivo, {"; prueba", "mi_Servidor=" & servidor.Servidor, "bdempresa = " & ServidorSql.BaseEmpresa,
                                     "usuario=" & ServidorSql.UsuarioSql, "pass=" & clave, "rutempresa=76543210", "login_id=inicio-prueba"})
        Return archivo
    End Function

    <Fact>
    Public Sub Iniciar_LeeLaConfiguracionConectaYRegistraLaSesion()
        ' Clearing both globals first means the assertions below show that Iniciar set them from
        ' the file, not that they kept the constructor's values.
        mi_Servidor = Nothing
        StrCon = Nothing
        dirini = Configuracion(ServidorSql.Clave)
        Assert.True(Iniciar())
        Assert.Equal(servidor.Servidor, mi_Servidor)
        Assert.Equal("76543210", rutempresa)
        Assert.Contains("Initial Catalog=Prixus_76543210;", StrCon)
        ' Counts the session rows that carry the login_id written by Configuracion; the successful
        ' start must have added exactly one.
        Dim sesiones As String = "SELECT COUNT(*) FROM [PRIXUS].[dbo].[Log] WHERE login_id = 'inicio-prueba'"
        Assert.Equal(1, CInt(servidor.Consultar(sesiones)))

        ' A wrong password ends the start through validar_coneccion, which tells the user.
        dirini = Configuracion("equivocada")
        ' CerrandoMensajes closes each message box the failed start shows and returns their
        ' captions. Exactly one box, captioned "Error al Conectar", is expected.
        Dim avisos = CerrandoMensajes(Sub() Assert.False(Iniciar()))
        Assert.Equal({"Error al Conectar"}, avisos)
        ' The failed start left the globals holding the wrong password, so reconnect before
        ' querying. A count still at 1 shows that a failed start adds no session row.
        servidor.Conectar(ServidorSql.Clave)
        Assert.Equal(1, CInt(servidor.Consultar(sesiones)))
    End Sub

    <Fact>
    Public Sub FrmPrincipal_EntregaAlBalanceSusCamposYLaConexion()
        AyudasTests.Cargar_Plan_2030(servidor)
        ' Posts one balanced voucher in February 2030: 1200 debit to 101010001 and 1200 credit to
        ' 301010001.
        servidor.Ejecutar("INSERT INTO conComprobantes (tipo, numero, linea, fecha, cuenta, debe, haber, uni_negocio) VALUES " &
                          "(3, 3001, 1, '2030-02-10T00:00:00', '101010001', 1200, 0, 1), (3, 3001, 2, '2030-02-10T00:00:00', '301010001', 0, 1200, 1)")
        rutempresa = "76543210"
        Dim ventana As New FrmPrincipal
        ventana.Show()
        ventana.nudPeriodo.Value = 2030
        ' The combo index is zero-based: index 2 reaches the report as mesf 3, named "MARZO".
        ventana.cmbMesFin.SelectedIndex = 2
        ventana.chkAcumulado.Checked = True
        ' With 199999999 as the upper account, 301010001 stays off the page. The page lists
        ' 101010001 to 101010003, more accounts than the two posted here.
        ventana.txtCtaFin.Text = "199999999"

        Dim informe = ventana.Balance_General()
        Assert.Equal(2030, informe("periodo"))
        Assert.Equal(1, informe("mesi"))
        Assert.Equal(3, informe("mesf"))
        Assert.Equal("MARZO", informe("nombremesf"))
        Assert.Equal(1, informe("Acumulado"))
        Assert.Equal(-2, informe("unineg"))
        Assert.Equal("76543210", informe("RutEmpresa"))
        ' Each SQL database in the report dictionary must carry StrCon, so the report queries the
        ' connection the form holds.
        For Each base As Stimulsoft.Report.Dictionary.StiSqlDatabase In informe.Dictionary.Databases
            Assert.Equal(StrCon, base.ConnectionString)
        Next
        informe.Render()
        Dim pagina = informe.RenderedPages(0)
        Assert.Equal({"101010001", "101010002", "101010003"}, pagina.GetTexts("DataFuenteDeDatos1_cuenta"))
        ' The 1200 posted above is shown as "1.200", with a period as the thousands separator.
        Assert.Equal("1.200", pagina.GetText("Text6"))
        ventana.Close()
    End Sub

    <Fact>
    Public Sub FrmPrincipal_EntregaALaRendicionYASuDisenoAnteriorSusCampos()
        rutempresa = "76543210"
        Dim ventana As New FrmPrincipal
        ventana.Show()
        ventana.cmbInforme.SelectedIndex = 9
        ventana.cmbMes.SelectedIndex = 4
        ventana.nudPeriodoR.Value = 2030
        ventana.txtCuenta.Text = "410101"
        ventana.txtTitulo1.Text = "CENTRALIZACION"
        ' Both report assemblies go through Rendicion and must receive the same fields. The
        ' account text "410101" arrives as a Long, and combo index 4 of cmbMes arrives as Mes 5.
        For Each ensamblado As String In {"003_Reports.dll", "002_Reports.dll"}
            Dim informe = ventana.Rendicion(ensamblado)
            Assert.Equal(12, informe("Informe"))
            Assert.Equal(5, informe("Mes"))
            Assert.Equal(2030, informe("Periodo"))
            Assert.Equal(410101L, informe("cuenta"))
            Assert.Equal("CENTRALIZACION", informe("titulo1"))
            Assert.Equal("76543210", informe("RutEmpresa"))
            For Each base As Stimulsoft.Report.Dictionary.StiSqlDatabase In informe.Dictionary.Databases
                Assert.Equal(StrCon, base.ConnectionString)
            Next
        Next
        ventana.Close()
    End Sub
End Class
