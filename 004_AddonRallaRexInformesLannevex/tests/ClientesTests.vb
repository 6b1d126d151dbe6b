Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' The customer records of Clientes (customer, branches, delivery addresses, region and comuna,
''' usage checks, import/export and the server's file tasks) against the SQL Server stand-in.
''' The customers of these tests have RUTs 96000101 to 96000199, removed after each test.
''' </summary>
<Collection("Servidor")>
Public Class ClientesTests
    Implements IDisposable

    Private ReadOnly servidor As ServidorSql

    Public Sub New(ByVal servidor As ServidorSql)
        Me.servidor = servidor
        servidor.Conectar(ServidorSql.Clave)
        ' login_id is a shared module value that other test classes also set, so it is set again
        ' for each test here.
        login_id = "prueba-clientes"
    End Sub

    ''' <summary>
    ''' Runs a COUNT query and casts the scalar to Integer.
    ''' </summary>
    Private Function Contar(ByVal sql As String) As Integer
        Return CInt(servidor.Consultar(sql))
    End Function

    <Fact>
    Public Sub GrabarCliente_CreaCasaMatrizYDireccion_GuardaEstadoYCuentaContable_YActualiza()
        Dim cliente As New Clientes(StrCon)
        cliente.rutcte = "96000101" : cliente.digcte = "K" : cliente.nomcte = "COMERCIAL PRUEBA"
        cliente.codcte = "101" : cliente.tipo = "1" : cliente.plapag = "30" : cliente.status = "2"
        cliente.dircte = "AV. UNO 100" : cliente.comcte = 91001 : cliente.ctacontable = "1-01-02-0003"
        ' Saving a new RUT is expected to also create branch 1, named CASA MATRIZ, and a delivery
        ' address copied from dircte.
        Assert.True(cliente.Grabar_Cliente())
        Assert.Equal("CASA MATRIZ", servidor.Consultar("SELECT nomsuc FROM ConSucursales WHERE rutcte = 96000101 AND codsuc = 1"))
        Assert.Equal("AV. UNO 100", servidor.Consultar("SELECT dirdes FROM condirecciones WHERE rutcte = 96000101"))

        Dim leido As New Clientes(StrCon)
        leido.rutcte = "96000101"
        Assert.True(leido.Leer())
        Assert.Equal("COMERCIAL PRUEBA", leido.nomcte)
        Assert.Equal(91001, leido.comcte)
        Assert.Equal("2", leido.status)
        Assert.Equal("1-01-02-0003", leido.ctacontable)

        ' Texts go to the database as parameters, so a quote in them is kept.
        leido.nomcte = "COMERCIAL O'HIGGINS"
        ' The second Grabar_Cliente on the same RUT updates the record without any message box.
        ' The count at 489 shows it does not add a second branch.
        Assert.Empty(CerrandoMensajes(Sub() Assert.True(leido.Grabar_Cliente())))
        Dim actualizado As New Clientes(StrCon)
        actualizado.rutcte = "96000101"
        Assert.True(actualizado.Leer())
        Assert.Equal("COMERCIAL O'HIGGINS", actualizado.nomcte)
        Assert.Equal(1, Contar("SELECT COUNT(*) FROM ConSucursales WHERE rutcte = 96000101"))

        ' A customer put in the table by SQL, as the demo's are, saves back after Leer.
        servidor.Ejecutar("INSERT INTO conCtacte (rutcte, digcte, nomcte, fecing) VALUES (96000108, '8', 'INGRESADO POR SQL', '2026-01-02T00:00:00')")
        ' This row has only a few columns filled. Leer followed by Grabar_Cliente must still save
        ' it without a message box.
        Dim cargado As New Clientes(StrCon)
        cargado.rutcte = "96000108"
        Assert.True(cargado.Leer())
        cargado.nomcte = "CAMBIADO"
        Assert.Empty(CerrandoMensajes(Sub() Assert.True(cargado.Grabar_Cliente())))
        Dim releido As New Clientes(StrCon)
        releido.rutcte = "96000108"
        Assert.True(releido.Leer())
        Assert.Equal("CAMBIADO", releido.nomcte)
    End Sub

    <Fact>
    Public Sub GrabarBasicoYGrabar_LeeBorraYVuelveAGrabar()
        Dim cliente As New Clientes(StrCon)
        cliente.rutcte = "96000102" : cliente.digcte = "1" : cliente.nomcte = "BASICO" : cliente.codcte = "102"
        ' Grabar_Basico needs only the RUT, check digit, name and code.
        Assert.True(cliente.Grabar_Basico())

        Dim leido As New Clientes(StrCon)
        leido.rutcte = "96000102"
        Assert.True(leido.Leer())
        Assert.Equal("BASICO", leido.nomcte)
        ' Grabar is given every numeric field as a string, "0" where there is no value.
        leido.nomcte = "COMPLETO" : leido.tipo = "2" : leido.plapag = "0" : leido.status = "0"
        leido.maxcred = "0" : leido.uticred = "0"
        Assert.True(leido.Grabar())
        Assert.Equal("COMPLETO", servidor.Consultar("SELECT nomcte FROM conCtacte WHERE rutcte = 96000102"))

        servidor.Ejecutar("INSERT INTO ConSucursales (rutcte, codsuc, nomsuc) VALUES (96000102, 1, 'CASA MATRIZ');" &
                          "INSERT INTO condirecciones (rutcte, dirdes) VALUES (96000102, 'BODEGA');" &
                          "INSERT INTO ConContactos (rutcte, codsuc, codcon) VALUES (96000102, 1, 1)")
        ' Borrar removes the customer along with its branches, addresses and contacts, so the sum
        ' of the four counts is 0.
        Assert.True(leido.Borrar())
        Assert.Equal(0, Contar("SELECT (SELECT COUNT(*) FROM conCtacte WHERE rutcte = 96000102) + (SELECT COUNT(*) FROM ConSucursales WHERE rutcte = 96000102)" &
                               " + (SELECT COUNT(*) FROM condirecciones WHERE rutcte = 96000102) + (SELECT COUNT(*) FROM ConContactos WHERE rutcte = 96000102) AS total"))

        ' After Borrar the record is no longer stored, so saving it again inserts it.
        Assert.True(leido.Grabar())
        Dim otra As New Clientes(StrCon)
        otra.rutcte = "96000102"
        Assert.True(otra.Leer())
        Assert.Equal("COMPLETO", otra.nomcte)
    End Sub

    <Fact>
    Public Sub Leer_MedioDePagoNuloNoPisaElCobrador()
        ' With medpag NULL, Leer is expected to give "-1" for medpag while cobrador keeps its
        ' value, 7.
        servidor.Ejecutar("INSERT INTO conCtacte (rutcte, nomcte, cobrador, medpag) VALUES (96000103, 'SIN MEDIO DE PAGO', 7, NULL)")
        Dim cliente As New Clientes(StrCon)
        cliente.rutcte = "96000103"
        Assert.True(cliente.Leer())
        Assert.Equal("7", cliente.cobrador)
        Assert.Equal("-1", cliente.medpag)
    End Sub

    <Fact>
    Public Sub Sucursal_GrabaLeeActualizaYBorraConSusContactos()
        ' A contact of branch 2 is added first so that BorrarSucursal can be shown to remove it.
        servidor.Ejecutar("INSERT INTO ConContactos (rutcte, codsuc, codcon, nomcon) VALUES (96000104, 2, 1, 'CONTACTO')")
        Dim sucursal As New Clientes(StrCon)
        sucursal.rutcte = "96000104" : sucursal.codsuc = "2" : sucursal.nomsuc = "SUCURSAL NORTE" : sucursal.dirsuc = "CALLE 2"
        sucursal.comsuc = "91001" : sucursal.ciusuc = "0" : sucursal.regsuc = "91"
        ' LeerSucursal returns False before the branch exists. The second GrabarSucursal updates
        ' the branch, adding fonsuc, instead of inserting a new one.
        Assert.False(sucursal.LeerSucursal())
        Assert.True(sucursal.GrabarSucursal())
        sucursal.fonsuc = "555 1234"
        Assert.True(sucursal.GrabarSucursal())

        Dim leida As New Clientes(StrCon)
        leida.rutcte = "96000104" : leida.codsuc = "2"
        Assert.True(leida.LeerSucursal())
        Assert.Equal("SUCURSAL NORTE", leida.nomsuc)
        Assert.Equal("91001", leida.comsuc)
        Assert.Equal("555 1234", leida.fonsuc)
        leida.nomsuc = "SUCURSAL SUR" : leida.ciudad = "ANTOFAGASTA"
        ' GrabarSucursal_Cliente updates branch 2, which exists, including ciudad. At 569 it
        ' inserts branch 3, which does not exist yet.
        Assert.True(leida.GrabarSucursal_Cliente())
        Assert.True(leida.LeerSucursal_Cliente())
        Assert.Equal("SUCURSAL SUR", leida.nomsuc)
        Assert.Equal("ANTOFAGASTA", leida.ciudad)

        Dim otra As New Clientes(StrCon)
        otra.rutcte = "96000104" : otra.codsuc = "3" : otra.nomsuc = "SUCURSAL TRES" : otra.ciudad = "ARICA"
        Assert.True(otra.GrabarSucursal_Cliente())
        Assert.Equal("ARICA", servidor.Consultar("SELECT ciudad FROM ConSucursales WHERE rutcte = 96000104 AND codsuc = 3"))

        ' After the delete, branch 3 is the one row left, and the contacts of branch 2 are gone.
        Assert.True(leida.BorrarSucursal())
        Assert.False(leida.LeerSucursal())
        Assert.Equal(0, Contar("SELECT COUNT(*) FROM ConContactos WHERE rutcte = 96000104"))
        Assert.Equal(1, Contar("SELECT COUNT(*) FROM ConSucursales WHERE rutcte = 96000104"))
    End Sub

    <Fact>
    Public Sub Despacho_GrabaLeeActualizaYBorra()
        Dim despacho As New Clientes(StrCon)
        despacho.rutcte = "96000105" : despacho.dirdes = "BODEGA O'HIGGINS" : despacho.comdes = "COMUNA DE PRUEBA"
        ' The apostrophe in the address must save without a message box. GrabarDespachoCarga then
        ' adds a second address: the assert at 598 finds BODEGA 2 after the first address is
        ' deleted.
        Assert.Empty(CerrandoMensajes(Sub() Assert.True(despacho.GrabarDespacho())))
        despacho.dirdes = "BODEGA 2"
        Assert.True(despacho.GrabarDespachoCarga())

        Dim leido As New Clientes(StrCon)
        ' The searched name has a trailing space and is still expected to find the address. The
        ' lookup fills coddes, so GrabarDespacho at 590 renames that same address.
        Assert.Empty(CerrandoMensajes(Sub() Assert.True(leido.LeerDespachoNombre(96000105, "BODEGA O'HIGGINS "))))
        Assert.Equal("COMUNA DE PRUEBA", leido.comdes)
        leido.rutcte = "96000105" : leido.dirdes = "BODEGA UNO"
        Assert.True(leido.GrabarDespacho())

        Dim otro As New Clientes(StrCon)
        ' coddes is copied so LeerDespacho reads the row that was just renamed.
        otro.rutcte = "96000105" : otro.coddes = leido.coddes
        Assert.True(otro.LeerDespacho())
        Assert.Equal("BODEGA UNO", otro.dirdes)
        Assert.True(otro.BorrarDespacho())
        Assert.False(otro.LeerDespacho())
        Assert.Equal("BODEGA 2", servidor.Consultar("SELECT dirdes FROM condirecciones WHERE rutcte = 96000105"))
    End Sub

    <Fact>
    Public Sub RegionPorComunaYNombreDeComuna()
        ' The comuna is stored in mixed case, and leer_comuna is expected to return its name in
        ' upper case.
        servidor.Ejecutar("INSERT INTO priregion (IdRegion, Descripcion) VALUES (91, 'REGION DE PRUEBA');" &
                          "INSERT INTO pricomuna (IdComuna, Descripcion, IdRegion) VALUES (91001, 'Comuna de Prueba', 91)")
        Dim cliente As New Clientes(StrCon)
        cliente.idcomuna = "91001"
        Assert.Equal("REGION DE PRUEBA", cliente.Region_PorComuna())
        cliente.comcte = 91001
        cliente.leer_comuna()
        Assert.Equal("COMUNA DE PRUEBA", cliente.nomcom)
    End Sub

    <Fact>
    Public Sub RegionYComuna_SinRespuestaDelServidorQuedanVacias()
        ' The Clientes object is built while the key is wrong, and the key is then restored. Both
        ' lookups are expected to show one message box each and to give "", False and Nothing.
        servidor.Conectar("clave equivocada")
        Dim cliente As New Clientes(StrCon)
        servidor.Conectar(ServidorSql.Clave)
        cliente.idcomuna = "91001" : cliente.comcte = 91001
        Dim region As String = Nothing
        Dim comuna As Boolean = True
        Assert.Equal(2, CerrandoMensajes(Sub()
                                             region = cliente.Region_PorComuna()
                                             comuna = cliente.leer_comuna()
                                         End Sub).Count)
        Assert.Equal("", region)
        Assert.False(comuna)
        Assert.Null(cliente.nomcom)
    End Sub

    <Fact>
    Public Sub Uso_CuentaLosDocumentosDelCliente_SucursalYContacto()
        ' There are three documents. The sales document is for branch 1, contact 1. The quotation
        ' is for branch 2. The inventory document is for branch 1, contact 2.
        servidor.Ejecutar("INSERT INTO venDocumentos (tipo, numero, rutcte, codsuc, codcon) VALUES (33, 96001, 96000106, 1, 1);" &
                          "INSERT INTO venCotizaciones (numero, rutcte, codsuc, codcon) VALUES (96001, 96000106, 2, 1);" &
                          "INSERT INTO invDocumentos (tipo, numero, rutcte, codsuc, codcon) VALUES (33, 96001, 96000106, 1, 2)")
        Dim cliente As New Clientes(StrCon)
        cliente.rutcte = "96000106" : cliente.codsuc = "1"
        ' Each system with a document adds one line ending in vbCrLf, in the order Ventas,
        ' Cotizaciones, Inventario. Branch 1 leaves out the quotation of branch 2. Contact 1
        ' leaves out the inventory document of contact 2. A RUT with no documents gives "".
        Assert.Equal("* Sistema de Ventas" & vbCrLf & "* Cotizaciones" & vbCrLf & "* Sistema de Inventario" & vbCrLf, cliente.Cliente_Uso())
        Assert.Equal("* Sistema de Ventas" & vbCrLf & "* Sistema de Inventario" & vbCrLf, cliente.Sucursal_Uso())
        Assert.Equal("* Sistema de Ventas" & vbCrLf, cliente.Contacto_Uso(1))
        cliente.rutcte = "96000107"
        Assert.Equal("", cliente.Cliente_Uso())
    End Sub

    <Fact>
    Public Sub ImportaYExporta_DevuelvenLasLineasDelServidor()
        Dim cliente As New Clientes(StrCon)
        ' Each call is expected to leave exactly one line in mensajes_exp, holding only its own
        ' result.
        Assert.True(cliente.Importar_Clientes("clientes.txt", 1, "E:\Importar"))
        Assert.Equal("clientes.txt: 0 filas importadas.", Assert.Single(mensajes_exp))
        Assert.True(cliente.Exportar_Clientes_CC("10:30", "E:\Exportar"))
        Assert.Equal(Copiadas("conCtacte"), Assert.Single(mensajes_exp))
        Assert.True(cliente.Exportar_Clientes_CON("10:30", "E:\Exportar"))
        Assert.Equal(Copiadas("ConContactos"), Assert.Single(mensajes_exp))
        Assert.True(cliente.Exportar_Clientes_DES("10:30", "E:\Exportar"))
        Assert.Equal(Copiadas("condirecciones"), Assert.Single(mensajes_exp))
        Assert.True(cliente.Exportar_Clientes_SUC("10:30", "E:\Exportar"))
        Assert.Equal(Copiadas("ConSucursales"), Assert.Single(mensajes_exp))
    End Sub

    Private Function Copiadas(ByVal tabla As String) As String
        ' Builds the expected text from the table's current row count, so the check does not
        ' depend on how many rows other tests left behind.
        Return Contar("SELECT COUNT(*) FROM " & tabla) & " filas copiadas."
    End Function

    <Fact>
    Public Sub TareasDeArchivos_BuscaMueveActivaYCreaElDirectorio()
        ' Sets the module values that Leer_Configuracion would fill from config.ini.
        uni_import = "E:\Importar" : uni_export = "E:\Exportar"
        Dim cliente As New Clientes(StrCon)
        Assert.True(cliente.Buscar_Archivo("clientes.txt", "E:\Importar"))
        ' A file name containing an apostrophe must be moved without any message box.
        Assert.Empty(CerrandoMensajes(Sub() Assert.True(cliente.Mover_Archivo("clientes d'Ana.txt"))))
        Assert.True(cliente.Activar_CMDSHELL())
        Assert.True(cliente.Crear_Directorio(1))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim tablas() As String = {"conCtacte", "ConSucursales", "condirecciones", "ConContactos", "venDocumentos", "venCotizaciones", "invDocumentos"}
        ' Runs after every test and deletes the whole RUT range 96000100 to 96000199 from all
        ' seven tables, so inserts with the same RUTs don't collide in later tests or runs.
        servidor.Ejecutar(String.Join(";", tablas.Select(Function(t) "DELETE FROM " & t & " WHERE rutcte BETWEEN 96000100 AND 96000199")))
    End Sub
End Class
