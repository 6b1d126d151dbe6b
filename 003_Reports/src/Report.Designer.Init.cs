/*
 * Creates the report's object tree and hands set-up on in a fixed chain. InitializeComponent first
 * runs InitializeComponent2, then builds its pages, bands and texts, the Sum aggregates and the
 * twelve data sources, and calls InitializeComponent4 last. InitializeComponent5 in turn ends by
 * calling InitializeComponent6. The order matters because a component such as Text79 is created in
 * one method and finished in another. The handlers wired here also read the data source fields and
 * the _Sum aggregates, which must exist before rendering starts. Each page gets its condition
 * handler on BeforePrint, each text its GetValue handler, and each listing data band a source name
 * and a sort.
 */
namespace Reports
{
    using System;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Components;

    public partial class Report : Stimulsoft.Report.StiReport
    {
        /// <summary>
        /// First part of the set-up: creates page 1 (InitializeComponent2), pages 2 to 5 whole, page 6 with its page header, the 30 sums and the 12
        /// data sources, gives each component its Name, the text format its handler formats with and, for pages, the
        /// Border and Brush their _Conditions handler replaces, binds the data bands to their sources and wires the
        /// handlers by name (GetValue, group keys, _Conditions on BeforePrint). InitializeComponent4 goes on with page 6 (its body: InitializeComponent3).
        /// </summary>
        private void InitializeComponent()
        {
            this.InitializeComponent2();

            #region Init Balance_consolidado_del_mes;
            this.Balance_consolidado_del_mes = new Stimulsoft.Report.Components.StiPage();
            this.Balance_consolidado_del_mes.Name = "Balance consolidado del mes";
            this.Balance_consolidado_del_mes.BeforePrint += new System.EventHandler(this.Balance_consolidado_del_mes_Conditions);
            this.Balance_consolidado_del_mes.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Balance_consolidado_del_mes.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand2;
            this.PageHeaderBand2 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand2.Name = "PageHeaderBand2";
            #endregion;

            #region Init Text13;
            this.Text13 = new Stimulsoft.Report.Components.StiText();
            this.Text13.Name = "Text13";
            this.Text13.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text13__GetValue);
            #endregion;

            #region Init Text14;
            this.Text14 = new Stimulsoft.Report.Components.StiText();
            this.Text14.Name = "Text14";
            this.Text14.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text14__GetValue);
            #endregion;

            #region Init Text61;
            this.Text61 = new Stimulsoft.Report.Components.StiText();
            this.Text61.Name = "Text61";
            this.Text61.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text61__GetValue);
            this.Text61.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text62;
            this.Text62 = new Stimulsoft.Report.Components.StiText();
            this.Text62.Name = "Text62";
            this.Text62.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text62__GetValue);
            this.Text62.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text63;
            this.Text63 = new Stimulsoft.Report.Components.StiText();
            this.Text63.Name = "Text63";
            this.Text63.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text63__GetValue);
            this.Text63.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            #endregion;

            #region Init Text64;
            this.Text64 = new Stimulsoft.Report.Components.StiText();
            this.Text64.Name = "Text64";
            this.Text64.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text64__GetValue);
            this.Text64.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            #endregion;

            #region Init Text11;
            this.Text11 = new Stimulsoft.Report.Components.StiText();
            this.Text11.Name = "Text11";
            this.Text11.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text11__GetValue);
            this.Text11.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text12;
            this.Text12 = new Stimulsoft.Report.Components.StiText();
            this.Text12.Name = "Text12";
            this.Text12.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text12__GetValue);
            #endregion;

            #region Init GroupHeaderBand2;
            this.GroupHeaderBand2 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand2.Name = "GroupHeaderBand2";
            this.GroupHeaderBand2.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand2__GetValue);
            #endregion;

            #region Init Headersp_lannevex_2;
            this.Headersp_lannevex_2 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.Headersp_lannevex_2.Name = "Headersp_lannevex_2";
            #endregion;

            #region Init Headersp_lannevex_2_cuenta;
            this.Headersp_lannevex_2_cuenta = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_cuenta.Name = "Headersp_lannevex_2_cuenta";
            this.Headersp_lannevex_2_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_cuenta__GetValue);
            #endregion;

            #region Init Headersp_lannevex_2_descripcion;
            this.Headersp_lannevex_2_descripcion = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_descripcion.Name = "Headersp_lannevex_2_descripcion";
            this.Headersp_lannevex_2_descripcion.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_descripcion__GetValue);
            #endregion;

            #region Init Headersp_lannevex_2_haber;
            this.Headersp_lannevex_2_haber = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_haber.Name = "Headersp_lannevex_2_haber";
            this.Headersp_lannevex_2_haber.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_haber__GetValue);
            #endregion;

            #region Init Datasp_lannevex_2;
            this.Datasp_lannevex_2 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_2.Name = "Datasp_lannevex_2";
            this.Datasp_lannevex_2.DataSourceName = "sp_lannevex_2";
            this.Datasp_lannevex_2.Sort = new string[] { "ASC", "naturaleza", "ASC", "cuenta" };
            #endregion;

            #region Init Datasp_lannevex_2_cuenta;
            this.Datasp_lannevex_2_cuenta = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_cuenta.Name = "Datasp_lannevex_2_cuenta";
            this.Datasp_lannevex_2_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_cuenta__GetValue);
            #endregion;

            #region Init Datasp_lannevex_2_descripcion;
            this.Datasp_lannevex_2_descripcion = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_descripcion.Name = "Datasp_lannevex_2_descripcion";
            this.Datasp_lannevex_2_descripcion.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_descripcion__GetValue);
            #endregion;

            #region Init Datasp_lannevex_2_saldo;
            this.Datasp_lannevex_2_saldo = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_saldo.Name = "Datasp_lannevex_2_saldo";
            this.Datasp_lannevex_2_saldo.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_saldo__GetValue);
            this.Datasp_lannevex_2_saldo.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text17;
            this.Text17 = new Stimulsoft.Report.Components.StiText();
            this.Text17.Name = "Text17";
            this.Text17.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text17__GetValue);
            this.Text17.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init GroupFooterBand2;
            this.GroupFooterBand2 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand2.Name = "GroupFooterBand2";
            #endregion;

            #region Init Text20;
            this.Text20 = new Stimulsoft.Report.Components.StiText();
            this.Text20.Name = "Text20";
            this.Text20.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text20__GetValue);
            #endregion;

            #region Init Text15;
            this.Text15 = new Stimulsoft.Report.Components.StiText();
            this.Text15.Name = "Text15";
            this.Text15.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text15__GetValue);
            this.Text15.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text16;
            this.Text16 = new Stimulsoft.Report.Components.StiText();
            this.Text16.Name = "Text16";
            this.Text16.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text16__GetValue);
            this.Text16.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init ReportSummaryBand1;
            this.ReportSummaryBand1 = new Stimulsoft.Report.Components.StiReportSummaryBand();
            this.ReportSummaryBand1.Name = "ReportSummaryBand1";
            #endregion;

            #region Init Text118;
            this.Text118 = new Stimulsoft.Report.Components.StiText();
            this.Text118.Name = "Text118";
            this.Text118.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text118__GetValue);
            #endregion;

            #region Init Text21;
            this.Text21 = new Stimulsoft.Report.Components.StiText();
            this.Text21.Name = "Text21";
            this.Text21.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text21__GetValue);
            this.Text21.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text24;
            this.Text24 = new Stimulsoft.Report.Components.StiText();
            this.Text24.Name = "Text24";
            this.Text24.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text24__GetValue);
            this.Text24.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Balance_consolidado_del_mes_Watermark;
            this.Balance_consolidado_del_mes_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            #endregion;

            #region Init Balance_por_unidad_de_gestión_del_mes;
            this.Balance_por_unidad_de_gestión_del_mes = new Stimulsoft.Report.Components.StiPage();
            this.Balance_por_unidad_de_gestión_del_mes.Name = "Balance por unidad de gestión del mes";
            this.Balance_por_unidad_de_gestión_del_mes.BeforePrint += new System.EventHandler(this.Balance_por_unidad_de_gestión_del_mes_Conditions);
            this.Balance_por_unidad_de_gestión_del_mes.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Balance_por_unidad_de_gestión_del_mes.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand3;
            this.PageHeaderBand3 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand3.Name = "PageHeaderBand3";
            #endregion;

            #region Init Text34;
            this.Text34 = new Stimulsoft.Report.Components.StiText();
            this.Text34.Name = "Text34";
            this.Text34.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text34__GetValue);
            #endregion;

            #region Init Text35;
            this.Text35 = new Stimulsoft.Report.Components.StiText();
            this.Text35.Name = "Text35";
            this.Text35.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text35__GetValue);
            #endregion;

            #region Init Text37;
            this.Text37 = new Stimulsoft.Report.Components.StiText();
            this.Text37.Name = "Text37";
            this.Text37.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text37__GetValue);
            this.Text37.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text49;
            this.Text49 = new Stimulsoft.Report.Components.StiText();
            this.Text49.Name = "Text49";
            this.Text49.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text49__GetValue);
            this.Text49.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text54;
            this.Text54 = new Stimulsoft.Report.Components.StiText();
            this.Text54.Name = "Text54";
            this.Text54.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text54__GetValue);
            this.Text54.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            #endregion;

            #region Init Text59;
            this.Text59 = new Stimulsoft.Report.Components.StiText();
            this.Text59.Name = "Text59";
            this.Text59.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text59__GetValue);
            this.Text59.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            #endregion;

            #region Init Text32;
            this.Text32 = new Stimulsoft.Report.Components.StiText();
            this.Text32.Name = "Text32";
            this.Text32.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text32__GetValue);
            this.Text32.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text33;
            this.Text33 = new Stimulsoft.Report.Components.StiText();
            this.Text33.Name = "Text33";
            this.Text33.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text33__GetValue);
            #endregion;

            #region Init GroupHeaderBand4;
            this.GroupHeaderBand4 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand4.Name = "GroupHeaderBand4";
            this.GroupHeaderBand4.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand4__GetValue);
            #endregion;

            #region Init Text60;
            this.Text60 = new Stimulsoft.Report.Components.StiText();
            this.Text60.Name = "Text60";
            this.Text60.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text60__GetValue);
            #endregion;

            #region Init GroupHeaderBand3;
            this.GroupHeaderBand3 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand3.Name = "GroupHeaderBand3";
            this.GroupHeaderBand3.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand3__GetValue);
            #endregion;

            #region Init HeaderBand1;
            this.HeaderBand1 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand1.Name = "HeaderBand1";
            #endregion;

            #region Init Text36;
            this.Text36 = new Stimulsoft.Report.Components.StiText();
            this.Text36.Name = "Text36";
            this.Text36.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text36__GetValue);
            #endregion;

            #region Init Text18;
            this.Text18 = new Stimulsoft.Report.Components.StiText();
            this.Text18.Name = "Text18";
            this.Text18.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text18__GetValue);
            #endregion;

            #region Init Text19;
            this.Text19 = new Stimulsoft.Report.Components.StiText();
            this.Text19.Name = "Text19";
            this.Text19.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text19__GetValue);
            #endregion;

            #region Init Datasp_lannevex_3;
            this.Datasp_lannevex_3 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_3.Name = "Datasp_lannevex_3";
            this.Datasp_lannevex_3.DataSourceName = "sp_lannevex_3";
            this.Datasp_lannevex_3.Sort = new string[] { "ASC", "uni_negocio", "ASC", "naturaleza", "ASC", "cuenta" };
            #endregion;

            #region Init Text44;
            this.Text44 = new Stimulsoft.Report.Components.StiText();
            this.Text44.Name = "Text44";
            this.Text44.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text44__GetValue);
            #endregion;

            #region Init Text45;
            this.Text45 = new Stimulsoft.Report.Components.StiText();
            this.Text45.Name = "Text45";
            this.Text45.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text45__GetValue);
            #endregion;

            #region Init Text48;
            this.Text48 = new Stimulsoft.Report.Components.StiText();
            this.Text48.Name = "Text48";
            this.Text48.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text48__GetValue);
            this.Text48.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text253;
            this.Text253 = new Stimulsoft.Report.Components.StiText();
            this.Text253.Name = "Text253";
            this.Text253.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text253__GetValue);
            #endregion;

            #region Init GroupFooterBand3;
            this.GroupFooterBand3 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand3.Name = "GroupFooterBand3";
            #endregion;

            #region Init Text51;
            this.Text51 = new Stimulsoft.Report.Components.StiText();
            this.Text51.Name = "Text51";
            this.Text51.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text51__GetValue);
            #endregion;

            #region Init Text52;
            this.Text52 = new Stimulsoft.Report.Components.StiText();
            this.Text52.Name = "Text52";
            this.Text52.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text52__GetValue);
            this.Text52.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text53;
            this.Text53 = new Stimulsoft.Report.Components.StiText();
            this.Text53.Name = "Text53";
            this.Text53.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text53__GetValue);
            this.Text53.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init GroupFooterBand4;
            this.GroupFooterBand4 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand4.Name = "GroupFooterBand4";
            #endregion;

            #region Init Text120;
            this.Text120 = new Stimulsoft.Report.Components.StiText();
            this.Text120.Name = "Text120";
            this.Text120.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text120__GetValue);
            #endregion;

            #region Init Text30;
            this.Text30 = new Stimulsoft.Report.Components.StiText();
            this.Text30.Name = "Text30";
            this.Text30.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text30__GetValue);
            this.Text30.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text31;
            this.Text31 = new Stimulsoft.Report.Components.StiText();
            this.Text31.Name = "Text31";
            this.Text31.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text31__GetValue);
            this.Text31.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init ReportSummaryBand3;
            this.ReportSummaryBand3 = new Stimulsoft.Report.Components.StiReportSummaryBand();
            this.ReportSummaryBand3.Name = "ReportSummaryBand3";
            #endregion;

            #region Init Text25;
            this.Text25 = new Stimulsoft.Report.Components.StiText();
            this.Text25.Name = "Text25";
            this.Text25.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text25__GetValue);
            #endregion;

            #region Init Text26;
            this.Text26 = new Stimulsoft.Report.Components.StiText();
            this.Text26.Name = "Text26";
            this.Text26.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text26__GetValue);
            this.Text26.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text28;
            this.Text28 = new Stimulsoft.Report.Components.StiText();
            this.Text28.Name = "Text28";
            this.Text28.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text28__GetValue);
            this.Text28.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Balance_por_unidad_de_gestión_del_mes_Watermark;
            this.Balance_por_unidad_de_gestión_del_mes_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            #endregion;

            #region Init Estado_de_Resultado_consolidado_del_mes;
            this.Estado_de_Resultado_consolidado_del_mes = new Stimulsoft.Report.Components.StiPage();
            this.Estado_de_Resultado_consolidado_del_mes.Name = "Estado de Resultado consolidado del mes";
            this.Estado_de_Resultado_consolidado_del_mes.BeforePrint += new System.EventHandler(this.Estado_de_Resultado_consolidado_del_mes_Conditions);
            this.Estado_de_Resultado_consolidado_del_mes.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Estado_de_Resultado_consolidado_del_mes.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand4;
            this.PageHeaderBand4 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand4.Name = "PageHeaderBand4";
            #endregion;

            #region Init Text67;
            this.Text67 = new Stimulsoft.Report.Components.StiText();
            this.Text67.Name = "Text67";
            this.Text67.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text67__GetValue);
            #endregion;

            #region Init Text68;
            this.Text68 = new Stimulsoft.Report.Components.StiText();
            this.Text68.Name = "Text68";
            this.Text68.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text68__GetValue);
            #endregion;

            #region Init Text69;
            this.Text69 = new Stimulsoft.Report.Components.StiText();
            this.Text69.Name = "Text69";
            this.Text69.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text69__GetValue);
            this.Text69.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text70;
            this.Text70 = new Stimulsoft.Report.Components.StiText();
            this.Text70.Name = "Text70";
            this.Text70.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text70__GetValue);
            this.Text70.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text71;
            this.Text71 = new Stimulsoft.Report.Components.StiText();
            this.Text71.Name = "Text71";
            this.Text71.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text71__GetValue);
            this.Text71.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            #endregion;

            #region Init Text72;
            this.Text72 = new Stimulsoft.Report.Components.StiText();
            this.Text72.Name = "Text72";
            this.Text72.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text72__GetValue);
            this.Text72.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            #endregion;

            #region Init Text65;
            this.Text65 = new Stimulsoft.Report.Components.StiText();
            this.Text65.Name = "Text65";
            this.Text65.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text65__GetValue);
            this.Text65.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text66;
            this.Text66 = new Stimulsoft.Report.Components.StiText();
            this.Text66.Name = "Text66";
            this.Text66.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text66__GetValue);
            #endregion;

            #region Init GroupHeaderBand5;
            this.GroupHeaderBand5 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand5.Name = "GroupHeaderBand5";
            this.GroupHeaderBand5.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand5__GetValue);
            #endregion;

            #region Init HeaderBand2;
            this.HeaderBand2 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand2.Name = "HeaderBand2";
            #endregion;

            #region Init Text73;
            this.Text73 = new Stimulsoft.Report.Components.StiText();
            this.Text73.Name = "Text73";
            this.Text73.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text73__GetValue);
            #endregion;

            #region Init Text38;
            this.Text38 = new Stimulsoft.Report.Components.StiText();
            this.Text38.Name = "Text38";
            this.Text38.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text38__GetValue);
            #endregion;

            #region Init Text39;
            this.Text39 = new Stimulsoft.Report.Components.StiText();
            this.Text39.Name = "Text39";
            this.Text39.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text39__GetValue);
            #endregion;

            #region Init Datasp_lannevex_4;
            this.Datasp_lannevex_4 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_4.Name = "Datasp_lannevex_4";
            this.Datasp_lannevex_4.DataSourceName = "sp_lannevex_4";
            this.Datasp_lannevex_4.Sort = new string[] { "ASC", "naturaleza", "ASC", "cuenta" };
            #endregion;

            #region Init Text81;
            this.Text81 = new Stimulsoft.Report.Components.StiText();
            this.Text81.Name = "Text81";
            this.Text81.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text81__GetValue);
            #endregion;

            #region Init Text82;
            this.Text82 = new Stimulsoft.Report.Components.StiText();
            this.Text82.Name = "Text82";
            this.Text82.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text82__GetValue);
            #endregion;

            #region Init Text83;
            this.Text83 = new Stimulsoft.Report.Components.StiText();
            this.Text83.Name = "Text83";
            this.Text83.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text83__GetValue);
            this.Text83.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text86;
            this.Text86 = new Stimulsoft.Report.Components.StiText();
            this.Text86.Name = "Text86";
            this.Text86.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text86__GetValue);
            this.Text86.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init GroupFooterBand5;
            this.GroupFooterBand5 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand5.Name = "GroupFooterBand5";
            #endregion;

            #region Init Text88;
            this.Text88 = new Stimulsoft.Report.Components.StiText();
            this.Text88.Name = "Text88";
            this.Text88.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text88__GetValue);
            #endregion;

            #region Init Text41;
            this.Text41 = new Stimulsoft.Report.Components.StiText();
            this.Text41.Name = "Text41";
            this.Text41.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text41__GetValue);
            this.Text41.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text40;
            this.Text40 = new Stimulsoft.Report.Components.StiText();
            this.Text40.Name = "Text40";
            this.Text40.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text40__GetValue);
            this.Text40.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init ReportSummaryBand2;
            this.ReportSummaryBand2 = new Stimulsoft.Report.Components.StiReportSummaryBand();
            this.ReportSummaryBand2.Name = "ReportSummaryBand2";
            #endregion;

            #region Init Text42;
            this.Text42 = new Stimulsoft.Report.Components.StiText();
            this.Text42.Name = "Text42";
            this.Text42.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text42__GetValue);
            #endregion;

            #region Init Text43;
            this.Text43 = new Stimulsoft.Report.Components.StiText();
            this.Text43.Name = "Text43";
            this.Text43.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text43__GetValue);
            this.Text43.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text46;
            this.Text46 = new Stimulsoft.Report.Components.StiText();
            this.Text46.Name = "Text46";
            this.Text46.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text46__GetValue);
            this.Text46.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Estado_de_Resultado_consolidado_del_mes_Watermark;
            this.Estado_de_Resultado_consolidado_del_mes_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            #endregion;

            #region Init Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes = new Stimulsoft.Report.Components.StiPage();
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Name = "Estado de Resultado por unidad de gestión del mes";
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.BeforePrint += new System.EventHandler(this.Estado_de_Resultado_por_unidad_de_gestión_del_mes_Conditions);
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand5;
            this.PageHeaderBand5 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand5.Name = "PageHeaderBand5";
            #endregion;

            #region Init Text80;
            this.Text80 = new Stimulsoft.Report.Components.StiText();
            this.Text80.Name = "Text80";
            this.Text80.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text80__GetValue);
            #endregion;

            #region Init Text85;
            this.Text85 = new Stimulsoft.Report.Components.StiText();
            this.Text85.Name = "Text85";
            this.Text85.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text85__GetValue);
            #endregion;

            #region Init Text87;
            this.Text87 = new Stimulsoft.Report.Components.StiText();
            this.Text87.Name = "Text87";
            this.Text87.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text87__GetValue);
            this.Text87.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text96;
            this.Text96 = new Stimulsoft.Report.Components.StiText();
            this.Text96.Name = "Text96";
            this.Text96.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text96__GetValue);
            this.Text96.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text97;
            this.Text97 = new Stimulsoft.Report.Components.StiText();
            this.Text97.Name = "Text97";
            this.Text97.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text97__GetValue);
            this.Text97.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            #endregion;

            #region Init Text98;
            this.Text98 = new Stimulsoft.Report.Components.StiText();
            this.Text98.Name = "Text98";
            this.Text98.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text98__GetValue);
            this.Text98.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            #endregion;

            #region Init Text255;
            this.Text255 = new Stimulsoft.Report.Components.StiText();
            this.Text255.Name = "Text255";
            this.Text255.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text255__GetValue);
            this.Text255.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text256;
            this.Text256 = new Stimulsoft.Report.Components.StiText();
            this.Text256.Name = "Text256";
            this.Text256.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text256__GetValue);
            #endregion;

            #region Init GroupHeaderBand7;
            this.GroupHeaderBand7 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand7.Name = "GroupHeaderBand7";
            this.GroupHeaderBand7.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand7__GetValue);
            #endregion;

            #region Init Text115;
            this.Text115 = new Stimulsoft.Report.Components.StiText();
            this.Text115.Name = "Text115";
            this.Text115.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text115__GetValue);
            #endregion;

            #region Init GroupHeaderBand6;
            this.GroupHeaderBand6 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand6.Name = "GroupHeaderBand6";
            this.GroupHeaderBand6.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand6__GetValue);
            #endregion;

            #region Init HeaderBand3;
            this.HeaderBand3 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand3.Name = "HeaderBand3";
            #endregion;

            #region Init Text99;
            this.Text99 = new Stimulsoft.Report.Components.StiText();
            this.Text99.Name = "Text99";
            this.Text99.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text99__GetValue);
            #endregion;

            #region Init Text58;
            this.Text58 = new Stimulsoft.Report.Components.StiText();
            this.Text58.Name = "Text58";
            this.Text58.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text58__GetValue);
            #endregion;

            #region Init Text74;
            this.Text74 = new Stimulsoft.Report.Components.StiText();
            this.Text74.Name = "Text74";
            this.Text74.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text74__GetValue);
            #endregion;

            #region Init Datasp_lannevex_5;
            this.Datasp_lannevex_5 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_5.Name = "Datasp_lannevex_5";
            this.Datasp_lannevex_5.DataSourceName = "sp_lannevex_5";
            this.Datasp_lannevex_5.Sort = new string[] { "ASC", "uni_negocio", "ASC", "naturaleza", "ASC", "cuenta" };
            #endregion;

            #region Init Text104;
            this.Text104 = new Stimulsoft.Report.Components.StiText();
            this.Text104.Name = "Text104";
            this.Text104.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text104__GetValue);
            #endregion;

            #region Init Text105;
            this.Text105 = new Stimulsoft.Report.Components.StiText();
            this.Text105.Name = "Text105";
            this.Text105.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text105__GetValue);
            #endregion;

            #region Init Text75;
            this.Text75 = new Stimulsoft.Report.Components.StiText();
            this.Text75.Name = "Text75";
            this.Text75.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text75__GetValue);
            this.Text75.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text76;
            this.Text76 = new Stimulsoft.Report.Components.StiText();
            this.Text76.Name = "Text76";
            this.Text76.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text76__GetValue);
            this.Text76.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init GroupFooterBand6;
            this.GroupFooterBand6 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand6.Name = "GroupFooterBand6";
            #endregion;

            #region Init Text109;
            this.Text109 = new Stimulsoft.Report.Components.StiText();
            this.Text109.Name = "Text109";
            this.Text109.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text109__GetValue);
            #endregion;

            #region Init Text56;
            this.Text56 = new Stimulsoft.Report.Components.StiText();
            this.Text56.Name = "Text56";
            this.Text56.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text56__GetValue);
            this.Text56.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text57;
            this.Text57 = new Stimulsoft.Report.Components.StiText();
            this.Text57.Name = "Text57";
            this.Text57.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text57__GetValue);
            this.Text57.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init GroupFooterBand7;
            this.GroupFooterBand7 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand7.Name = "GroupFooterBand7";
            #endregion;

            #region Init Text47;
            this.Text47 = new Stimulsoft.Report.Components.StiText();
            this.Text47.Name = "Text47";
            this.Text47.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text47__GetValue);
            #endregion;

            #region Init Text50;
            this.Text50 = new Stimulsoft.Report.Components.StiText();
            this.Text50.Name = "Text50";
            this.Text50.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text50__GetValue);
            this.Text50.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text55;
            this.Text55 = new Stimulsoft.Report.Components.StiText();
            this.Text55.Name = "Text55";
            this.Text55.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text55__GetValue);
            this.Text55.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init ReportSummaryBand4;
            this.ReportSummaryBand4 = new Stimulsoft.Report.Components.StiReportSummaryBand();
            this.ReportSummaryBand4.Name = "ReportSummaryBand4";
            #endregion;

            #region Init Text78;
            this.Text78 = new Stimulsoft.Report.Components.StiText();
            this.Text78.Name = "Text78";
            this.Text78.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text78__GetValue);
            #endregion;

            #region Init Text84;
            this.Text84 = new Stimulsoft.Report.Components.StiText();
            this.Text84.Name = "Text84";
            this.Text84.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text84__GetValue);
            this.Text84.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text89;
            this.Text89 = new Stimulsoft.Report.Components.StiText();
            this.Text89.Name = "Text89";
            this.Text89.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text89__GetValue);
            this.Text89.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Estado_de_Resultado_por_unidad_de_gestión_del_mes_Watermark;
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            #endregion;

            #region Init Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión = new Stimulsoft.Report.Components.StiPage();
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Name = "Listado de Ingresos del mes por unidad de gestión";
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.BeforePrint += new System.EventHandler(this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Conditions);
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand6;
            this.PageHeaderBand6 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand6.Name = "PageHeaderBand6";
            #endregion;

            #region Init Text128;
            this.Text128 = new Stimulsoft.Report.Components.StiText();
            this.Text128.Name = "Text128";
            this.Text128.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text128__GetValue);
            #endregion;

            #region Init Text155;
            this.Text155 = new Stimulsoft.Report.Components.StiText();
            this.Text155.Name = "Text155";
            this.Text155.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text155__GetValue);
            #endregion;

            #region Init Text157;
            this.Text157 = new Stimulsoft.Report.Components.StiText();
            this.Text157.Name = "Text157";
            this.Text157.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text157__GetValue);
            this.Text157.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text159;
            this.Text159 = new Stimulsoft.Report.Components.StiText();
            this.Text159.Name = "Text159";
            this.Text159.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text159__GetValue);
            #endregion;

            #region Init Text160;
            this.Text160 = new Stimulsoft.Report.Components.StiText();
            this.Text160.Name = "Text160";
            this.Text160.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text160__GetValue);
            this.Text160.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text161;
            this.Text161 = new Stimulsoft.Report.Components.StiText();
            this.Text161.Name = "Text161";
            this.Text161.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text161__GetValue);
            this.Text161.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text162;
            this.Text162 = new Stimulsoft.Report.Components.StiText();
            this.Text162.Name = "Text162";
            this.Text162.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text162__GetValue);
            this.Text162.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text163;
            this.Text163 = new Stimulsoft.Report.Components.StiText();
            this.Text163.Name = "Text163";
            this.Text163.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text163__GetValue);
            this.Text163.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text134;
            this.Text134 = new Stimulsoft.Report.Components.StiText();
            this.Text134.Name = "Text134";
            this.Text134.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text134__GetValue);
            #endregion;

            #region Init Text174;
            this.Text174 = new Stimulsoft.Report.Components.StiText();
            this.Text174.Name = "Text174";
            this.Text174.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text174__GetValue);
            #endregion;

            #region Init Text175;
            this.Text175 = new Stimulsoft.Report.Components.StiText();
            this.Text175.Name = "Text175";
            this.Text175.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text175__GetValue);
            this.Text175.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text77;
            this.Text77 = new Stimulsoft.Report.Components.StiText();
            this.Text77.Name = "Text77";
            this.Text77.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text77__GetValue);
            #endregion;

            #region Init Text79;
            // Its Border, TextFormat and the rest are set at the start of InitializeComponent4.
            this.Text79 = new Stimulsoft.Report.Components.StiText();
            this.Text79.Name = "Text79";
            this.Text79.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text79__GetValue);
            #endregion;

            #region Init Aggregates;
            this.Text9_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text10_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text15_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text16_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text21_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text24_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text52_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text53_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text30_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text31_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text26_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text28_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text41_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text40_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text43_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text46_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text56_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text57_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text50_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text55_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text84_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text89_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text147_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text171_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text200_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text273_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text274_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text216_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text245_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text251_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            #endregion;

            #region Init DataSources;
            this.sp_lannevex_1 = new sp_lannevex_1DataSource();
            this.sp_lannevex_2 = new sp_lannevex_2DataSource();
            this.sp_lannevex_3 = new sp_lannevex_3DataSource();
            this.sp_lannevex_4 = new sp_lannevex_4DataSource();
            this.sp_lannevex_5 = new sp_lannevex_5DataSource();
            this.sp_lannevex_6 = new sp_lannevex_6DataSource();
            this.sp_lannevex_7 = new sp_lannevex_7DataSource();
            this.sp_lannevex_8 = new sp_lannevex_8DataSource();
            this.sp_lannevex_12 = new sp_lannevex_12DataSource();
            this.sp_lannevex_13 = new sp_lannevex_13DataSource();
            this.sp_Registro_Sel = new sp_Registro_SelDataSource();
            this.sp_lannevex_9 = new sp_lannevex_9DataSource();
            #endregion;

            this.InitializeComponent4();
        }

        /// <summary>
        /// Called at the end of InitializeComponent4: finishes Text183 and page 8 (Traspasos), creates page 9
        /// (Centralización de Remuneraciones) and the start of page 10 (Fondo fijo - Detalle) up to Text211, then hands
        /// on to InitializeComponent6, which goes on with Text212.
        /// </summary>
        public void InitializeComponent5()
        {
            #region Init Text183;
            // A general format, as for Text27 and Text161: the value is the text "m/yyyy", not a date.
            this.Text183.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text184;
            // Text184 to Text188 get only a name, a handler and at most a format. Text184, Text185
            // and Text188 use the general format service, with no fixed number or date pattern,
            // while Text186 and Text187 get no format at all.
            this.Text184 = new Stimulsoft.Report.Components.StiText();
            this.Text184.Name = "Text184";
            this.Text184.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text184__GetValue);
            this.Text184.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text185;
            this.Text185 = new Stimulsoft.Report.Components.StiText();
            this.Text185.Name = "Text185";
            this.Text185.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text185__GetValue);
            this.Text185.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text186;
            // With no TextFormat, what prints is the handler's value exactly as it is returned.
            this.Text186 = new Stimulsoft.Report.Components.StiText();
            this.Text186.Name = "Text186";
            this.Text186.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text186__GetValue);
            #endregion;

            #region Init Text187;
            this.Text187 = new Stimulsoft.Report.Components.StiText();
            this.Text187.Name = "Text187";
            this.Text187.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text187__GetValue);
            #endregion;

            #region Init Text188;
            this.Text188 = new Stimulsoft.Report.Components.StiText();
            this.Text188.Name = "Text188";
            this.Text188.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text188__GetValue);
            this.Text188.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init GroupHeaderBand10;
            // Group key comes from GroupHeaderBand10__GetValue. For each group to stay in one
            // piece, consecutive rows must share the key, which DataBand3's sort by uni_negocio
            // first provides for a unit key.
            this.GroupHeaderBand10 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand10.Name = "GroupHeaderBand10";
            this.GroupHeaderBand10.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand10__GetValue);
            #endregion;

            #region Init HeaderBand6;
            this.HeaderBand6 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand6.Name = "HeaderBand6";
            #endregion;

            #region Init Text189;
            // Text189 to Text193 get a name and a handler but no format, so each prints its
            // handler's value unchanged.
            this.Text189 = new Stimulsoft.Report.Components.StiText();
            this.Text189.Name = "Text189";
            this.Text189.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text189__GetValue);
            #endregion;

            #region Init Text190;
            this.Text190 = new Stimulsoft.Report.Components.StiText();
            this.Text190.Name = "Text190";
            this.Text190.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text190__GetValue);
            #endregion;

            #region Init Text191;
            this.Text191 = new Stimulsoft.Report.Components.StiText();
            this.Text191.Name = "Text191";
            this.Text191.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text191__GetValue);
            #endregion;

            #region Init Text192;
            this.Text192 = new Stimulsoft.Report.Components.StiText();
            this.Text192.Name = "Text192";
            this.Text192.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text192__GetValue);
            #endregion;

            #region Init Text193;
            this.Text193 = new Stimulsoft.Report.Components.StiText();
            this.Text193.Name = "Text193";
            this.Text193.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text193__GetValue);
            #endregion;

            #region Init DataBand3;
            // Sorted like DataBand1 on the income page.
            this.DataBand3 = new Stimulsoft.Report.Components.StiDataBand();
            this.DataBand3.Name = "DataBand3";
            // Rows come from the source named sp_lannevex_8, which InitializeComponent creates as
            // a field. This band's handlers must read that same field for their values to follow
            // the band's current row.
            this.DataBand3.DataSourceName = "sp_lannevex_8";
            // Unit ascending comes first and keeps each unit's rows together for the group header.
            // Within a unit, tipo descending puts the higher tipo values first; within one unit
            // and tipo, earlier dates come first, and on the same date, rows are ordered by numero
            // ascending.
            this.DataBand3.Sort = new string[] { "ASC", "uni_negocio", "DESC", "tipo", "ASC", "fecha", "ASC", "numero" };
            #endregion;

            #region Init Text194;
            // Text194 and Text195 carry no format and print their handlers' values as returned.
            // The numeric and date texts that follow each get a format service.
            this.Text194 = new Stimulsoft.Report.Components.StiText();
            this.Text194.Name = "Text194";
            this.Text194.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text194__GetValue);
            #endregion;

            #region Init Text195;
            this.Text195 = new Stimulsoft.Report.Components.StiText();
            this.Text195.Name = "Text195";
            this.Text195.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text195__GetValue);
            #endregion;

            #region Init Text196;
            this.Text196 = new Stimulsoft.Report.Components.StiText();
            this.Text196.Name = "Text196";
            this.Text196.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text196__GetValue);
            // Text196 and Text197 use the no-decimal, dot-grouped number format, so 2500000 prints
            // as "2.500.000" and 987654.2 as "987.654".
            this.Text196.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text197;
            this.Text197 = new Stimulsoft.Report.Components.StiText();
            this.Text197.Name = "Text197";
            this.Text197.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text197__GetValue);
            this.Text197.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text198;
            this.Text198 = new Stimulsoft.Report.Components.StiText();
            this.Text198.Name = "Text198";
            this.Text198.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text198__GetValue);
            // The standard "d" pattern prints the short date of the current culture, so its layout
            // follows the culture the report runs under rather than a fixed order.
            this.Text198.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            #endregion;

            #region Init GroupFooterBand10;
            // Like GroupFooterBand8 and 9: each unit ends its page.
            this.GroupFooterBand10 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand10.Name = "GroupFooterBand10";
            this.GroupFooterBand10.NewPageAfter = true;
            #endregion;

            #region Init Text199;
            this.Text199 = new Stimulsoft.Report.Components.StiText();
            this.Text199.Name = "Text199";
            this.Text199.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text199__GetValue);
            #endregion;

            #region Init Text200;
            // Text200 has a matching Text200_Sum aggregate created in InitializeComponent, the
            // same pairing as Text147 with Text147_Sum, and it uses the same number format as the
            // detail amounts above it.
            this.Text200 = new Stimulsoft.Report.Components.StiText();
            this.Text200.Name = "Text200";
            this.Text200.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text200__GetValue);
            this.Text200.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Listado_de_Traspasos_del_mes_por_unidad_de_gestión_Watermark;
            // The watermark is created with no settings here, so it starts from the library's
            // defaults.
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            #endregion;

            #region Init Centralización_de_Remuneraciones_Consolidado;
            // The field name replaces the spaces of the page Name with underscores, while Name
            // keeps the spaces and the accent. A lookup by name has to use the Name string, not
            // the field's spelling.
            this.Centralización_de_Remuneraciones_Consolidado = new Stimulsoft.Report.Components.StiPage();
            this.Centralización_de_Remuneraciones_Consolidado.Name = "Centralización de Remuneraciones Consolidado";
            // BeforePrint runs the page's condition handler before the page prints, so whatever
            // the handler changes applies to that page's output.
            this.Centralización_de_Remuneraciones_Consolidado.BeforePrint += new System.EventHandler(this.Centralización_de_Remuneraciones_Consolidado_Conditions);
            // With no sides enabled, the width-2 pen draws nothing; together with the transparent
            // brush, the page starts with no frame and no fill.
            this.Centralización_de_Remuneraciones_Consolidado.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Centralización_de_Remuneraciones_Consolidado.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand11;
            this.PageHeaderBand11 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand11.Name = "PageHeaderBand11";
            #endregion;

            #region Init Text156;
            this.Text156 = new Stimulsoft.Report.Components.StiText();
            this.Text156.Name = "Text156";
            this.Text156.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text156__GetValue);
            #endregion;

            #region Init Text158;
            this.Text158 = new Stimulsoft.Report.Components.StiText();
            this.Text158.Name = "Text158";
            this.Text158.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text158__GetValue);
            #endregion;

            #region Init Text258;
            this.Text258 = new Stimulsoft.Report.Components.StiText();
            this.Text258.Name = "Text258";
            this.Text258.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text258__GetValue);
            #endregion;

            #region Init GroupHeaderBand17;
            // Group key comes from GroupHeaderBand17__GetValue. DataBand5 below sorts by tipo,
            // then cuenta, with no unit column, so only a key that follows that order keeps each
            // group in one piece.
            this.GroupHeaderBand17 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand17.Name = "GroupHeaderBand17";
            this.GroupHeaderBand17.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand17__GetValue);
            #endregion;

            #region Init HeaderBand8;
            this.HeaderBand8 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand8.Name = "HeaderBand8";
            #endregion;

            #region Init Text265;
            this.Text265 = new Stimulsoft.Report.Components.StiText();
            this.Text265.Name = "Text265";
            this.Text265.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text265__GetValue);
            #endregion;

            #region Init Text266;
            this.Text266 = new Stimulsoft.Report.Components.StiText();
            this.Text266.Name = "Text266";
            this.Text266.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text266__GetValue);
            #endregion;

            #region Init Text267;
            this.Text267 = new Stimulsoft.Report.Components.StiText();
            this.Text267.Name = "Text267";
            this.Text267.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text267__GetValue);
            #endregion;

            #region Init Text268;
            this.Text268 = new Stimulsoft.Report.Components.StiText();
            this.Text268.Name = "Text268";
            this.Text268.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text268__GetValue);
            #endregion;

            #region Init DataBand5;
            // DataBand5 reads sp_lannevex_9, the last of the data sources created in
            // InitializeComponent.
            this.DataBand5 = new Stimulsoft.Report.Components.StiDataBand();
            this.DataBand5.Name = "DataBand5";
            this.DataBand5.DataSourceName = "sp_lannevex_9";
            // The sort pairs are tipo ascending, then cuenta ascending. Unlike DataBand3 there is
            // no unit, date or numero, so rows that share tipo and cuenta keep no defined order
            // between them.
            this.DataBand5.Sort = new string[] { "ASC", "tipo", "ASC", "cuenta" };
            #endregion;

            #region Init Text269;
            this.Text269 = new Stimulsoft.Report.Components.StiText();
            this.Text269.Name = "Text269";
            this.Text269.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text269__GetValue);
            #endregion;

            #region Init Text270;
            this.Text270 = new Stimulsoft.Report.Components.StiText();
            this.Text270.Name = "Text270";
            this.Text270.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text270__GetValue);
            #endregion;

            #region Init Text271;
            this.Text271 = new Stimulsoft.Report.Components.StiText();
            this.Text271.Name = "Text271";
            this.Text271.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text271__GetValue);
            // Text271 and Text272 share the no-decimal, dot-grouped format, so 1234.6 and 1234.4
            // both print with no decimals and a dot before the last three digits.
            this.Text271.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text272;
            this.Text272 = new Stimulsoft.Report.Components.StiText();
            this.Text272.Name = "Text272";
            this.Text272.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text272__GetValue);
            this.Text272.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init GroupFooterBand17;
            // Like the other listings: each group ends its page.
            this.GroupFooterBand17 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand17.Name = "GroupFooterBand17";
            this.GroupFooterBand17.NewPageAfter = true;
            #endregion;

            #region Init Text273;
            // Text273 and Text274 each have a _Sum aggregate of the same name created in
            // InitializeComponent, like Text147. They share the format of Text271 and Text272, so
            // their figures read the same way.
            this.Text273 = new Stimulsoft.Report.Components.StiText();
            this.Text273.Name = "Text273";
            this.Text273.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text273__GetValue);
            this.Text273.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text274;
            this.Text274 = new Stimulsoft.Report.Components.StiText();
            this.Text274.Name = "Text274";
            this.Text274.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text274__GetValue);
            this.Text274.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text257;
            this.Text257 = new Stimulsoft.Report.Components.StiText();
            this.Text257.Name = "Text257";
            this.Text257.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text257__GetValue);
            #endregion;

            #region Init Centralización_de_Remuneraciones_Consolidado_Watermark;
            this.Centralización_de_Remuneraciones_Consolidado_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            #endregion;

            #region Init Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            // In the field name, three underscores stand for the " - " in the page Name; the two
            // spellings are separate and both appear in this set-up.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle = new Stimulsoft.Report.Components.StiPage();
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Name = "Formulario de rendición de fondo fijo por unidad de gestión - Detalle";
            // The condition handler is hooked to BeforePrint, as on each page created in this
            // file.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.BeforePrint += new System.EventHandler(this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Conditions);
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand9;
            this.PageHeaderBand9 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand9.Name = "PageHeaderBand9";
            #endregion;

            #region Init Text203;
            this.Text203 = new Stimulsoft.Report.Components.StiText();
            this.Text203.Name = "Text203";
            this.Text203.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text203__GetValue);
            #endregion;

            #region Init Text204;
            this.Text204 = new Stimulsoft.Report.Components.StiText();
            this.Text204.Name = "Text204";
            this.Text204.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text204__GetValue);
            #endregion;

            #region Init Text205;
            this.Text205 = new Stimulsoft.Report.Components.StiText();
            this.Text205.Name = "Text205";
            this.Text205.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text205__GetValue);
            this.Text205.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text206;
            this.Text206 = new Stimulsoft.Report.Components.StiText();
            this.Text206.Name = "Text206";
            this.Text206.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text206__GetValue);
            this.Text206.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text207;
            this.Text207 = new Stimulsoft.Report.Components.StiText();
            this.Text207.Name = "Text207";
            this.Text207.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text207__GetValue);
            // Text207 and Text208 form the same date-and-time pair as Text63 and Text64 on the
            // consolidated balance page. "d" gives the culture's short date.
            this.Text207.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            #endregion;

            #region Init Text208;
            this.Text208 = new Stimulsoft.Report.Components.StiText();
            this.Text208.Name = "Text208";
            this.Text208.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text208__GetValue);
            // "T" is the .NET long-time pattern, so hours, minutes and seconds all print; under
            // en-US culture, a quarter to two in the afternoon prints as 1:45:00 PM.
            this.Text208.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            #endregion;

            #region Init Text201;
            this.Text201 = new Stimulsoft.Report.Components.StiText();
            this.Text201.Name = "Text201";
            this.Text201.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text201__GetValue);
            this.Text201.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text202;
            this.Text202 = new Stimulsoft.Report.Components.StiText();
            this.Text202.Name = "Text202";
            this.Text202.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text202__GetValue);
            #endregion;

            #region Init GroupHeaderBand11;
            // GroupHeaderBand11 is created before GroupHeaderBand12, and each takes its key from
            // its own GetValue handler. Where two groups nest, the rows must be ordered by the
            // outer key first and the inner key second, or the inner groups split.
            this.GroupHeaderBand11 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand11.Name = "GroupHeaderBand11";
            this.GroupHeaderBand11.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand11__GetValue);
            #endregion;

            #region Init Text209;
            this.Text209 = new Stimulsoft.Report.Components.StiText();
            this.Text209.Name = "Text209";
            this.Text209.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text209__GetValue);
            #endregion;

            #region Init Text210;
            this.Text210 = new Stimulsoft.Report.Components.StiText();
            this.Text210.Name = "Text210";
            this.Text210.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text210__GetValue);
            #endregion;

            #region Init GroupHeaderBand12;
            this.GroupHeaderBand12 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand12.Name = "GroupHeaderBand12";
            this.GroupHeaderBand12.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand12__GetValue);
            #endregion;

            #region Init Text211;
            this.Text211 = new Stimulsoft.Report.Components.StiText();
            this.Text211.Name = "Text211";
            this.Text211.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text211__GetValue);
            #endregion;

            // InitializeComponent6 is called last, so every component created above already exists
            // when it takes over; called earlier, any of these fields it reads would still be
            // null.
            this.InitializeComponent6();
        }
    }
}
