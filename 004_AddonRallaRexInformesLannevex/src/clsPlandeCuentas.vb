''' <summary>
''' Reads, saves, deletes and checks chart-of-accounts rows in two SQL tables: conPlanCuentas and
''' conPlanIFRS. Rows are keyed by the account code and period held in the object's fields. The
''' private _isondatabase flag ties the methods together. Leer or Leer_IFRS sets it according to
''' whether the row was found, and Grabar or Grabar_IFRS then uses it to choose between UPDATE and
''' INSERT. So callers set Cuenta and Periodo, call a read method, change properties, then save.
''' Every statement is built by string concatenation, with Comillas escaping text values, and goes
''' through the BD helper. The read methods close their reader and then call CerrarBD.
''' </summary>
Public Class ClsPlandeCuentas
    ''' <summary>
    ''' Built once from the constructor's connection string. Every read goes through its
    ''' obtenerDatos reader and every write through EjecutarSQL.
    ''' </summary>
    Private _bd As BD
    ''' <summary>
    ''' Starts False, so a new object inserts on save. Leer, Leer_IFRS, Uso and Existen change it,
    ''' and both save methods leave it True.
    ''' </summary>
    Private _isondatabase As Boolean
    Dim _periodo As Integer
    Dim _cuenta As String
    Dim _descripcion As String
    Dim _marcaCtacte As Integer
    Dim _marcaDocumento As Integer
    Dim _marcaItem As Integer
    Dim _marcaMoneda As Integer
    Dim _marcaNegocio As Integer
    Dim _marcaFlujo As Integer
    Dim _tipoAnalisis As Integer
    Dim _ifrs As String
    Dim _clasForm1847 As String
    Dim _codForm22 As String
    Dim _naturaleza As Integer
    Dim _clase As Integer
    Dim _subclase As Integer
    Dim _imputacion As Integer
    ''' <summary>
    ''' The four audit fields are never loaded by Leer. Loging and Logmod are only written by an
    ''' INSERT; an UPDATE writes fixed values instead.
    ''' </summary>
    Dim _loging As String
    Dim _fecing As Date
    Dim _logmod As String
    Dim _fecmod As Date

    Public Sub New(strCon As String)
        _bd = New BD(strCon)
    End Sub
    Public Overridable Property Periodo() As Integer
        Get
            Return _periodo
        End Get
        Set(ByVal value As Integer)
            _periodo = value
        End Set
    End Property
    Public Overridable Property Cuenta() As String
        Get
            Return _cuenta
        End Get
        Set(ByVal value As String)
            _cuenta = value
        End Set
    End Property


    Public Overridable Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
    Public Overridable Property MarcaCtacte() As Integer
        Get
            Return _marcaCtacte
        End Get
        Set(ByVal value As Integer)
            _marcaCtacte = value
        End Set
    End Property
    Public Overridable Property MarcaDocumento() As Integer
        Get
            Return _marcaDocumento
        End Get
        Set(ByVal value As Integer)
            _marcaDocumento = value
        End Set
    End Property
    Public Overridable Property MarcaItem() As Integer
        Get
            Return _marcaItem
        End Get
        Set(ByVal value As Integer)
            _marcaItem = value
        End Set
    End Property
    Public Overridable Property MarcaMoneda() As Integer
        Get
            Return _marcaMoneda
        End Get
        Set(ByVal value As Integer)
            _marcaMoneda = value
        End Set
    End Property
    Public Overridable Property MarcaNegocio() As Integer
        Get
            Return _marcaNegocio
        End Get
        Set(ByVal value As Integer)
            _marcaNegocio = value
        End Set
    End Property
    Public Overridable Property marcaFlujo() As Integer
        Get
            Return _marcaFlujo
        End Get
        Set(ByVal value As Integer)
            _marcaFlujo = value
        End Set
    End Property

    Public Overridable Property TipoAnalisis() As Integer
        Get
            Return _tipoAnalisis
        End Get
        Set(ByVal value As Integer)
            _tipoAnalisis = value
        End Set
    End Property
    Public Overridable Property Ifrs() As String
        Get
            Return _ifrs
        End Get
        Set(ByVal value As String)
            _ifrs = value
        End Set
    End Property
    Public Overridable Property ClasForm1847() As String
        Get
            Return _clasForm1847
        End Get
        Set(ByVal value As String)
            _clasForm1847 = value
        End Set
    End Property
    Public Overridable Property CodForm22() As String
        Get
            Return _codForm22
        End Get
        Set(ByVal value As String)
            _codForm22 = value
        End Set
    End Property

    Public Overridable Property Naturaleza() As Integer?
        Get
            Return _naturaleza
        End Get
        Set(ByVal value As Integer?)
            _naturaleza = value
        End Set
    End Property
    Public Overridable Property Clase() As Integer?
        Get
            Return _clase
        End Get
        Set(ByVal value As Integer?)
            _clase = value
        End Set
    End Property
    Public Overridable Property Subclase() As Integer?
        Get
            Return _subclase
        End Get
        Set(ByVal value As Integer?)
            _subclase = value
        End Set
    End Property
    Public Overridable Property Imputacion() As Integer?
        Get
            Return _imputacion
        End Get
        Set(ByVal value As Integer?)
            _imputacion = value
        End Set
    End Property
    Public Overridable Property Loging() As String
        Get
            Return _loging
        End Get
        Set(ByVal value As String)
            _loging = value
        End Set
    End Property
    Public Overridable Property Fecing() As Date
        Get
            Return _fecing
        End Get
        Set(ByVal value As Date)
            _fecing = value
        End Set
    End Property
    Public Overridable Property Logmod() As String
        Get
            Return _logmod
        End Get
        Set(ByVal value As String)
            _logmod = value
        End Set
    End Property
    Public Overridable Property Fecmod() As Date
        Get
            Return _fecmod
        End Get
        Set(ByVal value As Date)
            _fecmod = value
        End Set
    End Property
    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a '...' SQL literal. For example,
    ''' O'Higgins becomes O''Higgins, which SQL Server reads back as O'Higgins.
    ''' </summary>
    Private Function Comillas(ByVal texto As String) As String
        Return Replace(texto, "'", "''")
    End Function
    ''' <summary>
    ''' Looks up the row matching the current Cuenta and Periodo, so both must be set first. It
    ''' copies each non-NULL column into its field. A NULL column leaves the field as it was, so
    ''' values from an earlier read on the same object can survive. Returns True and marks the
    ''' object as stored only when a row is found.
    ''' </summary>
    Function Leer() As Boolean
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader
        Leer = False
        sql = " SELECT * FROM conPlanCuentas "
        sql = sql + " WHERE cuenta  = '" & Comillas(_cuenta) & "'"
        ' Periodo is an Integer and goes in unquoted. For example, Periodo 2023 yields "AND
        ' periodo = 2023".
        sql = sql + " AND   periodo = " & _periodo.ToString
        dr = _bd.obtenerDatos(sql)
        ' Only the first matching row is read; any further rows for the same cuenta and periodo
        ' are ignored.
        If dr.Read Then
            If IsDBNull(dr.Item("descripcion")) = False Then _descripcion = dr.Item("descripcion")
            If IsDBNull(dr.Item("marcaCtacte")) = False Then _marcaCtacte = dr.Item("marcaCtacte")
            If IsDBNull(dr.Item("marcaDocumento")) = False Then _marcaDocumento = dr.Item("marcaDocumento")
            If IsDBNull(dr.Item("marcaItem")) = False Then _marcaItem = dr.Item("marcaItem")
            If IsDBNull(dr.Item("marcaMoneda")) = False Then _marcaMoneda = dr.Item("marcaMoneda")
            If IsDBNull(dr.Item("marcaNegocio")) = False Then _marcaNegocio = dr.Item("marcaNegocio")
            If IsDBNull(dr.Item("marcaFlujo")) = False Then _marcaFlujo = dr.Item("marcaFlujo")
            If IsDBNull(dr.Item("tipoAnalisis")) = False Then _tipoAnalisis = dr.Item("tipoAnalisis")
            If IsDBNull(dr.Item("Ifrs")) = False Then _ifrs = dr.Item("Ifrs")
            If IsDBNull(dr.Item("clasForm1847")) = False Then _clasForm1847 = dr.Item("clasForm1847")
            If IsDBNull(dr.Item("codForm22")) = False Then _codForm22 = dr.Item("codForm22")
            ' The column value is copied into a plain Integer field, although the matching
            ' properties are exposed as Integer?.
            If IsDBNull(dr.Item("naturaleza")) = False Then _naturaleza = dr.Item("naturaleza")
            If IsDBNull(dr.Item("clase")) = False Then _clase = dr.Item("clase")
            If IsDBNull(dr.Item("subclase")) = False Then _subclase = dr.Item("subclase")
            If IsDBNull(dr.Item("imputacion")) = False Then _imputacion = dr.Item("imputacion")
            Leer = True
            _isondatabase = True
        Else
            _isondatabase = False
            Leer = False
        End If
        ' The reader is closed before CerrarBD so the connection is not shut while the reader
        ' still holds it.
        dr.Close()
        _bd.CerrarBD()
    End Function
    ''' <summary>
    ''' Only tests whether an IFRS row exists for Cuenta and Periodo; no columns are copied into the
    ''' fields. Its main effect is setting _isondatabase, so that a following Grabar_IFRS updates
    ''' instead of inserting.
    ''' </summary>
    Function Leer_IFRS() As Boolean
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader
        Leer_IFRS = False
        sql = " SELECT * FROM conPlanIFRS WHERE "
        sql = sql + "     cuenta = '" & Comillas(_cuenta) & "'"
        sql = sql + " AND periodo = " & _periodo.ToString
        dr = _bd.obtenerDatos(sql)
        If dr.Read Then
            Leer_IFRS = True
            _isondatabase = True
        Else
            _isondatabase = False
            Leer_IFRS = False
        End If
        dr.Close()
        _bd.CerrarBD()
    End Function
    ''' <summary>
    ''' Saves the current field values into conPlanIFRS. It issues an UPDATE when the object is
    ''' marked as stored, otherwise an INSERT. The result of EjecutarSQL is not inspected: True is
    ''' returned once the statement has run without throwing.
    ''' </summary>
    Function Grabar_IFRS() As Boolean
        Dim sql As String
        If _isondatabase = True Then
            ' sql starts as Nothing; VB string concatenation treats Nothing as an empty string, so
            ' the first += yields just the literal.
            sql += " UPDATE conPlanIFRS "
            sql = sql & "   SET [periodo] = " & _periodo.ToString
            sql = sql & "  ,[cuenta] = '" & Comillas(_cuenta) & "'"
            sql = sql & "  ,[descripcion] ='" & Comillas(_descripcion) & "'"
            sql = sql & "  ,[marcaCtacte] = " & _marcaCtacte.ToString
            sql = sql & "  ,[marcaDocumento] = " & _marcaDocumento.ToString
            sql = sql & "  ,[marcaItem] = " & _marcaItem.ToString
            sql = sql & "  ,[marcaMoneda] =" & _marcaMoneda.ToString
            sql = sql & "  ,[marcaNegocio] = " & _marcaNegocio.ToString
            sql = sql & "  ,[tipoAnalisis] = " & _tipoAnalisis.ToString
            sql = sql & "  ,[Ifrs] = '" & Comillas(_ifrs) & "'"
            sql = sql & "  ,[ClasForm1847] = '" & Comillas(_clasForm1847) & "'"
            sql = sql & "  ,[CodForm22] = '" & Comillas(CodForm22) & "'"
            ' The Integer fields are appended straight to the SQL. For example, 3 becomes
            ' "[Naturaleza] = 3".
            sql = sql & "  ,[Naturaleza] = " & _naturaleza
            sql = sql & "  ,[Clase] = " & _clase
            sql = sql & "  ,[Subclase] = " & _subclase
            sql = sql & "  ,[Imputacion] = " & _imputacion
            ' An UPDATE stamps loging and logmod with the fixed text 'admin' and fecmod with the
            ' server time. fecing is not touched, so the insertion date is kept.
            sql += "  ,[loging] = 'admin'"
            sql += "  ,[logmod] = 'admin'"
            sql += "  ,[fecmod] =getdate()"
            ' The WHERE clause uses the same cuenta and periodo that SET writes, so the key
            ' columns are rewritten with their own values.
            sql = sql & "    WHERE cuenta = '" & Comillas(_cuenta) & "'"
            sql = sql & "    AND periodo= " & _periodo
        Else
            ' The INSERT column list and VALUES list must stay in the same order. Adding or
            ' removing a column means editing both in step.
            sql += " INSERT INTO [conPlanIFRS]"
            sql += " ([periodo]"
            sql += " ,[cuenta]"
            sql += " ,[descripcion]"
            sql += " ,[marcaCtacte]"
            sql += " ,[marcaDocumento]"
            sql += " ,[marcaItem]"
            sql += " ,[marcaMoneda]"
            sql += " ,[marcaNegocio]"
            sql += " ,[tipoAnalisis]"
            sql += " ,[Ifrs]"
            sql += " ,[ClasForm1847]"
            sql += " ,[CodForm22]"
            sql += " ,[Naturaleza]"
            sql += " ,[Clase]"
            sql += " ,[Subclase]"
            sql += " ,[Imputacion]"
            sql += " ,[loging]"
            ' Both fecing and fecmod take the server's getdate() at insert time, while loging and
            ' logmod come from the properties.
            sql += " ,[fecing]"
            sql += " ,[logmod]"
            sql += " ,[fecmod])"
            sql += " VALUES("
            sql += _periodo.ToString
            sql = sql & ", '" & Comillas(_cuenta) & "'"
            sql = sql & ",'" & Comillas(_descripcion) & "'"
            sql = sql & " ," & _marcaCtacte.ToString
            sql = sql & " ," & _marcaDocumento.ToString
            sql = sql & " ," & _marcaItem.ToString
            sql = sql & " ," & _marcaMoneda.ToString
            sql = sql & " ," & _marcaNegocio.ToString
            sql = sql & " ," & _tipoAnalisis.ToString
            sql = sql & " ,'" & Comillas(_ifrs) & "'"
            sql = sql & " ,'" & Comillas(_clasForm1847) & "'"
            sql = sql & " ,'" & Comillas(_codForm22) & "'"
            sql = sql & " ," & _naturaleza.ToString
            sql = sql & " ," & _clase.ToString
            sql = sql & " ," & _subclase.ToString
            sql = sql & " ," & _imputacion.ToString
            sql = sql & " ,'" & Comillas(_loging) & "'"
            sql += " ,getdate()"
            sql = sql & " ,'" & Comillas(_logmod) & "'"
            sql += " ,getdate()"
            sql += ")"
        End If
        _bd.EjecutarSQL(sql)
        ' Marking the object as stored makes a second save on the same object update the row it
        ' just inserted.
        _isondatabase = True
        Return True
    End Function
    ''' <summary>
    ''' Same UPDATE/INSERT logic as Grabar_IFRS, but against conPlanCuentas and with marcaFlujo
    ''' among the written columns. It also returns True without checking EjecutarSQL.
    ''' </summary>
    Function Grabar() As Boolean
        Dim sql As String
        If _isondatabase = True Then
            sql += " UPDATE conPlanCuentas "
            sql = sql & "   SET [periodo] = " & _periodo.ToString
            sql = sql & "  ,[cuenta] = '" & Comillas(_cuenta) & "'"
            sql = sql & "  ,[descripcion] ='" & Comillas(_descripcion) & "'"
            sql = sql & "  ,[marcaCtacte] = " & _marcaCtacte.ToString
            sql = sql & "  ,[marcaDocumento] = " & _marcaDocumento.ToString
            sql = sql & "  ,[marcaItem] = " & _marcaItem.ToString
            sql = sql & "  ,[marcaMoneda] =" & _marcaMoneda.ToString
            sql = sql & "  ,[marcaNegocio] = " & _marcaNegocio.ToString
            sql = sql & "  ,[marcaFlujo] = " & _marcaFlujo.ToString
            sql = sql & "  ,[tipoAnalisis] = " & _tipoAnalisis.ToString
            sql = sql & "  ,[Ifrs] = '" & Comillas(_ifrs) & "'"
            sql = sql & "  ,[ClasForm1847] = '" & Comillas(_clasForm1847) & "'"
            sql = sql & "  ,[CodForm22] = '" & Comillas(CodForm22) & "'"
            sql = sql & "  ,[Naturaleza] = " & _naturaleza
            sql = sql & "  ,[Clase] = " & _clase
            sql = sql & "  ,[Subclase] = " & _subclase
            sql = sql & "  ,[Imputacion] = " & _imputacion
            ' As in Grabar_IFRS, an update overwrites loging and logmod with 'admin' and leaves
            ' fecing as stored.
            sql += "  ,[loging] = 'admin'"
            sql += "  ,[logmod] = 'admin'"
            sql += "  ,[fecmod] =getdate()"
            sql = sql & "    WHERE cuenta = '" & Comillas(_cuenta) & "'"
            sql = sql & "    AND periodo= " & _periodo
        Else
            sql += " INSERT INTO [conPlanCuentas]"
            sql += " ([periodo]"
            sql += " ,[cuenta]"
            sql += " ,[descripcion]"
            sql += " ,[marcaCtacte]"
            sql += " ,[marcaDocumento]"
            sql += " ,[marcaItem]"
            sql += " ,[marcaMoneda]"
            sql += " ,[marcaNegocio]"
            sql += " ,[marcaFlujo]"
            sql += " ,[tipoAnalisis]"
            sql += " ,[Ifrs]"
            sql += " ,[ClasForm1847]"
            sql += " ,[CodForm22]"
            sql += " ,[Naturaleza]"
            sql += " ,[Clase]"
            sql += " ,[Subclase]"
            sql += " ,[Imputacion]"
            sql += " ,[loging]"
            sql += " ,[fecing]"
            sql += " ,[logmod]"
            sql += " ,[fecmod])"
            sql += " VALUES("
            ' Values go in the same order as the column list above. marcaFlujo is the ninth value,
            ' matching the ninth column.
            sql += _periodo.ToString
            sql = sql & ", '" & Comillas(_cuenta) & "'"
            sql = sql & ",'" & Comillas(_descripcion) & "'"
            sql = sql & " ," & _marcaCtacte.ToString
            sql = sql & " ," & _marcaDocumento.ToString
            sql = sql & " ," & _marcaItem.ToString
            sql = sql & " ," & _marcaMoneda.ToString
            sql = sql & " ," & _marcaNegocio.ToString
            sql = sql & " ," & _marcaFlujo.ToString
            sql = sql & " ," & _tipoAnalisis.ToString
            sql = sql & " ,'" & Comillas(_ifrs) & "'"
            sql = sql & " ,'" & Comillas(_clasForm1847) & "'"
            sql = sql & " ,'" & Comillas(_codForm22) & "'"
            sql = sql & " ," & _naturaleza.ToString
            sql = sql & " ," & _clase.ToString
            sql = sql & " ," & _subclase.ToString
            sql = sql & " ," & _imputacion.ToString
            sql = sql & " ,'" & Comillas(_loging) & "'"
            sql += " ,getdate()"
            sql = sql & " ,'" & Comillas(_logmod) & "'"
            sql += " ,getdate()"
            sql += ")"
        End If
        _bd.EjecutarSQL(sql)
        _isondatabase = True
        Grabar = True
    End Function
    ''' <summary>
    ''' tipo 1 deletes from conPlanCuentas; any other value, such as 2, deletes from conPlanIFRS.
    ''' Only the row for the current Cuenta and Periodo is removed. The result comes from
    ''' EjecutarSQL, and _isondatabase is left unchanged.
    ''' </summary>
    Function Borrar(tipo As Integer) As Boolean
        Dim sql As String
        Borrar = False


        If tipo = 1 Then

            sql = " DELETE conPlanCuentas "
            sql = sql + " WHERE  cuenta = '" & Comillas(_cuenta) & "'"
            sql = sql + " AND  periodo = " & _periodo.ToString
        Else
            sql = " DELETE conPlanIFRS "
            sql = sql + " WHERE  cuenta = '" & Comillas(_cuenta) & "'"
            sql = sql + " AND  periodo = " & _periodo.ToString
        End If

    
        Return Me._bd.EjecutarSQL(sql)
        
    End Function
    ''' <summary>
    ''' Filters on cuenta alone, so the IFRS rows for that account in every periodo are removed. It
    ''' returns True without checking EjecutarSQL.
    ''' </summary>
    Function Borrar_IFRS() As Boolean

        Dim sql As String
        Borrar_IFRS = False
        sql = " DELETE conPlanIFRS "
        sql = sql + " WHERE  cuenta = '" & Comillas(_cuenta) & "'"
        _bd.EjecutarSQL(sql)
        Return True
    End Function
    ''' <summary>
    ''' Deletes every row whose Naturaleza equals the current field, across all periods and
    ''' accounts. tipo 1 targets conPlanCuentas; any other value targets conPlanIFRS.
    ''' </summary>
    Function Eliminar_Naturaleza(tipo As Integer) As Boolean
        Dim sql As String

        Eliminar_Naturaleza = False
        ' IIf returns an Object that is converted to String here. Both branches are plain text, so
        ' only the table name differs.
        sql = IIf(tipo = 1, " DELETE conPlanCuentas ", "DELETE conPlanIFRS ")
        sql = sql + " WHERE  Naturaleza = " & _naturaleza.ToString
        Eliminar_Naturaleza = _bd.EjecutarSQL(sql)
    End Function
    ''' <summary>
    ''' Narrower than Eliminar_Naturaleza: only rows matching both the current Naturaleza and Clase
    ''' are deleted, again in every period.
    ''' </summary>
    Function Eliminar_Clase(tipo As Integer) As Boolean
        Dim sql As String

        Eliminar_Clase = False
        sql = IIf(tipo = 1, " DELETE conPlanCuentas ", "DELETE conPlanIFRS ")
        sql = sql + " WHERE Naturaleza = " & _naturaleza.ToString
        sql = sql + " AND Clase = " & _clase.ToString
        Eliminar_Clase = _bd.EjecutarSQL(sql)
    End Function
    ''' <summary>
    ''' Narrowest of the three bulk deletes: Naturaleza, Clase and SubClase must all match. Callers
    ''' must set all three properties first.
    ''' </summary>
    Function Eliminar_Subclase(tipo As Integer) As Boolean
        Dim sql As String

        Eliminar_Subclase = False
        sql = IIf(tipo = 1, " DELETE conPlanCuentas ", "DELETE conPlanIFRS ")
        sql = sql + " WHERE Naturaleza = " & _naturaleza.ToString
        sql = sql + " AND Clase = " & _clase.ToString
        sql = sql + " AND SubClase = " & _subclase.ToString
        Eliminar_Subclase = _bd.EjecutarSQL(sql)
    End Function
    ''' <summary>
    ''' Reports whether the current account is referenced elsewhere. With tipo 1, it counts
    ''' conComprobantes rows for the account in the year of Periodo. Otherwise, it counts
    ''' conPlanCuentas rows whose IFRS column holds this cuenta, meaning regular accounts mapped to
    ''' this IFRS account.
    ''' </summary>
    Function Uso(tipo As Integer) As Boolean
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader

        Uso = False


        If tipo = 1 Then

            sql = " SELECT COUNT(numero) as Total FROM conComprobantes WHERE cuenta = '" & Comillas(_cuenta) & "'"
            sql = sql + " AND year(fecha) =0" & _periodo
        Else
            sql = " SELECT COUNT(*) as Total FROM conPlanCuentas WHERE IFRS = '" & Comillas(_cuenta) & "'"
            sql = sql + " AND PERIODO =0" & _periodo

        End If

        dr = _bd.obtenerDatos(sql)

        If dr.HasRows Then
            dr.Read()

            ' Only a positive count gives True and marks the object as stored. A zero count leaves
            ' both Uso and _isondatabase as they were.
            If dr("Total") > 0 Then
                Uso = True
                _isondatabase = True
            End If
        Else
            _isondatabase = False
            Uso = False


        End If
        dr.Close()
        _bd.CerrarBD()
    End Function
    ''' <summary>
    ''' Returns True if the chosen table holds at least one account row. tipo 1 selects
    ''' conPlanCuentas; anything else selects conPlanIFRS. A periodo argument of 0 means no period
    ''' filter. For any other value, the filter uses the object's Periodo property, not the
    ''' argument.
    ''' </summary>
    Function Existen(periodo As Integer, tipo As Integer) As Boolean
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader

        Existen = False
        If periodo = 0 Then
            sql = " SELECT top 1 cuenta FROM conPlanCuentas"

        End If

        ' The branch below reassigns sql in every case, so the table choice and period filter are
        ' decided here.
        If tipo = 1 Then
            If periodo = 0 Then
                sql = " SELECT top 1 cuenta FROM conPlanCuentas"

            Else
                sql = " SELECT top 1 cuenta FROM conPlanCuentas WHERE periodo = " & _periodo
            End If
        Else
            If periodo = 0 Then
                sql = " SELECT top 1 cuenta FROM conPlanifrs"
            Else
                sql = " SELECT top 1 cuenta FROM conPlanifrs WHERE periodo = " & _periodo

            End If
        End If
        dr = _bd.obtenerDatos(sql)

        ' A found row returns True but does not set _isondatabase; only the empty case clears it.
        If dr.HasRows Then

            Existen = True

        Else
            _isondatabase = False
            Existen = False


        End If
        dr.Close()
        _bd.CerrarBD()
    End Function
End Class
