''' <summary>
''' Wraps one SqlConnection for running SQL Server statements and queries. Callers register values
''' with Parametro, then pass text that uses the returned names to EjecutarSQL or obtenerDatos,
''' which attach the pending parameters and clear them afterwards whether the statement succeeds or
''' fails. ConsultarSQL and ObtenerDataset instead run the text stored by SetSentencia, fill a
''' DataSet, close the connection and report the outcome in Mensaje. The connection is opened only
''' when it is found closed, and SQL errors are logged and copied to mensaje_ex and number_ex rather
''' than thrown. EncriptaQuery stands apart, turning a string into hex by XOR with a fixed key.
''' </summary>
Public Class BD
    'Variables de uso general:
    Private conBD As SqlClient.SqlConnection
    Dim miTran As SqlClient.SqlTransaction
    Private _sentenciaSQL As String
    Private _mensaje As String
    Private filas_afectadas As Integer
    ''' <summary>
    ''' Parameters waiting for the next EjecutarSQL or obtenerDatos call, in the order Parametro
    ''' added them.
    ''' </summary>
    Private _parametros As New List(Of SqlClient.SqlParameter)

    ''' <summary>
    ''' Keeps the server and database text built by the last catch block that set it, so a later log
    ''' entry can reuse it.
    ''' </summary>
    Dim info As String = ""

    'propiedades
    Public Property Mensaje() As String
        Get
            Return _mensaje
        End Get
        Set(ByVal value As String)
            _mensaje = value
        End Set
    End Property
    'Métodos:

    Public Sub SetSentencia(ByVal sentencia As String)
        _sentenciaSQL = sentencia
    End Sub

    ''' <summary>
    ''' Adds valor as a parameter of the next statement that EjecutarSQL or obtenerDatos runs and
    ''' returns its name, for that statement's text. Nothing goes as an empty text.
    ''' </summary>
    Public Function Parametro(ByVal valor As Object) As String
        ' Names come from the pending count: the first call gives "@p0", and after two calls the
        ' next gives "@p2"; numbering restarts once an executor clears the list.
        Parametro = "@p" & _parametros.Count
        _parametros.Add(New SqlClient.SqlParameter(Parametro, If(valor, "")))
    End Function

    Public Sub New(ByVal strCon As String)
        Try
            conBD = New SqlClient.SqlConnection(strCon)
        Catch ex As Exception
            If conBD IsNot Nothing Then
                info = "Servidor: " & conBD.DataSource & "   BD: " & conBD.Database
            End If
            mensaje_ex = ex.Message
            Log(dirdellog, String.Format("ERROR – ‘{0}’", "Problemas al Abrir Base de Datos - " & info), ex.Message.Trim, True, MessageBoxIcon.Exclamation, "Error de Conexión", True)

        End Try
    End Sub

    Public Function EjecutarSQL(ByVal sql As String) As Boolean
        Dim miCmd As SqlClient.SqlCommand
        Dim resu As Boolean
        Try
            ' A connection left open, for example by a reader from obtenerDatos, is reused as it
            ' is instead of being reopened.
            If conBD.State = ConnectionState.Closed Then
                conBD.Open()
            End If
            miCmd = New SqlClient.SqlCommand(sql, conBD)
            miCmd.Parameters.AddRange(_parametros.ToArray)
            miCmd.CommandTimeout = 90
            miCmd.ExecuteNonQuery()
            resu = True
        Catch ex As SqlClient.SqlException
            info = "Servidor: " & conBD.DataSource & "   BD: " & conBD.Database
            ' Select Case True takes the first branch whose condition holds: numbers 102 and 108,
            ' or text containing "SP_" in any case, log with msg_error_bd as the display flag,
            ' while everything else passes True.
            Select Case True
                Case ex.Number = 102
                    Log(dirdellog, String.Format("ERROR – ‘{0}’", ex.Message), info & " - " & ex.StackTrace & sql, msg_error_bd, MessageBoxIcon.Error, info, True)
                Case ex.Number = 108
                    Log(dirdellog, String.Format("ERROR – ‘{0}’", ex.Message), info & " - " & ex.StackTrace & sql, msg_error_bd, MessageBoxIcon.Error, info, True)
                Case sql.ToUpper.Contains("SP_")
                    Log(dirdellog, String.Format("ERROR – ‘{0}’", ex.Message), info & " - " & ex.StackTrace & sql, msg_error_bd, MessageBoxIcon.Error, info, True)
                Case Else
                    Log(dirdellog, String.Format("ERROR – ‘{0}’", "Al Ejecutar Consulta "), ex.Message & " - " & info & "-" & ex.StackTrace & sql, True, MessageBoxIcon.Error, info, True)
            End Select
            mensaje_ex = ex.Message
            number_ex = ex.Number
            resu = False
        Catch ex As Exception
            Log(dirdellog, String.Format("ERROR – ‘{0}’", ex.Message), info & " - " & ex.StackTrace & sql, False, MessageBoxIcon.Error, info, True)
        Finally
            ' Clearing here means a failed statement's parameters never carry over into the next
            ' one.
            _parametros.Clear()
        End Try
        Return resu
    End Function

    Public Function obtenerDatos(ByVal sql As Object) As SqlClient.SqlDataReader

        Dim resultado As SqlClient.SqlDataReader = Nothing
        Try
            If conBD.State = ConnectionState.Closed Then
                conBD.Open()
            End If

            Dim miCmd = New SqlClient.SqlCommand(sql, conBD)
            miCmd.Parameters.AddRange(_parametros.ToArray)
            ' The connection stays open after this returns so the caller can read the rows;
            ' CerrarBD closes it.
            resultado = miCmd.ExecuteReader

            miCmd.Dispose()
        Catch ex As SqlClient.SqlException
            info = "Servidor: " & conBD.DataSource & "   BD: " & conBD.Database
            Log(dirdellog, String.Format("ERROR – ‘{0}’", ex.Message), info & sql & " - " & ex.StackTrace, True, MessageBoxIcon.Error, info, True)
            mensaje_ex = ex.Message
            number_ex = ex.Number
            ' Callers get Nothing on any failure and must check before reading.
            resultado = Nothing
        Catch ex As Exception
            info = "Servidor: " & conBD.DataSource & "   BD: " & conBD.Database
            Log(dirdellog, String.Format("ERROR – ‘{0}’", ex.Message), info & " - " & ex.StackTrace, True, MessageBoxIcon.Error, info, True)
        Finally
            _parametros.Clear()
        End Try
        Return resultado
    End Function
    Public Function ConsultarSQL() As DataSet
        Dim Ds As DataSet
        Dim Da As SqlClient.SqlDataAdapter
        Try
            If conBD.State = ConnectionState.Closed Then
                conBD.Open()
            End If
            ' Runs the text from SetSentencia only; pending parameters from Parametro are neither
            ' sent nor cleared.
            Da = New SqlClient.SqlDataAdapter(_sentenciaSQL, conBD)
            Ds = New DataSet

            ' The filled table is named "TablaConsultada", so callers look it up by that name.
            Da.Fill(Ds, "TablaConsultada")
            Mensaje = "La consulta de datos fue Exitosa"
            Return Ds
        Catch ex As Exception
            Mensaje = "Se presento el Siguiente Error: " & ex.Message
            ' On failure an empty DataSet comes back, so only Mensaje tells an error apart from a
            ' query with no rows.
            Return New DataSet
        Finally
            ' Runs after the return value is set, so the connection is closed on success and
            ' failure alike.
            conBD.Close()
        End Try
    End Function

    Private Enum AlgoritmoDeEncriptacion
        MD5
        SHA
        TRIPLE_DESC
    End Enum
    Public Function EncriptaQuery(ByVal Pass As String) As String
        Dim Caracter As String
        Dim Acumulado As String
        Dim posicion As Integer
        Dim Clave As String
        Clave = "CLAVE_PLACEHOLDER"
        Acumulado = ""
        For posicion = 1 To Len(Pass)
            Caracter = Mid(Pass, posicion, 1)
            ' Each character is XORed with the key character at the same position, wrapping to the
            ' key's start after its last character, and is written as two hex digits: 0x41 XOR
            ' 0x20 gives 0x61, written "61", and 0x05 is padded to "05". Output is twice the input
            ' length, and an empty Pass gives an empty string.
            Acumulado = Acumulado + Right("0" + Hex(Asc(Mid(Clave, (posicion - 1) Mod Len(Clave) + 1, 1)) Xor Asc(Caracter)), 2)
        Next
        EncriptaQuery = Acumulado
    End Function
    Public Function ObtenerDataset() As DataSet
        Dim Ds As DataSet
        Dim Da As SqlClient.SqlDataAdapter
        Try
            If conBD.State = ConnectionState.Closed Then
                conBD.Open()
            End If
            Da = New SqlClient.SqlDataAdapter(_sentenciaSQL, conBD)
            Ds = New DataSet

            Da.Fill(Ds, "TablaConsultada")
            Mensaje = "La consulta de datos fue Exitosa"
            Return Ds
        Catch ex As Exception
            Mensaje = "Se presento el Siguiente Error: " & ex.Message
            Return New DataSet
        Finally
            conBD.Close()
        End Try
    End Function

    Public Sub CerrarBD()
        ' Closes only an open connection, so calling it twice does nothing the second time.
        If conBD.State = ConnectionState.Open Then
            conBD.Close()
        End If
    End Sub

End Class
