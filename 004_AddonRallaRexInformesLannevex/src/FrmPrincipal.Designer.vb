<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipal
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbBalance = New System.Windows.Forms.GroupBox()
        Me.lblPeriodo = New System.Windows.Forms.Label()
        Me.nudPeriodo = New System.Windows.Forms.NumericUpDown()
        Me.lblMesIni = New System.Windows.Forms.Label()
        Me.cmbMesIni = New System.Windows.Forms.ComboBox()
        Me.lblMesFin = New System.Windows.Forms.Label()
        Me.cmbMesFin = New System.Windows.Forms.ComboBox()
        Me.lblCtaIni = New System.Windows.Forms.Label()
        Me.txtCtaIni = New System.Windows.Forms.TextBox()
        Me.btnCtaIni = New System.Windows.Forms.Button()
        Me.lblCtaFin = New System.Windows.Forms.Label()
        Me.txtCtaFin = New System.Windows.Forms.TextBox()
        Me.btnCtaFin = New System.Windows.Forms.Button()
        Me.lblUnineg = New System.Windows.Forms.Label()
        Me.nudUnineg = New System.Windows.Forms.NumericUpDown()
        Me.lblDesunineg = New System.Windows.Forms.Label()
        Me.txtDesunineg = New System.Windows.Forms.TextBox()
        Me.chkAcumulado = New System.Windows.Forms.CheckBox()
        Me.chkSoloSaldo = New System.Windows.Forms.CheckBox()
        Me.chkSoloMov = New System.Windows.Forms.CheckBox()
        Me.btnBalance = New System.Windows.Forms.Button()
        Me.gbRendicion = New System.Windows.Forms.GroupBox()
        Me.lblInforme = New System.Windows.Forms.Label()
        Me.cmbInforme = New System.Windows.Forms.ComboBox()
        Me.lblMes = New System.Windows.Forms.Label()
        Me.cmbMes = New System.Windows.Forms.ComboBox()
        Me.lblPeriodoR = New System.Windows.Forms.Label()
        Me.nudPeriodoR = New System.Windows.Forms.NumericUpDown()
        Me.lblCuenta = New System.Windows.Forms.Label()
        Me.txtCuenta = New System.Windows.Forms.TextBox()
        Me.btnCuenta = New System.Windows.Forms.Button()
        Me.lblUnegocio = New System.Windows.Forms.Label()
        Me.nudUnegocio = New System.Windows.Forms.NumericUpDown()
        Me.lblTitulo1 = New System.Windows.Forms.Label()
        Me.txtTitulo1 = New System.Windows.Forms.TextBox()
        Me.lblTitulo2 = New System.Windows.Forms.Label()
        Me.txtTitulo2 = New System.Windows.Forms.TextBox()
        Me.btnRendicion = New System.Windows.Forms.Button()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.btnClientes = New System.Windows.Forms.Button()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.gbBalance.SuspendLayout()
        Me.gbRendicion.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbBalance
        '
        Me.gbBalance.Controls.Add(Me.lblPeriodo)
        Me.gbBalance.Controls.Add(Me.nudPeriodo)
        Me.gbBalance.Controls.Add(Me.lblMesIni)
        Me.gbBalance.Controls.Add(Me.cmbMesIni)
        Me.gbBalance.Controls.Add(Me.lblMesFin)
        Me.gbBalance.Controls.Add(Me.cmbMesFin)
        Me.gbBalance.Controls.Add(Me.lblCtaIni)
        Me.gbBalance.Controls.Add(Me.txtCtaIni)
        Me.gbBalance.Controls.Add(Me.btnCtaIni)
        Me.gbBalance.Controls.Add(Me.lblCtaFin)
        Me.gbBalance.Controls.Add(Me.txtCtaFin)
        Me.gbBalance.Controls.Add(Me.btnCtaFin)
        Me.gbBalance.Controls.Add(Me.lblUnineg)
        Me.gbBalance.Controls.Add(Me.nudUnineg)
        Me.gbBalance.Controls.Add(Me.lblDesunineg)
        Me.gbBalance.Controls.Add(Me.txtDesunineg)
        Me.gbBalance.Controls.Add(Me.chkAcumulado)
        Me.gbBalance.Controls.Add(Me.chkSoloSaldo)
        Me.gbBalance.Controls.Add(Me.chkSoloMov)
        Me.gbBalance.Controls.Add(Me.btnBalance)
        Me.gbBalance.Location = New System.Drawing.Point(12, 12)
        Me.gbBalance.Size = New System.Drawing.Size(560, 215)
        Me.gbBalance.Text = "Balance General"
        Me.gbBalance.Name = "gbBalance"
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(12, 27)
        Me.lblPeriodo.Size = New System.Drawing.Size(110, 17)
        Me.lblPeriodo.Text = "Periodo"
        Me.lblPeriodo.Name = "lblPeriodo"
        '
        'nudPeriodo
        '
        Me.nudPeriodo.Location = New System.Drawing.Point(125, 24)
        Me.nudPeriodo.Size = New System.Drawing.Size(80, 20)
        Me.nudPeriodo.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nudPeriodo.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudPeriodo.Value = New Decimal(New Integer() {2026, 0, 0, 0})
        Me.nudPeriodo.Name = "nudPeriodo"
        '
        'lblMesIni
        '
        Me.lblMesIni.Location = New System.Drawing.Point(220, 27)
        Me.lblMesIni.Size = New System.Drawing.Size(45, 17)
        Me.lblMesIni.Text = "Desde"
        Me.lblMesIni.Name = "lblMesIni"
        '
        'cmbMesIni
        '
        Me.cmbMesIni.Location = New System.Drawing.Point(270, 24)
        Me.cmbMesIni.Size = New System.Drawing.Size(110, 21)
        Me.cmbMesIni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMesIni.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cmbMesIni.Name = "cmbMesIni"
        '
        'lblMesFin
        '
        Me.lblMesFin.Location = New System.Drawing.Point(390, 27)
        Me.lblMesFin.Size = New System.Drawing.Size(45, 17)
        Me.lblMesFin.Text = "Hasta"
        Me.lblMesFin.Name = "lblMesFin"
        '
        'cmbMesFin
        '
        Me.cmbMesFin.Location = New System.Drawing.Point(440, 24)
        Me.cmbMesFin.Size = New System.Drawing.Size(110, 21)
        Me.cmbMesFin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMesFin.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cmbMesFin.Name = "cmbMesFin"
        '
        'lblCtaIni
        '
        Me.lblCtaIni.Location = New System.Drawing.Point(12, 57)
        Me.lblCtaIni.Size = New System.Drawing.Size(110, 17)
        Me.lblCtaIni.Text = "Cuenta desde"
        Me.lblCtaIni.Name = "lblCtaIni"
        '
        'txtCtaIni
        '
        Me.txtCtaIni.Location = New System.Drawing.Point(125, 54)
        Me.txtCtaIni.Size = New System.Drawing.Size(120, 20)
        Me.txtCtaIni.Text = "0"
        Me.txtCtaIni.Name = "txtCtaIni"
        '
        'btnCtaIni
        '
        Me.btnCtaIni.Location = New System.Drawing.Point(250, 53)
        Me.btnCtaIni.Size = New System.Drawing.Size(30, 22)
        Me.btnCtaIni.Text = "..."
        Me.btnCtaIni.Name = "btnCtaIni"
        '
        'lblCtaFin
        '
        Me.lblCtaFin.Location = New System.Drawing.Point(300, 57)
        Me.lblCtaFin.Size = New System.Drawing.Size(80, 17)
        Me.lblCtaFin.Text = "Cuenta hasta"
        Me.lblCtaFin.Name = "lblCtaFin"
        '
        'txtCtaFin
        '
        Me.txtCtaFin.Location = New System.Drawing.Point(385, 54)
        Me.txtCtaFin.Size = New System.Drawing.Size(120, 20)
        Me.txtCtaFin.Text = "999999999"
        Me.txtCtaFin.Name = "txtCtaFin"
        '
        'btnCtaFin
        '
        Me.btnCtaFin.Location = New System.Drawing.Point(510, 53)
        Me.btnCtaFin.Size = New System.Drawing.Size(30, 22)
        Me.btnCtaFin.Text = "..."
        Me.btnCtaFin.Name = "btnCtaFin"
        '
        'lblUnineg
        '
        Me.lblUnineg.Location = New System.Drawing.Point(12, 87)
        Me.lblUnineg.Size = New System.Drawing.Size(110, 17)
        Me.lblUnineg.Text = "Unidad de negocio"
        Me.lblUnineg.Name = "lblUnineg"
        '
        'nudUnineg
        '
        Me.nudUnineg.Location = New System.Drawing.Point(125, 84)
        Me.nudUnineg.Size = New System.Drawing.Size(60, 20)
        Me.nudUnineg.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.nudUnineg.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudUnineg.Value = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.nudUnineg.Name = "nudUnineg"
        '
        'lblDesunineg
        '
        Me.lblDesunineg.Location = New System.Drawing.Point(195, 87)
        Me.lblDesunineg.Size = New System.Drawing.Size(120, 17)
        Me.lblDesunineg.Text = "(-2 = todas)  Nombre"
        Me.lblDesunineg.Name = "lblDesunineg"
        '
        'txtDesunineg
        '
        Me.txtDesunineg.Location = New System.Drawing.Point(320, 84)
        Me.txtDesunineg.Size = New System.Drawing.Size(185, 20)
        Me.txtDesunineg.Text = "TODAS"
        Me.txtDesunineg.Name = "txtDesunineg"
        '
        'chkAcumulado
        '
        Me.chkAcumulado.Location = New System.Drawing.Point(12, 114)
        Me.chkAcumulado.Size = New System.Drawing.Size(110, 20)
        Me.chkAcumulado.Text = "Acumulado"
        Me.chkAcumulado.Name = "chkAcumulado"
        '
        'chkSoloSaldo
        '
        Me.chkSoloSaldo.Location = New System.Drawing.Point(125, 114)
        Me.chkSoloSaldo.Size = New System.Drawing.Size(130, 20)
        Me.chkSoloSaldo.Text = "Sólo con saldo"
        Me.chkSoloSaldo.Name = "chkSoloSaldo"
        '
        'chkSoloMov
        '
        Me.chkSoloMov.Location = New System.Drawing.Point(270, 114)
        Me.chkSoloMov.Size = New System.Drawing.Size(160, 20)
        Me.chkSoloMov.Text = "Sólo con movimiento"
        Me.chkSoloMov.Name = "chkSoloMov"
        '
        'btnBalance
        '
        Me.btnBalance.Location = New System.Drawing.Point(385, 159)
        Me.btnBalance.Size = New System.Drawing.Size(165, 25)
        Me.btnBalance.Text = "Ver Balance General"
        Me.btnBalance.Name = "btnBalance"
        '
        'gbRendicion
        '
        Me.gbRendicion.Controls.Add(Me.lblInforme)
        Me.gbRendicion.Controls.Add(Me.cmbInforme)
        Me.gbRendicion.Controls.Add(Me.lblMes)
        Me.gbRendicion.Controls.Add(Me.cmbMes)
        Me.gbRendicion.Controls.Add(Me.lblPeriodoR)
        Me.gbRendicion.Controls.Add(Me.nudPeriodoR)
        Me.gbRendicion.Controls.Add(Me.lblCuenta)
        Me.gbRendicion.Controls.Add(Me.txtCuenta)
        Me.gbRendicion.Controls.Add(Me.btnCuenta)
        Me.gbRendicion.Controls.Add(Me.lblUnegocio)
        Me.gbRendicion.Controls.Add(Me.nudUnegocio)
        Me.gbRendicion.Controls.Add(Me.lblTitulo1)
        Me.gbRendicion.Controls.Add(Me.txtTitulo1)
        Me.gbRendicion.Controls.Add(Me.lblTitulo2)
        Me.gbRendicion.Controls.Add(Me.txtTitulo2)
        Me.gbRendicion.Controls.Add(Me.btnRendicion)
        Me.gbRendicion.Controls.Add(Me.btnAnterior)
        Me.gbRendicion.Location = New System.Drawing.Point(12, 235)
        Me.gbRendicion.Size = New System.Drawing.Size(560, 215)
        Me.gbRendicion.Text = "Rendición de cuentas"
        Me.gbRendicion.Name = "gbRendicion"
        '
        'lblInforme
        '
        Me.lblInforme.Location = New System.Drawing.Point(12, 27)
        Me.lblInforme.Size = New System.Drawing.Size(110, 17)
        Me.lblInforme.Text = "Informe"
        Me.lblInforme.Name = "lblInforme"
        '
        'cmbInforme
        '
        Me.cmbInforme.Location = New System.Drawing.Point(125, 24)
        Me.cmbInforme.Size = New System.Drawing.Size(60, 21)
        Me.cmbInforme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInforme.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "12"})
        Me.cmbInforme.Name = "cmbInforme"
        '
        'lblMes
        '
        Me.lblMes.Location = New System.Drawing.Point(220, 27)
        Me.lblMes.Size = New System.Drawing.Size(45, 17)
        Me.lblMes.Text = "Mes"
        Me.lblMes.Name = "lblMes"
        '
        'cmbMes
        '
        Me.cmbMes.Location = New System.Drawing.Point(270, 24)
        Me.cmbMes.Size = New System.Drawing.Size(110, 21)
        Me.cmbMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cmbMes.Name = "cmbMes"
        '
        'lblPeriodoR
        '
        Me.lblPeriodoR.Location = New System.Drawing.Point(390, 27)
        Me.lblPeriodoR.Size = New System.Drawing.Size(45, 17)
        Me.lblPeriodoR.Text = "Periodo"
        Me.lblPeriodoR.Name = "lblPeriodoR"
        '
        'nudPeriodoR
        '
        Me.nudPeriodoR.Location = New System.Drawing.Point(440, 24)
        Me.nudPeriodoR.Size = New System.Drawing.Size(80, 20)
        Me.nudPeriodoR.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nudPeriodoR.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudPeriodoR.Value = New Decimal(New Integer() {2026, 0, 0, 0})
        Me.nudPeriodoR.Name = "nudPeriodoR"
        '
        'lblCuenta
        '
        Me.lblCuenta.Location = New System.Drawing.Point(12, 57)
        Me.lblCuenta.Size = New System.Drawing.Size(110, 17)
        Me.lblCuenta.Text = "Cuenta (informe 9)"
        Me.lblCuenta.Name = "lblCuenta"
        '
        'txtCuenta
        '
        Me.txtCuenta.Location = New System.Drawing.Point(125, 54)
        Me.txtCuenta.Size = New System.Drawing.Size(120, 20)
        Me.txtCuenta.Text = "0"
        Me.txtCuenta.Name = "txtCuenta"
        '
        'btnCuenta
        '
        Me.btnCuenta.Location = New System.Drawing.Point(250, 53)
        Me.btnCuenta.Size = New System.Drawing.Size(30, 22)
        Me.btnCuenta.Text = "..."
        Me.btnCuenta.Name = "btnCuenta"
        '
        'lblUnegocio
        '
        Me.lblUnegocio.Location = New System.Drawing.Point(300, 57)
        Me.lblUnegocio.Size = New System.Drawing.Size(110, 17)
        Me.lblUnegocio.Text = "Unidad (informe 9)"
        Me.lblUnegocio.Name = "lblUnegocio"
        '
        'nudUnegocio
        '
        Me.nudUnegocio.Location = New System.Drawing.Point(415, 54)
        Me.nudUnegocio.Size = New System.Drawing.Size(60, 20)
        Me.nudUnegocio.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudUnegocio.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudUnegocio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUnegocio.Name = "nudUnegocio"
        '
        'lblTitulo1
        '
        Me.lblTitulo1.Location = New System.Drawing.Point(12, 87)
        Me.lblTitulo1.Size = New System.Drawing.Size(110, 17)
        Me.lblTitulo1.Text = "Título 1"
        Me.lblTitulo1.Name = "lblTitulo1"
        '
        'txtTitulo1
        '
        Me.txtTitulo1.Location = New System.Drawing.Point(125, 84)
        Me.txtTitulo1.Size = New System.Drawing.Size(380, 20)
        Me.txtTitulo1.Name = "txtTitulo1"
        '
        'lblTitulo2
        '
        Me.lblTitulo2.Location = New System.Drawing.Point(12, 117)
        Me.lblTitulo2.Size = New System.Drawing.Size(110, 17)
        Me.lblTitulo2.Text = "Título 2"
        Me.lblTitulo2.Name = "lblTitulo2"
        '
        'txtTitulo2
        '
        Me.txtTitulo2.Location = New System.Drawing.Point(125, 114)
        Me.txtTitulo2.Size = New System.Drawing.Size(380, 20)
        Me.txtTitulo2.Name = "txtTitulo2"
        '
        'btnRendicion
        '
        Me.btnRendicion.Location = New System.Drawing.Point(385, 159)
        Me.btnRendicion.Size = New System.Drawing.Size(165, 25)
        Me.btnRendicion.Text = "Ver Rendición"
        Me.btnRendicion.Name = "btnRendicion"
        '
        'btnAnterior
        '
        Me.btnAnterior.Location = New System.Drawing.Point(125, 159)
        Me.btnAnterior.Size = New System.Drawing.Size(250, 25)
        Me.btnAnterior.Text = "Ver diseño anterior (informes 1 a 6)"
        Me.btnAnterior.Name = "btnAnterior"
        '
        'btnClientes
        '
        Me.btnClientes.Location = New System.Drawing.Point(12, 462)
        Me.btnClientes.Size = New System.Drawing.Size(110, 25)
        Me.btnClientes.Text = "Clientes..."
        Me.btnClientes.Name = "btnClientes"
        '
        'txtCliente
        '
        Me.txtCliente.Location = New System.Drawing.Point(130, 465)
        Me.txtCliente.Size = New System.Drawing.Size(120, 20)
        Me.txtCliente.ReadOnly = True
        Me.txtCliente.Name = "txtCliente"
        '
        'FrmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 500)
        Me.Controls.Add(Me.gbBalance)
        Me.Controls.Add(Me.gbRendicion)
        Me.Controls.Add(Me.btnClientes)
        Me.Controls.Add(Me.txtCliente)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informes Lannevex"
        Me.gbBalance.ResumeLayout(False)
        Me.gbBalance.PerformLayout()
        Me.gbRendicion.ResumeLayout(False)
        Me.gbRendicion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend gbBalance As System.Windows.Forms.GroupBox
    Friend lblPeriodo As System.Windows.Forms.Label
    Friend nudPeriodo As System.Windows.Forms.NumericUpDown
    Friend lblMesIni As System.Windows.Forms.Label
    Friend cmbMesIni As System.Windows.Forms.ComboBox
    Friend lblMesFin As System.Windows.Forms.Label
    Friend cmbMesFin As System.Windows.Forms.ComboBox
    Friend lblCtaIni As System.Windows.Forms.Label
    Friend txtCtaIni As System.Windows.Forms.TextBox
    Friend WithEvents btnCtaIni As System.Windows.Forms.Button
    Friend lblCtaFin As System.Windows.Forms.Label
    Friend txtCtaFin As System.Windows.Forms.TextBox
    Friend WithEvents btnCtaFin As System.Windows.Forms.Button
    Friend lblUnineg As System.Windows.Forms.Label
    Friend nudUnineg As System.Windows.Forms.NumericUpDown
    Friend lblDesunineg As System.Windows.Forms.Label
    Friend txtDesunineg As System.Windows.Forms.TextBox
    Friend chkAcumulado As System.Windows.Forms.CheckBox
    Friend chkSoloSaldo As System.Windows.Forms.CheckBox
    Friend chkSoloMov As System.Windows.Forms.CheckBox
    Friend WithEvents btnBalance As System.Windows.Forms.Button
    Friend gbRendicion As System.Windows.Forms.GroupBox
    Friend lblInforme As System.Windows.Forms.Label
    Friend cmbInforme As System.Windows.Forms.ComboBox
    Friend lblMes As System.Windows.Forms.Label
    Friend cmbMes As System.Windows.Forms.ComboBox
    Friend lblPeriodoR As System.Windows.Forms.Label
    Friend nudPeriodoR As System.Windows.Forms.NumericUpDown
    Friend lblCuenta As System.Windows.Forms.Label
    Friend txtCuenta As System.Windows.Forms.TextBox
    Friend WithEvents btnCuenta As System.Windows.Forms.Button
    Friend lblUnegocio As System.Windows.Forms.Label
    Friend nudUnegocio As System.Windows.Forms.NumericUpDown
    Friend lblTitulo1 As System.Windows.Forms.Label
    Friend txtTitulo1 As System.Windows.Forms.TextBox
    Friend lblTitulo2 As System.Windows.Forms.Label
    Friend txtTitulo2 As System.Windows.Forms.TextBox
    Friend WithEvents btnRendicion As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents btnClientes As System.Windows.Forms.Button
    Friend txtCliente As System.Windows.Forms.TextBox
End Class
