Imports System.Windows.Forms
Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' The two lookup dialogs against test data: the chart of accounts of period 2030 and customers
''' named ZZDIALOGO.
''' </summary>
<Collection("Servidor")>
Public Class AyudasTests
    ''' <summary>
    ''' Shared, so the test data below is loaded only once even though xUnit builds a new instance
    ''' of the class for each test. Without this flag the second test would insert the ZZDIALOGO
    ''' customers again, and the list at 320 would hold six rows instead of three.
    ''' </summary>
    Private Shared cargado As Boolean

    ''' <summary>
    ''' Reconnects with the right key before anything else, because other tests in the "Servidor"
    ''' collection leave the shared server on a wrong key.
    ''' </summary>
    Public Sub New(ByVal servidor As ServidorSql)
        servidor.Conectar(ServidorSql.Clave)
        If cargado Then Return
        cargado = True
        Cargar_Plan_2030(servidor)
        ' With Tag 1 the list is expected to show the tipo 1 and tipo 9 rows but not the tipo 2
        ' one. The status 2 row, ZZDIALOGO SUR, is the one expected to be painted red. RUT
        ' 79900014 is the only one of these whose digits contain 7990001, which the RUT search at
        ' 342 relies on.
        servidor.Ejecutar("INSERT INTO conCtacte (rutcte, digcte, nomcte, tipo, status) VALUES " &
                          "(79900001, '1', 'ZZDIALOGO NORTE', 1, 0), (79900002, '2', 'ZZDIALOGO SUR', 1, 2), " &
                          "(79900003, '3', 'ZZDIALOGO PROVEEDOR', 2, 0), (79900014, '4', 'ZZDIALOGO AMBOS', 9, 0)")
    End Sub

    ''' <summary>
    ''' Code lengths 1-2-2-4 and a chart of period 2030 with two natures.
    ''' </summary>
    Public Shared Sub Cargar_Plan_2030(ByVal servidor As ServidorSql)
        ' Inserts a conParametros row only when the table is empty, so an existing row is kept.
        ' The lengths 2-2-4 after the nature digit split 101010002 into 1-01-01-0002 in the tree.
        If CInt(servidor.Consultar("SELECT COUNT(*) FROM conParametros")) = 0 Then
            servidor.Ejecutar("INSERT INTO conParametros (largo_Cla, largo_Sub, largo_Cta, periodo, mes) VALUES (2, 2, 4, 2030, 1)")
        End If
        ' Returns early when period 2030 is already loaded, so repeated calls add no duplicate
        ' accounts that would change the result counts asserted later.
        If CInt(servidor.Consultar("SELECT COUNT(*) FROM conPlanCuentas WHERE periodo = 2030")) > 0 Then Return
        ' Natures 1 and 3 become the two children of the root. Each nature holds class, subclass
        ' and imputation levels, so BANCO CENTRAL sits at level 4 as the second account under
        ' DISPONIBLE.
        servidor.Ejecutar("INSERT INTO conPlanCuentas (periodo, cuenta, descripcion, Naturaleza, Clase, Subclase, Imputacion) VALUES " &
                          "(2030, '100000000', 'ACTIVOS', 1, 0, 0, 0), (2030, '101000000', 'ACTIVO CIRCULANTE', 1, 1, 0, 0), " &
                          "(2030, '101010000', 'DISPONIBLE', 1, 1, 1, 0), (2030, '101010001', 'CAJA CHICA', 1, 1, 1, 1), " &
                          "(2030, '101010002', 'BANCO CENTRAL', 1, 1, 1, 2), (2030, '101010003', 'BANCO SUR', 1, 1, 1, 3), " &
                          "(2030, '300000000', 'PERDIDAS', 3, 0, 0, 0), (2030, '301000000', 'GASTOS', 3, 1, 0, 0), " &
                          "(2030, '301010000', 'GENERALES', 3, 1, 1, 0), (2030, '301010001', 'ARRIENDOS', 3, 1, 1, 1)")
    End Sub

    <Fact>
    Public Sub ayuPlandeCuenta_BuscaPorDescripcionYCodigoYDevuelveLaCuentaSinGuiones()
        Dim ayuda As New ayuPlandeCuenta
        ' This is the same two-string Tag that Buscar_Cuenta passes, with the period first, so the
        ' dialog is opened here as the main window opens it.
        ayuda.Tag = New String() {"2030", "0"}
        ayuda.Show()
        Dim naturalezas = ayuda.AdvTree1.Nodes(0).Nodes
        Assert.Equal({"1-00-00-0000", "3-00-00-0000"}, naturalezas.Select(Function(n) n.Text))
        Dim banco = naturalezas(0).Nodes(0).Nodes(0).Nodes(1)
        Assert.Equal("BANCO CENTRAL", banco.Cells(1).Text)
        Assert.Equal(4, banco.Level)
        ' Tag keeps only the imputation segment, 0002, not the whole code.
        Assert.Equal("0002", banco.Tag)

        ' The lower-case "banco" is expected to find both BANCO CENTRAL and BANCO SUR, select the
        ' first and mark it in bold.
        ayuda.TextBox1.Text = "banco"
        ayuda.Button1.PerformClick()
        Assert.Equal("2 Resultados", ayuda.LblInfo.Text)
        Assert.Equal("1-01-01-0002", ayuda.AdvTree1.SelectedNode.Text)
        Assert.True(ayuda.AdvTree1.SelectedNode.Style.Font.Bold)
        ' Space moves to the next match and wraps from the last one, 0003, back to the first.
        PulsarTecla(ayuda.AdvTree1, Keys.Space)
        Assert.Equal("1-01-01-0003", ayuda.AdvTree1.SelectedNode.Text)
        PulsarTecla(ayuda.AdvTree1, Keys.Space)
        Assert.Equal("1-01-01-0002", ayuda.AdvTree1.SelectedNode.Text)

        ' Index 1 switches the search to codes, and Enter in the box runs the same search as
        ' Button1. The search 3010100 lies in both 301010000 and 301010001 yet is expected to give
        ' 1 result. The search 01-01-000 is expected to give 4 results, the accounts 1-01-01-0001
        ' to 0003 and 3-01-01-0001. Together these counts fit a search over imputation accounts
        ' only.
        ayuda.ComboBox1.SelectedIndex = 1
        ayuda.TextBox1.Text = "3010100"
        EscribirCaracter(ayuda.TextBox1, ChrW(13))
        Assert.Equal("1 Resultados", ayuda.LblInfo.Text)
        ayuda.TextBox1.Text = "01-01-000"
        ayuda.Button1.PerformClick()
        Assert.Equal("4 Resultados", ayuda.LblInfo.Text)

        ' Cleared first, so the assert proves that Enter set the value. Enter returns the selected
        ' code, 1-01-01-0001, without its dashes and disposes the dialog.
        retornoString = Nothing
        PulsarTecla(ayuda.AdvTree1, Keys.Enter)
        Assert.Equal("101010001", retornoString)
        Assert.True(ayuda.IsDisposed)
    End Sub

    <Fact>
    Public Sub ayuClientes_ListaBuscaPorNombreYRutYDevuelveElRut()
        Dim ayuda As New ayuClientes
        ayuda.Tag = 1
        ayuda.Show()
        ' A lambda rather than a list, so the grid is read again after each reload. Only ZZDIALOGO
        ' rows are kept because the table may hold other customers.
        Dim filas = Function() ayuda.dgvAyuda.Rows.Cast(Of DataGridViewRow).Where(Function(f) f.Cells("nomcte").Value.ToString.StartsWith("ZZDIALOGO")).ToList()
        Assert.Equal({"ZZDIALOGO AMBOS", "ZZDIALOGO NORTE", "ZZDIALOGO SUR"}, filas().Select(Function(f) f.Cells("nomcte").Value))
        Assert.Equal(System.Drawing.Color.Red, filas()(2).DefaultCellStyle.BackColor)
        ' The RUT column joins rutcte and digcte with a dash.
        Assert.Equal("79900002-2", filas()(2).Cells("RUT").Value)

        ' Typing in the name column opens the search box with that key; Enter filters by name.
        ayuda.dgvAyuda.CurrentCell = ayuda.dgvAyuda.Rows(0).Cells(3)
        ' Column 3 is the name column.
        EscribirCaracter(ayuda.dgvAyuda, "z"c)
        Assert.True(ayuda.Pn_Buscar.Visible)
        Assert.Equal("z", ayuda.txtBuscar.Text, ignoreCase:=True)
        ayuda.txtBuscar.Text = "zzdialogo sur"
        EscribirCaracter(ayuda.txtBuscar, ChrW(13))
        Assert.Equal(1, ayuda.dgvAyuda.Rows.Count)
        Assert.False(ayuda.Pn_Buscar.Visible)
        Assert.False(ayuda.dgvAyuda.Columns("RUT").Visible)

        ' F5 reloads the full list and applies the status colour again.
        PulsarTecla(ayuda.dgvAyuda, Keys.F5)
        Assert.Equal(3, filas().Count)
        Assert.Equal(System.Drawing.Color.Red, filas()(2).DefaultCellStyle.BackColor)

        ' In the RUT column the search runs on rutcte.
        ayuda.dgvAyuda.CurrentCell = ayuda.dgvAyuda.Rows(0).Cells(1)
        ' Column 1 is the RUT column, so the search at 342 runs on rutcte and leaves only
        ' 79900014.
        EscribirCaracter(ayuda.dgvAyuda, "7"c)
        ayuda.txtBuscar.Text = "7990001"
        EscribirCaracter(ayuda.txtBuscar, ChrW(13))
        Assert.Equal({79900014}, ayuda.dgvAyuda.Rows.Cast(Of DataGridViewRow).Select(Function(f) CInt(f.Cells("rutcte").Value)))

        ' The returned code is rutcte without its check digit.
        codigocte = Nothing
        PulsarTecla(ayuda.dgvAyuda, Keys.Enter)
        Assert.Equal("79900014", codigocte)
        Assert.True(ayuda.IsDisposed)
    End Sub
End Class
