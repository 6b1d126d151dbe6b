Imports System.IO

''' <summary>
''' The add-on's start: reads config.ini beside the exe (dirini), builds StrCon, checks the server,
''' records the session and opens the main window.
''' </summary>
Module MdlInicio
    Public Sub Main()
        Application.EnableVisualStyles()
        If Not Iniciar() Then Exit Sub
        Application.Run(New FrmPrincipal)
    End Sub

    ''' <summary>
    ''' False when the server does not answer; validar_coneccion has then told the user.
    ''' </summary>
    Public Function Iniciar() As Boolean
        Leer_Configuracion(dirini)
        Dim conexion As New ClsConexion
        conexion.BDD_(bdempresa)
        If Not validar_coneccion() Then Return False
        Insertar_Log(True)
        Return True
    End Function

    ''' <summary>
    ''' Each line key=value fills the module variable of that name; other lines are ignored.
    ''' </summary>
    Public Sub Leer_Configuracion(ByVal archivo As String)
        For Each linea As String In File.ReadAllLines(archivo)
            Dim partes() As String = linea.Split(New Char() {"="c}, 2)
            If partes.Length < 2 Then Continue For
            Dim valor As String = partes(1).Trim
            Select Case partes(0).Trim.ToLower
                Case "mi_servidor" : mi_Servidor = valor
                Case "bdempresa" : bdempresa = valor
                Case "usuario" : usuario = valor
                Case "pass" : pass = valor
                Case "rutempresa" : rutempresa = valor
                Case "login_id" : login_id = valor
                Case "uni_import" : uni_import = valor
                Case "uni_export" : uni_export = valor
            End Select
        Next
    End Sub
End Module
