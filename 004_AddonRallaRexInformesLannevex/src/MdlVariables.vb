' Shared state and helpers for the add-on. Public module fields hold connection settings, session
' codes, company data and UI flags that any form can read or set. Log is the common entry point:
' it appends to a daily file through ErrorLog and can also show a message box. trace, ConexionOK
' and validar_coneccion all report through Log. ConexionOK builds its connection from mi_Servidor,
' usuario and pass, and Insertar_Log uses StrCon, so those fields must be filled before either is
' called. Mensaje_Balloom shows a corner notice and writes its text into the shared msjballoon
' fields.
Imports System.IO
Imports Devcomponents.Dotnetbar
Imports System.Windows.Forms
Imports Stimulsoft.Report
Imports System.Net
Imports System.Drawing
Module MdlVariables
    Public codigocte, codigobus, codigosuc, codigodoc, codigopag, grupodoc, login_id As String
    Public StrCon As String
    Public FechaServidor As Date
    Public mi_Servidor As String
    Public usuario As String
    Public pass As String
    Public puerto As String
    Public carga_inicial As String
    Public uni_export As String
    Public uni_import As String
    Public carga_sensor As Integer
    Public time_sensor As Integer
    Public mensajes_exp() As String
    Public sErrorTime As String
    Public sLogFormat As String
    Public logfile As String
    Public number_ex As Integer
    Public show_tray As Integer
    ''' <summary>
    ''' Holds the most recent balloon; each call to Mensaje_Balloom replaces it with a new instance.
    ''' </summary>
    Private m_Aviso As Balloon
    Public msjballoon1 As String
    Public msjballoon2 As String
    Public default_printer As String
    Public imp_doc_elec As String
    Public imp_bol_elec As String
    Public edicion_rapida As Boolean = False
    Public hosts As Integer
    Public cont_consultas As Integer
    Public retornoInteger As Long
    Public mensaje_exeption As String
    Public modoexit As String
    Public empresa_id As String
    Public bdempresa As String
    Public rutempresa As String
    Public ruta_addon1 As String
    Public ruta_addon2 As String
    Public ruta_addon3 As String
    Public ruta_addon4 As String
    Public ruta_addon5 As String
    Public desc_addon1 As String
    Public desc_addon2 As String
    Public desc_addon3 As String
    Public desc_addon4 As String
    Public desc_addon5 As String
    Public tablatemp As String
    Public folio As String = ""
    Public DicDatos As New Dictionary(Of String, String)
    Public nuevo_registro As Boolean = False
    Public passencryp As String
    Public retornoString As String
    Public nuevo_registro_ok As Boolean
    Public abrir_comprobante As Boolean = False
    Public Tipo_Analisis As Integer      'Si es 1 entonces es Analisis con Costo, si es 2 Analisis sin Costo
    Public myProxy As WebProxy
    Public Miproceso As Process
    Public Control_Stock_Real As Integer
    Public mi_Lista As Integer
    Public mi_Local As Integer
    Public mi_Bodega1 As Integer
    Public maxdes As Integer
    Public FechaTicketDiario As Date
    Public imp_ticket_Inicial As Integer
    Public terminarapp As Boolean = False
    Public mensaje_error As String
    Public server_version As String = ""
    Public mensaje_ex As String = ""
    Public version_Sistema As String = ""
    ''' <summary>
    ''' Both paths are built from the executable's folder when the module is first used; dirdellog
    ''' is the folder that every Log call in this module writes to.
    ''' </summary>
    Public dirini As String = My.Application.Info.DirectoryPath & "\config.ini"
    Public dirdellog As String = My.Application.Info.DirectoryPath & "\Log"
    Dim count_errores As Integer
    ' ******************************************************
    ' Parámetros para comprobante INVENTARIO
    '*******************************************************
    Public txtdircte_G As String = ""
    Public txtfoncte_G As String = ""
    Public txtfaxcte_G As String = ""
    Public txtCiudad_G As String = ""
    Public txtrutCliente_G As String = ""
    Public cmbregcte_G As Integer = 0
    Public cmbciucte_G As Integer = 0
    Public cmbcomcte_G As Integer = 0
#Region "Metodos Manejo de Errores"
    ''' <summary>
    ''' Writes the entry first and only then shows the optional box, so the file entry exists even
    ''' while the modal box waits. The DoEvents at the end runs only when the global
    ''' informar_errores and the caller's info_error are both True.
    ''' </summary>
    Public Sub Log(ByVal sPathName As String, ByVal sMsg As String, Optional sMsg2 As String = Nothing,
                    Optional ByVal MostrarMsgBox As Boolean = False,
                    Optional ByVal TipoDeMsgBox As MessageBoxIcon = MessageBoxIcon.Information,
                    Optional ByVal titulo As String = "Cuadro de Mensaje",
                    Optional ByVal info_error As Boolean = True)
        ErrorLog(sPathName, sMsg, sMsg2)
        If MostrarMsgBox Then
            MessageBoxEx.Show(sMsg, titulo, MessageBoxButtons.OK, TipoDeMsgBox)
        End If
        If informar_errores And info_error Then
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Returns TotalPhysicalMemory as text scaled to bytes, KB, MB or GB by 1024 steps. For
    ''' example, 8589934592 bytes falls in the last branch: dividing by 1024 three times gives 8,
    ''' shown as "8.00 GB", with the decimal sign taken from the current culture.
    ''' </summary>
    Function GetMemoriaRam() As String
        Dim str As String = My.Computer.Info.TotalPhysicalMemory
        ' Each branch converts the string back with CDec, so the numeric comparisons follow the
        ' culture that turned the value into text.
        If CDec(str) >= 0 And CDec(str) <= 999.999D Then
            str = Format(Convert.ToInt32((CDec(str))), "###,###,###,###,##0 bytes")
        ElseIf CDec(str) >= 1000 And CDec(str) <= 999999.999D Then
            str = Format(Convert.ToInt32(CDec(str) / 1024), "###,###,###,##0 KB")
        ElseIf CDec(str) >= 1000000 And CDec(str) <= 999999999.999D Then
            str = Format(Convert.ToInt32(CDec(str) / 1024 / 1024), "###,###,##0 MB")
        ElseIf CDec(str) >= 1000000000 Then
            str = Format(Convert.ToInt32(CDec(str) / 1024 / 1024 / 1024), "#,###.00 GB")
        End If
        Return str
    End Function

    ''' <summary>
    ''' Creates the folder if it is missing and appends to a file with one name per day. On the
    ''' first write of a day it adds a header of machine and program details. Any failure sets
    ''' log_activo to False instead of throwing, so callers such as Log never see an exception from
    ''' here.
    ''' </summary>
    Public Sub ErrorLog(ByVal sPathName As String, ByVal sErrMsg1 As String, Optional ByVal sErrMsg2 As String = Nothing)
        Try
            ' Si el directorio no existe, pues creelo
            If Not Directory.Exists(sPathName) Then
                Directory.CreateDirectory(sPathName)
            End If
            ' Fecha actual sin separadores
            sErrorTime = Date.Now.ToShortDateString().Replace("/", "")
            ' Establecemos el formato de la primera línea de error
            sLogFormat = Date.Now.ToShortDateString().Replace("-", "/") + " " + Date.Now.ToLongTimeString + " ==> "
            Dim sNombreLog, sLogFile As String
            ' Nombre del archivo log con la fecha actual
            sNombreLog = "Lannevex_Log_" & Date.Now.ToShortDateString().Replace("/", "-") & ".log"
            ' Ruta completa del archivo log
            sLogFile = Path.Combine(sPathName, sNombreLog)
            ' Si el log no existe entonces se crea y ponemos los datos basicos del servidor
            If Not File.Exists(sLogFile) Then
                ' On the first entry of a day the file does not exist yet, so this header of
                ' system details follows any sErrMsg2 the caller passed. It is written once per
                ' daily file.
                sErrMsg2 = sErrMsg2 & vbCrLf + "                        SISTEMA: " & Application.ProductName & " Version: " & System.Windows.Forms.Application.ProductVersion
                sErrMsg2 = sErrMsg2 + vbCrLf + "                        SERVIDOR :" & mi_Servidor
                ' IntPtr.Size is 8 only in a 64-bit process, so this shows the process bitness
                ' rather than that of the installed system.
                sErrMsg2 += vbCrLf + "                        SISTEMA OPERATIVO:" + My.Computer.Info.OSFullName & IIf((IntPtr.Size = 8), " 64 Bits", " 32 Bits")
                sErrMsg2 += vbCrLf + "                        RAM: " + GetMemoriaRam()
                sErrMsg2 += vbCrLf + "                        PC Name: " & My.Computer.Name
                sErrMsg2 += vbCrLf + "                        USUARIO WINDOWS: " & My.User.Name
                sErrMsg2 += vbCrLf + "                        FRAMEWORK VERSION: " & System.Runtime.InteropServices.RuntimeEnvironment.GetSystemVersion
                sErrMsg2 += vbCrLf + "                        DIRECTORIO INSTALACIÓN: " & My.Application.Info.DirectoryPath
                sErrMsg2 += vbCrLf + "                        CARGA INICIAL: " & IIf(carga_inicial = "1", "Activada", "Desactivada")
                ' carga_sensor is an Integer compared with "1", which only compiles because VB
                ' converts between the two here.
                sErrMsg2 += vbCrLf + "                        SENSOR BD : " & IIf(carga_sensor = "1", "Activado", "Desactivado")
            End If
            ' Creamos el Objeto StreamWriter y seteamos "True" para que agregue el texto al final del documento
            Dim sw As New StreamWriter(sLogFile, True)
            ' Escribimos la entrada a nuestro archivo
            sw.WriteLine(sLogFormat & sErrMsg1)
            ' Agregamos la entrada al documento y metemos un Tabulador "" para darle formato (Opcional)
            If sErrMsg2 <> Nothing Then sw.WriteLine("                        " & sErrMsg2)
            'Cerramos el objeto para liberar memoria
            sw.Flush()
            sw.Close()
            ' Eliminamos el objeto
            sw.Dispose()
            ' Keeps the path of the last file written, for other code to open or show.
            logfile = sLogFile
        Catch ex As Exception
            ' log_activo is set only to False in this module, so after one failed write it stays
            ' False for the rest of the run.
            log_activo = False
        End Try
    End Sub

    ''' <summary>
    ''' Joins estado and the given line number into one trace entry and logs it with no message box,
    ''' whatever the other settings.
    ''' </summary>
    Public Sub trace(ByVal linea As Integer, ByVal estado As String, Optional adicional As String = "")
        Log(dirdellog, String.Format("TRACE – ‘{0}’", estado + "En linea :" + CStr(linea)), adicional, False, MessageBoxIcon.Warning, "cell enter", True)
    End Sub

#End Region

    Public Sub notificacion(ByVal titulo As String, ByVal mensaje As String, ByVal control_ As System.Windows.Forms.Control)
    End Sub

    Public Function Insertar_Log(ByVal inicio As Boolean)
        Try
            Dim currentProcess As Process = Process.GetCurrentProcess()
            Dim sql As String = ""
            If inicio Then
                sql = "INSERT INTO [PRIXUS].[dbo].[Log] "
                sql &= "(empresa,sistema,hostname,hostprocess, login_id) "
                sql &= "VALUES "
                sql &= "(@empresa,@sistema,@hostname, @hostprocess, @login_id) "
                sql &= "SELECT @@Identity"
            Else
                ' The IF NOT EXISTS guard matches all five values, so a repeat call from the same
                ' process and login adds no second row.
                sql = " IF NOT EXISTS (SELECT TOP(1)id_log FROM [PRIXUS].[dbo].[Log]"
                sql &= " WHERE empresa=@empresa AND sistema=@sistema AND hostname=@hostname"
                sql &= " AND hostprocess=@hostprocess AND login_id = @login_id)"
                sql &= " BEGIN INSERT INTO [PRIXUS].[dbo].[Log] "
                sql &= " (empresa,sistema,hostname,hostprocess, login_id) VALUES (@empresa,@sistema,@hostname, @hostprocess, @login_id)"
                sql &= " END"
            End If
            Dim hostname As String
            hostname = Dns.GetHostName
            Using sqlcnx As New System.Data.SqlClient.SqlConnection(StrCon)
                Dim cmd As New System.Data.SqlClient.SqlCommand(sql, sqlcnx)
                cmd.Parameters.AddWithValue("@empresa", rutempresa)
                ' The system name is fixed here; only rutempresa, login_id, the host name and the
                ' process id change from call to call.
                cmd.Parameters.AddWithValue("@sistema", "Contabilidad")
                cmd.Parameters.AddWithValue("@hostname", hostname)
                cmd.Parameters.AddWithValue("@hostprocess", currentProcess.Id)
                cmd.Parameters.AddWithValue("@login_id", login_id)
                sqlcnx.Open()
                Return cmd.ExecuteScalar()
            End Using
        Catch ex As Exception
        End Try
    End Function

    Public saltarstock As Integer = 0       'En protodte.RegistrarProtocolo
    Public log_activo As Boolean = True
    Public proxy As Boolean = False
    Public informar_errores As Boolean = True
    Public msg_error_bd As Boolean = True
    Public abrirdoc As Boolean = False
    ''' <summary>
    ''' Returns True whenever the connection opens and the query runs within the timeouts, whatever
    ''' the query returns. The connection goes to the master catalog using the global server and
    ''' credentials, with a 5-second connect timeout and a 3-second command timeout. On failure it
    ''' logs the message, copies it to mensaje_error and returns False.
    ''' </summary>
    Function ConexionOK() As Boolean
        Dim cadena As String = "Data Source=" & mi_Servidor & ";Initial Catalog=Master;Persist Security Info=True;User ID=" & usuario & ";Password=" & pass & ";Connect Timeout=5"
        Dim OK As Boolean
        Dim cn As New SqlClient.SqlConnection(cadena)
        Try
            cn.Open()
            Dim cadsql As String = "SELECT 1 FROM sysfiles"
            Dim cmd As New SqlClient.SqlCommand(cadsql, cn)
            cmd.CommandTimeout = 3
            Dim contador As Integer = cmd.ExecuteNonQuery()
            If contador > 0 Then
            End If
            OK = True
        Catch ex As Exception
            Log(dirdellog, String.Format("Perdida de Conexión Sensor BD – ‘{0}’", ex.Message), ex.Message, False, MessageBoxIcon.Information, "Cuadro de Mensaje", True)
            mensaje_error = ex.Message
            OK = False
        Finally
            ' The Finally block disposes the connection on both success and failure.
            cn.Dispose()
        End Try
        Return OK
    End Function

    Public Sub Error_Msgbox(ByVal mensaje As String, Optional ByVal titulo As String = "Error")
        MessageBoxEx.Show(mensaje, titulo, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub


    Public Sub Alerta_Msgbox(ByVal mensaje As String, Optional ByVal titulo As String = "Alerta")
        MessageBoxEx.Show(mensaje, titulo, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Public Sub Info_Msgbox(ByVal mensaje As String, Optional ByVal titulo As String = "Información")
        MessageBoxEx.Show(mensaje, titulo, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Offers Yes, No and Cancel with Cancel as the default button, so pressing Enter cancels. The
    ''' DialogResult comes back as an Integer, which callers compare against DialogResult values.
    ''' </summary>
    Public Function Pregunta_Msgbox(ByVal mensaje As String, Optional ByVal titulo As String = "Confirmación") As Integer
        Dim answer As DialogResult
        answer = MessageBoxEx.Show(mensaje, titulo, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
        Return answer
    End Function

    ''' <summary>
    ''' Offers Yes and No with No as the default, so a quick Enter does not confirm.
    ''' </summary>
    Public Function PreguntaSimple_Msgbox(Optional ByVal mensaje As String = " ¿ Está Seguro ? ", Optional ByVal titulo As String = "Confirmación") As Integer
        Dim answer As DialogResult
        answer = MessageBoxEx.Show(mensaje, titulo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        Return answer
    End Function

    ''' <summary>
    ''' Registers appName as a source under logName the first time it is seen, then writes the
    ''' entry. Any exception, such as lacking the rights to create a source, makes it return False
    ''' instead of throwing.
    ''' </summary>
    Public Function WriteToEventLog(ByVal entry As String,
                                    Optional appName As String = "Alremex Company",
                                    Optional eventType As System.Diagnostics.EventLogEntryType = EventLogEntryType.Error,
                                    Optional logName As String = "Prixus Ventas") As Boolean
        Dim objEventLog As New EventLog()
        Try
            'Register the App as an Event Source
            If Not EventLog.SourceExists(appName) Then
                EventLog.CreateEventSource(appName, logName)
            End If
            objEventLog.Source = appName
            objEventLog.WriteEntry(entry, eventType)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Pings only the text before the first comma of direccion. That text must be an IP address:
    ''' IPAddress.Parse throws on a host name, and this function does not catch the exception. Any
    ''' ping status other than Success returns False.
    ''' </summary>
    Private Function Ping(ByVal direccion As String) As Boolean
        Dim componentes() As String
        componentes = direccion.Split(",")
        direccion = componentes(0)
        Dim pingObj As New System.Net.NetworkInformation.Ping
        Dim dir As System.Net.IPAddress = System.Net.IPAddress.Parse(direccion)
        Dim resp As System.Net.NetworkInformation.PingReply
        resp = pingObj.Send(dir)
        If resp.Status = System.Net.NetworkInformation.IPStatus.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Wraps ConexionOK and adds a visible warning: on failure it logs "Sin Conexión" followed by
    ''' mensaje and shows the same text in a message box.
    ''' </summary>
    Public Function validar_coneccion(Optional ByVal mensaje As String = "", Optional ByVal mensaje2 As String = "") As Boolean
        Try
            ' When ConexionOK fails, two entries are logged: its own, without a box, and this one,
            ' with a box.
            If ConexionOK() Then
                Return True
            Else
                Log(dirdellog, String.Format("ERROR – ‘{0}’", "Sin Conexión " + mensaje), mensaje2, True, MessageBoxIcon.Warning, "Error al Conectar", True)
                Return False
            End If
        Catch ex As Exception
            Log(dirdellog, String.Format("ERROR – ‘{0}’", "Sin Conexión " + mensaje), mensaje2, True, MessageBoxIcon.Warning, "Error al Conectar", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' tipo picks the balloon class: 1 info, 2 alert, 3 error and 4 close; any other value shows
    ''' nothing. Each case first wraps both messages in bold tags and stores them in the shared
    ''' fields, then creates the balloon. It places the balloon in the bottom-right corner of the
    ''' working area of the screen that holds obj. The balloon closes itself after tiempo and opens
    ''' without stealing focus. Exceptions are ignored.
    ''' </summary>
    Public Sub Mensaje_Balloom(ByVal obj As Object, ByVal mensaje1 As String, ByVal mensaje2 As String, ByVal tiempo As Integer, Optional tipo As Integer = 1)
        Try
            Select Case tipo
                Case 1
                    msjballoon1 = "<b>" & mensaje1 & "</b>"
                    msjballoon2 = "<b>" & mensaje2 & "</b>"
                    m_Aviso = New BalloonInfo()
                    Dim area As Rectangle = Screen.GetWorkingArea(obj)
                    ' Subtracting the balloon's width and height from the working area's right and
                    ' bottom edges puts its bottom-right corner in that corner of the screen.
                    m_Aviso.Location = New Point(area.Right - m_Aviso.Width, area.Bottom - m_Aviso.Height)
                    m_Aviso.AutoClose = True
                    m_Aviso.AutoCloseTimeOut = tiempo
                    m_Aviso.AlertAnimation = eAlertAnimation.BottomToTop
                    m_Aviso.AlertAnimationDuration = 300
                    m_Aviso.Show(False)
                Case 2
                    msjballoon1 = "<b>" & mensaje1 & "</b>"
                    msjballoon2 = "<b>" & mensaje2 & "</b>"
                    m_Aviso = New BalloonAlert()
                    Dim area As Rectangle = Screen.GetWorkingArea(obj)
                    m_Aviso.Location = New Point(area.Right - m_Aviso.Width, area.Bottom - m_Aviso.Height)
                    m_Aviso.AutoClose = True
                    m_Aviso.AutoCloseTimeOut = tiempo
                    m_Aviso.AlertAnimation = eAlertAnimation.BottomToTop
                    m_Aviso.AlertAnimationDuration = 300
                    m_Aviso.Show(False)
                Case 3
                    msjballoon1 = "<b>" & mensaje1 & "</b>"
                    msjballoon2 = "<b>" & mensaje2 & "</b>"
                    m_Aviso = New BalloonError()
                    Dim area As Rectangle = Screen.GetWorkingArea(obj)
                    m_Aviso.Location = New Point(area.Right - m_Aviso.Width, area.Bottom - m_Aviso.Height)
                    m_Aviso.AutoClose = True
                    m_Aviso.AutoCloseTimeOut = tiempo
                    m_Aviso.AlertAnimation = eAlertAnimation.BottomToTop
                    m_Aviso.AlertAnimationDuration = 300
                    m_Aviso.Show(False)
                Case 4
                    msjballoon1 = "<b>" & mensaje1 & "</b>"
                    msjballoon2 = "<b>" & mensaje2 & "</b>"
                    m_Aviso = New BalloonCierre()
                    Dim area As Rectangle = Screen.GetWorkingArea(obj)
                    m_Aviso.Location = New Point(area.Right - m_Aviso.Width, area.Bottom - m_Aviso.Height)
                    m_Aviso.AutoClose = True
                    m_Aviso.AutoCloseTimeOut = tiempo
                    m_Aviso.AlertAnimation = eAlertAnimation.BottomToTop
                    m_Aviso.AlertAnimationDuration = 300
                    m_Aviso.Show(False)
            End Select
        Catch ex As Exception
        End Try
    End Sub

End Module
