Imports System.IO
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Dictionary

''' <summary>
''' The main window: opens each report with the parameters its fields take, and the lookups.
''' </summary>
Public Class FrmPrincipal

    Private Sub FrmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nudPeriodo.Value = Today.Year
        nudPeriodoR.Value = Today.Year
        cmbMesIni.SelectedIndex = 0
        cmbMesFin.SelectedIndex = Today.Month - 1
        cmbMes.SelectedIndex = Today.Month - 1
        cmbInforme.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Balance General (001) with the parameters of this window.
    ''' </summary>
    Public Function Balance_General() As StiReport
        Dim campos As New Dictionary(Of String, Object)
        campos("periodo") = CInt(nudPeriodo.Value)
        campos("mesi") = cmbMesIni.SelectedIndex + 1
        campos("mesf") = cmbMesFin.SelectedIndex + 1
        campos("nombremes") = cmbMesIni.Text
        campos("nombremesf") = cmbMesFin.Text
        campos("Acumulado") = IIf(chkAcumulado.Checked, 1, 0)
        campos("CTAINI") = txtCtaIni.Text.Trim
        campos("CTAFIN") = txtCtaFin.Text.Trim
        campos("unineg") = CInt(nudUnineg.Value)
        campos("desunineg") = txtDesunineg.Text
        campos("soloconsaldo") = IIf(chkSoloSaldo.Checked, 1, 0)
        campos("soloconmov") = IIf(chkSoloMov.Checked, 1, 0)
        campos("RutEmpresa") = rutempresa
        Return Cargar_Informe("001_Reports.dll", campos)
    End Function

    ''' <summary>
    ''' The Rendición de cuentas pack (003) or its earlier layout (002), page by Informe.
    ''' </summary>
    Public Function Rendicion(ByVal ensamblado As String) As StiReport
        Dim campos As New Dictionary(Of String, Object)
        campos("Informe") = CInt(cmbInforme.Text)
        campos("Mes") = cmbMes.SelectedIndex + 1
        campos("Periodo") = CInt(nudPeriodoR.Value)
        campos("RutEmpresa") = rutempresa
        campos("cuenta") = CLng(Val(txtCuenta.Text))
        campos("unegocio") = CInt(nudUnegocio.Value)
        campos("titulo1") = txtTitulo1.Text
        campos("titulo2") = txtTitulo2.Text
        Return Cargar_Informe(ensamblado, campos)
    End Function

    ''' <summary>
    ''' Loads the report from its assembly beside the exe, sets its fields by name and points every
    ''' database of its dictionary at StrCon.
    ''' </summary>
    Public Function Cargar_Informe(ByVal ensamblado As String, ByVal campos As Dictionary(Of String, Object)) As StiReport
        Dim informe As StiReport = StiReport.GetReportFromAssembly(Path.Combine(My.Application.Info.DirectoryPath, ensamblado))
        For Each campo As KeyValuePair(Of String, Object) In campos
            informe(campo.Key) = campo.Value
        Next
        For Each base As StiSqlDatabase In informe.Dictionary.Databases
            base.ConnectionString = StrCon
        Next
        Return informe
    End Function

    ''' <summary>
    ''' A report that can't be loaded or rendered is reported through Log, with its message box.
    ''' </summary>
    Private Sub Mostrar(ByVal ensamblado As String)
        Try
            Select Case ensamblado
                Case "001_Reports.dll"
                    Balance_General().Show()
                Case Else
                    Rendicion(ensamblado).Show()
            End Select
        Catch ex As Exception
            Log(dirdellog, String.Format("ERROR – ‘{0}’", "Al abrir el informe " & ensamblado), ex.Message, True, MessageBoxIcon.Error, "Informes", True)
        End Try
    End Sub

    Private Sub btnBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBalance.Click
        Mostrar("001_Reports.dll")
    End Sub

    Private Sub btnRendicion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRendicion.Click
        Mostrar("003_Reports.dll")
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Mostrar("002_Reports.dll")
    End Sub

    ''' <summary>
    ''' The chart-of-accounts lookup of the Balance's period; the chosen code, if any, fills the box.
    ''' </summary>
    Private Sub Buscar_Cuenta(ByVal destino As TextBox, ByVal periodo As Decimal)
        retornoString = Nothing
        Dim ayuda As New ayuPlandeCuenta
        ayuda.Tag = New String() {CInt(periodo).ToString, "0"}
        ayuda.ShowDialog(Me)
        If Not String.IsNullOrEmpty(retornoString) Then destino.Text = retornoString
    End Sub

    Private Sub btnCtaIni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtaIni.Click
        Buscar_Cuenta(txtCtaIni, nudPeriodo.Value)
    End Sub

    Private Sub btnCtaFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtaFin.Click
        Buscar_Cuenta(txtCtaFin, nudPeriodo.Value)
    End Sub

    Private Sub btnCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCuenta.Click
        Buscar_Cuenta(txtCuenta, nudPeriodoR.Value)
    End Sub

    Private Sub btnClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        codigocte = Nothing
        Dim ayuda As New ayuClientes
        ayuda.Tag = 1
        ayuda.ShowDialog(Me)
        If Not String.IsNullOrEmpty(codigocte) Then txtCliente.Text = codigocte
    End Sub
End Class
