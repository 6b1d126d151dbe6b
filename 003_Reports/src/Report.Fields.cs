/*
 * Holds the state of a multi-page Stimulsoft report and the event handlers for its first page. The
 * public fields include run-time values such as Mes, Periodo, Informe and Saldo. They also include
 * references to every page, band, text box, watermark and decimal sum service of the layout, the
 * printer settings, and typed data sources named after stored procedures. The constructor runs
 * InitializeComponent when a Report is created. While the first page renders, a Conditions handler
 * hides it unless Informe is 1. GetValue handlers fill its header boxes with fixed labels, colon
 * separators, the Mes/Periodo pair and a hyphen-joined value read from the current row of
 * sp_Registro_Sel.
 */
using System;
using Stimulsoft.Base.Drawing;
using Stimulsoft.Report;
using Stimulsoft.Report.Dialogs;
using Stimulsoft.Report.Components;

namespace Reports
{
    /// <summary>
    /// Summary description for Report.
    /// </summary>
    public partial class Report : Stimulsoft.Report.StiReport
    {
        /// <summary>
        /// Printed before the slash in Text27. Being an int, it gets no leading zero, so 3 prints
        /// as "3".
        /// </summary>
        public  int Mes;
        /// <summary>
        /// Printed after the slash in Text27: with Mes 3 and Periodo 25 that box reads "3/25".
        /// </summary>
        public  int Periodo;
        /// <summary>
        /// Page to print, set at run time: each page prints only for its own value (1 to 9, and 12
        /// for both fixed-fund pages) and is disabled for any other.
        /// </summary>
        public  int Informe;
        /// <summary>
        /// Running balance of the fixed-fund detail: set to 0 for each group (GroupHeaderBand16) and
        /// moved by each row of sp_lannevex_13 (DataBand4).
        /// </summary>
        public  decimal Saldo;
        public  decimal Inicial;
        public  string RutEmpresa;
        public  long cuenta;
        public  int unegocio;
        public  string titulo1;
        public  string titulo2;
        /// <summary>
        /// Page whose name the Conditions handler below carries. The fields from here up to its
        /// watermark are its bands, text boxes and sum services, and each later StiPage field is
        /// followed by its own set in the same way.
        /// </summary>
        public StiPage Resumen_rendición_de_cuentas_consolidado;
        public StiPageHeaderBand PageHeaderBand1;
        public StiText Text1;
        public StiText Text2;
        public StiText Text4;
        public StiText Text22;
        public StiText Text23;
        public StiText Text27;
        public StiText Text6;
        public StiText Text29;
        public StiText Text3;
        public StiText Text7;
        public StiGroupHeaderBand GroupHeaderBand1;
        public StiHeaderBand Headersp_lannevex_1;
        public StiText Headersp_lannevex_1_cuenta;
        public StiText Headersp_lannevex_1_descripcion;
        public StiText Headersp_lannevex_1_saldo;
        public StiText Text5;
        public StiDataBand Datasp_lannevex_1;
        public StiText Datasp_lannevex_1_cuenta;
        public StiText Datasp_lannevex_1_descripcion;
        public StiText Datasp_lannevex_1_saldo;
        public StiText Text8;
        public StiGroupFooterBand GroupFooterBand1;
        public StiText Text9;
        /// <summary>
        /// Decimal sum aggregate. Each StiSumDecimalFunctionService field is declared right after
        /// the text box whose name it extends, as Text9 and Text9_Sum1 here and Text10 and
        /// Text10_Sum1 next.
        /// </summary>
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text9_Sum1;
        public StiText Text10;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text10_Sum1;
        public StiWatermark Resumen_rendición_de_cuentas_consolidado_Watermark;
        public StiPage Balance_consolidado_del_mes;
        public StiPageHeaderBand PageHeaderBand2;
        public StiText Text13;
        public StiText Text14;
        public StiText Text61;
        public StiText Text62;
        public StiText Text63;
        public StiText Text64;
        public StiText Text11;
        public StiText Text12;
        public StiGroupHeaderBand GroupHeaderBand2;
        public StiHeaderBand Headersp_lannevex_2;
        public StiText Headersp_lannevex_2_cuenta;
        public StiText Headersp_lannevex_2_descripcion;
        public StiText Headersp_lannevex_2_haber;
        public StiDataBand Datasp_lannevex_2;
        public StiText Datasp_lannevex_2_cuenta;
        public StiText Datasp_lannevex_2_descripcion;
        public StiText Datasp_lannevex_2_saldo;
        public StiText Text17;
        public StiGroupFooterBand GroupFooterBand2;
        public StiText Text20;
        public StiText Text15;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text15_Sum;
        public StiText Text16;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text16_Sum;
        public StiReportSummaryBand ReportSummaryBand1;
        public StiText Text118;
        public StiText Text21;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text21_Sum;
        public StiText Text24;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text24_Sum;
        public StiWatermark Balance_consolidado_del_mes_Watermark;
        public StiPage Balance_por_unidad_de_gestión_del_mes;
        public StiPageHeaderBand PageHeaderBand3;
        public StiText Text34;
        public StiText Text35;
        public StiText Text37;
        public StiText Text49;
        public StiText Text54;
        public StiText Text59;
        public StiText Text32;
        public StiText Text33;
        public StiGroupHeaderBand GroupHeaderBand4;
        public StiText Text60;
        public StiGroupHeaderBand GroupHeaderBand3;
        public StiHeaderBand HeaderBand1;
        public StiText Text36;
        public StiText Text18;
        public StiText Text19;
        public StiDataBand Datasp_lannevex_3;
        public StiText Text44;
        public StiText Text45;
        public StiText Text48;
        public StiText Text253;
        public StiGroupFooterBand GroupFooterBand3;
        public StiText Text51;
        public StiText Text52;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text52_Sum;
        public StiText Text53;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text53_Sum;
        public StiGroupFooterBand GroupFooterBand4;
        public StiText Text120;
        public StiText Text30;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text30_Sum;
        public StiText Text31;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text31_Sum;
        public StiReportSummaryBand ReportSummaryBand3;
        public StiText Text25;
        public StiText Text26;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text26_Sum;
        public StiText Text28;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text28_Sum;
        public StiWatermark Balance_por_unidad_de_gestión_del_mes_Watermark;
        public StiPage Estado_de_Resultado_consolidado_del_mes;
        public StiPageHeaderBand PageHeaderBand4;
        public StiText Text67;
        public StiText Text68;
        public StiText Text69;
        public StiText Text70;
        public StiText Text71;
        public StiText Text72;
        public StiText Text65;
        public StiText Text66;
        public StiGroupHeaderBand GroupHeaderBand5;
        public StiHeaderBand HeaderBand2;
        public StiText Text73;
        public StiText Text38;
        public StiText Text39;
        public StiDataBand Datasp_lannevex_4;
        public StiText Text81;
        public StiText Text82;
        public StiText Text83;
        public StiText Text86;
        public StiGroupFooterBand GroupFooterBand5;
        public StiText Text88;
        public StiText Text41;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text41_Sum;
        public StiText Text40;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text40_Sum;
        public StiReportSummaryBand ReportSummaryBand2;
        public StiText Text42;
        public StiText Text43;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text43_Sum;
        public StiText Text46;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text46_Sum;
        public StiWatermark Estado_de_Resultado_consolidado_del_mes_Watermark;
        public StiPage Estado_de_Resultado_por_unidad_de_gestión_del_mes;
        public StiPageHeaderBand PageHeaderBand5;
        public StiText Text80;
        public StiText Text85;
        public StiText Text87;
        public StiText Text96;
        public StiText Text97;
        public StiText Text98;
        public StiText Text255;
        public StiText Text256;
        public StiGroupHeaderBand GroupHeaderBand7;
        public StiText Text115;
        public StiGroupHeaderBand GroupHeaderBand6;
        public StiHeaderBand HeaderBand3;
        public StiText Text99;
        public StiText Text58;
        public StiText Text74;
        public StiDataBand Datasp_lannevex_5;
        public StiText Text104;
        public StiText Text105;
        public StiText Text75;
        public StiText Text76;
        public StiGroupFooterBand GroupFooterBand6;
        public StiText Text109;
        public StiText Text56;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text56_Sum;
        public StiText Text57;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text57_Sum;
        public StiGroupFooterBand GroupFooterBand7;
        public StiText Text47;
        public StiText Text50;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text50_Sum;
        public StiText Text55;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text55_Sum;
        public StiReportSummaryBand ReportSummaryBand4;
        public StiText Text78;
        public StiText Text84;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text84_Sum;
        public StiText Text89;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text89_Sum;
        public StiWatermark Estado_de_Resultado_por_unidad_de_gestión_del_mes_Watermark;
        public StiPage Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
        public StiPageHeaderBand PageHeaderBand6;
        public StiText Text128;
        public StiText Text155;
        public StiText Text157;
        public StiText Text159;
        public StiText Text160;
        public StiText Text161;
        public StiText Text162;
        public StiText Text163;
        public StiText Text134;
        public StiText Text174;
        public StiText Text175;
        public StiText Text77;
        public StiText Text79;
        public StiGroupHeaderBand GroupHeaderBand8;
        public StiHeaderBand HeaderBand4;
        public StiText Text135;
        public StiText Text136;
        public StiText Text137;
        public StiText Text138;
        public StiText Text139;
        public StiDataBand DataBand1;
        public StiText Text140;
        public StiText Text141;
        public StiText Text142;
        public StiText Text143;
        public StiText Text144;
        public StiGroupFooterBand GroupFooterBand8;
        public StiText Text145;
        public StiText Text147;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text147_Sum;
        public StiWatermark Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Watermark;
        public StiPage Listado_de_Gastos_del_mes_por_unidad_de_gestión;
        public StiPageHeaderBand PageHeaderBand7;
        public StiText Text126;
        public StiText Text127;
        public StiText Text130;
        public StiText Text132;
        public StiText Text133;
        public StiText Text146;
        public StiText Text148;
        public StiText Text149;
        public StiText Text150;
        public StiText Text172;
        public StiText Text173;
        public StiText Text129;
        public StiText Text131;
        public StiGroupHeaderBand GroupHeaderBand9;
        public StiHeaderBand HeaderBand5;
        public StiText Text151;
        public StiText Text152;
        public StiText Text153;
        public StiText Text154;
        public StiText Text164;
        public StiDataBand DataBand2;
        public StiText Text165;
        public StiText Text166;
        public StiText Text167;
        public StiText Text168;
        public StiText Text169;
        public StiGroupFooterBand GroupFooterBand9;
        public StiText Text170;
        public StiText Text171;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text171_Sum;
        public StiWatermark Listado_de_Gastos_del_mes_por_unidad_de_gestión_Watermark;
        public StiPage Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
        public StiPageHeaderBand PageHeaderBand8;
        public StiText Text176;
        public StiText Text177;
        public StiText Text178;
        public StiText Text179;
        public StiText Text180;
        public StiText Text181;
        public StiText Text182;
        public StiText Text183;
        public StiText Text184;
        public StiText Text185;
        public StiText Text186;
        public StiText Text187;
        public StiText Text188;
        public StiGroupHeaderBand GroupHeaderBand10;
        public StiHeaderBand HeaderBand6;
        public StiText Text189;
        public StiText Text190;
        public StiText Text191;
        public StiText Text192;
        public StiText Text193;
        public StiDataBand DataBand3;
        public StiText Text194;
        public StiText Text195;
        public StiText Text196;
        public StiText Text197;
        public StiText Text198;
        public StiGroupFooterBand GroupFooterBand10;
        public StiText Text199;
        public StiText Text200;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text200_Sum;
        public StiWatermark Listado_de_Traspasos_del_mes_por_unidad_de_gestión_Watermark;
        public StiPage Centralización_de_Remuneraciones_Consolidado;
        public StiPageHeaderBand PageHeaderBand11;
        public StiText Text156;
        public StiText Text158;
        public StiText Text258;
        public StiGroupHeaderBand GroupHeaderBand17;
        public StiHeaderBand HeaderBand8;
        public StiText Text265;
        public StiText Text266;
        public StiText Text267;
        public StiText Text268;
        public StiDataBand DataBand5;
        public StiText Text269;
        public StiText Text270;
        public StiText Text271;
        public StiText Text272;
        public StiGroupFooterBand GroupFooterBand17;
        public StiText Text273;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text273_Sum;
        public StiText Text274;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text274_Sum;
        public StiText Text257;
        public StiWatermark Centralización_de_Remuneraciones_Consolidado_Watermark;
        public StiPage Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
        public StiPageHeaderBand PageHeaderBand9;
        public StiText Text203;
        public StiText Text204;
        public StiText Text205;
        public StiText Text206;
        public StiText Text207;
        public StiText Text208;
        public StiText Text201;
        public StiText Text202;
        public StiGroupHeaderBand GroupHeaderBand11;
        public StiText Text209;
        public StiText Text210;
        public StiGroupHeaderBand GroupHeaderBand12;
        public StiText Text211;
        public StiText Text212;
        public StiGroupHeaderBand GroupHeaderBand13;
        public StiText Text213;
        public StiText Text214;
        public StiText Text215;
        public StiHeaderBand Headersp_lannevex_12;
        public StiText Headersp_lannevex_12_fecha;
        public StiText Headersp_lannevex_12_numero;
        public StiText Headersp_lannevex_12_glosa_linea;
        public StiText Headersp_lannevex_12_cuenta;
        public StiText Headersp_lannevex_12_debe;
        public StiText Headersp_lannevex_12_haber;
        public StiDataBand Datasp_lannevex_12;
        public StiText Datasp_lannevex_12_fecha;
        public StiText Datasp_lannevex_12_numero;
        public StiText Datasp_lannevex_12_glosa_linea;
        public StiText Datasp_lannevex_12_cuenta;
        public StiText Datasp_lannevex_12_debe;
        public StiText Datasp_lannevex_12_haber;
        public StiGroupFooterBand GroupFooterBand13;
        public StiText Text216;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text216_Sum;
        public StiText Text217;
        public StiGroupFooterBand GroupFooterBand12;
        public StiGroupFooterBand GroupFooterBand11;
        public StiWatermark Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Watermark;
        public StiPage Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
        public StiPageHeaderBand PageHeaderBand10;
        public StiText Text218;
        public StiText Text219;
        public StiText Text220;
        public StiText Text221;
        public StiText Text222;
        public StiText Text223;
        public StiText Text224;
        public StiText Text225;
        public StiGroupHeaderBand GroupHeaderBand14;
        public StiText Text226;
        public StiText Text227;
        public StiGroupHeaderBand GroupHeaderBand15;
        public StiText Text228;
        public StiText Text229;
        public StiGroupHeaderBand GroupHeaderBand16;
        public StiText Text230;
        public StiText Text231;
        public StiText Text232;
        public StiHeaderBand HeaderBand7;
        public StiText Text233;
        public StiText Text234;
        public StiText Text235;
        public StiText Text236;
        public StiText Text237;
        public StiText Text238;
        public StiText Text247;
        public StiText Text249;
        public StiDataBand DataBand4;
        public StiText Text239;
        public StiText Text240;
        public StiText Text241;
        public StiText Text242;
        public StiText Text243;
        public StiText Text244;
        public StiText Text248;
        public StiText Text250;
        public StiGroupFooterBand GroupFooterBand16;
        public StiText Text246;
        public StiText Text245;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text245_Sum;
        public StiText Text251;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text251_Sum;
        public StiGroupFooterBand GroupFooterBand15;
        public StiGroupFooterBand GroupFooterBand14;
        public StiWatermark Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Watermark;
        public Stimulsoft.Report.Print.StiPrinterSettings Report_PrinterSettings;
        /// <summary>
        /// Typed data sources, one field per stored-procedure result. Of these, the handlers shown
        /// here read only sp_Registro_Sel, in Text3.
        /// </summary>
        public sp_lannevex_1DataSource sp_lannevex_1;
        public sp_lannevex_2DataSource sp_lannevex_2;
        public sp_lannevex_3DataSource sp_lannevex_3;
        public sp_lannevex_4DataSource sp_lannevex_4;
        public sp_lannevex_5DataSource sp_lannevex_5;
        public sp_lannevex_6DataSource sp_lannevex_6;
        public sp_lannevex_7DataSource sp_lannevex_7;
        public sp_lannevex_8DataSource sp_lannevex_8;
        public sp_lannevex_12DataSource sp_lannevex_12;
        public sp_lannevex_13DataSource sp_lannevex_13;
        public sp_Registro_SelDataSource sp_Registro_Sel;
        public sp_lannevex_9DataSource sp_lannevex_9;
        /// <summary>Report constructor.</summary>
        public Report()
        {
            //
            // Required by Designer
            //
            InitializeComponent();
        }

        #region Component Designer generated code
        /// <summary>
        /// Receives the component being evaluated as sender. The sender must implement IStiBrush
        /// and IStiBorder and derive from StiComponent, or the casts throw InvalidCastException.
        /// For Informe 1 nothing is touched, so the designed brush, border and Enabled state stay.
        /// Any other value hides the component, including 12 and the default 0 of an unset int
        /// field.
        /// </summary>
        private void Resumen_rendición_de_cuentas_consolidado_Conditions(object sender, System.EventArgs e)
        {
            // The brush is made transparent, and the border is cloned before its Side is set to
            // None. The side change therefore lands on a copy assigned to this sender, not on the
            // border object it held before. Enabled is set to false last, which keeps the
            // component out of the rendered output.
            if (Informe != 1) 
            { 
                ((IStiBrush)sender).Brush = new StiSolidBrush(System.Drawing.Color.Transparent);
                ((IStiBorder)sender).Border = (StiBorder)((IStiBorder)sender).Border.Clone();((IStiBorder)sender).Border.Side = StiBorderSides.None;
                ((StiComponent)sender).Enabled = false;
            }
        }
        
        public void Text1__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The title ends in a carriage return and line feed, so the box holds a line break
            // after the text.
            e.Value = "Resumen rendición de cuentas consolidado\r\n";
        }
       
        public void Text2__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Returned as a bare literal, unlike the colon and Mes/Periodo boxes, which go through
            // CheckExcelValue and their own TextFormat.
            e.Value = "RUT Institución";
        }
        
        public void Text4__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The colon is passed with the sender through CheckExcelValue, and the result is then
            // formatted by Text4's TextFormat. Text6 and Text29 repeat this same route for their
            // colons.
            e.Value = Text4.TextFormat.Format(CheckExcelValue(sender, ":"));
        }
       
        public void Text22__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Nombre Institución";
        }
       
        public void Text23__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Label that sits beside Text27's value. It takes the same CheckExcelValue and
            // TextFormat route as the colon boxes.
            e.Value = Text23.TextFormat.Format(CheckExcelValue(sender, "Mes/Año de Rendición"));
        }
       
        public void Text27__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The middle operand is a string, so + concatenates rather than adds and both ints are
            // converted to text. With Mes 3 and Periodo 25 the result is "3/25", which then passes
            // through CheckExcelValue and Text27's TextFormat.
            e.Value = Text27.TextFormat.Format(CheckExcelValue(sender, Mes+"/"+Periodo));
        }
       
        public void Text6__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same colon route as Text4, formatted by Text6's own TextFormat.
            e.Value = Text6.TextFormat.Format(CheckExcelValue(sender, ":"));
        }
       
        public void Text29__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same colon route as Text4, formatted by Text29's own TextFormat.
            e.Value = Text29.TextFormat.Format(CheckExcelValue(sender, ":"));
        }
       
        public void Text3__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Reads rutemp and digemp from the current row of sp_Registro_Sel, converts each with
            // the report's ToString overload (sender, value, true), and joins them with a hyphen.
            // For example, rutemp 1234 and digemp 5 give "1234-5". Unlike the colon and
            // Mes/Periodo boxes, the joined string is not passed through CheckExcelValue or
            // Text3's TextFormat here.
            e.Value = ToString(sender,sp_Registro_Sel.rutemp,true)+"-"+ToString(sender,sp_Registro_Sel.digemp,true);
        }
	    #endregion
    }
}
