Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' The chart-of-accounts records (ClsPlandeCuentas, local and IFRS) against the SQL Server
''' stand-in. These tests use the periods 2033 and 2034 and the natures 7 and 8, removed after
''' each test.
''' </summary>
<Collection("Servidor")>
Public Class PlandeCuentasTests
    Implements IDisposable

    ''' <summary>
    ''' The server fixture shared by every class in the "Servidor" collection; all these test
    ''' classes receive the same instance.
    ''' </summary>
    Private ReadOnly servidor As ServidorSql

    ''' <summary>
    ''' Runs before each test and resets the connection globals to the correct password, whatever an
    ''' earlier test left in them.
    ''' </summary>
    Public Sub New(ByVal servidor As ServidorSql)
        Me.servidor = servidor
        servidor.Conectar(ServidorSql.Clave)
    End Sub

    ''' <summary>
    ''' Builds an unsaved period-2033 record whose description is "CUENTA " plus the code. Nothing
    ''' reaches the database until Leer, Grabar or one of the other database calls runs.
    ''' </summary>
    Private Shared Function Cuenta(ByVal codigo As String, ByVal naturaleza As Integer, ByVal clase As Integer,
                                   ByVal subclase As Integer, ByVal imputacion As Integer) As ClsPlandeCuentas
        Dim plan As New ClsPlandeCuentas(StrCon)
        plan.Periodo = 2033 : plan.Cuenta = codigo : plan.Descripcion = "CUENTA " & codigo
        plan.Naturaleza = naturaleza : plan.Clase = clase : plan.Subclase = subclase : plan.Imputacion = imputacion
        Return plan
    End Function

    ''' <summary>
    ''' Casts the first value of the query to Integer. It serves both COUNT(*) queries and
    ''' single-column reads such as marcaFlujo.
    ''' </summary>
    Private Function Contar(ByVal sql As String) As Integer
        Return CInt(servidor.Consultar(sql))
    End Function

    <Fact>
    Public Sub Plan_GrabaLeeActualizaYBorra_ConservaLaMarcaDeFlujo()
        Dim nueva As ClsPlandeCuentas = Cuenta("701010001", 7, 1, 1, 1)
        nueva.MarcaItem = 1 : nueva.marcaFlujo = 1 : nueva.Ifrs = "0701010001"
        ' Leer returning False before Grabar shows the account is absent, so the Grabar that
        ' follows inserts it rather than updating it.
        Assert.False(nueva.Leer())
        Assert.True(nueva.Grabar())

        Dim leida As New ClsPlandeCuentas(StrCon)
        leida.Periodo = 2033 : leida.Cuenta = "701010001"
        Assert.True(leida.Leer())
        Assert.Equal("CUENTA 701010001", leida.Descripcion)
        Assert.Equal({1, 1, 7, 1, 1, 1}, {leida.MarcaItem, leida.marcaFlujo, leida.Naturaleza, leida.Clase, leida.Subclase, leida.Imputacion})
        Assert.Equal("0701010001", leida.Ifrs)
        ' Changing only the description and saving again must update the existing row. The
        ' following check confirms that this update leaves the stored marcaFlujo at 1.
        leida.Descripcion = "CAJA"
        Assert.True(leida.Grabar())
        Assert.Equal("CAJA", servidor.Consultar("SELECT descripcion FROM conPlanCuentas WHERE periodo = 2033 AND cuenta = '701010001'"))
        Assert.Equal(1, Contar("SELECT marcaFlujo FROM conPlanCuentas WHERE periodo = 2033 AND cuenta = '701010001'"))

        ' Borrar(1) removes the account from conPlanCuentas; the Leer after it confirms the row is
        ' gone.
        Assert.True(leida.Borrar(1))
        Assert.False(leida.Leer())
    End Sub

    <Fact>
    Public Sub PlanIFRS_GrabaLeeActualizaYBorra_CuentaConCeroInicial()
        ' The IFRS code keeps its leading zero as text in every query below.
        Dim nueva As ClsPlandeCuentas = Cuenta("0701010001", 7, 1, 1, 1)
        Assert.False(nueva.Leer_IFRS())
        Assert.True(nueva.Grabar_IFRS())
        Dim siguiente As ClsPlandeCuentas = Cuenta("0701010001", 7, 1, 1, 1)
        ' The same IFRS code is saved again under 2034, so the table ends up holding two rows for
        ' it.
        siguiente.Periodo = 2034
        Assert.True(siguiente.Grabar_IFRS())

        Dim leida As ClsPlandeCuentas = Cuenta("0701010001", 7, 1, 1, 1)
        Assert.True(leida.Leer_IFRS())
        leida.Descripcion = "CAJA IFRS"
        Assert.True(leida.Grabar_IFRS())
        Assert.Equal("CAJA IFRS", servidor.Consultar("SELECT descripcion FROM conPlanIFRS WHERE periodo = 2033 AND cuenta = '0701010001'"))

        ' Borrar(2) acts on conPlanIFRS and leaves one of the two rows. Borrar_IFRS then removes
        ' the remaining one, bringing the count to 0.
        Assert.True(leida.Borrar(2))
        Assert.Equal(1, Contar("SELECT COUNT(*) FROM conPlanIFRS WHERE cuenta = '0701010001'"))
        Assert.True(leida.Borrar_IFRS())
        Assert.Equal(0, Contar("SELECT COUNT(*) FROM conPlanIFRS WHERE cuenta = '0701010001'"))
    End Sub

    <Fact>
    Public Sub Plan_EliminaSubclaseClaseYNaturaleza()
        ' Four nature-8 accounts: two share class 1 and subclass 1, one is in class 1 subclass 2,
        ' and one is in class 2.
        Dim cuentas() As ClsPlandeCuentas = {Cuenta("801010001", 8, 1, 1, 1), Cuenta("801010002", 8, 1, 1, 2),
                                              Cuenta("801020001", 8, 1, 2, 1), Cuenta("802010001", 8, 2, 1, 1)}
        For Each plan As ClsPlandeCuentas In cuentas
            ' The results of Grabar are ignored here; the counts that follow check the rows
            ' instead.
            plan.Grabar()
        Next
        Dim naturaleza As String = "SELECT COUNT(*) FROM conPlanCuentas WHERE Naturaleza = 8"
        ' Worked counts: the subclass delete removes 801010001 and 801010002, leaving 2. The class
        ' delete then removes 801020001, leaving 1. The nature delete removes 802010001, leaving
        ' 0.
        Assert.True(cuentas(0).Eliminar_Subclase(1))
        Assert.Equal(2, Contar(naturaleza))
        Assert.True(cuentas(2).Eliminar_Clase(1))
        Assert.Equal(1, Contar(naturaleza))
        Assert.True(cuentas(3).Eliminar_Naturaleza(1))
        Assert.Equal(0, Contar(naturaleza))

        ' Saves a nature-8 row into conPlanIFRS, so that Eliminar_Naturaleza(2) has a row to
        ' remove from that table.
        Cuenta("801010001", 8, 1, 1, 1).Grabar_IFRS()
        Assert.True(cuentas(0).Eliminar_Naturaleza(2))
        Assert.Equal(0, Contar("SELECT COUNT(*) FROM conPlanIFRS WHERE Naturaleza = 8"))
    End Sub

    <Fact>
    Public Sub Plan_UsoEnComprobantesYEnElPlanYExistencia()
        ' Inserts a voucher dated in 2033 that uses 701010009, the local account linked to IFRS
        ' account 0701010009, and that IFRS account itself.
        servidor.Ejecutar("INSERT INTO conComprobantes (tipo, numero, linea, fecha, cuenta, debe) VALUES (1, 93301, 1, '2033-03-15', '701010009', 1000);" &
                          "INSERT INTO conPlanCuentas (periodo, cuenta, descripcion, Ifrs) VALUES (2033, '701010009', 'BANCO', '0701010009');" &
                          "INSERT INTO conPlanIFRS (periodo, cuenta, descripcion) VALUES (2033, '0701010009', 'BANCO')")
        Dim plan As ClsPlandeCuentas = Cuenta("701010009", 7, 1, 1, 9)
        Assert.True(plan.Uso(1))
        plan.Periodo = 2034
        ' The same account checked under period 2034 reports no use.
        Assert.False(plan.Uso(1))
        plan.Cuenta = "0701010009" : plan.Periodo = 2033
        ' Uso(2) is checked with the IFRS code, in 2033.
        Assert.True(plan.Uso(2))

        Assert.True(plan.Existen(1, 1))
        Assert.True(plan.Existen(1, 2))
        ' Both Existen forms that were True in 2033 turn False once the period is 2034.
        plan.Periodo = 2034
        Assert.False(plan.Existen(1, 1))
        Assert.False(plan.Existen(1, 2))
    End Sub

    ''' <summary>
    ''' Runs after each test, even when an assertion failed midway. It removes every 2033 and 2034
    ''' plan row and voucher 93301, so no test inherits another's data.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        servidor.Ejecutar("DELETE FROM conPlanCuentas WHERE periodo IN (2033, 2034); DELETE FROM conPlanIFRS WHERE periodo IN (2033, 2034);" &
                          "DELETE FROM conComprobantes WHERE numero = 93301")
    End Sub
End Class
