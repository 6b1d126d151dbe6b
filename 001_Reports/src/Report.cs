/*
 * Builds a balance report with Stimulsoft, taking rows from the sp_ConBalanceGeneral data source
 * and the heading name from sp_Registro_Sel, grouped by naturaleza and then by cuenta. Event
 * handlers supply each cell's text: fixed column captions, titles built from the public parameter
 * fields, and per-row amounts formatted by each cell's own TextFormat. Condition handlers disable
 * a band or cell when a row value hits a fixed value such as 0, 9999 or a cuenta above 999999990.
 * The eight subtotal cells run in a fixed cycle: GroupHeaderBand2 BeginRender resets their Sum
 * services, GroupHeaderBand1 Rendering feeds amounts into them, and GroupHeaderBand2 EndRender
 * attaches delegates that format the totals. The page counter Text26 is filled in the same
 * deferred way once the report's final render finishes.
 */
namespace Reports
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Drawing.Printing;
    using System.Windows.Forms;
    using Stimulsoft.Base.Drawing;
    using Stimulsoft.Controls;
    using Stimulsoft.Controls.Win.DotNetBar;
    using Stimulsoft.Controls.Win.DotNetBar.Controls;
    using Stimulsoft.Controls.Win.DotNetBar.Docking;
    using Stimulsoft.Controls.Win.DotNetBar.Layout;
    using Stimulsoft.Controls.Win.DotNetBar.Metro;
    using Stimulsoft.Controls.Win.DotNetBar.Rendering;
    using Stimulsoft.Controls.Win.DotNetBar.SuperGrid;
    using Stimulsoft.Controls.Win.DotNetBar.SuperGrid.Style;
    using Stimulsoft.Controls.Win.DotNetBar.Tree;
    using Stimulsoft.Editor;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Events;
    using Stimulsoft.Report.Export;
    using Stimulsoft.Report.Dictionary;
    using Stimulsoft.Report.Components;
    using Stimulsoft.Report.Components.TextFormats;
    using Stimulsoft.Report.CrossTab;
    using Stimulsoft.Report.Chart;
    using Stimulsoft.Report.Gauge;
    using Stimulsoft.Report.Maps;
    using Stimulsoft.Report.Barcode;
    using Stimulsoft.Report.Print;
    
    /// <summary>
    /// Класс, описывающий отчет Report.
    /// </summary>
    public partial class Report : Stimulsoft.Report.StiReport
    {
        public System.DateTime FECINI;
        
        public System.DateTime FECFIN;
        
        public int Sucursales;
        
        public int UnidadIni;
        
        public int UnidadFin;
        
        public string RutEmpresa;
        
        public int Coddoc;
        
        public int soloconmov;
        
        public int soloconsaldo;
        
        /// <summary>
        /// mesi, like periodo and mesf, is read only as a value: all three go into the account
        /// cell's tag, and periodo also goes into the Text29 subtitle.
        /// </summary>
        public int mesi;
        
        public int periodo;
        
        public string CTAINI;
        
        public string CTAFIN;
        
        public string nombremes;
        
        public int mesf;
        
        /// <summary>
        /// Only the value 1 switches the Text5 title to the cumulative wording; 0 or any other
        /// value gives the plain title.
        /// </summary>
        public int Acumulado;
        
        public string nombremesf;
        
        /// <summary>
        /// The value -2 makes Text10_Conditions disable the Text10 line; desunineg supplies that
        /// line's text when it prints.
        /// </summary>
        public int unineg;
        
        public string desunineg;
        
        public StiPage Principal;
        
        public StiPageHeaderBand PageHeaderBand1;
        
        public StiText Text5;
        
        public StiText Text29;
        
        public StiText Text1;
        
        public StiText Text19;
        
        public StiText Text10;
        
        public StiPageFooterBand PageFooterBand1;
        
        public StiText Text36;
        
        public StiText Text26;
        
        public StiGroupHeaderBand GroupHeaderBand2;
        
        public StiGroupHeaderBand GroupHeaderBand1;
        
        public StiHeaderBand HeaderBand1;
        
        public StiText Text11;
        
        public StiText Text4;
        
        public StiText Text7;
        
        public StiText Text25;
        
        public StiText Text2;
        
        public StiText Text3;
        
        public StiText Text8;
        
        public StiText Text13;
        
        public StiText Text28;
        
        public StiText Text30;
        
        public StiText Text31;
        
        public StiText Text32;
        
        public StiText Text33;
        
        public StiText Text37;
        
        public StiText Text38;
        
        public StiDataBand DataFuenteDeDatos1;
        
        public StiText DataFuenteDeDatos1_cuenta;
        
        public StiInteraction DataFuenteDeDatos1_cuenta_Interaction;
        
        public StiText DataFuenteDeDatos1_descripcion;
        
        public StiText Text6;
        
        public StiText Text9;
        
        public StiText Text18;
        
        public StiText Text20;
        
        public StiText Text21;
        
        public StiText Text24;
        
        public StiText Text34;
        
        public StiText Text35;
        
        public StiGroupFooterBand GroupFooterBand1;
        
        public StiGroupFooterBand GroupFooterBand2;
        
        public StiText Text40;
        
        public StiText Text41;
        
        /// <summary>
        /// Each TextNN_Sum holds the decimal total shown by the TextNN cell with the same number:
        /// Text41 Debitos, Text43 Creditos, Text42 Deudor, Text44 Acreedor, Text45 Activo, Text46
        /// Pasivo, Text47 Perdida, Text48 Ganancia.
        /// </summary>
        public StiSumDecimalFunctionService Text41_Sum;
        
        public StiText Text43;
        
        public StiSumDecimalFunctionService Text43_Sum;
        
        public StiText Text42;
        
        public StiSumDecimalFunctionService Text42_Sum;
        
        public StiText Text44;
        
        public StiSumDecimalFunctionService Text44_Sum;
        
        public StiText Text45;
        
        public StiSumDecimalFunctionService Text45_Sum;
        
        public StiText Text46;
        
        public StiSumDecimalFunctionService Text46_Sum;
        
        public StiText Text47;
        
        public StiSumDecimalFunctionService Text47_Sum;
        
        public StiText Text48;
        
        public StiSumDecimalFunctionService Text48_Sum;
        
        public StiFooterBand FooterBand1;
        
        public StiHorizontalLinePrimitive HorizontalLinePrimitive1;
        
        public StiWatermark Principal_Watermark;
        
        public StiPrinterSettings Report_PrinterSettings;
        
        public sp_Registro_SelDataSource sp_Registro_Sel;
        
        /// <summary>
        /// Every detail, group and condition handler reads the current row through this field, so
        /// each value reflects the row being rendered when the event fires.
        /// </summary>
        public sp_ConBalanceGeneralDataSource sp_ConBalanceGeneral;
        
        #region StiReport Designer generated code
		#region Action
        public void Text5__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// IIF picks the title by testing Acumulado against 1; the appended CRLF gives the
			// title cell a trailing line break.
			e.Value = ToString(sender, IIF(Acumulado==1,"BALANCE GENERAL ACUMULADO","BALANCE GENERAL"),true) + "\r\n";
        }

        public void Text29__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// The subtitle is plain string concatenation; for example, nombremes "ENERO",
			// nombremesf "MARZO" and periodo 5 give "Desde: ENERO A MARZO DEL 5". It then goes
			// through CheckExcelValue and Text29's format.
			e.Value = this.Text29.TextFormat.Format(CheckExcelValue(sender, "Desde: "+nombremes+" A "+ nombremesf+" DEL "+periodo));
        }

        public void Text1__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// The heading shows the nombre_fantasia column of the sp_Registro_Sel source.
			e.Value = ToString(sender, sp_Registro_Sel.nombre_fantasia,true);
        }

        public void Text19__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// Today is passed to Text19's TextFormat, so that format decides how the date is
			// shown.
			e.Value = this.Text19.TextFormat.Format(CheckExcelValue(sender, Today));
        }

        private void Text10_Conditions(object sender, System.EventArgs e)
        {
			// When unineg is -2 the handler sets red text, a brush from Color.FromArgb with alpha
			// 0 (fully transparent), Arial 8 and no border sides, then sets Enabled to false so
			// Text10 is not output. For any other unineg value nothing changes.
			if (unineg==(-2))
{
((Stimulsoft.Report.Components.IStiTextBrush)sender).TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Red);
((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255))))));
Stimulsoft.Report.Components.StiConditionHelper.ApplyFont(sender, new Font("Arial", 8F), Stimulsoft.Report.Components.StiConditionPermissions.All);
((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
}
        }

        public void Text10__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text10.TextFormat.Format(CheckExcelValue(sender, "Unidad de Negocios : "+ desunineg));
        }

        public void Text36__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// Time is formatted by Text36's own TextFormat, just as Today is in Text19.
			e.Value = this.Text36.TextFormat.Format(CheckExcelValue(sender, Time));
        }

        public void Text26__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// Instead of a value, this stores the "#%#{PageNofM}" placeholder in the printed
			// component because StoreToPrinted is true. The real text comes later from
			// Text26_GetValue_End.
			e.Value = "#%#{PageNofM}";
e.StoreToPrinted = true;
        }

        /// <summary>
        /// ReportWordsToEnd__EndRender attaches this method as Text26's text delegate. By then
        /// every page exists, so PageNofM holds the final page count.
        /// </summary>
        public string Text26_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return ToString(sender, PageNofM,true);
        }

        public void GroupHeaderBand2__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
			// The value naturaleza yields here is the key for GroupHeaderBand2 groups; a new group
			// starts when it changes between consecutive rows.
			e.Value = sp_ConBalanceGeneral.naturaleza;
        }

        public void GroupHeaderBand1__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
			// cuenta is the key for GroupHeaderBand1, so consecutive rows with the same cuenta
			// form one group.
			e.Value = sp_ConBalanceGeneral.cuenta;
        }

        private void GroupHeaderBand1_Conditions(object sender, System.EventArgs e)
        {
			// naturaleza is converted to decimal and compared with 0; when equal, the header gets
			// a transparent brush and no border, and is disabled so it prints nothing for that
			// group.
			if ((decimal)ChangeType( sp_ConBalanceGeneral.naturaleza,typeof(decimal),true) == 0)
{
((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255))))));
((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
}
        }

        public void Text11__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"DEBITOS";
        }

        public void Text4__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"MOVIMIENTOS";
        }

        /// <summary>
        /// In Excel export this cell gets the literal "b " instead of the "CUENTA" caption that
        /// Text7__GetValue returns for other outputs.
        /// </summary>
        public void Text7__GetExcelValue(object sender, Stimulsoft.Report.Events.StiGetExcelValueEventArgs e)
        {
			e.Value = "b ";
        }
    

        public void Text7__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "CUENTA\r\n";
        }

        public void Text25__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"CREDITOS";
        }

        public void Text2__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"SALDOS";
        }

        public void Text3__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"INVENTARIO";
        }
    
        public void Text8__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"RESULTADO";
        }

        public void Text13__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"DEUDOR";
        }

        public void Text28__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"ACREEDOR";
        }

        public void Text30__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"ACTIVO";
        }

        public void Text31__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"PASIVO";
        }

        public void Text32__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"PERDIDA";
        }

        public void Text33__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = @"GANANCIA";
        }

        public void Text37__GetExcelValue(object sender, Stimulsoft.Report.Events.StiGetExcelValueEventArgs e)
        {
			// As with Text7, Excel export gets "b " in place of the "CÓDIGO" caption.
			e.Value = "b ";
        }
    

        public void Text37__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "CÓDIGO\r\n";
        }

        public void Text38__GetExcelValue(object sender, Stimulsoft.Report.Events.StiGetExcelValueEventArgs e)
        {
			// Excel export gets "b " in place of the "DESCRIPCIÓN" caption.
			e.Value = "b ";
        }
    

        public void Text38__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "DESCRIPCIÓN\r\n";
        }

        private void DataFuenteDeDatos1_Conditions(object sender, System.EventArgs e)
        {
			// Rows whose imputacion converts to decimal 0 disable the data band, so nothing is
			// printed for that row; any nonzero imputacion, such as 1, prints normally.
			if ((decimal)ChangeType( sp_ConBalanceGeneral.imputacion,typeof(decimal),true) == 0)
{
((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255))))));
((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
}
        }

        private void DataFuenteDeDatos1_cuenta_Conditions(object sender, System.EventArgs e)
        {
			// The test is strict: a cuenta of 999999991 gets red text and is disabled, while
			// 999999990 still prints unchanged. Only the account cell is affected; the row's other
			// cells keep their own handlers.
			if ((decimal)ChangeType( sp_ConBalanceGeneral.cuenta,typeof(decimal),true) > 999999990)
{
((Stimulsoft.Report.Components.IStiTextBrush)sender).TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Red);
((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255))))));
Stimulsoft.Report.Components.StiConditionHelper.ApplyFont(sender, new Font("Arial", 8F), Stimulsoft.Report.Components.StiConditionPermissions.All);
((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
}
        }

        public void DataFuenteDeDatos1_cuenta__GetTag(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
			// The tag joins cuenta, periodo, mesi and mesf with " - " and ends in a space; for
			// example, cuenta 1101, periodo 12, mesi 1 and mesf 3 give "1101 - 12 - 1 - 3 ".
			e.Value = ToString(sender, sp_ConBalanceGeneral.cuenta,false) + " - " + ToString(sender, periodo,false)+ " - " + ToString(sender, mesi,false)+ " - " + ToString(sender, mesf,false)+ " ";
        }

        public void DataFuenteDeDatos1_cuenta__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = ToString(sender, sp_ConBalanceGeneral.cuenta,true);
        }

        public void DataFuenteDeDatos1_cuenta__GetToolTip(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
			// Every account cell shows the same fixed tooltip, whatever the row.
			e.Value = "Doble Click  Libro Mayor";
        }

        public void DataFuenteDeDatos1_descripcion__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// The description cell and its tooltip both come from the descripcion column, but they
			// pass a different flag to ToString.
			e.Value = ToString(sender, sp_ConBalanceGeneral.descripcion,true);
        }

        public void DataFuenteDeDatos1_descripcion__GetToolTip(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
			e.Value = ToString(sender, sp_ConBalanceGeneral.descripcion,false);
        }

        public void Text6__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// Each amount cell from here to Text35 passes one sp_ConBalanceGeneral column through
			// CheckExcelValue and its own TextFormat, so number formatting is set per cell, not in
			// code.
			e.Value = this.Text6.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Debitos));
        }

        public void Text9__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text9.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Creditos));
        }

        public void Text18__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text18.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Deudor));
        }

        public void Text20__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text20.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Acreedor));
        }

        public void Text21__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text21.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Activo));
        }

        public void Text24__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text24.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Pasivo));
        }

        public void Text34__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text34.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Perdida));
        }

        public void Text35__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = this.Text35.TextFormat.Format(CheckExcelValue(sender, sp_ConBalanceGeneral.Ganancia));
        }

        private void GroupFooterBand2_Conditions(object sender, System.EventArgs e)
        {
			// A footer whose naturaleza converts to exactly 9999 is made transparent, loses its
			// border sides and is disabled, so no total line prints for that group.
			if ((decimal)ChangeType( sp_ConBalanceGeneral.naturaleza,typeof(decimal),true)==9999)
{
((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255))))));
((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
}
        }

        public void Text40__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// The total caption is "TOTAL" followed by three spaces and NombreNaturaleza from the
			// current row.
			e.Value = "TOTAL   "+ToString(sender, sp_ConBalanceGeneral.NombreNaturaleza,true);
        }

        public void Text41__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			// Like Text26, this stores a placeholder in the printed cell. The Sum expression
			// inside it names GroupHeaderBand1, but the printed number comes from
			// Text41_GetValue_End, which reads Text41_Sum. Text43 to Text48 below repeat the
			// pattern for their own columns.
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Debitos)}";
e.StoreToPrinted = true;
        }

        public string Text41_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
// GetValue returns the total built up by CalcItem, which is converted to decimal and run through
// Text41's TextFormat. Each of the seven End methods below does the same with its own Sum service
// and cell.
return this.Text41.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text41_Sum.GetValue(),typeof(decimal),true)));
        }

        public void Text43__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Creditos)}";
e.StoreToPrinted = true;
        }

        public string Text43_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return this.Text43.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text43_Sum.GetValue(),typeof(decimal),true)));
        }

        public void Text42__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Deudor)}";
e.StoreToPrinted = true;
        }

        public string Text42_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return this.Text42.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text42_Sum.GetValue(),typeof(decimal),true)));
        }

        public void Text44__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Acreedor)}";
e.StoreToPrinted = true;
        }

        public string Text44_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return this.Text44.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text44_Sum.GetValue(),typeof(decimal),true)));
        }

        public void Text45__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Activo)}";
e.StoreToPrinted = true;
        }

        public string Text45_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return this.Text45.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text45_Sum.GetValue(),typeof(decimal),true)));
        }

        public void Text46__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Pasivo)}";
e.StoreToPrinted = true;
        }

        public string Text46_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return this.Text46.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text46_Sum.GetValue(),typeof(decimal),true)));
        }

        public void Text47__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Perdida)}";
e.StoreToPrinted = true;
        }

        public string Text47_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return this.Text47.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text47_Sum.GetValue(),typeof(decimal),true)));
        }

        public void Text48__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
			e.Value = "#%#{Sum(GroupHeaderBand1,sp_ConBalanceGeneral.Ganancia)}";
e.StoreToPrinted = true;
        }

        public string Text48_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
return this.Text48.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType( this.Text48_Sum.GetValue(),typeof(decimal),true)));
        }

        public void GroupHeaderBand2__BeginRender(object sender, System.EventArgs e)
        {
			// At the start of each GroupHeaderBand2 group, Init zeroes every accumulator and
			// TextValue is blanked. A first group totalling 350 in Debitos therefore adds nothing
			// to the next group, which starts again from zero.
			this.Text41_Sum.Init();
					this.Text41.TextValue = @"";
					this.Text43_Sum.Init();
					this.Text43.TextValue = @"";
					this.Text42_Sum.Init();
					this.Text42.TextValue = @"";
					this.Text44_Sum.Init();
					this.Text44.TextValue = @"";
					this.Text45_Sum.Init();
					this.Text45.TextValue = @"";
					this.Text46_Sum.Init();
					this.Text46.TextValue = @"";
					this.Text47_Sum.Init();
					this.Text47.TextValue = @"";
					this.Text48_Sum.Init();
					this.Text48.TextValue = @"";
        }

        public void GroupHeaderBand2__EndRender(object sender, System.EventArgs e)
        {
			// Each delegate reads only its own Sum service, so the order of these SetText calls
			// does not matter. They run at the group's end, when every CalcItem for that group has
			// already been made.
			this.Text41.SetText(new StiGetValue(Text41_GetValue_End));
					this.Text48.SetText(new StiGetValue(Text48_GetValue_End));
					this.Text47.SetText(new StiGetValue(Text47_GetValue_End));
					this.Text46.SetText(new StiGetValue(Text46_GetValue_End));
					this.Text45.SetText(new StiGetValue(Text45_GetValue_End));
					this.Text44.SetText(new StiGetValue(Text44_GetValue_End));
					this.Text42.SetText(new StiGetValue(Text42_GetValue_End));
					this.Text43.SetText(new StiGetValue(Text43_GetValue_End));
        }

        /// <summary>
        /// This adds the current row's amounts to the nature subtotals; the group header's Rendering
        /// runs for every detail row of its account group, so an account with several rows counts
        /// each of them. For example, two accounts in one nature with Debitos 100 and 250 give a
        /// footer of 350.
        /// </summary>
        public void GroupHeaderBand1__Rendering(object sender, System.EventArgs e)
        {
			// Each CalcItem adds one column of the current row to its accumulator; for example,
			// Activo values of 1000 and 500 in one group make Text45 show 1500, formatted.
			this.Text41_Sum.CalcItem(sp_ConBalanceGeneral.Debitos);

							this.Text43_Sum.CalcItem(sp_ConBalanceGeneral.Creditos);

							this.Text42_Sum.CalcItem(sp_ConBalanceGeneral.Deudor);

							this.Text44_Sum.CalcItem(sp_ConBalanceGeneral.Acreedor);

							this.Text45_Sum.CalcItem(sp_ConBalanceGeneral.Activo);

							this.Text46_Sum.CalcItem(sp_ConBalanceGeneral.Pasivo);

							this.Text47_Sum.CalcItem(sp_ConBalanceGeneral.Perdida);

							this.Text48_Sum.CalcItem(sp_ConBalanceGeneral.Ganancia);
        }

        public void ReportWordsToEnd__EndRender(object sender, System.EventArgs e)
        {
			// The page counter's delegate is attached only at this final end-render, which is what
			// lets Text26's placeholder resolve to the full page count.
			this.Text26.SetText(new StiGetValue(Text26_GetValue_End));
        }
        #endregion
        #endregion
        
        /// <summary>
        /// Every handler above dereferences fields such as sp_ConBalanceGeneral and Text41_Sum
        /// without null checks, so these must be assigned before rendering. The constructor calls
        /// InitializeComponent for setup.
        /// </summary>
        public Report()
        {
            this.InitializeComponent();
        }
    }
}
