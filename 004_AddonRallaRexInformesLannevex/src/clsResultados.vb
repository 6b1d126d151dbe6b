''' <summary>
''' Reads payroll values into valor and valordatoficha. The caller checks the Boolean result before
''' using the property.
''' </summary>
Public Class ClsResultados
    Dim _valor As Long
    Dim _valordatoficha As Long
    Dim _bd As BD

    Public Sub New(strCon As String)
        _bd = New BD(strCon)
    End Sub
    Public Property valor As Long
        Get
            Return _valor
        End Get
        Set(ByVal Value As Long)

            _valor = Value
        End Set

    End Property
    Public Property valordatoficha As Long
        Get
            Return _valordatoficha
        End Get
        Set(ByVal Value As Long)

            _valordatoficha = Value
        End Set

    End Property
    ''' <summary>
    ''' Returns False when the function returns NULL (no result for that ficha and month); valor
    ''' then keeps its previous value.
    ''' </summary>
    Function LeerResultado(ByRef periodo As Integer, ByRef mes As Integer, ByRef ficha As Integer, ByRef resultado As Integer) As Boolean
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader
        LeerResultado = False
        sql = " SELECT dbo.remvalorresultado2(" & periodo & "," & mes & "," & ficha & "," & resultado & ") AS valor"

        dr = Me._bd.obtenerDatos(sql)
        If dr.Read Then
            If IsDBNull(dr.Item("valor")) = False Then _valor = dr.Item("valor") : LeerResultado = True

        End If
        dr.Close()
        _bd.CerrarBD()
    End Function
    ''' <summary>
    ''' Returns False when no fixed datum exists for that period, month, ficha and concept, or its
    ''' valor is NULL. If several rows match, only the first is used.
    ''' </summary>
    Function DatoFijoFicha(ByRef periodo As Integer, ByRef mes As Integer, ByRef ficha As Integer, ByRef datoplanilla As Integer) As Boolean
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader
        DatoFijoFicha = False
        sql = " SELECT valor FROM remDatosFijosFicha"
        sql = sql + " WHERE PERIODO=" & periodo
        sql = sql + " and ficha =" & ficha
        sql = sql + " and Mes = " & mes
        sql = sql + " and idconcepto = " & datoplanilla
        dr = Me._bd.obtenerDatos(sql)
        If dr.Read Then
            If IsDBNull(dr.Item("valor")) = False Then _valordatoficha = dr.Item("valor") : DatoFijoFicha = True

        End If
        dr.Close()
        _bd.CerrarBD()
    End Function
End Class
