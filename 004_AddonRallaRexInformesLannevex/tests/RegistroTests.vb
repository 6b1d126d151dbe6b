Imports System.Drawing
Imports System.Windows.Forms
Imports Addon_RallaRex_Informes_Lannevex

''' <summary>
''' The error log of MdlVariables: one file a day in the folder it is given, the system header on
''' the day's first entry only.
''' </summary>
Public Class RegistroTests

    ''' <summary>
    ''' Returns a unique path under the temp folder without creating it, so ErrorLog has to create
    ''' the folder itself.
    ''' </summary>
    Private Shared Function CarpetaNueva() As String
        Return Path.Combine(Path.GetTempPath(), "lannevex-log-" & Guid.NewGuid().ToString("N"))
    End Function

    <Fact>
    Public Sub ErrorLog_CreaElArchivoDelDiaConCabeceraSoloEnLaPrimeraEntrada()
        Dim carpeta As String = CarpetaNueva()
        ErrorLog(carpeta, "primera entrada", "detalle de la primera")
        ErrorLog(carpeta, "segunda entrada", "detalle de la segunda")

        Dim archivos() As String = Directory.GetFiles(carpeta)
        Assert.Single(archivos)
        ' The file name is built from the short date, with its slashes replaced by hyphens.
        Assert.Equal("Lannevex_Log_" & Date.Now.ToShortDateString().Replace("/", "-") & ".log", Path.GetFileName(archivos(0)))
        ' ErrorLog leaves the logfile global pointing at the file it wrote.
        Assert.Equal(archivos(0), logfile)
        Dim texto As String = File.ReadAllText(archivos(0))
        ' The "SISTEMA:" header appears once, so the second entry on the same day adds no header.
        Assert.Equal(1, CountOf(texto, "SISTEMA:"))
        Assert.Contains("detalle de la primera", texto)
        Assert.Contains("==> primera entrada", texto)
        Assert.Contains("==> segunda entrada", texto)
        Assert.Contains("detalle de la segunda", texto)
        Assert.True(texto.IndexOf("primera entrada") < texto.IndexOf("segunda entrada"))
    End Sub

    <Fact>
    Public Sub Log_EscribeLaEntradaSinMostrarMensaje()
        Dim carpeta As String = CarpetaNueva()
        ' The test does not use CerrandoMensajes, so a message box shown by Log would leave the
        ' test waiting. The dashes and curly quotes in the entry must be written unchanged.
        Log(carpeta, "ERROR – ‘prueba’", "detalle", False)
        Dim texto As String = File.ReadAllText(logfile)
        Assert.StartsWith(carpeta, logfile)
        Assert.Contains("ERROR – ‘prueba’", texto)
    End Sub

    <Fact>
    Public Sub trace_EscribeEstadoYLineaEnElRegistroDelPrograma()
        ' trace writes under the dirdellog global, so the test saves it here and restores it
        ' afterwards.
        Dim anterior As String = dirdellog
        dirdellog = CarpetaNueva()
        trace(42, "Guardar", "adicional")
        Dim texto As String = File.ReadAllText(logfile)
        ' The global is restored before the assertion, so a failure cannot leave later tests
        ' writing into the temp folder.
        dirdellog = anterior
        ' The procedure name and " En linea :42" are joined with no space between them.
        Assert.Contains("TRACE – ‘GuardarEn linea :42’", texto)
    End Sub

    <Fact>
    Public Sub Mensaje_Balloom_MuestraElAvisoAbajoALaDerechaYSeCierraSolo()
        Mensaje_Balloom(New Control(), "Respaldo", "terminado", 1, 3)
        Dim aviso As Form = Application.OpenForms.OfType(Of BalloonError)().Single()
        Dim area As Rectangle = Screen.GetWorkingArea(aviso)
        ' The notice must sit in the bottom-right corner of the working area of its screen.
        Assert.Equal(New Point(area.Right - aviso.Width, area.Bottom - aviso.Height), aviso.Location)
        Dim textos = aviso.Controls.OfType(Of Label)().ToList()
        Assert.Equal({"Respaldo", "terminado"}, textos.Select(Function(t) t.Text))
        Assert.True(textos.All(Function(t) t.Font.Bold))
        ' The loop pumps messages with DoEvents so the notice can close itself. The five-second
        ' limit stops the test from hanging if it never closes.
        Dim limite As Date = Now.AddSeconds(5)
        While Not aviso.IsDisposed AndAlso Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.True(aviso.IsDisposed)
    End Sub

    <Fact>
    Public Sub ErrorLog_SiNoPuedeEscribirApagaElRegistro()
        ' GetTempFileName creates a file, so passing that path as the folder makes creating the
        ' folder fail.
        Dim archivo As String = Path.GetTempFileName()
        ' Setting the flag first lets the assertion show that ErrorLog switched it off. It is
        ' switched back on afterwards so that later tests still log.
        log_activo = True
        ' A file where the folder should be: the folder can't be created, nothing reaches the caller.
        ErrorLog(archivo, "no se escribe")
        Assert.False(log_activo)
        log_activo = True
    End Sub

    <Fact>
    Public Sub GetMemoriaRam_MuestraGigasRedondeadosConDosCerosDecimales()
        Dim bytes As Decimal = My.Computer.Info.TotalPhysicalMemory
        Assert.True(bytes >= 1000000000D, "this machine has more than a gigabyte")
        ' Converts bytes to gigabytes and rounds to an Integer. For example, 17179869184 bytes
        ' gives 16, shown as "16,00 GB".
        Dim gigas As Integer = Convert.ToInt32(bytes / 1024 / 1024 / 1024)
        Assert.Equal(Format(gigas, "#,###") & ",00 GB", GetMemoriaRam())
    End Sub

    ''' <summary>
    ''' Removes every occurrence and divides the lost length by the length of the searched text. For
    ''' example, one "SISTEMA:" removes 8 characters, and 8 \ 8 = 1.
    ''' </summary>
    Private Shared Function CountOf(ByVal texto As String, ByVal buscado As String) As Integer
        Return (texto.Length - texto.Replace(buscado, "").Length) \ buscado.Length
    End Function
End Class
