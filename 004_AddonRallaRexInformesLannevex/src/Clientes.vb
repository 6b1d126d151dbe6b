''' <summary>
''' Holds one customer row of conCtacte, together with fields for one of its branches
''' (ConSucursales) and one delivery address (condirecciones), and reads, saves and deletes them
''' through a BD helper built from a connection string. Callers set key fields such as rutcte,
''' codsuc or coddes through the properties, call a Leer method to load a row, change properties and
''' then call a Grabar method. One flag, _isondatabase, is set by the last read, save or delete and
''' decides whether the next save becomes UPDATE or INSERT. Text values go into the SQL through
''' _bd.Parametro, while numeric values are appended directly, often behind a literal 0. The
''' remaining methods run stored procedures for import, export, file handling and usage counts; the
''' import and export ones leave their output lines in the shared MdlVariables.mensajes_exp array.
''' </summary>
Public Class Clientes

#Region "Inicio de Variables"
    Private _tipo As String
    Private _rutcte As String
    Private _codcte As String
    Private _codsuc As String
    Private _coddes As String
    Private _nomsuc As String
    Private _digcte As String
    Private _nomcte As String
    Private _dircte As String
    ''' <summary>
    ''' Kept as Integer, unlike the matching branch fields comsuc, ciusuc and regsuc, which are
    ''' String. An unset value is 0, which the save methods that prefix a literal 0 write as 00,
    ''' still the number 0 to SQL.
    ''' </summary>
    Private _comcte As Integer
    Private _ciucte As Integer
    Private _regcte As Integer
    Private _dirdes As String
    Private _comdes As String
    Private _ciudes As String
    Private _regdes As String
    Private _foncte1 As String
    Private _foncte2 As String
    Private _faxcte1 As String
    Private _emacte As String
    Private _gircte As String
    Private _codpag As String
    Private _plapag As String
    Private _coment As String
    Private _bancopago As String
    Private _cuentapago As String
    Private _cuentaclientes As String
    Private _status As String
    Private _fecsta As String
    Private _motivo As String
    Private _maxcred As String
    Private _uticred As String
    Private _discred As String
    Private _ingcte As String
    Private _codlis As String
    Private _codven As String
    Private _codcen As String
    Private _cobrador As String
    Private _dirsuc As String
    Private _comsuc As String
    Private _ciusuc As String
    Private _regsuc As String
    Private _fonsuc As String
    Private _faxsuc As String
    Private _nomreg As String
    Private _nomcom As String
    Private _nomciu As String
    Private _ciudad As String
    ''' <summary>
    ''' Leer sets this to the text -1 when the column is null. Grabar_Cliente writes it behind a
    ''' literal 0, so that case puts 0-1 into the SQL, which evaluates to -1.
    ''' </summary>
    Private _medpag As String
    Private _idcomuna As String
    Private _ctacontable As String
    Private _fantasia As String

    ''' <summary>
    ''' Database helper created once in the constructor and used by every method. Readers come from
    ''' obtenerDatos, statements run through EjecutarSQL, and Parametro wraps text values before
    ''' they are joined into SQL.
    ''' </summary>
    Private _bd As BD
    ''' <summary>
    ''' True after a successful read or save, and False after a failed read or any delete. Every
    ''' Grabar method except GrabarDespachoCarga checks it to choose between UPDATE and INSERT. The
    ''' customer, branch and delivery methods all share this one flag, so a LeerSucursal or
    ''' LeerDespacho that finds nothing also makes a later customer save insert instead of update.
    ''' </summary>
    Private _isondatabase As Boolean
#End Region
#Region "Inicio de Procedimientos"
    ''' <summary>
    ''' Only the database helper is set up here. Every data field stays Nothing (0 for the Integer
    ''' ones) until a property sets it or a Leer method fills it, and _isondatabase starts False, so
    ''' a first save inserts.
    ''' </summary>
    Sub New(ByVal strCon As String)
        _bd = New BD(strCon)
    End Sub

    ''' <summary>
    ''' The properties below are plain get/set wrappers over the fields, with no checks or
    ''' conversion of their own; whatever they hold goes into the SQL built by the save methods.
    ''' </summary>
    Public Property tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property
    Public Property codcte() As String
        Get
            Return _codcte
        End Get
        Set(ByVal value As String)
            _codcte = value
        End Set
    End Property
    ''' <summary>
    ''' Branch key used together with rutcte by LeerSucursal, GrabarSucursal, BorrarSucursal and the
    ''' usage checks. LeerSucursal appends it with no 0 prefix, so it must be set before that call.
    ''' </summary>
    Public Property codsuc() As String
        Get
            Return _codsuc
        End Get
        Set(ByVal value As String)
            _codsuc = value
        End Set
    End Property
    ''' <summary>
    ''' Delivery address key used by LeerDespacho, GrabarDespacho and BorrarDespacho.
    ''' LeerDespachoNombre fills it from the row it finds.
    ''' </summary>
    Public Property coddes() As String
        Get
            Return _coddes
        End Get
        Set(ByVal value As String)
            _coddes = value
        End Set
    End Property
    Public Property nomsuc() As String
        Get
            Return _nomsuc
        End Get
        Set(ByVal value As String)
            _nomsuc = value
        End Set
    End Property
    Public Property nomcte() As String
        Get
            Return _nomcte
        End Get
        Set(ByVal value As String)
            _nomcte = value
        End Set
    End Property
    ''' <summary>
    ''' Customer key shared by every table this class touches. Most methods append it to the SQL as
    ''' it stands, so it must hold text that SQL reads as a number.
    ''' </summary>
    Public Property rutcte() As String
        Get
            Return _rutcte
        End Get
        Set(ByVal value As String)
            _rutcte = value
        End Set
    End Property
    Public Property digcte() As String
        Get
            Return _digcte
        End Get
        Set(ByVal value As String)
            _digcte = value
        End Set
    End Property
    Public Property dircte() As String
        Get
            Return _dircte
        End Get
        Set(ByVal value As String)
            _dircte = value
        End Set
    End Property
    Public Property dirsuc() As String
        Get
            Return _dirsuc
        End Get
        Set(ByVal value As String)
            _dirsuc = value
        End Set
    End Property
    Public Property comsuc() As String
        Get
            Return _comsuc
        End Get
        Set(ByVal value As String)
            _comsuc = value
        End Set
    End Property
    Public Property ciusuc() As String
        Get
            Return _ciusuc
        End Get
        Set(ByVal value As String)
            _ciusuc = value
        End Set
    End Property
    Public Property regsuc() As String
        Get
            Return _regsuc
        End Get
        Set(ByVal value As String)
            _regsuc = value
        End Set
    End Property
    Public Property comdes() As String
        Get
            Return _comdes
        End Get
        Set(ByVal value As String)
            _comdes = value
        End Set
    End Property
    Public Property ciudes() As String
        Get
            Return _ciudes
        End Get
        Set(ByVal value As String)
            _ciudes = value
        End Set
    End Property
    Public Property regdes() As String
        Get
            Return _regdes
        End Get
        Set(ByVal value As String)
            _regdes = value
        End Set
    End Property
    Public Property fonsuc() As String
        Get
            Return _fonsuc
        End Get
        Set(ByVal value As String)
            _fonsuc = value
        End Set
    End Property
    Public Property faxsuc() As String
        Get
            Return _faxsuc
        End Get
        Set(ByVal value As String)
            _faxsuc = value
        End Set
    End Property
    Public Property dirdes() As String
        Get
            Return _dirdes
        End Get
        Set(ByVal value As String)
            _dirdes = value
        End Set
    End Property
    Public Property gircte() As String
        Get
            Return _gircte
        End Get
        Set(ByVal value As String)
            _gircte = value
        End Set
    End Property
    ''' <summary>
    ''' Integer typed, so a code held as text must be converted before it is set. leer_comuna and
    ''' every customer save read the field behind this property.
    ''' </summary>
    Public Property comcte() As Integer
        Get
            Return _comcte
        End Get
        Set(ByVal value As Integer)
            _comcte = value
        End Set
    End Property
    Public Property ciucte() As Integer
        Get
            Return _ciucte
        End Get
        Set(ByVal value As Integer)
            _ciucte = value
        End Set
    End Property
    Public Property regcte() As Integer
        Get
            Return _regcte
        End Get
        Set(ByVal value As Integer)
            _regcte = value
        End Set
    End Property
    Public Property foncte1() As String
        Get
            Return _foncte1
        End Get
        Set(ByVal value As String)
            _foncte1 = value
        End Set
    End Property
    Public Property foncte2() As String
        Get
            Return _foncte2
        End Get
        Set(ByVal value As String)
            _foncte2 = value
        End Set
    End Property
    Public Property emacte() As String
        Get
            Return _emacte
        End Get
        Set(ByVal value As String)
            _emacte = value
        End Set
    End Property
    Public Property faxcte1() As String
        Get
            Return _faxcte1
        End Get
        Set(ByVal value As String)
            _faxcte1 = value
        End Set
    End Property
    Public Property codpag() As String
        Get
            Return _codpag
        End Get
        Set(ByVal value As String)
            _codpag = value
        End Set
    End Property
    Public Property plapag() As String
        Get
            Return _plapag
        End Get
        Set(ByVal value As String)
            _plapag = value
        End Set
    End Property
    Public Property coment() As String
        Get
            Return _coment
        End Get
        Set(ByVal value As String)
            _coment = value
        End Set
    End Property
    Public Property bancopago() As String
        Get
            Return _bancopago
        End Get
        Set(ByVal value As String)
            _bancopago = value
        End Set
    End Property
    Public Property cuentapago() As String
        Get
            Return _cuentapago
        End Get
        Set(ByVal value As String)
            _cuentapago = value
        End Set
    End Property
    Public Property cuentaclientes() As String
        Get
            Return _cuentaclientes
        End Get
        Set(ByVal value As String)
            _cuentaclientes = value
        End Set
    End Property
    Public Property status() As String
        Get
            Return _status
        End Get
        Set(ByVal value As String)
            _status = value
        End Set
    End Property
    Public Property fecsta() As String
        Get
            Return _fecsta
        End Get
        Set(ByVal value As String)
            _fecsta = value
        End Set
    End Property
    Public Property motivo() As String
        Get
            Return _motivo
        End Get
        Set(ByVal value As String)
            _motivo = value
        End Set
    End Property
    Public Property maxcred() As String
        Get
            Return _maxcred
        End Get
        Set(ByVal value As String)
            _maxcred = value
        End Set
    End Property
    Public Property uticred() As String
        Get
            Return _uticred
        End Get
        Set(ByVal value As String)
            _uticred = value
        End Set
    End Property
    Public Property discred() As String
        Get
            Return _discred
        End Get
        Set(ByVal value As String)
            _discred = value
        End Set
    End Property
    Public Property ingcte() As String
        Get
            Return _ingcte
        End Get
        Set(ByVal value As String)
            _ingcte = value
        End Set
    End Property
    Public Property codlis() As String
        Get
            Return _codlis
        End Get
        Set(ByVal value As String)
            _codlis = value
        End Set
    End Property
    Public Property codcen() As String
        Get
            Return _codcen
        End Get
        Set(ByVal value As String)
            _codcen = value
        End Set
    End Property
    Public Property codven() As String
        Get
            Return _codven
        End Get
        Set(ByVal value As String)
            _codven = value
        End Set
    End Property
    Public Property cobrador() As String
        Get
            Return _cobrador
        End Get
        Set(ByVal value As String)
            _cobrador = value
        End Set
    End Property
    Public Property nomreg() As String
        Get
            Return _nomreg
        End Get
        Set(ByVal value As String)
            _nomreg = value
        End Set
    End Property
    Public Property nomcom() As String
        Get
            Return _nomcom
        End Get
        Set(ByVal value As String)
            _nomcom = value
        End Set
    End Property
    Public Property nomciu() As String
        Get
            Return _nomciu
        End Get
        Set(ByVal value As String)
            _nomciu = value
        End Set
    End Property
    ''' <summary>
    ''' One field shared by the customer and branch paths: Leer and LeerSucursal_Cliente both
    ''' overwrite it, and Grabar, Grabar_Cliente and GrabarSucursal_Cliente all write it, each to
    ''' its own table.
    ''' </summary>
    Public Property ciudad() As String
        Get
            Return _ciudad
        End Get
        Set(ByVal value As String)
            _ciudad = value
        End Set
    End Property

    Public Property medpag() As String
        Get
            Return _medpag
        End Get
        Set(ByVal value As String)
            _medpag = value
        End Set
    End Property

    ''' <summary>
    ''' Read only by Region_PorComuna, which sends it behind a literal 0.
    ''' </summary>
    Public Property idcomuna() As String
        Get
            Return _idcomuna
        End Get
        Set(ByVal value As String)
            _idcomuna = value
        End Set
    End Property

    Public Property ctacontable() As String
        Get
            Return _ctacontable
        End Get
        Set(ByVal value As String)
            _ctacontable = value
        End Set
    End Property

    ''' <summary>
    ''' Leer assigns through this property when the column is null, setting it to an empty string.
    ''' </summary>
    Public Property fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(ByVal value As String)
            _fantasia = value
        End Set
    End Property

    ''' <summary>
    ''' Loads from conCtacte the customer whose rutcte equals _rutcte into the fields, using only
    ''' the first row. It returns True and sets _isondatabase when a row is found, and returns False
    ''' and clears the flag when no row comes back or obtenerDatos gives Nothing. A null column
    ''' leaves the field's earlier value in place, except medpag and fantasia, so reusing one object
    ''' for several customers can carry values over.
    ''' </summary>
    Public Function Leer() As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim Resultado As Boolean = False

        strSQL = " SELECT * FROM conCtacte "
        ' A literal 0 goes in front of the key, so 12345678 becomes 012345678, which SQL reads as
        ' the same number.
        strSQL = strSQL & " WHERE rutcte = 0" & _rutcte
        ' The empty-key check runs after the SQL text is built but before it is sent. Exit
        ' Function returns False, the Boolean default, and leaves _isondatabase untouched. A
        ' Nothing key also takes this path, because VB compares Nothing as equal to an empty
        ' string.
        If _rutcte = "" Then Exit Function
        lector = _bd.obtenerDatos(strSQL)
        If IsNothing(lector) Then
            _isondatabase = False
            Resultado = False
        Else
            ' Each column is copied only when it is not DBNull. The assignments rely on VB's
            ' implicit conversion to each field's type, so comcte, ciucte and regcte must hold
            ' values that convert to Integer.
            If lector.Read Then
                If Not IsDBNull(lector.Item("tipo")) Then
                    _tipo = lector.Item("tipo")
                End If
                If Not IsDBNull(lector.Item("nomcte")) Then
                    _nomcte = lector.Item("nomcte")
                End If
                If Not IsDBNull(lector.Item("codcte")) Then
                    _codcte = lector.Item("codcte")
                End If
                If Not IsDBNull(lector.Item("digcte")) Then
                    _digcte = lector.Item("digcte")
                End If
                If Not IsDBNull(lector.Item("dircte")) Then
                    _dircte = lector.Item("dircte")
                End If
                If Not IsDBNull(lector.Item("comcte")) Then
                    _comcte = lector.Item("comcte")
                End If
                If Not IsDBNull(lector.Item("ciucte")) Then
                    _ciucte = lector.Item("ciucte")
                End If
                If Not IsDBNull(lector.Item("regcte")) Then
                    _regcte = lector.Item("regcte")
                End If
                If Not IsDBNull(lector.Item("foncte1")) Then
                    _foncte1 = lector.Item("foncte1")
                End If
                If Not IsDBNull(lector.Item("foncte2")) Then
                    _foncte2 = lector.Item("foncte2")
                End If
                If Not IsDBNull(lector.Item("faxcte1")) Then
                    _faxcte1 = lector.Item("faxcte1")
                End If
                If Not IsDBNull(lector.Item("emacte")) Then
                    _emacte = lector.Item("emacte")
                End If
                If Not IsDBNull(lector.Item("gircte")) Then
                    _gircte = lector.Item("gircte")
                End If
                If Not IsDBNull(lector.Item("coment")) Then
                    _coment = lector.Item("coment")
                End If
                If Not IsDBNull(lector.Item("codpag")) Then
                    _codpag = lector.Item("codpag")
                End If
                If Not IsDBNull(lector.Item("plapag")) Then
                    _plapag = lector.Item("plapag")
                End If
                If Not IsDBNull(lector.Item("cuentapago")) Then
                    _cuentapago = lector.Item("cuentapago")
                End If
                If Not IsDBNull(lector.Item("cuentaclientes")) Then
                    _cuentaclientes = lector.Item("cuentaclientes")
                End If
                If Not IsDBNull(lector.Item("status")) Then
                    _status = lector.Item("status")
                End If
                If Not IsDBNull(lector.Item("fecsta")) Then
                    _fecsta = lector.Item("fecsta")
                End If
                If Not IsDBNull(lector.Item("motivo")) Then
                    _motivo = lector.Item("motivo")
                End If
                If Not IsDBNull(lector.Item("maxcred")) Then
                    _maxcred = lector.Item("maxcred")
                End If
                If Not IsDBNull(lector.Item("uticred")) Then
                    _uticred = lector.Item("uticred")
                End If
                If Not IsDBNull(lector.Item("discred")) Then
                    _discred = lector.Item("discred")
                End If
                If Not IsDBNull(lector.Item("ingcte")) Then
                    _ingcte = lector.Item("ingcte")
                End If
                If Not IsDBNull(lector.Item("codlis")) Then
                    _codlis = lector.Item("codlis")
                End If
                If Not IsDBNull(lector.Item("codcen")) Then
                    _codcen = lector.Item("codcen")
                End If
                If Not IsDBNull(lector.Item("codven")) Then
                    _codven = lector.Item("codven")
                End If
                If Not IsDBNull(lector.Item("cobrador")) Then
                    _cobrador = lector.Item("cobrador")
                End If
                If Not IsDBNull(lector.Item("medpag")) Then
                    _medpag = lector.Item("medpag")
                Else
                    ' A null payment method is stored as the text -1 through implicit conversion,
                    ' rather than keeping the field's previous value.
                    _medpag = -1
                End If
                If Not IsDBNull(lector.Item("ciudad")) Then
                    _ciudad = lector.Item("ciudad")
                End If
                If Not IsDBNull(lector.Item("ctacontable")) Then
                    _ctacontable = lector.Item("ctacontable")
                End If
                If Not IsDBNull(lector.Item("fantasia")) Then
                    _fantasia = lector.Item("fantasia")
                Else
                    ' Assigned through the property, giving an empty string, so a null fantasia
                    ' never keeps an earlier customer's value.
                    fantasia = ""
                End If
                _isondatabase = True
                Resultado = True
            Else
                _isondatabase = False
                Resultado = False
            End If
            ' The reader and the connection (through CerrarBD) are closed only on this branch; a
            ' Nothing reader has nothing to close.
            lector.Close()
            _bd.CerrarBD()
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Saves the customer and, for a new one, also its first branch and delivery address. With
    ''' _isondatabase True it runs one UPDATE of conCtacte keyed by rutcte. Otherwise it runs three
    ''' INSERTs in order and returns False as soon as one fails, without undoing the statements
    ''' already run by this method. It returns True and sets the flag only when the last statement
    ''' succeeds. Unlike Grabar, it writes medpag but not cuentapago or cuentaclientes.
    ''' </summary>
    Public Function Grabar_Cliente() As Boolean
        Dim Resultado As Boolean = False
        Dim strSQL As String

        If _isondatabase = True Then
            strSQL = " UPDATE conCtacte "
            strSQL = strSQL & " SET    nomcte  = " & _bd.Parametro(_nomcte)
            ' codcte, tipo, plapag and status go in without _bd.Parametro and without the 0
            ' prefix, so each must already hold text that SQL accepts as a value.
            strSQL = strSQL & "       ,codcte  =  " & _codcte
            strSQL = strSQL & "       ,tipo    =  " & _tipo
            strSQL = strSQL & "       ,digcte  = " & _bd.Parametro(_digcte)
            strSQL = strSQL & "       ,dircte  = " & _bd.Parametro(_dircte)
            strSQL = strSQL & "       ,gircte  = " & _bd.Parametro(_gircte)
            ' The 0 prefix turns an empty or Nothing value into 0 and leaves a number unchanged:
            ' comcte 13 gives 013, which SQL reads as 13.
            strSQL = strSQL & "       ,comcte  =  0" & _comcte
            strSQL = strSQL & "       ,ciucte  =  0" & _ciucte
            strSQL = strSQL & "       ,regcte  =  0" & _regcte
            strSQL = strSQL & "       ,foncte1 = " & _bd.Parametro(_foncte1)
            strSQL = strSQL & "       ,foncte2 = " & _bd.Parametro(_foncte2)
            strSQL = strSQL & "       ,faxcte1 = " & _bd.Parametro(_faxcte1)
            strSQL = strSQL & "       ,emacte  = " & _bd.Parametro(_emacte)
            strSQL = strSQL & "       ,codpag  = 0" & _codpag
            strSQL = strSQL & "       ,plapag  = " & _plapag
            strSQL = strSQL & "       ,coment  = " & _bd.Parametro(_coment)
            strSQL = strSQL & "       ,status  = " & _status
            strSQL = strSQL & "       ,fecsta  = " & _bd.Parametro(_fecsta)
            strSQL = strSQL & "       ,motivo  = " & _bd.Parametro(_motivo)
            strSQL = strSQL & "       ,maxcred = 0" & _maxcred
            strSQL = strSQL & "       ,uticred = 0" & _uticred
            strSQL = strSQL & "       ,ingcte = " & _bd.Parametro(_ingcte)
            strSQL = strSQL & "       ,codlis = 0" & _codlis
            strSQL = strSQL & "       ,codven = 0" & _codven
            strSQL = strSQL & "       ,codcen = 0" & _codcen
            strSQL = strSQL & "       ,cobrador = 0" & _cobrador
            ' Uses the ctacontable property, which returns the same field as _ctacontable.
            strSQL = strSQL & "       ,ctacontable = " & _bd.Parametro(ctacontable)
            strSQL = strSQL & "       ,medpag = 0" & _medpag
            ' logmod and fecmod record the user from MdlVariables.login_id and the server time
            ' from GETDATE(); the insert path fills loging and fecing the same way.
            strSQL = strSQL & "       ,logmod = " & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "       ,ciudad = " & _bd.Parametro(_ciudad)
            strSQL = strSQL & "       ,fecmod = GETDATE()"
            strSQL = strSQL & "       ,fantasia = " & _bd.Parametro(_fantasia)
            ' _rutcte must be set, because it is appended here with no 0 prefix.
            strSQL = strSQL & " WHERE  rutcte  =  " & _rutcte
            If _bd.EjecutarSQL(strSQL) Then
                _isondatabase = True
                Resultado = True
            End If
        Else
            strSQL = " INSERT INTO conCtacte (rutcte "
            strSQL = strSQL & ",codcte "
            strSQL = strSQL & ",nomcte "
            strSQL = strSQL & ",digcte "
            strSQL = strSQL & ",dircte "
            strSQL = strSQL & ",gircte "
            strSQL = strSQL & ",comcte "
            strSQL = strSQL & ",ciucte "
            strSQL = strSQL & ",regcte "
            strSQL = strSQL & ",foncte1 "
            strSQL = strSQL & ",foncte2 "
            strSQL = strSQL & ",faxcte1 "
            strSQL = strSQL & ",emacte "
            strSQL = strSQL & ",codpag "
            strSQL = strSQL & ",plapag "
            strSQL = strSQL & ",coment "
            strSQL = strSQL & ",tipo "
            strSQL = strSQL & ",status "
            strSQL = strSQL & ",fecsta "
            strSQL = strSQL & ",motivo "
            strSQL = strSQL & ",maxcred "
            strSQL = strSQL & ",uticred "
            strSQL = strSQL & ",ingcte "
            strSQL = strSQL & ",codlis "
            strSQL = strSQL & ",codven "
            strSQL = strSQL & ",codcen "
            strSQL = strSQL & ",cobrador "
            strSQL = strSQL & ",medpag "
            strSQL = strSQL & ",ctacontable "
            strSQL = strSQL & ",loging "
            strSQL = strSQL & ",fecing "
            strSQL = strSQL & ",logmod "
            strSQL = strSQL & ",ciudad "
            strSQL = strSQL & ",fecmod "
            strSQL = strSQL & ",fantasia "
            strSQL = strSQL & ")"
            ' The column list and the VALUES list must stay in the same order. A column added to
            ' one needs its value at the same position in the other.
            strSQL = strSQL & " VALUES ( " & _rutcte
            ' On insert, codcte goes through Parametro, while the UPDATE above appends it
            ' directly.
            strSQL = strSQL & "        , " & _bd.Parametro(_codcte)
            strSQL = strSQL & "        , " & _bd.Parametro(_nomcte)
            strSQL = strSQL & "        , " & _bd.Parametro(_digcte)
            strSQL = strSQL & "        , " & _bd.Parametro(_dircte)
            strSQL = strSQL & "        , " & _bd.Parametro(_gircte)
            strSQL = strSQL & "        , 0" & _comcte
            strSQL = strSQL & "        , 0" & _ciucte
            strSQL = strSQL & "        , 0" & _regcte
            strSQL = strSQL & "        , " & _bd.Parametro(_foncte1)
            strSQL = strSQL & "        , " & _bd.Parametro(_foncte2)
            strSQL = strSQL & "        , " & _bd.Parametro(_faxcte1)
            strSQL = strSQL & "        , " & _bd.Parametro(_emacte)
            strSQL = strSQL & "        , 0" & _codpag
            strSQL = strSQL & "        , " & _plapag
            strSQL = strSQL & "        , " & _bd.Parametro(_coment)
            strSQL = strSQL & "        , " & _tipo
            strSQL = strSQL & "        , 0" & _status
            strSQL = strSQL & "        , " & _bd.Parametro(_fecsta)
            strSQL = strSQL & "        , " & _bd.Parametro(_motivo)
            strSQL = strSQL & "        , 0" & _maxcred
            strSQL = strSQL & "        , 0" & _uticred
            strSQL = strSQL & "        , " & _bd.Parametro(_ingcte)
            strSQL = strSQL & "        , 0" & _codlis
            strSQL = strSQL & "        , 0" & _codven
            strSQL = strSQL & "        , 0" & _codcen
            strSQL = strSQL & "        , 0" & _cobrador
            strSQL = strSQL & "        , 0" & _medpag
            strSQL = strSQL & "        , " & _bd.Parametro(_ctacontable)
            strSQL = strSQL & "        , " & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        ," & _bd.Parametro(_ciudad)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(_fantasia)
            strSQL = strSQL & ")"
            ' Stops at the first failed INSERT. The customer row can then exist without its branch
            ' and address, and _isondatabase stays False, so calling this again tries the customer
            ' INSERT once more.
            If Not _bd.EjecutarSQL(strSQL) Then Return Resultado

            ' Every new customer gets branch code 1 named CASA MATRIZ. It uses the customer's own
            ' address for both dirdes and dirsuc, and the customer's first phone and fax.
            strSQL = " INSERT INTO ConSucursales ("
            strSQL = strSQL & "rutcte "
            strSQL = strSQL & ",codsuc "
            strSQL = strSQL & ",nomsuc "
            strSQL = strSQL & ",dirdes "
            strSQL = strSQL & ",dirsuc "
            strSQL = strSQL & ",comsuc "
            strSQL = strSQL & ",ciusuc "
            strSQL = strSQL & ",regsuc "
            strSQL = strSQL & ",fonsuc "
            strSQL = strSQL & ",faxsuc "
            strSQL = strSQL & ",loging "
            strSQL = strSQL & ",fecing "
            strSQL = strSQL & ",logmod "
            strSQL = strSQL & ",fecmod "
            strSQL = strSQL & ",ciudad "
            strSQL = strSQL & ")"
            strSQL = strSQL & " VALUES ( "
            strSQL = strSQL & "          " & _rutcte
            strSQL = strSQL & "        ,1"
            strSQL = strSQL & "        ,'CASA MATRIZ'"
            strSQL = strSQL & "        ," & _bd.Parametro(_dircte)
            strSQL = strSQL & "        ," & _bd.Parametro(_dircte)
            ' The Integer fields are appended with no 0 prefix here; an unset value still gives 0,
            ' because an Integer converts to the digits 0.
            strSQL = strSQL & "        , " & _comcte
            strSQL = strSQL & "        , " & _ciucte
            strSQL = strSQL & "        , " & _regcte
            strSQL = strSQL & "        ," & _bd.Parametro(_foncte1)
            strSQL = strSQL & "        ," & _bd.Parametro(_faxcte1)
            strSQL = strSQL & "        , " & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(_ciudad)
            strSQL = strSQL & ")"
            If Not _bd.EjecutarSQL(strSQL) Then Return Resultado
            ' The first delivery address reuses dircte and takes the comuna, ciudad and region
            ' text from nomcom, nomciu and nomreg. Within this class only leer_comuna and the
            ' properties fill those fields, so comdes gets whatever nomcom holds at this point.
            strSQL = " INSERT INTO condirecciones ("
            strSQL = strSQL & "rutcte "
            strSQL = strSQL & ",dirdes "
            strSQL = strSQL & ",comdes "
            strSQL = strSQL & ",ciudes "
            strSQL = strSQL & ",regdes "
            strSQL = strSQL & ")"
            strSQL = strSQL & " VALUES ( "
            ' rutcte goes through Parametro here, unlike the two INSERTs above, where it is
            ' appended as it stands.
            strSQL = strSQL & "         " & _bd.Parametro(_rutcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_dircte)
            strSQL = strSQL & "        ," & _bd.Parametro(_nomcom)
            strSQL = strSQL & "        ," & _bd.Parametro(_nomciu)
            strSQL = strSQL & "        ," & _bd.Parametro(_nomreg)
            strSQL = strSQL & ")"
            If _bd.EjecutarSQL(strSQL) Then
                _isondatabase = True
                Resultado = True
            End If
        End If

        Return Resultado
    End Function

    ''' <summary>
    ''' Saves only the conCtacte row, with an UPDATE by rutcte when _isondatabase is True and an
    ''' INSERT otherwise, and then makes one EjecutarSQL call for whichever was built. Compared with
    ''' Grabar_Cliente, it writes cuentapago and cuentaclientes, leaves out medpag and never creates
    ''' branch or address rows. Success sets the flag, so a second call updates the same row.
    ''' </summary>
    Public Function Grabar() As Boolean
        Dim strSQL As String

        If _isondatabase = True Then
            strSQL = " UPDATE conCtacte "
            strSQL = strSQL & " SET    nomcte  = " & _bd.Parametro(_nomcte)
            strSQL = strSQL & "       ,codcte  =  " & _codcte
            strSQL = strSQL & "       ,tipo    =  " & _tipo
            strSQL = strSQL & "       ,digcte  = " & _bd.Parametro(_digcte)
            strSQL = strSQL & "       ,dircte  = " & _bd.Parametro(_dircte)
            strSQL = strSQL & "       ,gircte  = " & _bd.Parametro(_gircte)
            strSQL = strSQL & "       ,comcte  =  0" & _comcte
            strSQL = strSQL & "       ,ciucte  =  0" & _ciucte
            strSQL = strSQL & "       ,regcte  =  0" & _regcte
            strSQL = strSQL & "       ,foncte1 = " & _bd.Parametro(_foncte1)
            strSQL = strSQL & "       ,foncte2 = " & _bd.Parametro(_foncte2)
            strSQL = strSQL & "       ,faxcte1 = " & _bd.Parametro(_faxcte1)
            strSQL = strSQL & "       ,emacte  = " & _bd.Parametro(_emacte)
            strSQL = strSQL & "       ,codpag  = 0" & _codpag
            strSQL = strSQL & "       ,plapag  = " & _plapag
            strSQL = strSQL & "       ,coment  = " & _bd.Parametro(_coment)
            strSQL = strSQL & "       ,status  = " & _status
            strSQL = strSQL & "       ,fecsta  = " & _bd.Parametro(_fecsta)
            strSQL = strSQL & "       ,motivo  = " & _bd.Parametro(_motivo)
            strSQL = strSQL & "       ,maxcred = " & _maxcred
            strSQL = strSQL & "       ,uticred = " & _uticred
            strSQL = strSQL & "       ,ingcte = " & _bd.Parametro(_ingcte)
            strSQL = strSQL & "       ,codlis = 0" & _codlis
            strSQL = strSQL & "       ,codven = 0" & _codven
            strSQL = strSQL & "       ,codcen = 0" & _codcen
            strSQL = strSQL & "       ,cuentapago = " & _bd.Parametro(_cuentapago)
            ' cuentapago goes in as text through Parametro, while cuentaclientes is appended as a
            ' number behind a 0; both the UPDATE and the INSERT do this.
            strSQL = strSQL & "       ,cuentaclientes = 0" & _cuentaclientes
            strSQL = strSQL & "       ,cobrador = 0" & _cobrador
            strSQL = strSQL & "       ,ctacontable = " & _bd.Parametro(ctacontable)
            strSQL = strSQL & "       ,logmod = " & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "       ,fecmod = GETDATE()"
            strSQL = strSQL & "       ,ciudad = " & _bd.Parametro(_ciudad)
            strSQL = strSQL & "       ,fantasia = " & _bd.Parametro(_fantasia)
            strSQL = strSQL & " WHERE  rutcte  =  " & _rutcte

        Else

            ' The same pairing rule holds here: each column matches the value at the same position
            ' in VALUES, and ciudad sits between loging and fecing in both lists.
            strSQL = " INSERT INTO conCtacte (rutcte "
            strSQL = strSQL & ",codcte "
            strSQL = strSQL & ",nomcte "
            strSQL = strSQL & ",digcte "
            strSQL = strSQL & ",dircte "
            strSQL = strSQL & ",gircte "
            strSQL = strSQL & ",comcte "
            strSQL = strSQL & ",ciucte "
            strSQL = strSQL & ",regcte "
            strSQL = strSQL & ",foncte1 "
            strSQL = strSQL & ",foncte2 "
            strSQL = strSQL & ",faxcte1 "
            strSQL = strSQL & ",emacte "
            strSQL = strSQL & ",codpag "
            strSQL = strSQL & ",plapag "
            strSQL = strSQL & ",coment "
            strSQL = strSQL & ",tipo "
            strSQL = strSQL & ",status "
            strSQL = strSQL & ",fecsta "
            strSQL = strSQL & ",motivo "
            strSQL = strSQL & ",maxcred "
            strSQL = strSQL & ",uticred "
            strSQL = strSQL & ",ingcte "
            strSQL = strSQL & ",codlis "
            strSQL = strSQL & ",codven "
            strSQL = strSQL & ",codcen "
            strSQL = strSQL & ",cuentapago "
            strSQL = strSQL & ",cuentaclientes "
            strSQL = strSQL & ",cobrador "
            strSQL = strSQL & ",ctacontable "
            strSQL = strSQL & ",loging "
            strSQL = strSQL & ",ciudad "
            strSQL = strSQL & ",fecing "
            strSQL = strSQL & ",logmod "
            strSQL = strSQL & ",fecmod "
            strSQL = strSQL & ",fantasia "
            strSQL = strSQL & ")"
            strSQL = strSQL & " VALUES ( " & _rutcte
            strSQL = strSQL & "        ," & _bd.Parametro(_codcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_nomcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_digcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_dircte)
            strSQL = strSQL & "        ," & _bd.Parametro(_gircte)
            strSQL = strSQL & "        , 0" & _comcte
            strSQL = strSQL & "        , 0" & _ciucte
            strSQL = strSQL & "        , 0" & _regcte
            strSQL = strSQL & "        ," & _bd.Parametro(_foncte1)
            strSQL = strSQL & "        ," & _bd.Parametro(_foncte2)
            strSQL = strSQL & "        ," & _bd.Parametro(_faxcte1)
            strSQL = strSQL & "        ," & _bd.Parametro(_emacte)
            strSQL = strSQL & "        , 0" & _codpag
            strSQL = strSQL & "        , 0" & _plapag
            strSQL = strSQL & "        ," & _bd.Parametro(_coment)
            strSQL = strSQL & "        , " & _tipo
            strSQL = strSQL & "        , 0" & _status
            strSQL = strSQL & "        ," & _bd.Parametro(_fecsta)
            strSQL = strSQL & "        ," & _bd.Parametro(_motivo)
            strSQL = strSQL & "        , 0" & _maxcred
            strSQL = strSQL & "        , 0" & _uticred
            strSQL = strSQL & "        ," & _bd.Parametro(_ingcte)
            strSQL = strSQL & "        ,0" & _codlis
            strSQL = strSQL & "        ,0" & _codven
            strSQL = strSQL & "        ,0" & _codcen
            strSQL = strSQL & "        ," & _bd.Parametro(_cuentapago)
            strSQL = strSQL & "        ,0" & _cuentaclientes
            strSQL = strSQL & "        ,0" & _cobrador
            strSQL = strSQL & "        ," & _bd.Parametro(_ctacontable)
            strSQL = strSQL & "        ," & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        ," & _bd.Parametro(_ciudad)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(_fantasia)
            strSQL = strSQL & ")"

        End If
        ' A failed statement returns False and leaves _isondatabase as it was.
        If Not _bd.EjecutarSQL(strSQL) Then Return False
        _isondatabase = True
        Return True
    End Function

    ''' <summary>
    ''' Inserts a conCtacte row with only the key, the code, name, check digit, address, business
    ''' line, the three location codes, the first phone, the e-mail and the audit columns; this
    ''' method gives no value for the other columns. It has no UPDATE branch, and SQL is built only
    ''' when _isondatabase is False.
    ''' </summary>
    Public Function Grabar_Basico() As Boolean
        Dim strSQL As String

        If _isondatabase = False Then
            strSQL = " INSERT INTO conCtacte (rutcte "
            strSQL = strSQL & ",codcte "
            strSQL = strSQL & ",nomcte "
            strSQL = strSQL & ",digcte "
            strSQL = strSQL & ",dircte "
            strSQL = strSQL & ",gircte "
            strSQL = strSQL & ",comcte "
            strSQL = strSQL & ",ciucte "
            strSQL = strSQL & ",regcte "
            strSQL = strSQL & ",foncte1 "
            strSQL = strSQL & ",emacte "
            strSQL = strSQL & ",loging "
            strSQL = strSQL & ",fecing "
            strSQL = strSQL & ",logmod "
            strSQL = strSQL & ",fecmod "
            strSQL = strSQL & ")"
            strSQL = strSQL & " VALUES ( " & _rutcte
            strSQL = strSQL & "        ," & _bd.Parametro(_codcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_nomcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_digcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_dircte)
            strSQL = strSQL & "        ," & _bd.Parametro(_gircte)
            strSQL = strSQL & "        , 0" & _comcte
            strSQL = strSQL & "        , 0" & _ciucte
            strSQL = strSQL & "        , 0" & _regcte
            strSQL = strSQL & "        ," & _bd.Parametro(_foncte1)
            strSQL = strSQL & "        ," & _bd.Parametro(_emacte)
            strSQL = strSQL & "        ," & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & ")"

        End If
        ' Success sets _isondatabase, so a later Grabar or Grabar_Cliente on the same object
        ' updates this row instead of inserting it.
        If Not _bd.EjecutarSQL(strSQL) Then Return False
        _isondatabase = True
        Return True
    End Function

    ''' <summary>
    ''' Only when _isondatabase is True, deletes the customer from conCtacte, conSucursales,
    ''' conDirecciones and conContactos by rutcte, in that order. The results of the four
    ''' EjecutarSQL calls are ignored, so True means only that the deletes were attempted. The flag
    ''' is cleared in every case, so a later save inserts.
    ''' </summary>
    Public Function Borrar() As Boolean
        Dim Resultado As Boolean = False
        Dim strSQL As String

        If _isondatabase = True Then

            ' Each DELETE runs on its own, so a failure in one does not stop the next.
            strSQL = " DELETE conCtacte "
            strSQL = strSQL & " WHERE  rutcte = " & _rutcte
            _bd.EjecutarSQL(strSQL)

            strSQL = " DELETE conSucursales "
            strSQL = strSQL & " WHERE  rutcte = " & _rutcte
            _bd.EjecutarSQL(strSQL)

            strSQL = " DELETE conDirecciones "
            strSQL = strSQL & " WHERE  rutcte = " & _rutcte
            _bd.EjecutarSQL(strSQL)

            strSQL = " DELETE conContactos "
            strSQL = strSQL & " WHERE  rutcte = " & _rutcte
            _bd.EjecutarSQL(strSQL)

            Resultado = True
        End If
        _isondatabase = False
        Return Resultado
    End Function

    ''' <summary>
    ''' Loads one branch of the current customer, matched on rutcte and codsuc, into the branch
    ''' fields. Both keys are appended without a 0 prefix, so both must be set, but only _rutcte is
    ''' checked for empty. A hit sets _isondatabase and a miss clears it, which also changes what
    ''' the next customer save does.
    ''' </summary>
    Public Function LeerSucursal() As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim Resultado As Boolean = False

        strSQL = " SELECT * FROM ConSucursales "
        strSQL = strSQL & " WHERE rutcte = " & _rutcte
        strSQL = strSQL & " AND codsuc = " & _codsuc
        strSQL = strSQL & " ORDER BY codsuc"
        If _rutcte = "" Then Exit Function

        lector = _bd.obtenerDatos(strSQL)
        ' Only the first row is used, and a null column keeps the field's previous value.
        If lector.Read Then
            If Not IsDBNull(lector.Item("nomsuc")) Then
                _nomsuc = lector.Item("nomsuc")
            End If
            If Not IsDBNull(lector.Item("codsuc")) Then
                _codsuc = lector.Item("codsuc")
            End If
            If Not IsDBNull(lector.Item("dirdes")) Then
                _dirdes = lector.Item("dirdes")
            End If
            If Not IsDBNull(lector.Item("dirsuc")) Then
                _dirsuc = lector.Item("dirsuc")
            End If
            If Not IsDBNull(lector.Item("comsuc")) Then
                _comsuc = lector.Item("comsuc")
            End If
            If Not IsDBNull(lector.Item("ciusuc")) Then
                _ciusuc = lector.Item("ciusuc")
            End If
            If Not IsDBNull(lector.Item("regsuc")) Then
                _regsuc = lector.Item("regsuc")
            End If
            If Not IsDBNull(lector.Item("fonsuc")) Then
                _fonsuc = lector.Item("fonsuc")
            End If
            If Not IsDBNull(lector.Item("faxsuc")) Then
                _faxsuc = lector.Item("faxsuc")
            End If
            _isondatabase = True
            Resultado = True
        Else
            _isondatabase = False
            Resultado = False
        End If
        ' Only the reader is closed here; unlike Leer, this method does not call CerrarBD.
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Same lookup as LeerSucursal, but it also reads ciudad. Because the branch and the customer
    ''' share the single _ciudad field, a hit overwrites the customer's city loaded by Leer.
    ''' </summary>
    Public Function LeerSucursal_Cliente() As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim Resultado As Boolean = False

        strSQL = " SELECT * FROM ConSucursales "
        strSQL = strSQL & " WHERE rutcte = " & _rutcte
        strSQL = strSQL & " AND codsuc = " & _codsuc
        strSQL = strSQL & " ORDER BY codsuc"
        If _rutcte = "" Then Exit Function

        lector = _bd.obtenerDatos(strSQL)
        If lector.Read Then
            If Not IsDBNull(lector.Item("nomsuc")) Then
                _nomsuc = lector.Item("nomsuc")
            End If
            If Not IsDBNull(lector.Item("codsuc")) Then
                _codsuc = lector.Item("codsuc")
            End If
            If Not IsDBNull(lector.Item("dirdes")) Then
                _dirdes = lector.Item("dirdes")
            End If
            If Not IsDBNull(lector.Item("dirsuc")) Then
                _dirsuc = lector.Item("dirsuc")
            End If
            If Not IsDBNull(lector.Item("comsuc")) Then
                _comsuc = lector.Item("comsuc")
            End If
            If Not IsDBNull(lector.Item("ciusuc")) Then
                _ciusuc = lector.Item("ciusuc")
            End If
            If Not IsDBNull(lector.Item("regsuc")) Then
                _regsuc = lector.Item("regsuc")
            End If
            If Not IsDBNull(lector.Item("fonsuc")) Then
                _fonsuc = lector.Item("fonsuc")
            End If
            If Not IsDBNull(lector.Item("faxsuc")) Then
                _faxsuc = lector.Item("faxsuc")
            End If
            ' A null branch ciudad leaves the customer's value in _ciudad, so a following
            ' GrabarSucursal_Cliente would write that value to the branch.
            If Not IsDBNull(lector.Item("ciudad")) Then
                _ciudad = lector.Item("ciudad")
            End If
            _isondatabase = True
            Resultado = True
        Else
            _isondatabase = False
            Resultado = False
        End If
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Updates the branch keyed by rutcte and codsuc when _isondatabase is True; otherwise it
    ''' inserts the branch fields only, without audit columns or ciudad. In the UPDATE, comsuc,
    ''' ciusuc and regsuc are appended as they stand, while the INSERT puts a 0 in front of them.
    ''' When EjecutarSQL fails, no Return runs, so the function ends with False, the Boolean
    ''' default, and the flag stays as it was.
    ''' </summary>
    Public Function GrabarSucursal() As Boolean
        Dim strSQL As String

        If _isondatabase = True Then
            strSQL = " UPDATE ConSucursales "
            strSQL = strSQL & " SET    nomsuc  = " & _bd.Parametro(_nomsuc)
            strSQL = strSQL & "       ,dirdes  = " & _bd.Parametro(_dirdes)
            strSQL = strSQL & "       ,dirsuc  = " & _bd.Parametro(_dirsuc)
            strSQL = strSQL & "       ,comsuc  =  " & _comsuc
            strSQL = strSQL & "       ,ciusuc  =  " & _ciusuc
            strSQL = strSQL & "       ,regsuc  =  " & _regsuc
            strSQL = strSQL & "       ,fonsuc  = " & _bd.Parametro(_fonsuc)
            strSQL = strSQL & "       ,faxsuc  = " & _bd.Parametro(_faxsuc)
            strSQL = strSQL & " WHERE  rutcte  =  " & _rutcte
            ' The WHERE uses both keys, so only the one branch named by codsuc changes.
            strSQL = strSQL & " AND codsuc =  " & _codsuc
        Else
            strSQL = " INSERT INTO ConSucursales ("
            strSQL = strSQL & "rutcte "
            strSQL = strSQL & ",codsuc "
            strSQL = strSQL & ",nomsuc "
            strSQL = strSQL & ",dirdes "
            strSQL = strSQL & ",dirsuc "
            strSQL = strSQL & ",comsuc "
            strSQL = strSQL & ",ciusuc "
            strSQL = strSQL & ",regsuc "
            strSQL = strSQL & ",fonsuc "
            strSQL = strSQL & ",faxsuc "
            strSQL = strSQL & ")"
            strSQL = strSQL & " VALUES ( "
            strSQL = strSQL & "         " & _bd.Parametro(_rutcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_codsuc)
            strSQL = strSQL & "        ," & _bd.Parametro(_nomsuc)
            strSQL = strSQL & "        ," & _bd.Parametro(_dirdes)
            strSQL = strSQL & "        ," & _bd.Parametro(_dirsuc)
            strSQL = strSQL & "        , 0" & _comsuc
            strSQL = strSQL & "        , 0" & _ciusuc
            strSQL = strSQL & "        , 0" & _regsuc
            strSQL = strSQL & "        ," & _bd.Parametro(_fonsuc)
            strSQL = strSQL & "        ," & _bd.Parametro(_faxsuc)
            strSQL = strSQL & ")"
        End If
        If _bd.EjecutarSQL(strSQL) Then
            _isondatabase = True
            Return True
        End If
    End Function

    ''' <summary>
    ''' Like GrabarSucursal, but it also stores ciudad and the audit columns: logmod and fecmod on
    ''' update, and loging, fecing, logmod and fecmod on insert. It returns False by default when
    ''' the statement fails.
    ''' </summary>
    Public Function GrabarSucursal_Cliente() As Boolean
        Dim strSQL As String

        If _isondatabase = True Then
            strSQL = " UPDATE ConSucursales "
            strSQL = strSQL & " SET    nomsuc  = " & _bd.Parametro(_nomsuc)
            strSQL = strSQL & "       ,dirdes  = " & _bd.Parametro(_dirdes)
            strSQL = strSQL & "       ,dirsuc  = " & _bd.Parametro(_dirsuc)
            strSQL = strSQL & "       ,comsuc  =  " & _comsuc
            strSQL = strSQL & "       ,ciusuc  =  " & _ciusuc
            strSQL = strSQL & "       ,regsuc  =  " & _regsuc
            strSQL = strSQL & "       ,fonsuc  = " & _bd.Parametro(_fonsuc)
            strSQL = strSQL & "       ,faxsuc  = " & _bd.Parametro(_faxsuc)
            strSQL = strSQL & "       ,ciudad  = " & _bd.Parametro(_ciudad)
            strSQL = strSQL & "       ,logmod = " & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "       ,fecmod = GETDATE() "
            strSQL = strSQL & " WHERE  rutcte  =  " & _rutcte
            strSQL = strSQL & " AND codsuc =  " & _codsuc
        Else
            strSQL = " INSERT INTO ConSucursales ("
            strSQL = strSQL & "rutcte "
            strSQL = strSQL & ",codsuc "
            strSQL = strSQL & ",nomsuc "
            strSQL = strSQL & ",dirdes "
            strSQL = strSQL & ",dirsuc "
            strSQL = strSQL & ",comsuc "
            strSQL = strSQL & ",ciusuc "
            strSQL = strSQL & ",regsuc "
            strSQL = strSQL & ",fonsuc "
            strSQL = strSQL & ",faxsuc "
            strSQL = strSQL & ",loging "
            strSQL = strSQL & ",fecing "
            strSQL = strSQL & ",logmod "
            strSQL = strSQL & ",fecmod "
            strSQL = strSQL & ",ciudad "
            strSQL = strSQL & ")"
            strSQL = strSQL & " VALUES ( "
            strSQL = strSQL & "          " & _rutcte
            ' rutcte and codsuc are appended without Parametro in this INSERT, so both must be
            ' text that SQL takes as a value.
            strSQL = strSQL & "        ," & _codsuc
            strSQL = strSQL & "        ," & _bd.Parametro(_nomsuc)
            strSQL = strSQL & "        ," & _bd.Parametro(_dirdes)
            strSQL = strSQL & "        ," & _bd.Parametro(_dirsuc)
            strSQL = strSQL & "        , 0" & _comsuc
            strSQL = strSQL & "        , 0" & _ciusuc
            strSQL = strSQL & "        , 0" & _regsuc
            strSQL = strSQL & "        ," & _bd.Parametro(_fonsuc)
            strSQL = strSQL & "        ," & _bd.Parametro(_faxsuc)
            strSQL = strSQL & "        , " & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(MdlVariables.login_id)
            strSQL = strSQL & "        , GETDATE()"
            strSQL = strSQL & "        ," & _bd.Parametro(_ciudad)
            strSQL = strSQL & ")"
        End If
        If _bd.EjecutarSQL(strSQL) Then
            _isondatabase = True
            Return True
        End If
    End Function

    ''' <summary>
    ''' Deletes one branch and the contacts with the same rutcte and codsuc, ignoring both statement
    ''' results. It returns True only when _isondatabase was True and clears the flag afterwards in
    ''' every case.
    ''' </summary>
    Public Function BorrarSucursal() As Boolean
        Dim Resultado As Boolean = False
        Dim strSQL As String

        If _isondatabase = True Then

            strSQL = " DELETE ConSucursales "
            strSQL = strSQL & " WHERE  rutcte = " & _rutcte
            strSQL = strSQL & " AND codsuc = " & _codsuc
            _bd.EjecutarSQL(strSQL)

            strSQL = " DELETE ConContactos "
            strSQL = strSQL & " WHERE  rutcte = " & _rutcte
            strSQL = strSQL & " AND codsuc = " & _codsuc
            _bd.EjecutarSQL(strSQL)

            Resultado = True
        End If
        _isondatabase = False
        Return Resultado
    End Function

    ''' <summary>
    ''' Loads one delivery address of the customer by rutcte and coddes into coddes, dirdes, comdes,
    ''' ciudes and regdes. coddes gets the 0 prefix, so an unset coddes looks for code 0. A hit sets
    ''' _isondatabase and a miss clears it.
    ''' </summary>
    Public Function LeerDespacho() As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim Resultado As Boolean = False

        strSQL = " SELECT * FROM condirecciones "
        strSQL = strSQL & " WHERE rutcte = " & _rutcte
        strSQL = strSQL & " AND coddes = 0" & _coddes
        If _rutcte = "" Then Exit Function
        lector = _bd.obtenerDatos(strSQL)
        If lector.Read Then
            If Not IsDBNull(lector.Item("coddes")) Then
                _coddes = lector.Item("coddes")
            End If
            If Not IsDBNull(lector.Item("dirdes")) Then
                _dirdes = lector.Item("dirdes")
            End If
            If Not IsDBNull(lector.Item("comdes")) Then
                _comdes = lector.Item("comdes")
            End If
            If Not IsDBNull(lector.Item("ciudes")) Then
                _ciudes = lector.Item("ciudes")
            End If
            If Not IsDBNull(lector.Item("regdes")) Then
                _regdes = lector.Item("regdes")
            End If
            _isondatabase = True
            Resultado = True
        Else
            _isondatabase = False
            Resultado = False
        End If
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Finds a delivery address by customer number and address text instead of by code, and fills
    ''' coddes from the row, so a later GrabarDespacho or BorrarDespacho targets that row. The
    ''' cliente argument is used only in the query and is not stored in _rutcte, so those later
    ''' calls still use whatever _rutcte holds.
    ''' </summary>
    Public Function LeerDespachoNombre(ByVal cliente As Integer, ByVal direccion As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim Resultado As Boolean = False

        ' The flag is cleared up front because there is no Else branch below; a miss leaves it
        ' False.
        _isondatabase = False
        strSQL = " SELECT * FROM condirecciones "
        strSQL = strSQL & " WHERE rutcte = " & cliente
        ' Trim removes surrounding spaces only from the search text; the stored dirdes is compared
        ' as it is in the table.
        strSQL = strSQL & " AND dirdes = " & _bd.Parametro(direccion.Trim)
        lector = _bd.obtenerDatos(strSQL)
        If lector.Read Then
            If Not IsDBNull(lector.Item("coddes")) Then
                _coddes = lector.Item("coddes")
            End If
            If Not IsDBNull(lector.Item("dirdes")) Then
                _dirdes = lector.Item("dirdes")
            End If
            If Not IsDBNull(lector.Item("comdes")) Then
                _comdes = lector.Item("comdes")
            End If
            If Not IsDBNull(lector.Item("ciudes")) Then
                _ciudes = lector.Item("ciudes")
            End If
            If Not IsDBNull(lector.Item("regdes")) Then
                _regdes = lector.Item("regdes")
            End If
            Resultado = True
            _isondatabase = True
        End If
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Updates the address named by rutcte and coddes, or inserts a new one for _rutcte. The INSERT
    ''' gives no coddes, so this method does not set the new row's code, and _coddes keeps its old
    ''' value afterwards.
    ''' </summary>
    Public Function GrabarDespacho() As Boolean
        Dim strSQL As String

        If _isondatabase = True Then
            strSQL = " UPDATE condirecciones "
            strSQL = strSQL & " SET    dirdes  = " & _bd.Parametro(_dirdes)
            strSQL = strSQL & "       ,comdes  = " & _bd.Parametro(_comdes)
            strSQL = strSQL & "       ,ciudes  = " & _bd.Parametro(_ciudes)
            strSQL = strSQL & "       ,regdes  = " & _bd.Parametro(_regdes)
            strSQL = strSQL & " WHERE  rutcte  =  " & _rutcte
            ' The UPDATE changes only the four address columns; the row's rutcte and coddes stay
            ' the same.
            strSQL = strSQL & " AND coddes =  " & _coddes
        Else
            strSQL = " INSERT INTO condirecciones ("
            strSQL = strSQL & "rutcte "
            strSQL = strSQL & ",dirdes "
            strSQL = strSQL & ",comdes "
            strSQL = strSQL & ",ciudes "
            strSQL = strSQL & ",regdes "
            strSQL = strSQL & ")"
            strSQL = strSQL & " VALUES ( "
            strSQL = strSQL & "         " & _bd.Parametro(_rutcte)
            strSQL = strSQL & "        ," & _bd.Parametro(_dirdes)
            strSQL = strSQL & "        ," & _bd.Parametro(_comdes)
            strSQL = strSQL & "        ," & _bd.Parametro(_ciudes)
            strSQL = strSQL & "        ," & _bd.Parametro(_regdes)
            strSQL = strSQL & ")"
        End If
        If Not _bd.EjecutarSQL(strSQL) Then Return False
        _isondatabase = True
        Return True
    End Function


    ''' <summary>
    ''' Always inserts a delivery address, with the same columns as the INSERT in GrabarDespacho,
    ''' and returns the EjecutarSQL result directly. It neither reads nor sets _isondatabase, so
    ''' repeated calls each add a row, with no read needed in between.
    ''' </summary>
    Public Function GrabarDespachoCarga() As Boolean
        Dim strSQL As String

        strSQL = " INSERT INTO condirecciones ("
        strSQL = strSQL & "rutcte "
        strSQL = strSQL & ",dirdes "
        strSQL = strSQL & ",comdes "
        strSQL = strSQL & ",ciudes "
        strSQL = strSQL & ",regdes "
        strSQL = strSQL & ")"
        strSQL = strSQL & " VALUES ( "
        strSQL = strSQL & "         " & _bd.Parametro(_rutcte)
        strSQL = strSQL & "        ," & _bd.Parametro(_dirdes)
        strSQL = strSQL & "        ," & _bd.Parametro(_comdes)
        strSQL = strSQL & "        ," & _bd.Parametro(_ciudes)
        strSQL = strSQL & "        ," & _bd.Parametro(_regdes)
        strSQL = strSQL & ")"
        Return _bd.EjecutarSQL(strSQL)
    End Function

    ''' <summary>
    ''' Deletes the address at rutcte and coddes when _isondatabase is True. The statement result is
    ''' ignored, and the flag is cleared in every case.
    ''' </summary>
    Public Function BorrarDespacho() As Boolean
        Dim Resultado As Boolean = False
        Dim strSQL As String

        If _isondatabase = True Then

            strSQL = " DELETE condirecciones "
            strSQL = strSQL & " WHERE  rutcte = " & _rutcte
            strSQL = strSQL & " AND coddes = " & _coddes
            _bd.EjecutarSQL(strSQL)

            Resultado = True
        End If
        _isondatabase = False
        Return Resultado
    End Function

    ''' <summary>
    ''' Runs sp_Importacion_Clientes in the Contabilidad database with the file name, the numeric
    ''' tipo, the unit and MdlVariables.mi_Servidor. Every non-null output value goes into
    ''' MdlVariables.mensajes_exp, replacing its previous contents. It returns True when the
    ''' procedure gave back at least one row, even if every output value in it was null.
    ''' </summary>
    Public Function Importar_Clientes(ByVal archivo As String, ByVal tipo As Integer, ByVal unidad As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim mensajes As ArrayList

        Dim Resultado As Boolean = False
        Dim strSQL As String = "exec Contabilidad..sp_Importacion_Clientes "
        strSQL = strSQL & _bd.Parametro(archivo)
        ' tipo is an Integer, so it is appended as digits with no Parametro call.
        strSQL = strSQL & ", " & tipo
        strSQL = strSQL & ", " & _bd.Parametro(unidad)
        strSQL = strSQL & ", " & _bd.Parametro(MdlVariables.mi_Servidor)

        lector = _bd.obtenerDatos(strSQL)
        mensajes = New ArrayList

        While lector.Read
            ' A row whose output is null adds no message but still sets the result to True below.
            If Not IsDBNull(lector.Item("output")) Then
                mensajes.Add(lector.Item("output"))
            End If
            Resultado = True
        End While
        ' ReDim to Count - 1 sizes the array to exactly the collected messages: 3 messages give
        ' indexes 0 to 2, and none gives ReDim (-1), an empty array.
        ReDim MdlVariables.mensajes_exp(mensajes.Count - 1)
        mensajes.CopyTo(MdlVariables.mensajes_exp)
        lector.Close()
        Return Resultado
    End Function


    ''' <summary>
    ''' Runs sp_VenExportacion_Clientes_CC for the given hour and unit, plus
    ''' MdlVariables.mi_Servidor, and copies the non-null output lines into
    ''' MdlVariables.mensajes_exp. True means at least one row came back.
    ''' </summary>
    Public Function Exportar_Clientes_CC(ByVal hora As String, ByVal unidad As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim mensajes As ArrayList
        Dim Resultado As Boolean = False
        Dim strSQL As String = "exec sp_VenExportacion_Clientes_CC "
        strSQL = strSQL & _bd.Parametro(hora)
        strSQL = strSQL & ", " & _bd.Parametro(unidad)
        strSQL = strSQL & ", " & _bd.Parametro(MdlVariables.mi_Servidor)

        lector = _bd.obtenerDatos(strSQL)
        ' A Nothing reader returns False before the shared array is touched, so the array still
        ' holds the messages of the previous import or export.
        If IsNothing(lector) Then
            Return False
        End If
        mensajes = New ArrayList

        While lector.Read
            If Not IsDBNull(lector.Item("output")) Then
                mensajes.Add(lector.Item("output"))
            End If
            Resultado = True
        End While
        ReDim MdlVariables.mensajes_exp(mensajes.Count - 1)
        mensajes.CopyTo(MdlVariables.mensajes_exp)
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Same steps as Exportar_Clientes_CC, with sp_VenExportacion_Clientes_CON. Its messages
    ''' replace those of any earlier import or export in MdlVariables.mensajes_exp, so a caller must
    ''' read them before starting the next run.
    ''' </summary>
    Public Function Exportar_Clientes_CON(ByVal hora As String, ByVal unidad As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim mensajes As ArrayList
        Dim Resultado As Boolean = False
        Dim strSQL As String = "exec sp_VenExportacion_Clientes_CON "
        strSQL = strSQL & _bd.Parametro(hora)
        strSQL = strSQL & ", " & _bd.Parametro(unidad)
        strSQL = strSQL & ", " & _bd.Parametro(MdlVariables.mi_Servidor)

        lector = _bd.obtenerDatos(strSQL)
        mensajes = New ArrayList

        While lector.Read
            If Not IsDBNull(lector.Item("output")) Then
                mensajes.Add(lector.Item("output"))
            End If
            Resultado = True
        End While
        ReDim MdlVariables.mensajes_exp(mensajes.Count - 1)
        mensajes.CopyTo(MdlVariables.mensajes_exp)
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Same steps and result rule as Exportar_Clientes_CC, with sp_VenExportacion_Clientes_DES; its
    ''' output replaces MdlVariables.mensajes_exp.
    ''' </summary>
    Public Function Exportar_Clientes_DES(ByVal hora As String, ByVal unidad As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim mensajes As ArrayList
        Dim Resultado As Boolean = False
        Dim strSQL As String = "exec sp_VenExportacion_Clientes_DES "
        strSQL = strSQL & _bd.Parametro(hora)
        strSQL = strSQL & ", " & _bd.Parametro(unidad)
        strSQL = strSQL & ", " & _bd.Parametro(MdlVariables.mi_Servidor)

        lector = _bd.obtenerDatos(strSQL)
        mensajes = New ArrayList

        While lector.Read
            If Not IsDBNull(lector.Item("output")) Then
                mensajes.Add(lector.Item("output"))
            End If
            Resultado = True
        End While
        ReDim MdlVariables.mensajes_exp(mensajes.Count - 1)
        mensajes.CopyTo(MdlVariables.mensajes_exp)
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Same steps and result rule as Exportar_Clientes_CC, with sp_venExportacion_Clientes_SUC; its
    ''' output replaces MdlVariables.mensajes_exp.
    ''' </summary>
    Public Function Exportar_Clientes_SUC(ByVal hora As String, ByVal unidad As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim mensajes As ArrayList
        Dim Resultado As Boolean = False
        Dim strSQL As String = "exec sp_venExportacion_Clientes_SUC "
        strSQL = strSQL & _bd.Parametro(hora)
        strSQL = strSQL & ", " & _bd.Parametro(unidad)
        strSQL = strSQL & ", " & _bd.Parametro(MdlVariables.mi_Servidor)

        lector = _bd.obtenerDatos(strSQL)
        mensajes = New ArrayList

        While lector.Read
            If Not IsDBNull(lector.Item("output")) Then
                mensajes.Add(lector.Item("output"))
            End If
            Resultado = True
        End While
        ReDim MdlVariables.mensajes_exp(mensajes.Count - 1)
        mensajes.CopyTo(MdlVariables.mensajes_exp)
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Returns the Region value that sp_SolRegion_Sel_Por_Comuna gives for _idcomuna. It returns an
    ''' empty string when there is no reader, no row or a null value.
    ''' </summary>
    Public Function Region_PorComuna() As String
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As String = ""

        ' The 0 prefix makes an unset _idcomuna pass 0 and turns 7 into 07, still the number 7.
        Dim strSQL As String = "exec sp_SolRegion_Sel_Por_Comuna 0" & _idcomuna

        lector = _bd.obtenerDatos(strSQL)

        If IsNothing(lector) Then Return Resultado
        If lector.Read Then
            If Not IsDBNull(lector.Item("Region")) Then
                Resultado = lector.Item("Region")
            End If
        End If
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Sends a file name and a unit to sp_solBusca_Archivo and reduces its estado rows to one
    ''' Boolean. It starts from True, and every row whose estado is N or null makes the result False
    ''' for good, even when later rows hold other values. No rows at all leave it True.
    ''' </summary>
    Public Function Buscar_Archivo(ByVal archivo As String, ByVal unidad_busqueda As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As Boolean = True
        Dim strSQL As String = "exec sp_solBusca_Archivo "
        strSQL = strSQL & _bd.Parametro(archivo)
        strSQL = strSQL & ", " & _bd.Parametro(unidad_busqueda)

        lector = _bd.obtenerDatos(strSQL)

        While lector.Read
            If Not IsDBNull(lector.Item("estado")) Then
                ' Only the exact text N counts as a negative here; any other non-null value leaves
                ' the result unchanged.
                If lector.Item("estado").ToString = "N" Then
                    Resultado = False
                End If
            Else
                Resultado = False
            End If
        End While
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Runs sp_solMover_Archivo for the file and MdlVariables.uni_import and scans its output lines
    ''' in order. The first line containing denegado makes the result False, and the first
    ''' containing 1 archivo makes it True; whichever comes first decides. If neither text appears,
    ''' the result stays False.
    ''' </summary>
    Public Function Mover_Archivo(ByVal archivo As String) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As Boolean = False
        Dim strSQL As String = "exec sp_solMover_Archivo "
        strSQL = strSQL & _bd.Parametro(archivo)
        strSQL = strSQL & ", " & _bd.Parametro(MdlVariables.uni_import)

        lector = _bd.obtenerDatos(strSQL)

        While lector.Read
            If Not IsDBNull(lector.Item("output")) Then
                ' Contains is case-sensitive, so a line written with different capitals does not
                ' match either test.
                If lector.Item("output").ToString.Contains("denegado") Then
                    Resultado = False
                    Exit While
                End If
                If lector.Item("output").ToString.Contains("1 archivo") Then
                    Resultado = True
                    Exit While
                End If
            End If
        End While
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Runs sp_solActiva_Cmd_Shell and reads its resultado column row by row until one value
    ''' contains a 1 or a 0. Rows with neither digit, and null rows, are skipped, and no deciding
    ''' row leaves False.
    ''' </summary>
    Public Function Activar_CMDSHELL() As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As Boolean = False
        Dim strSQL As String = "exec sp_solActiva_Cmd_Shell "

        lector = _bd.obtenerDatos(strSQL)

        While lector.Read
            If Not IsDBNull(lector("resultado")) Then

                ' The 1 test comes first, so a value such as 10 counts as True.
                If lector.Item("resultado").ToString.Contains("1") Then
                    Resultado = True
                    Exit While

                End If
                If lector.Item("resultado").ToString.Contains("0") Then
                    Resultado = False
                    Exit While
                End If

            End If
        End While
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Runs sp_solCrear_Directorios with MdlVariables.uni_import, MdlVariables.uni_export and a
    ''' selector, then looks for the marker that goes with that selector: existe_input for 1,
    ''' existe_backup for 2 and existe_output for 3. Finding the matching marker returns False, and
    ''' markers for the other selectors are ignored. Any selector other than 1, 2 or 3 always
    ''' returns True.
    ''' </summary>
    Public Function Crear_Directorio(ByVal directorio As Integer) As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As Boolean = True
        Dim strSQL As String = "exec sp_solCrear_Directorios "
        strSQL = strSQL & _bd.Parametro(MdlVariables.uni_import)
        strSQL = strSQL & ", " & _bd.Parametro(MdlVariables.uni_export)
        strSQL = strSQL & ", " & directorio

        lector = _bd.obtenerDatos(strSQL)

        While lector.Read
            If Not IsDBNull(lector.Item("output")) Then

                If directorio = 1 AndAlso lector.Item("output").ToString.Contains("existe_input") Then
                    Resultado = False
                    Exit While
                End If
                If directorio = 2 AndAlso lector.Item("output").ToString.Contains("existe_backup") Then
                    Resultado = False
                    Exit While
                End If
                If directorio = 3 AndAlso lector.Item("output").ToString.Contains("existe_output") Then
                    Resultado = False
                    Exit While
                End If
            End If

        End While
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Fills nomcom with the upper-cased Descripcion of the pricomuna row whose IdComuna equals
    ''' comcte; comcte 13 gives IdComuna=013, and an unset comcte gives 00. No return value is ever
    ''' assigned, so the function returns False in every case. The useful result is nomcom, which
    ''' Grabar_Cliente later stores as comdes.
    ''' </summary>
    Public Function leer_comuna() As Boolean
        Dim lector As SqlClient.SqlDataReader
        Dim strSQL As String = "SELECT UPPER(Descripcion) AS COMUNA FROM pricomuna WHERE IdComuna=0" & _comcte
        lector = _bd.obtenerDatos(strSQL)
        If IsNothing(lector) Then Exit Function
        If (lector.Read()) Then
            ' The column is aliased COMUNA and read as comuna; SqlDataReader falls back to a
            ' case-insensitive match on column names.
            If Not IsDBNull(lector.Item("comuna")) Then
                nomcom = lector.Item("comuna")
            End If
        End If
        lector.Close()

    End Function

    ''' <summary>
    ''' Builds a text list from the TOTVEN, TOTCOT and TOTINV counts that sp_conCuentaCorriente_Uso
    ''' returns for the customer, with one line for each count above zero. For example, TOTVEN 3,
    ''' TOTCOT 0 and TOTINV 1 give the Sistema de Ventas and Sistema de Inventario lines, each
    ''' ending in vbCrLf. An empty string means all three counts were zero or no row came back.
    ''' </summary>
    Public Function Cliente_Uso() As String
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As String
        Dim strSQL As String

        ' Assigning False to a String stores the text False; the empty string assigned below
        ' replaces it before anything is returned.
        Resultado = False
        ' _rutcte is appended as it stands, so it must be set.
        strSQL = "exec sp_conCuentaCorriente_Uso " & _rutcte
        lector = _bd.obtenerDatos(strSQL)
        Resultado = ""
        ' HasRows is checked before Read, and only the first row is used; CInt means each count
        ' must convert to Integer.
        If lector.HasRows AndAlso lector.Read Then
            If CInt(lector.Item("TOTVEN")) > 0 Then Resultado = Resultado + "* Sistema de Ventas" & vbCrLf
            If CInt(lector.Item("TOTCOT")) > 0 Then Resultado = Resultado + "* Cotizaciones" & vbCrLf
            If CInt(lector.Item("TOTINV")) > 0 Then Resultado = Resultado + "* Sistema de Inventario" & vbCrLf
        End If
        lector.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Same count check for one branch: rutcte and codsuc go to sp_conSucursal_uso, with codsuc
    ''' behind a 0, so an unset branch code is sent as 0. A Nothing reader returns the empty string.
    ''' </summary>
    Public Function Sucursal_Uso() As String
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As String
        Dim strSQL As String

        Resultado = False
        strSQL = "exec sp_conSucursal_uso " & _rutcte
        ' The 0 prefix turns codsuc 2 into 02, which the procedure receives as the number 2.
        strSQL = strSQL & " ,0" & _codsuc
        lector = _bd.obtenerDatos(strSQL)
        Resultado = ""
        If IsNothing(lector) Then
            Return Resultado
        Else
            If lector.HasRows AndAlso lector.Read Then
                If CInt(lector.Item("TOTVEN")) > 0 Then Resultado = Resultado + "* Sistema de Ventas" & vbCrLf
                If CInt(lector.Item("TOTCOT")) > 0 Then Resultado = Resultado + "* Cotizaciones" & vbCrLf
                If CInt(lector.Item("TOTINV")) > 0 Then Resultado = Resultado + "* Sistema de Inventario" & vbCrLf
            End If
            lector.Close()
        End If

        Return Resultado
    End Function

    ''' <summary>
    ''' Same count check for one contact, sending codcon after rutcte and codsuc to
    ''' sp_ConContacto_uso. A Nothing reader returns the empty string.
    ''' </summary>
    Public Function Contacto_Uso(ByVal codcon As Integer) As String
        Dim lector As SqlClient.SqlDataReader
        Dim Resultado As String
        Dim strSQL As String

        Resultado = False
        strSQL = "exec sp_ConContacto_uso " & _rutcte
        strSQL = strSQL & " ,0" & _codsuc
        ' Both codsuc and codcon get the 0 prefix, so contact 7 is passed as 07.
        strSQL = strSQL & " ,0" & codcon
        lector = _bd.obtenerDatos(strSQL)
        Resultado = ""
        If IsNothing(lector) Then
            Return Resultado
        Else
            If lector.HasRows AndAlso lector.Read Then
                If CInt(lector.Item("TOTVEN")) > 0 Then Resultado = Resultado + "* Sistema de Ventas" & vbCrLf
                If CInt(lector.Item("TOTCOT")) > 0 Then Resultado = Resultado + "* Cotizaciones" & vbCrLf
                If CInt(lector.Item("TOTINV")) > 0 Then Resultado = Resultado + "* Sistema de Inventario" & vbCrLf
            End If
            lector.Close()
        End If

        Return Resultado
    End Function
#End Region

End Class
