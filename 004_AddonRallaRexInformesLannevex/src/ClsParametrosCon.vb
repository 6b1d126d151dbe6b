''' <summary>
''' Holds one row of conParametros (code lengths, folio numbering, working period and date, default
''' accounts) and the open-month flags of one year from ConPeriodos. Each has its own read and save
''' methods and its own flag: _isondatabase for conParametros, _isondatabase_periodo for ConPeriodos.
''' </summary>
Public Class ClsParametrosCon

    Private _largo_Nat As Integer
    Private _largo_Cla As Integer
    Private _largo_Sub As Integer
    Private _largo_Cta As Integer

    Private _largo_Nat_IFRS As Integer
    Private _largo_Cla_IFRS As Integer
    Private _largo_Sub_IFRS As Integer
    Private _largo_Cta_IFRS As Integer

    Private _foliacion As Integer
    Private _fechaFija As Integer

    Private _periodo As Integer
    Private _mes As Integer
    Private _fecha As String
    Private _version As String

    Private _afedefcompra As String
    Private _exedefcompra As String
    Private _ivadefcompra As String
    Private _adidefcompra As String
    Private _espdefcompra As String
    Private _retdefcompra As String
    Private _recdefcompra As String
    Private _totDefcompra As String
    Private _afedefventa As String
    Private _exedefventa As String
    Private _ivadefventa As String
    Private _adidefventa As String
    Private _espdefventa As String
    Private _retdefventa As String
    Private _recdefventa As String
    Private _totDefventa As String

    Private _honctabruto As String
    Private _honctaretencion As String
    Private _honctaliquido As String

    Private _cyvconiva As String
    Private _ctacentralizacion As String


    Private _mes01 As Boolean
    Private _mes02 As Boolean
    Private _mes03 As Boolean
    Private _mes04 As Boolean
    Private _mes05 As Boolean
    Private _mes06 As Boolean
    Private _mes07 As Boolean
    Private _mes08 As Boolean
    Private _mes09 As Boolean
    Private _mes10 As Boolean
    Private _mes11 As Boolean
    Private _mes12 As Boolean

    Private _agno As String
    Private _cred_proporcional As String
    Private _bd As BD
    Private _isondatabase As Boolean
    Private _isondatabase_periodo As Boolean

    Friend directorio3 As String


    Private _sinderechocreditocheck As String
    Private _cyvCentporDocumento As String

    ''' <summary>
    ''' strCon is handed to BD once, and every query in this class goes through that single _bd.
    ''' </summary>
    Public Sub New(ByVal strCon As String)
        _bd = New BD(strCon)
    End Sub

    ''' <summary>
    ''' Every Largo property gets and sets its field and nothing else; it has no range check, so any
    ''' Integer, zero or negative included, is kept and later written by Grabar.
    ''' </summary>
    Public Overridable Property Largo_cla() As Integer
        Get
            Return Me._largo_Cla
        End Get
        Set(ByVal value As Integer)
            Me._largo_Cla = value
        End Set
    End Property


    Public Overridable Property Largo_sub() As Integer
        Get
            Return Me._largo_Sub
        End Get
        Set(ByVal value As Integer)
            Me._largo_Sub = value
        End Set
    End Property

    Public Overridable Property Largo_cta() As Integer
        Get
            Return Me._largo_Cta
        End Get
        Set(ByVal value As Integer)
            Me._largo_Cta = value
        End Set
    End Property

    ''' <summary>
    ''' The IFRS lengths are a separate set from Largo_cla, Largo_sub and Largo_cta; Leer and Grabar
    ''' move each set to and from its own columns, and neither set is derived from the other.
    ''' </summary>
    Public Overridable Property Largo_cla_IFRS() As Integer
        Get
            Return Me._largo_Cla_IFRS
        End Get
        Set(ByVal value As Integer)
            Me._largo_Cla_IFRS = value
        End Set
    End Property


    Public Overridable Property Largo_sub_IFRS() As Integer
        Get
            Return Me._largo_Sub_IFRS
        End Get
        Set(ByVal value As Integer)
            Me._largo_Sub_IFRS = value
        End Set
    End Property

    Public Overridable Property Largo_cta_IFRS() As Integer
        Get
            Return Me._largo_Cta_IFRS
        End Get
        Set(ByVal value As Integer)
            Me._largo_Cta_IFRS = value
        End Set
    End Property

    ''' <summary>
    ''' The Integer passes to and from the foliacion column unchanged; this class reads and writes
    ''' it but never uses its value.
    ''' </summary>
    Public Overridable Property Foliacion() As Integer
        Get
            Return Me._foliacion
        End Get
        Set(ByVal value As Integer)
            Me._foliacion = value
        End Set
    End Property

    ''' <summary>
    ''' Leer fills this from the version column when that value is not NULL, but Grabar sends it to
    ''' neither statement, so a value set here lives only in this object.
    ''' </summary>
    Public Overridable Property Version() As String
        Get
            Return Me._version
        End Get
        Set(ByVal value As String)
            Me._version = value
        End Set
    End Property




    ''' <summary>
    ''' Periodo and Mes are stored as plain Integers and written as bare numbers by Grabar; nothing
    ''' here checks that Mes lies between 1 and 12.
    ''' </summary>
    Public Overridable Property Periodo() As Integer
        Get
            Return _periodo
        End Get
        Set(ByVal value As Integer)
            _periodo = value
        End Set
    End Property

    Public Overridable Property Mes() As Integer
        Get
            Return _mes
        End Get
        Set(ByVal value As Integer)
            _mes = value
        End Set
    End Property

    ''' <summary>
    ''' This is an Integer, not a Boolean, so any number read from fechaFija is kept as it is and
    ''' written back by Grabar.
    ''' </summary>
    Public Overridable Property FechaFija() As Integer
        Get
            Return _fechaFija
        End Get
        Set(ByVal value As Integer)
            _fechaFija = value
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as text in _fecha. The setter formats the Date with the current culture
    ''' and the getter parses that text back the same way. Grabar sends that text unchanged, so the
    ''' database receives the client machine's own date format.
    ''' </summary>
    Public Overridable Property Fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property


    ''' <summary>
    ''' Each default purchase property is plain text that Leer and Grabar move to and from the
    ''' matching column, with no check that the text is a valid account code.
    ''' </summary>
    Public Overridable Property Afedefcompra() As String
        Get
            Return Me._afedefcompra
        End Get
        Set(ByVal value As String)
            Me._afedefcompra = value
        End Set
    End Property

    Public Overridable Property Exedefcompra() As String
        Get
            Return Me._exedefcompra
        End Get
        Set(ByVal value As String)
            Me._exedefcompra = value
        End Set
    End Property

    Public Overridable Property Ivadefcompra() As String
        Get
            Return Me._ivadefcompra
        End Get
        Set(ByVal value As String)
            Me._ivadefcompra = value
        End Set
    End Property

    Public Overridable Property Adidefcompra() As String
        Get
            Return Me._adidefcompra
        End Get
        Set(ByVal value As String)
            Me._adidefcompra = value
        End Set
    End Property

    Public Overridable Property Espdefcompra() As String
        Get
            Return Me._espdefcompra
        End Get
        Set(ByVal value As String)
            Me._espdefcompra = value
        End Set
    End Property


    Public Overridable Property Retdefcompra() As String
        Get
            Return Me._retdefcompra
        End Get
        Set(ByVal value As String)
            Me._retdefcompra = value
        End Set
    End Property

    Public Overridable Property Recdefcompra() As String
        Get
            Return Me._recdefcompra
        End Get
        Set(ByVal value As String)
            Me._recdefcompra = value
        End Set
    End Property

    Public Overridable Property TotDefcompra() As String
        Get
            Return Me._totDefcompra
        End Get
        Set(ByVal value As String)
            Me._totDefcompra = value
        End Set
    End Property

    ''' <summary>
    ''' The sale defaults mirror the purchase set one for one: eight columns with the same prefixes
    ''' and a venta suffix, each handled the same way in Leer and Grabar.
    ''' </summary>
    Public Overridable Property Afedefventa() As String
        Get
            Return Me._afedefventa
        End Get
        Set(ByVal value As String)
            Me._afedefventa = value
        End Set
    End Property

    Public Overridable Property Exedefventa() As String
        Get
            Return Me._exedefventa
        End Get
        Set(ByVal value As String)
            Me._exedefventa = value
        End Set
    End Property

    Public Overridable Property Ivadefventa() As String
        Get
            Return Me._ivadefventa
        End Get
        Set(ByVal value As String)
            Me._ivadefventa = value
        End Set
    End Property

    Public Overridable Property Adidefventa() As String
        Get
            Return Me._adidefventa
        End Get
        Set(ByVal value As String)
            Me._adidefventa = value
        End Set
    End Property

    Public Overridable Property Espdefventa() As String
        Get
            Return Me._espdefventa
        End Get
        Set(ByVal value As String)
            Me._espdefventa = value
        End Set
    End Property


    Public Overridable Property Retdefventa() As String
        Get
            Return Me._retdefventa
        End Get
        Set(ByVal value As String)
            Me._retdefventa = value
        End Set
    End Property

    Public Overridable Property Recdefventa() As String
        Get
            Return Me._recdefventa
        End Get
        Set(ByVal value As String)
            Me._recdefventa = value
        End Set
    End Property

    Public Overridable Property TotDefventa() As String
        Get
            Return Me._totDefventa
        End Get
        Set(ByVal value As String)
            Me._totDefventa = value
        End Set
    End Property

    ''' <summary>
    ''' These two values are stored as text like the account defaults and need no other property to
    ''' be set before saving.
    ''' </summary>
    Public Overridable Property cyvconiva() As String
        Get
            Return Me._cyvconiva
        End Get
        Set(ByVal value As String)
            Me._cyvconiva = value
        End Set
    End Property

    Public Overridable Property ctacentralizacion() As String
        Get
            Return Me._ctacentralizacion
        End Get
        Set(ByVal value As String)
            Me._ctacentralizacion = value
        End Set
    End Property

    ''' <summary>
    ''' The year is kept as text and is the key for both Leer_Periodo and Grabar_Periodo, so it has
    ''' to be set before either is called. Setting it leaves _isondatabase_periodo unchanged, so
    ''' after a change of year Leer_Periodo must run again before Grabar_Periodo, or the save uses
    ''' the earlier year's UPDATE or INSERT choice.
    ''' </summary>
    Public Property agno() As String
        Get
            Return _agno
        End Get
        Set(ByVal value As String)
            _agno = value
        End Set
    End Property

    ''' <summary>
    ''' Each of the twelve month flags is a plain Boolean, read from ConPeriodos by Leer_Periodo and
    ''' written back as 1 or 0 by Grabar_Periodo.
    ''' </summary>
    Public Property mes01() As Boolean
        Get
            Return _mes01
        End Get
        Set(ByVal value As Boolean)
            _mes01 = value
        End Set
    End Property

    Public Property mes02() As Boolean
        Get
            Return _mes02
        End Get
        Set(ByVal value As Boolean)
            _mes02 = value
        End Set
    End Property

    Public Property mes03() As Boolean
        Get
            Return _mes03
        End Get
        Set(ByVal value As Boolean)
            _mes03 = value
        End Set
    End Property

    Public Property mes04() As Boolean
        Get
            Return _mes04
        End Get
        Set(ByVal value As Boolean)
            _mes04 = value
        End Set
    End Property

    Public Property mes05() As Boolean
        Get
            Return _mes05
        End Get
        Set(ByVal value As Boolean)
            _mes05 = value
        End Set
    End Property

    Public Property mes06() As Boolean
        Get
            Return _mes06
        End Get
        Set(ByVal value As Boolean)
            _mes06 = value
        End Set
    End Property

    Public Property mes07() As Boolean
        Get
            Return _mes07
        End Get
        Set(ByVal value As Boolean)
            _mes07 = value
        End Set
    End Property

    Public Property mes08() As Boolean
        Get
            Return _mes08
        End Get
        Set(ByVal value As Boolean)
            _mes08 = value
        End Set
    End Property

    Public Property mes09() As Boolean
        Get
            Return _mes09
        End Get
        Set(ByVal value As Boolean)
            _mes09 = value
        End Set
    End Property

    Public Property mes10() As Boolean
        Get
            Return _mes10
        End Get
        Set(ByVal value As Boolean)
            _mes10 = value
        End Set
    End Property

    Public Property mes11() As Boolean
        Get
            Return _mes11
        End Get
        Set(ByVal value As Boolean)
            _mes11 = value
        End Set
    End Property

    Public Property mes12() As Boolean
        Get
            Return _mes12
        End Get
        Set(ByVal value As Boolean)
            _mes12 = value
        End Set
    End Property

    ''' <summary>
    ''' The two credit options and cyvCentporDocumento are stored as free text, so this class
    ''' doesn't restrict them to any set of values.
    ''' </summary>
    Public Property cred_proporcional() As String
        Get
            Return _cred_proporcional
        End Get
        Set(ByVal value As String)
            _cred_proporcional = value
        End Set
    End Property

    Public Property sinderechocreditocheck() As String
        Get
            Return _sinderechocreditocheck
        End Get
        Set(ByVal value As String)
            _sinderechocreditocheck = value
        End Set
    End Property


    Public Property cyvCentporDocumento() As String
        Get
            Return _cyvCentporDocumento
        End Get
        Set(ByVal value As String)
            _cyvCentporDocumento = value
        End Set
    End Property

    ''' <summary>
    ''' The three fee accounts belong to conParametros like the other defaults and go through the
    ''' same Leer and Grabar paths.
    ''' </summary>
    Public Property honctabruto() As String
        Get
            Return _honctabruto
        End Get
        Set(ByVal value As String)
            _honctabruto = value
        End Set
    End Property

    Public Property honctaretencion() As String
        Get
            Return _honctaretencion
        End Get
        Set(ByVal value As String)
            _honctaretencion = value
        End Set
    End Property

    Public Property honctaliquido() As String
        Get
            Return _honctaliquido
        End Get
        Set(ByVal value As String)
            _honctaliquido = value
        End Set
    End Property

    ''' <summary>
    ''' Loads the first row of conParametros. Returns False and leaves the object marked as not
    ''' stored when obtenerDatos gives Nothing or the table is empty, so the next Grabar will
    ''' INSERT.
    ''' </summary>
    Public Function Leer() As Boolean

        _isondatabase = False

        ' This stays False unless a row is actually read, so an empty table and a Nothing reader
        ' give the same result to the caller.
        Dim retVal As Boolean = False
        ' There is no ORDER BY, so when the table holds more than one row, which row comes first
        ' depends on the server.
        Dim strSQL As String = " SELECT * FROM conParametros "
        Dim dr As SqlClient.SqlDataReader
        ' Any failure inside obtenerDatos that does not surface as an exception shows up here only
        ' as a Nothing reader, and that path returns False.
        dr = _bd.obtenerDatos(strSQL)
        If Not IsNothing(dr) Then
            ' Only one Read is made, so any rows after the first are ignored.
            If dr.Read Then

                ' A NULL column leaves the field at its previous value, which is 0 or Nothing on a
                ' new object. Every column named in this block must exist in the table, or
                ' SqlDataReader throws on the lookup.
                If Not IsDBNull(dr.Item("largo_Cla")) Then
                    ' The assignment converts the column's Object value to the field's type at run
                    ' time; a value that can't be converted throws InvalidCastException, and the
                    ' remaining fields are not read.
                    _largo_Cla = dr.Item("largo_Cla")
                End If

                If Not IsDBNull(dr.Item("largo_Sub")) Then
                    _largo_Sub = dr.Item("largo_Sub")
                End If

                If Not IsDBNull(dr.Item("largo_Cta")) Then
                    _largo_Cta = dr.Item("largo_Cta")
                End If


                If Not IsDBNull(dr.Item("largo_Cla_IFRS")) Then
                    _largo_Cla_IFRS = dr.Item("largo_Cla_IFRS")
                End If

                If Not IsDBNull(dr.Item("largo_Sub_IFRS")) Then
                    _largo_Sub_IFRS = dr.Item("largo_Sub_IFRS")
                End If

                If Not IsDBNull(dr.Item("largo_Cta_IFRS")) Then
                    _largo_Cta_IFRS = dr.Item("largo_Cta_IFRS")
                End If


                If Not IsDBNull(dr.Item("foliacion")) Then
                    _foliacion = dr.Item("foliacion")
                End If



                ' Whatever type the fecha column has, its value is turned into text here, so the
                ' Fecha getter later has to parse that text back into a Date.
                If Not IsDBNull(dr.Item("fecha")) Then
                    _fecha = dr.Item("fecha")
                End If


                If Not IsDBNull(dr.Item("fechaFija")) Then
                    _fechaFija = dr.Item("fechaFija")
                End If

                If Not IsDBNull(dr.Item("periodo")) Then
                    _periodo = dr.Item("periodo")
                End If

                If Not IsDBNull(dr.Item("mes")) Then
                    _mes = dr.Item("mes")
                End If

                ' Version is read like the others, but it is the only field loaded here that
                ' Grabar never writes back.
                If Not IsDBNull(dr.Item("version")) Then
                    _version = dr.Item("version")
                End If


                ' The same null test is repeated for each account column; a NULL keeps the old
                ' field value rather than clearing it, so a reused object may keep text from an
                ' earlier read.
                If Not IsDBNull(dr.Item("Afedefcompra")) Then
                    _afedefcompra = dr.Item("Afedefcompra")
                End If


                If Not IsDBNull(dr.Item("exedefcompra")) Then
                    _exedefcompra = dr.Item("exedefcompra")
                End If


                If Not IsDBNull(dr.Item("ivadefcompra")) Then
                    _ivadefcompra = dr.Item("ivadefcompra")
                End If

                If Not IsDBNull(dr.Item("adidefcompra")) Then
                    _adidefcompra = dr.Item("adidefcompra")
                End If

                If Not IsDBNull(dr.Item("espdefcompra")) Then
                    _espdefcompra = dr.Item("espdefcompra")
                End If


                If Not IsDBNull(dr.Item("retdefcompra")) Then
                    _retdefcompra = dr.Item("retdefcompra")
                End If

                If Not IsDBNull(dr.Item("recdefcompra")) Then
                    _recdefcompra = dr.Item("recdefcompra")
                End If

                If Not IsDBNull(dr.Item("totdefcompra")) Then
                    _totDefcompra = dr.Item("totdefcompra")
                End If

                If Not IsDBNull(dr.Item("Afedefventa")) Then
                    _afedefventa = dr.Item("Afedefventa")
                End If


                If Not IsDBNull(dr.Item("exedefventa")) Then
                    _exedefventa = dr.Item("exedefventa")
                End If

                If Not IsDBNull(dr.Item("ivadefventa")) Then
                    _ivadefventa = dr.Item("ivadefventa")
                End If

                If Not IsDBNull(dr.Item("adidefventa")) Then
                    _adidefventa = dr.Item("adidefventa")
                End If

                If Not IsDBNull(dr.Item("espdefventa")) Then
                    _espdefventa = dr.Item("espdefventa")
                End If

                If Not IsDBNull(dr.Item("retdefventa")) Then
                    _retdefventa = dr.Item("retdefventa")
                End If

                If Not IsDBNull(dr.Item("recdefventa")) Then
                    _recdefventa = dr.Item("recdefventa")
                End If

                If Not IsDBNull(dr.Item("totdefventa")) Then
                    _totDefventa = dr.Item("totdefventa")
                End If


                If Not IsDBNull(dr.Item("cyvconiva")) Then
                    _cyvconiva = dr.Item("cyvconiva")
                End If

                If Not IsDBNull(dr.Item("ctacentralizacion")) Then
                    _ctacentralizacion = dr.Item("ctacentralizacion")
                End If

                If Not IsDBNull(dr.Item("cred_proporcional")) Then
                    _cred_proporcional = dr.Item("cred_proporcional")
                End If

                If Not IsDBNull(dr.Item("sinderechocreditocheck")) Then
                    _sinderechocreditocheck = dr.Item("sinderechocreditocheck")
                End If

                If Not IsDBNull(dr.Item("cyvCentporDocumento")) Then
                    _cyvCentporDocumento = dr.Item("cyvCentporDocumento")
                End If

                If Not IsDBNull(dr.Item("honctabruto")) Then
                    _honctabruto = dr.Item("honctabruto")
                End If

                If Not IsDBNull(dr.Item("honctaretencion")) Then
                    _honctaretencion = dr.Item("honctaretencion")
                End If

                If Not IsDBNull(dr.Item("honctaliquido")) Then
                    _honctaliquido = dr.Item("honctaliquido")
                End If


                ' Both flags are set only after every column above has been read without error, so
                ' a row that fails part way leaves _isondatabase False.
                retVal = True
                _isondatabase = True

            End If
            ' The reader is closed before CerrarBD runs, and both steps happen only when
            ' obtenerDatos gave a reader.
            dr.Close()
            _bd.CerrarBD()

        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Gives the database server's current date for callers that need the server's date rather than
    ''' the client clock; the result is always a date with no time part, on both the server path and
    ''' the fallback path.
    ''' </summary>
    Public Function Fecha_Server() As Date
        Try
            Dim retVal As Date
            ' Style 105 returns the server date as dd-mm-yyyy text, parsed in that form whatever
            ' the client's culture.
            Dim strSQL As String = "SELECT     CONVERT(varchar, GETDATE(), 105) AS fecha_servidor"
            Dim dr As SqlClient.SqlDataReader
            ' The query has no FROM clause, so it normally yields exactly one row.
            dr = _bd.obtenerDatos(strSQL)

            If dr.Read Then
                ' ParseExact with the invariant culture reads the day first and the month second,
                ' matching style 105; the parsed value has a midnight time, the same as the
                ' fallback.
                retVal = Date.ParseExact(dr.Item("fecha_servidor"), "dd-MM-yyyy", Globalization.CultureInfo.InvariantCulture)
            Else
                ' When no row comes back, the client's date is used, with the time part dropped.
                retVal = Now().Date()
            End If
            dr.Close()
            _bd.CerrarBD()
            Return retVal

        Catch ex As Exception
            ' Any failure, including a Nothing reader from obtenerDatos, returns the client's
            ' local date instead of the server's.
            Return Now().Date()

        End Try

    End Function

    ''' <summary>
    ''' Reports whether conPlanCuentas holds at least one row; the value of cuenta itself is never
    ''' looked at, so even a NULL cuenta counts.
    ''' </summary>
    Public Function Existen_Cuentas() As Boolean

        Dim dr As SqlClient.SqlDataReader = _bd.obtenerDatos(" SELECT TOP 1 cuenta FROM conPlanCuentas ")
        ' Assigning to the function's name sets the return value, which is kept while dr.Close
        ' runs and then returned at End Function.
        Existen_Cuentas = dr.Read
        dr.Close()

    End Function

    ''' <summary>
    ''' Does the same check on conPlanIFRS, so the plan of accounts and the IFRS plan can be tested
    ''' separately.
    ''' </summary>
    Public Function Existen_Cuentas_IFRS() As Boolean

        Dim dr As SqlClient.SqlDataReader = _bd.obtenerDatos(" SELECT TOP 1 cuenta FROM conPlanIFRS ")
        Existen_Cuentas_IFRS = dr.Read
        dr.Close()

    End Function

    ''' <summary>
    ''' Wraps a value as an SQL string literal, doubling single quotes and turning Nothing into ''.
    ''' For example, ab'c becomes 'ab''c'.
    ''' </summary>
    Private Shared Function Literal(ByVal valor As String) As String
        Return "'" & If(valor, String.Empty).Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Saves every field except Version into conParametros, issuing an UPDATE or an INSERT
    ''' according to _isondatabase, and returns whatever EjecutarSQL reports.
    ''' </summary>
    Public Function Grabar() As Boolean

        ' Starts as False; only the result of EjecutarSQL below changes it.
        Dim retval As Boolean

        ' Both branches add to this empty string with &=, so exactly one statement is built on
        ' each call.
        Dim strSQL As String = ""

        ' _isondatabase chooses UPDATE or INSERT here; Leer and a successful Grabar set it.
        If _isondatabase Then
            ' There is no WHERE clause, so every row in conParametros receives these values. Leer
            ' only ever takes the first row.
            strSQL &= "   Update conParametros "
            ' Integers are concatenated directly. Integer to String adds no group separators, so
            ' 1200 goes out as 1200 whatever the culture.
            strSQL &= "   SET largo_cla = " & _largo_Cla
            ' Each clause begins with its own comma, so only the first SET item goes without one;
            ' a new column added here needs the leading comma.
            strSQL &= "   ,largo_sub =  " & _largo_Sub
            strSQL &= "   ,largo_cta =  " & _largo_Cta

            strSQL &= "   ,largo_cla_IFRS =  " & _largo_Cla_IFRS
            strSQL &= "   ,largo_sub_IFRS =  " & _largo_Sub_IFRS
            strSQL &= "   ,largo_cta_IFRS =  " & _largo_Cta_IFRS

            strSQL &= "   ,foliacion =  " & _foliacion

            strSQL &= "   ,periodo =  " & _periodo
            strSQL &= "   ,mes =  " & _mes

            strSQL &= "   ,fechaFija =  " & _fechaFija
            ' The date goes out as the text held in _fecha, whether it came from Leer or from the
            ' Fecha setter.
            strSQL &= "   ,fecha = " & Literal(_fecha)

            ' Every text column in the UPDATE goes through Literal, so a field that was never
            ' loaded or set is stored as an empty string, not as NULL.
            strSQL &= "   ,Afedefcompra = " & Literal(_afedefcompra)
            strSQL &= "   ,exedefcompra = " & Literal(_exedefcompra)
            strSQL &= "   ,ivadefcompra = " & Literal(_ivadefcompra)

            strSQL &= "   ,adidefcompra = " & Literal(_adidefcompra)
            strSQL &= "   ,espdefcompra = " & Literal(_espdefcompra)
            strSQL &= "   ,retdefcompra = " & Literal(_retdefcompra)
            strSQL &= "   ,recdefcompra = " & Literal(_recdefcompra)
            strSQL &= "   ,totdefcompra = " & Literal(_totDefcompra)


            strSQL &= "   ,Afedefventa = " & Literal(_afedefventa)
            strSQL &= "   ,exedefventa = " & Literal(_exedefventa)
            strSQL &= "   ,ivadefventa = " & Literal(_ivadefventa)

            strSQL &= "   ,adidefventa = " & Literal(_adidefventa)
            strSQL &= "   ,espdefventa = " & Literal(_espdefventa)
            strSQL &= "   ,retdefventa = " & Literal(_retdefventa)
            strSQL &= "   ,recdefventa = " & Literal(_recdefventa)
            strSQL &= "   ,totdefventa = " & Literal(_totDefventa)

            ' The UPDATE sets 35 columns: ten integers, the date text, and 24 text values, the
            ' same set the INSERT lists below.
            strSQL &= "   ,cyvconiva = " & Literal(_cyvconiva)

            strSQL &= "   ,ctacentralizacion = " & Literal(_ctacentralizacion)

            strSQL &= "   ,cred_proporcional = " & Literal(_cred_proporcional)

            strSQL &= "   ,sinderechocreditocheck = " & Literal(_sinderechocreditocheck)

            strSQL &= "   ,cyvCentporDocumento = " & Literal(_cyvCentporDocumento)

            strSQL &= "   ,honctabruto = " & Literal(_honctabruto)
            strSQL &= "   ,honctaretencion = " & Literal(_honctaretencion)
            strSQL &= "   ,honctaliquido = " & Literal(_honctaliquido)


        Else

            ' The INSERT writes the same columns as the UPDATE. Version is written by neither
            ' branch.
            strSQL &= "   INSERT INTO conParametros"
            ' The order of these column names fixes the order in which the VALUES part must supply
            ' its items; the two lists have to change together.
            strSQL &= "  (largo_cla"
            strSQL &= "   ,largo_sub"
            strSQL &= "   ,largo_cta"

            strSQL &= " , largo_cla_IFRS"
            strSQL &= "   ,largo_sub_IFRS"
            strSQL &= "   ,largo_cta_IFRS"

            strSQL &= "   ,foliacion"
            strSQL &= "   ,periodo"
            strSQL &= "   ,mes"
            strSQL &= "   ,fechaFija"
            strSQL &= "   ,fecha"
            strSQL &= "   ,Afedefcompra, exedefcompra, ivadefcompra, adidefcompra, espdefcompra, retdefcompra, recdefcompra, totdefcompra"
            strSQL &= "   ,Afedefventa, exedefventa, ivadefventa, adidefventa, espdefventa, retdefventa, recdefventa, totdefventa"
            strSQL &= "   ,cyvconiva, ctacentralizacion, cred_proporcional, sinderechocreditocheck, cyvCentporDocumento"
            strSQL &= "   ,honctabruto, honctaretencion, honctaliquido)"
            ' Ten integers and the date text come first, in the column order above, followed by
            ' the 24 text values from the loop.
            strSQL &= "     VALUES("

            ' The first value has no leading comma; each one after it adds its own.
            strSQL &= "          " & _largo_Cla
            strSQL &= "         ," & _largo_Sub
            strSQL &= "         ," & _largo_Cta
            strSQL &= "         ," & _largo_Cla_IFRS
            strSQL &= "         ," & _largo_Sub_IFRS
            strSQL &= "         ," & _largo_Cta_IFRS
            strSQL &= "         ," & _foliacion
            strSQL &= "         ," & _periodo
            strSQL &= "         ," & _mes
            strSQL &= "         ," & _fechaFija
            ' Only the date uses Literal in the INSERT; the 24 text values that follow go through
            ' _bd.Parametro instead.
            strSQL &= "         ," & Literal(_fecha)
            ' The array lists 24 values in the same order as the four column lines above: eight
            ' purchase, eight sale, five options and three fee accounts. Together with the 11
            ' values before it, that gives 35 values for 35 columns, and moving any item shifts it
            ' into the wrong column.
            For Each valor As String In {_afedefcompra, _exedefcompra, _ivadefcompra, _adidefcompra, _espdefcompra, _retdefcompra, _recdefcompra, _totDefcompra,
                                         _afedefventa, _exedefventa, _ivadefventa, _adidefventa, _espdefventa, _retdefventa, _recdefventa, _totDefventa,
                                         _cyvconiva, _ctacentralizacion, _cred_proporcional, _sinderechocreditocheck, _cyvCentporDocumento,
                                         _honctabruto, _honctaretencion, _honctaliquido}
                ' Each value is turned into SQL text by _bd.Parametro and appended after a comma,
                ' so the loop adds exactly one item for each array entry.
                strSQL &= "         ," & _bd.Parametro(valor)
            Next
            ' Closes the VALUES list that was opened above.
            strSQL &= ")"

        End If
        ' The UPDATE and the INSERT both run through this single call, so success is judged the
        ' same way for both.
        retval = _bd.EjecutarSQL(strSQL)
        ' A failed statement leaves the flag as it was, so after a failed UPDATE the next Grabar
        ' updates again.
        If retval Then _isondatabase = True
        ' True means the statement ran, and the object is then marked as stored, so a second
        ' Grabar on the same object issues an UPDATE.
        Return retval

    End Function

    ''' <summary>
    ''' Loads the open-month flags for the year held in agno, so agno must be set first. Its result
    ''' sets the flag that Grabar_Periodo uses.
    ''' </summary>
    Public Function Leer_Periodo() As Boolean

        ' Starts as False and is set on both branches below, so the method always returns a
        ' definite result.
        Dim retVal As Boolean
        ' _agno is compared as a quoted literal, and only the first matching row is read.
        Dim strSQL As String = " SELECT * FROM ConPeriodos WHERE año = " & Literal(_agno)
        Dim dr As SqlClient.SqlDataReader
        ' The reader is used without a Nothing check, so this method depends on obtenerDatos
        ' returning a reader for this query.
        dr = _bd.obtenerDatos(strSQL)

        If dr.Read Then

            ' Each bit value is converted to Boolean by the implicit assignment; a NULL keeps the
            ' flag's current value instead of setting it to False.
            If Not IsDBNull(dr("mes01")) Then
                _mes01 = dr("mes01")
            End If


            If Not IsDBNull(dr("mes02")) Then
                _mes02 = dr("mes02")
            End If

            If Not IsDBNull(dr("mes03")) Then
                _mes03 = dr("mes03")
            End If

            If Not IsDBNull(dr("mes04")) Then
                _mes04 = dr("mes04")
            End If

            If Not IsDBNull(dr("mes05")) Then
                _mes05 = dr("mes05")
            End If

            If Not IsDBNull(dr("mes06")) Then
                _mes06 = dr("mes06")
            End If

            If Not IsDBNull(dr("mes07")) Then
                _mes07 = dr("mes07")
            End If

            If Not IsDBNull(dr("mes08")) Then
                _mes08 = dr("mes08")
            End If

            If Not IsDBNull(dr("mes09")) Then
                _mes09 = dr("mes09")
            End If

            If Not IsDBNull(dr("mes10")) Then
                _mes10 = dr("mes10")
            End If

            If Not IsDBNull(dr("mes11")) Then
                _mes11 = dr("mes11")
            End If

            If Not IsDBNull(dr("mes12")) Then
                _mes12 = dr("mes12")
            End If

            ' Marking the year as stored makes the next Grabar_Periodo issue an UPDATE for this
            ' year.
            _isondatabase_periodo = True
            retVal = True
        Else
            ' With no row, the month flags keep whatever values they already held. The cleared
            ' flag makes Grabar_Periodo insert a new row for this year.
            _isondatabase_periodo = False
            retVal = False
        End If

        ' Only the reader is closed here; unlike Leer, this method doesn't call CerrarBD.
        dr.Close()
        Return retVal

    End Function

    ''' <summary>
    ''' Saves the twelve month flags for the year in agno and records the saving user and date;
    ''' UPDATE or INSERT is chosen by _isondatabase_periodo, which Leer_Periodo or an earlier
    ''' successful save sets.
    ''' </summary>
    Public Function Grabar_Periodo() As Boolean

        ' Each branch assigns a fresh string here instead of appending, so nothing from an earlier
        ' call can remain in it.
        Dim strSQL As String
        If _isondatabase_periodo Then

            strSQL = " UPDATE ConPeriodos "
            ' Each month flag is written as a 1 or 0 literal, and the UPDATE targets only the row
            ' whose año equals _agno.
            strSQL += " SET    mes01 = " & IIf(_mes01, "1", "0")
            ' IIf returns an Object, so each flag's "1" or "0" is joined into the text as that
            ' string.
            strSQL += ",          mes02 = " & IIf(_mes02, "1", "0")
            strSQL += ",          mes03 = " & IIf(_mes03, "1", "0")
            strSQL += ",          mes04 = " & IIf(_mes04, "1", "0")
            strSQL += ",          mes05 = " & IIf(_mes05, "1", "0")
            strSQL += ",          mes06 = " & IIf(_mes06, "1", "0")
            strSQL += ",          mes07 = " & IIf(_mes07, "1", "0")
            strSQL += ",          mes08 = " & IIf(_mes08, "1", "0")
            strSQL += ",          mes09 = " & IIf(_mes09, "1", "0")
            strSQL += ",          mes10 = " & IIf(_mes10, "1", "0")
            strSQL += ",          mes11 = " & IIf(_mes11, "1", "0")
            strSQL += ",          mes12 = " & IIf(_mes12, "1", "0")

            ' login_id passes through Literal, so quotes in it are doubled and Nothing is written
            ' as an empty literal.
            strSQL += ",          logmod = " & Literal(login_id)
            ' yyyyMMdd is read the same by the server whatever its date format.
            strSQL += ",          fecmod = '" & Now().ToString("yyyyMMdd") & "'"
            strSQL += " WHERE año = " & Literal(_agno)
        Else

            ' The INSERT writes whatever the flags hold right now, including values left over from
            ' an earlier year's read, because Leer_Periodo does not clear them when no row is
            ' found.
            strSQL = " INSERT INTO ConPeriodos ( "
            strSQL += "        año "
            strSQL += "       ,mes01 "
            strSQL += "       ,mes02 "
            strSQL += "       ,mes03 "
            strSQL += "       ,mes04 "
            strSQL += "       ,mes05 "
            strSQL += "       ,mes06 "
            strSQL += "       ,mes07 "
            strSQL += "       ,mes08 "
            strSQL += "       ,mes09 "
            strSQL += "       ,mes10 "
            strSQL += "       ,mes11 "
            strSQL += "       ,mes12 "

            ' loging and fecing are filled only here; the UPDATE branch sets just logmod and
            ' fecmod, so the creation user and date keep their first values.
            strSQL += ",          loging "
            strSQL += ",          fecing "
            strSQL += ",          logmod "
            strSQL += ",          fecmod "

            strSQL += ")"
            strSQL += " VALUES ( "

            ' The year is quoted through Literal, the same way the WHERE clauses of Leer_Periodo
            ' and the UPDATE compare it.
            strSQL += "          " & Literal(_agno)
            ' These twelve values follow the column list in order, mes01 through mes12, so one
            ' flag is written to each column.
            strSQL += "         ," & IIf(_mes01, "1", "0")
            strSQL += "         ," & IIf(_mes02, "1", "0")
            strSQL += "         ," & IIf(_mes03, "1", "0")
            strSQL += "         ," & IIf(_mes04, "1", "0")
            strSQL += "         ," & IIf(_mes05, "1", "0")
            strSQL += "         ," & IIf(_mes06, "1", "0")
            strSQL += "         ," & IIf(_mes07, "1", "0")
            strSQL += "         ," & IIf(_mes08, "1", "0")
            strSQL += "         ," & IIf(_mes09, "1", "0")
            strSQL += "         ," & IIf(_mes10, "1", "0")
            strSQL += "         ," & IIf(_mes11, "1", "0")
            strSQL += "         ," & IIf(_mes12, "1", "0")

            ' The login and date values fill loging, fecing, logmod and fecmod in that order.
            strSQL += ",          " & Literal(login_id)
            ' On insert, the creating and modifying user and date get the same values.
            strSQL += ",          '" & Now().ToString("yyyyMMdd") & "'"
            strSQL += ",          " & Literal(login_id)
            strSQL += ",          '" & Now().ToString("yyyyMMdd") & "'"

            ' Closes the VALUES list, giving 17 values for the 17 columns named above.
            strSQL += " )"

        End If
        ' A failed statement returns False and leaves the year's flag as it was.
        If Not _bd.EjecutarSQL(strSQL) Then Return False
        ' Marking the year as stored after a successful INSERT makes the next save of the same
        ' year an UPDATE and not a second INSERT.
        _isondatabase_periodo = True
        Return True
    End Function

End Class
