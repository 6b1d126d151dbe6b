namespace Reports
{
    using System;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Components;

    public partial class Report : Stimulsoft.Report.StiReport
    {
        /// <summary>
        /// Builds pages 1 (InitializeComponent2, shared with 003) to 6 (its body: InitializeComponent3, shared with 003) in 002's layout (debit and credit columns), the sums
        /// 002's totals read and the data sources of those pages, gives each component its Name and the text format its handler formats with and, for pages, the Border and
        /// Brush their _Conditions handler replaces, binds the data bands to their sources and wires the handlers by name
        /// (GetValue, group keys, _Conditions on BeforePrint, BeginRender/Rendering/EndRender, Connecting).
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
            this.PageHeaderBand2 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand2.Name = "PageHeaderBand2";
            this.Text13 = new Stimulsoft.Report.Components.StiText();
            this.Text13.Name = "Text13";
            this.Text13.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text13__GetValue);
            this.Text14 = new Stimulsoft.Report.Components.StiText();
            this.Text14.Name = "Text14";
            this.Text14.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text14__GetValue);
            this.Text61 = new Stimulsoft.Report.Components.StiText();
            this.Text61.Name = "Text61";
            this.Text61.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text61__GetValue);
            this.Text61.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text62 = new Stimulsoft.Report.Components.StiText();
            this.Text62.Name = "Text62";
            this.Text62.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text62__GetValue);
            this.Text62.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text63 = new Stimulsoft.Report.Components.StiText();
            this.Text63.Name = "Text63";
            this.Text63.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text63__GetValue);
            this.Text63.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text64 = new Stimulsoft.Report.Components.StiText();
            this.Text64.Name = "Text64";
            this.Text64.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text64__GetValue);
            this.Text64.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            this.Text11 = new Stimulsoft.Report.Components.StiText();
            this.Text11.Name = "Text11";
            this.Text11.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text11__GetValue);
            this.Text11.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text12 = new Stimulsoft.Report.Components.StiText();
            this.Text12.Name = "Text12";
            this.Text12.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text12__GetValue);
            this.GroupHeaderBand2 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand2.Name = "GroupHeaderBand2";
            this.GroupHeaderBand2.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand2__GetValue);
            this.Headersp_lannevex_2 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.Headersp_lannevex_2.Name = "Headersp_lannevex_2";
            this.Headersp_lannevex_2_cuenta = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_cuenta.Name = "Headersp_lannevex_2_cuenta";
            this.Headersp_lannevex_2_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_cuenta__GetValue);
            this.Text16 = new Stimulsoft.Report.Components.StiText();
            this.Text16.Name = "Text16";
            this.Text16.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text16__GetValue);
            this.Headersp_lannevex_2_saldo = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_saldo.Name = "Headersp_lannevex_2_saldo";
            this.Headersp_lannevex_2_saldo.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_saldo__GetValue);
            this.Headersp_lannevex_2_descripcion = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_descripcion.Name = "Headersp_lannevex_2_descripcion";
            this.Headersp_lannevex_2_descripcion.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_descripcion__GetValue);
            this.Headersp_lannevex_2_debe = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_debe.Name = "Headersp_lannevex_2_debe";
            this.Headersp_lannevex_2_debe.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_debe__GetValue);
            this.Headersp_lannevex_2_haber = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_2_haber.Name = "Headersp_lannevex_2_haber";
            this.Headersp_lannevex_2_haber.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_2_haber__GetValue);
            this.Text18 = new Stimulsoft.Report.Components.StiText();
            this.Text18.Name = "Text18";
            this.Text18.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text18__GetValue);
            this.Text19 = new Stimulsoft.Report.Components.StiText();
            this.Text19.Name = "Text19";
            this.Text19.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text19__GetValue);
            this.Datasp_lannevex_2 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_2.Name = "Datasp_lannevex_2";
            this.Datasp_lannevex_2.DataSourceName = "sp_lannevex_2";
            this.Datasp_lannevex_2.Sort = new string[] { "ASC", "naturaleza", "ASC", "cuenta" };
            this.Datasp_lannevex_2_cuenta = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_cuenta.Name = "Datasp_lannevex_2_cuenta";
            this.Datasp_lannevex_2_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_cuenta__GetValue);
            this.Datasp_lannevex_2_descripcion = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_descripcion.Name = "Datasp_lannevex_2_descripcion";
            this.Datasp_lannevex_2_descripcion.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_descripcion__GetValue);
            this.Datasp_lannevex_2_debe = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_debe.Name = "Datasp_lannevex_2_debe";
            this.Datasp_lannevex_2_debe.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_debe__GetValue);
            this.Datasp_lannevex_2_debe.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Datasp_lannevex_2_haber = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_haber.Name = "Datasp_lannevex_2_haber";
            this.Datasp_lannevex_2_haber.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_haber__GetValue);
            this.Datasp_lannevex_2_haber.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Datasp_lannevex_2_saldo = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_2_saldo.Name = "Datasp_lannevex_2_saldo";
            this.Datasp_lannevex_2_saldo.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_2_saldo__GetValue);
            this.Datasp_lannevex_2_saldo.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text17 = new Stimulsoft.Report.Components.StiText();
            this.Text17.Name = "Text17";
            this.Text17.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text17__GetValue);
            this.Text17.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text15 = new Stimulsoft.Report.Components.StiText();
            this.Text15.Name = "Text15";
            this.Text15.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text15__GetValue);
            this.Text15.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.GroupFooterBand2 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand2.Name = "GroupFooterBand2";
            this.Text20 = new Stimulsoft.Report.Components.StiText();
            this.Text20.Name = "Text20";
            this.Text20.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text20__GetValue);
            this.Text21 = new Stimulsoft.Report.Components.StiText();
            this.Text21.Name = "Text21";
            this.Text21.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text21__GetValue);
            this.Text21.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text24 = new Stimulsoft.Report.Components.StiText();
            this.Text24.Name = "Text24";
            this.Text24.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text24__GetValue);
            this.Text24.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text25 = new Stimulsoft.Report.Components.StiText();
            this.Text25.Name = "Text25";
            this.Text25.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text25__GetValue);
            this.Text25.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.ReportSummaryBand1 = new Stimulsoft.Report.Components.StiReportSummaryBand();
            this.ReportSummaryBand1.Name = "ReportSummaryBand1";
            this.Text118 = new Stimulsoft.Report.Components.StiText();
            this.Text118.Name = "Text118";
            this.Text118.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text118__GetValue);
            this.Text26 = new Stimulsoft.Report.Components.StiText();
            this.Text26.Name = "Text26";
            this.Text26.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text26__GetValue);
            this.Text26.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text28 = new Stimulsoft.Report.Components.StiText();
            this.Text28.Name = "Text28";
            this.Text28.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text28__GetValue);
            this.Text28.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text119 = new Stimulsoft.Report.Components.StiText();
            this.Text119.Name = "Text119";
            this.Text119.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text119__GetValue);
            this.Text30 = new Stimulsoft.Report.Components.StiText();
            this.Text30.Name = "Text30";
            this.Text30.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text30__GetValue);
            this.Text30.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text31 = new Stimulsoft.Report.Components.StiText();
            this.Text31.Name = "Text31";
            this.Text31.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text31__GetValue);
            this.Text31.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Balance_por_unidad_de_gestión_del_mes;
            this.Balance_por_unidad_de_gestión_del_mes = new Stimulsoft.Report.Components.StiPage();
            this.Balance_por_unidad_de_gestión_del_mes.Name = "Balance por unidad de gestión del mes";
            this.Balance_por_unidad_de_gestión_del_mes.BeforePrint += new System.EventHandler(this.Balance_por_unidad_de_gestión_del_mes_Conditions);
            this.Balance_por_unidad_de_gestión_del_mes.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Balance_por_unidad_de_gestión_del_mes.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.PageHeaderBand3 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand3.Name = "PageHeaderBand3";
            this.Text34 = new Stimulsoft.Report.Components.StiText();
            this.Text34.Name = "Text34";
            this.Text34.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text34__GetValue);
            this.Text35 = new Stimulsoft.Report.Components.StiText();
            this.Text35.Name = "Text35";
            this.Text35.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text35__GetValue);
            this.Text37 = new Stimulsoft.Report.Components.StiText();
            this.Text37.Name = "Text37";
            this.Text37.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text37__GetValue);
            this.Text37.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text49 = new Stimulsoft.Report.Components.StiText();
            this.Text49.Name = "Text49";
            this.Text49.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text49__GetValue);
            this.Text49.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text54 = new Stimulsoft.Report.Components.StiText();
            this.Text54.Name = "Text54";
            this.Text54.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text54__GetValue);
            this.Text54.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text59 = new Stimulsoft.Report.Components.StiText();
            this.Text59.Name = "Text59";
            this.Text59.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text59__GetValue);
            this.Text59.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            this.Text32 = new Stimulsoft.Report.Components.StiText();
            this.Text32.Name = "Text32";
            this.Text32.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text32__GetValue);
            this.Text32.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text33 = new Stimulsoft.Report.Components.StiText();
            this.Text33.Name = "Text33";
            this.Text33.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text33__GetValue);
            this.GroupHeaderBand4 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand4.Name = "GroupHeaderBand4";
            this.GroupHeaderBand4.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand4__GetValue);
            this.Text60 = new Stimulsoft.Report.Components.StiText();
            this.Text60.Name = "Text60";
            this.Text60.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text60__GetValue);
            this.GroupHeaderBand3 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand3.Name = "GroupHeaderBand3";
            this.GroupHeaderBand3.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand3__GetValue);
            this.HeaderBand1 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand1.Name = "HeaderBand1";
            this.Text36 = new Stimulsoft.Report.Components.StiText();
            this.Text36.Name = "Text36";
            this.Text36.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text36__GetValue);
            this.Text41 = new Stimulsoft.Report.Components.StiText();
            this.Text41.Name = "Text41";
            this.Text41.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text41__GetValue);
            this.Text40 = new Stimulsoft.Report.Components.StiText();
            this.Text40.Name = "Text40";
            this.Text40.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text40__GetValue);
            this.Text252 = new Stimulsoft.Report.Components.StiText();
            this.Text252.Name = "Text252";
            this.Text252.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text252__GetValue);
            this.Text252.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text38 = new Stimulsoft.Report.Components.StiText();
            this.Text38.Name = "Text38";
            this.Text38.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text38__GetValue);
            this.Text39 = new Stimulsoft.Report.Components.StiText();
            this.Text39.Name = "Text39";
            this.Text39.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text39__GetValue);
            this.Text42 = new Stimulsoft.Report.Components.StiText();
            this.Text42.Name = "Text42";
            this.Text42.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text42__GetValue);
            this.Text43 = new Stimulsoft.Report.Components.StiText();
            this.Text43.Name = "Text43";
            this.Text43.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text43__GetValue);
            this.Datasp_lannevex_3 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_3.Name = "Datasp_lannevex_3";
            this.Datasp_lannevex_3.DataSourceName = "sp_lannevex_3";
            this.Datasp_lannevex_3.Sort = new string[] { "ASC", "uni_negocio", "ASC", "naturaleza", "ASC", "cuenta" };
            this.Text44 = new Stimulsoft.Report.Components.StiText();
            this.Text44.Name = "Text44";
            this.Text44.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text44__GetValue);
            this.Text45 = new Stimulsoft.Report.Components.StiText();
            this.Text45.Name = "Text45";
            this.Text45.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text45__GetValue);
            this.Text46 = new Stimulsoft.Report.Components.StiText();
            this.Text46.Name = "Text46";
            this.Text46.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text46__GetValue);
            this.Text46.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text47 = new Stimulsoft.Report.Components.StiText();
            this.Text47.Name = "Text47";
            this.Text47.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text47__GetValue);
            this.Text47.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text48 = new Stimulsoft.Report.Components.StiText();
            this.Text48.Name = "Text48";
            this.Text48.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text48__GetValue);
            this.Text48.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text50 = new Stimulsoft.Report.Components.StiText();
            this.Text50.Name = "Text50";
            this.Text50.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text50__GetValue);
            this.Text50.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text253 = new Stimulsoft.Report.Components.StiText();
            this.Text253.Name = "Text253";
            this.Text253.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text253__GetValue);
            this.GroupFooterBand3 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand3.Name = "GroupFooterBand3";
            this.Text51 = new Stimulsoft.Report.Components.StiText();
            this.Text51.Name = "Text51";
            this.Text51.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text51__GetValue);
            this.Text52 = new Stimulsoft.Report.Components.StiText();
            this.Text52.Name = "Text52";
            this.Text52.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text52__GetValue);
            this.Text52.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text53 = new Stimulsoft.Report.Components.StiText();
            this.Text53.Name = "Text53";
            this.Text53.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text53__GetValue);
            this.Text53.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text254 = new Stimulsoft.Report.Components.StiText();
            this.Text254.Name = "Text254";
            this.Text254.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text254__GetValue);
            this.Text254.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.GroupFooterBand4 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand4.Name = "GroupFooterBand4";
            this.Text120 = new Stimulsoft.Report.Components.StiText();
            this.Text120.Name = "Text120";
            this.Text120.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text120__GetValue);
            this.Text55 = new Stimulsoft.Report.Components.StiText();
            this.Text55.Name = "Text55";
            this.Text55.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text55__GetValue);
            this.Text55.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text56 = new Stimulsoft.Report.Components.StiText();
            this.Text56.Name = "Text56";
            this.Text56.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text56__GetValue);
            this.Text56.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text121 = new Stimulsoft.Report.Components.StiText();
            this.Text121.Name = "Text121";
            this.Text121.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text121__GetValue);
            this.Text57 = new Stimulsoft.Report.Components.StiText();
            this.Text57.Name = "Text57";
            this.Text57.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text57__GetValue);
            this.Text57.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text58 = new Stimulsoft.Report.Components.StiText();
            this.Text58.Name = "Text58";
            this.Text58.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text58__GetValue);
            this.Text58.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Estado_de_Resultado_consolidado_del_mes;
            this.Estado_de_Resultado_consolidado_del_mes = new Stimulsoft.Report.Components.StiPage();
            this.Estado_de_Resultado_consolidado_del_mes.Name = "Estado de Resultado consolidado del mes";
            this.Estado_de_Resultado_consolidado_del_mes.BeforePrint += new System.EventHandler(this.Estado_de_Resultado_consolidado_del_mes_Conditions);
            this.Estado_de_Resultado_consolidado_del_mes.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Estado_de_Resultado_consolidado_del_mes.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.PageHeaderBand4 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand4.Name = "PageHeaderBand4";
            this.Text67 = new Stimulsoft.Report.Components.StiText();
            this.Text67.Name = "Text67";
            this.Text67.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text67__GetValue);
            this.Text68 = new Stimulsoft.Report.Components.StiText();
            this.Text68.Name = "Text68";
            this.Text68.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text68__GetValue);
            this.Text69 = new Stimulsoft.Report.Components.StiText();
            this.Text69.Name = "Text69";
            this.Text69.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text69__GetValue);
            this.Text69.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text70 = new Stimulsoft.Report.Components.StiText();
            this.Text70.Name = "Text70";
            this.Text70.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text70__GetValue);
            this.Text70.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text71 = new Stimulsoft.Report.Components.StiText();
            this.Text71.Name = "Text71";
            this.Text71.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text71__GetValue);
            this.Text71.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text72 = new Stimulsoft.Report.Components.StiText();
            this.Text72.Name = "Text72";
            this.Text72.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text72__GetValue);
            this.Text72.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            this.Text65 = new Stimulsoft.Report.Components.StiText();
            this.Text65.Name = "Text65";
            this.Text65.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text65__GetValue);
            this.Text65.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text66 = new Stimulsoft.Report.Components.StiText();
            this.Text66.Name = "Text66";
            this.Text66.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text66__GetValue);
            this.GroupHeaderBand5 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand5.Name = "GroupHeaderBand5";
            this.GroupHeaderBand5.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand5__GetValue);
            this.HeaderBand2 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand2.Name = "HeaderBand2";
            this.Text73 = new Stimulsoft.Report.Components.StiText();
            this.Text73.Name = "Text73";
            this.Text73.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text73__GetValue);
            this.Text78 = new Stimulsoft.Report.Components.StiText();
            this.Text78.Name = "Text78";
            this.Text78.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text78__GetValue);
            this.Text74 = new Stimulsoft.Report.Components.StiText();
            this.Text74.Name = "Text74";
            this.Text74.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text74__GetValue);
            this.Text75 = new Stimulsoft.Report.Components.StiText();
            this.Text75.Name = "Text75";
            this.Text75.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text75__GetValue);
            this.Text76 = new Stimulsoft.Report.Components.StiText();
            this.Text76.Name = "Text76";
            this.Text76.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text76__GetValue);
            this.Datasp_lannevex_4 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_4.Name = "Datasp_lannevex_4";
            this.Datasp_lannevex_4.DataSourceName = "sp_lannevex_4";
            this.Datasp_lannevex_4.Sort = new string[] { "ASC", "naturaleza", "ASC", "cuenta" };
            this.Text81 = new Stimulsoft.Report.Components.StiText();
            this.Text81.Name = "Text81";
            this.Text81.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text81__GetValue);
            this.Text82 = new Stimulsoft.Report.Components.StiText();
            this.Text82.Name = "Text82";
            this.Text82.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text82__GetValue);
            this.Text83 = new Stimulsoft.Report.Components.StiText();
            this.Text83.Name = "Text83";
            this.Text83.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text83__GetValue);
            this.Text83.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text84 = new Stimulsoft.Report.Components.StiText();
            this.Text84.Name = "Text84";
            this.Text84.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text84__GetValue);
            this.Text84.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text86 = new Stimulsoft.Report.Components.StiText();
            this.Text86.Name = "Text86";
            this.Text86.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text86__GetValue);
            this.Text86.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.GroupFooterBand5 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand5.Name = "GroupFooterBand5";
            this.Text88 = new Stimulsoft.Report.Components.StiText();
            this.Text88.Name = "Text88";
            this.Text88.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text88__GetValue);
            this.Text89 = new Stimulsoft.Report.Components.StiText();
            this.Text89.Name = "Text89";
            this.Text89.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text89__GetValue);
            this.Text89.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text90 = new Stimulsoft.Report.Components.StiText();
            this.Text90.Name = "Text90";
            this.Text90.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text90__GetValue);
            this.Text90.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text91 = new Stimulsoft.Report.Components.StiText();
            this.Text91.Name = "Text91";
            this.Text91.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text91__GetValue);
            this.Text91.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.ReportSummaryBand2 = new Stimulsoft.Report.Components.StiReportSummaryBand();
            this.ReportSummaryBand2.Name = "ReportSummaryBand2";
            this.Text122 = new Stimulsoft.Report.Components.StiText();
            this.Text122.Name = "Text122";
            this.Text122.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text122__GetValue);
            this.Text92 = new Stimulsoft.Report.Components.StiText();
            this.Text92.Name = "Text92";
            this.Text92.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text92__GetValue);
            this.Text92.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text93 = new Stimulsoft.Report.Components.StiText();
            this.Text93.Name = "Text93";
            this.Text93.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text93__GetValue);
            this.Text93.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text123 = new Stimulsoft.Report.Components.StiText();
            this.Text123.Name = "Text123";
            this.Text123.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text123__GetValue);
            this.Text94 = new Stimulsoft.Report.Components.StiText();
            this.Text94.Name = "Text94";
            this.Text94.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text94__GetValue);
            this.Text94.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text95 = new Stimulsoft.Report.Components.StiText();
            this.Text95.Name = "Text95";
            this.Text95.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text95__GetValue);
            this.Text95.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes = new Stimulsoft.Report.Components.StiPage();
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Name = "Estado de Resultado por unidad de gestión del mes";
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.BeforePrint += new System.EventHandler(this.Estado_de_Resultado_por_unidad_de_gestión_del_mes_Conditions);
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.PageHeaderBand5 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand5.Name = "PageHeaderBand5";
            this.Text80 = new Stimulsoft.Report.Components.StiText();
            this.Text80.Name = "Text80";
            this.Text80.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text80__GetValue);
            this.Text85 = new Stimulsoft.Report.Components.StiText();
            this.Text85.Name = "Text85";
            this.Text85.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text85__GetValue);
            this.Text87 = new Stimulsoft.Report.Components.StiText();
            this.Text87.Name = "Text87";
            this.Text87.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text87__GetValue);
            this.Text87.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text96 = new Stimulsoft.Report.Components.StiText();
            this.Text96.Name = "Text96";
            this.Text96.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text96__GetValue);
            this.Text96.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text97 = new Stimulsoft.Report.Components.StiText();
            this.Text97.Name = "Text97";
            this.Text97.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text97__GetValue);
            this.Text97.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text98 = new Stimulsoft.Report.Components.StiText();
            this.Text98.Name = "Text98";
            this.Text98.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text98__GetValue);
            this.Text98.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            this.Text255 = new Stimulsoft.Report.Components.StiText();
            this.Text255.Name = "Text255";
            this.Text255.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text255__GetValue);
            this.Text255.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text256 = new Stimulsoft.Report.Components.StiText();
            this.Text256.Name = "Text256";
            this.Text256.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text256__GetValue);
            this.GroupHeaderBand7 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand7.Name = "GroupHeaderBand7";
            this.GroupHeaderBand7.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand7__GetValue);
            this.Text115 = new Stimulsoft.Report.Components.StiText();
            this.Text115.Name = "Text115";
            this.Text115.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text115__GetValue);
            this.GroupHeaderBand6 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand6.Name = "GroupHeaderBand6";
            this.GroupHeaderBand6.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand6__GetValue);
            this.HeaderBand3 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.HeaderBand3.Name = "HeaderBand3";
            this.Text99 = new Stimulsoft.Report.Components.StiText();
            this.Text99.Name = "Text99";
            this.Text99.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text99__GetValue);
            this.Text103 = new Stimulsoft.Report.Components.StiText();
            this.Text103.Name = "Text103";
            this.Text103.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text103__GetValue);
            this.Text100 = new Stimulsoft.Report.Components.StiText();
            this.Text100.Name = "Text100";
            this.Text100.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text100__GetValue);
            this.Text101 = new Stimulsoft.Report.Components.StiText();
            this.Text101.Name = "Text101";
            this.Text101.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text101__GetValue);
            this.Text102 = new Stimulsoft.Report.Components.StiText();
            this.Text102.Name = "Text102";
            this.Text102.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text102__GetValue);
            this.Datasp_lannevex_5 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_5.Name = "Datasp_lannevex_5";
            this.Datasp_lannevex_5.DataSourceName = "sp_lannevex_5";
            this.Datasp_lannevex_5.Sort = new string[] { "ASC", "uni_negocio", "ASC", "naturaleza", "ASC", "cuenta" };
            this.Text104 = new Stimulsoft.Report.Components.StiText();
            this.Text104.Name = "Text104";
            this.Text104.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text104__GetValue);
            this.Text105 = new Stimulsoft.Report.Components.StiText();
            this.Text105.Name = "Text105";
            this.Text105.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text105__GetValue);
            this.Text106 = new Stimulsoft.Report.Components.StiText();
            this.Text106.Name = "Text106";
            this.Text106.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text106__GetValue);
            this.Text106.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text107 = new Stimulsoft.Report.Components.StiText();
            this.Text107.Name = "Text107";
            this.Text107.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text107__GetValue);
            this.Text107.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text108 = new Stimulsoft.Report.Components.StiText();
            this.Text108.Name = "Text108";
            this.Text108.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text108__GetValue);
            this.Text108.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.GroupFooterBand6 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand6.Name = "GroupFooterBand6";
            this.Text109 = new Stimulsoft.Report.Components.StiText();
            this.Text109.Name = "Text109";
            this.Text109.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text109__GetValue);
            this.Text110 = new Stimulsoft.Report.Components.StiText();
            this.Text110.Name = "Text110";
            this.Text110.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text110__GetValue);
            this.Text110.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text111 = new Stimulsoft.Report.Components.StiText();
            this.Text111.Name = "Text111";
            this.Text111.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text111__GetValue);
            this.Text111.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text112 = new Stimulsoft.Report.Components.StiText();
            this.Text112.Name = "Text112";
            this.Text112.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text112__GetValue);
            this.Text112.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.GroupFooterBand7 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand7.Name = "GroupFooterBand7";
            this.Text124 = new Stimulsoft.Report.Components.StiText();
            this.Text124.Name = "Text124";
            this.Text124.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text124__GetValue);
            this.Text113 = new Stimulsoft.Report.Components.StiText();
            this.Text113.Name = "Text113";
            this.Text113.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text113__GetValue);
            this.Text113.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text114 = new Stimulsoft.Report.Components.StiText();
            this.Text114.Name = "Text114";
            this.Text114.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text114__GetValue);
            this.Text114.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text125 = new Stimulsoft.Report.Components.StiText();
            this.Text125.Name = "Text125";
            this.Text125.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text125__GetValue);
            this.Text116 = new Stimulsoft.Report.Components.StiText();
            this.Text116.Name = "Text116";
            this.Text116.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text116__GetValue);
            this.Text116.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text117 = new Stimulsoft.Report.Components.StiText();
            this.Text117.Name = "Text117";
            this.Text117.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text117__GetValue);
            this.Text117.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión = new Stimulsoft.Report.Components.StiPage();
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Name = "Listado de Ingresos del mes por unidad de gestión";
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.BeforePrint += new System.EventHandler(this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Conditions);
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.PageHeaderBand6 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand6.Name = "PageHeaderBand6";
            this.Text128 = new Stimulsoft.Report.Components.StiText();
            this.Text128.Name = "Text128";
            this.Text128.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text128__GetValue);
            this.Text155 = new Stimulsoft.Report.Components.StiText();
            this.Text155.Name = "Text155";
            this.Text155.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text155__GetValue);
            this.Text157 = new Stimulsoft.Report.Components.StiText();
            this.Text157.Name = "Text157";
            this.Text157.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text157__GetValue);
            this.Text157.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text159 = new Stimulsoft.Report.Components.StiText();
            this.Text159.Name = "Text159";
            this.Text159.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text159__GetValue);
            this.Text160 = new Stimulsoft.Report.Components.StiText();
            this.Text160.Name = "Text160";
            this.Text160.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text160__GetValue);
            this.Text160.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text161 = new Stimulsoft.Report.Components.StiText();
            this.Text161.Name = "Text161";
            this.Text161.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text161__GetValue);
            this.Text161.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text162 = new Stimulsoft.Report.Components.StiText();
            this.Text162.Name = "Text162";
            this.Text162.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text162__GetValue);
            this.Text162.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text163 = new Stimulsoft.Report.Components.StiText();
            this.Text163.Name = "Text163";
            this.Text163.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text163__GetValue);
            this.Text163.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text134 = new Stimulsoft.Report.Components.StiText();
            this.Text134.Name = "Text134";
            this.Text134.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text134__GetValue);
            this.Text174 = new Stimulsoft.Report.Components.StiText();
            this.Text174.Name = "Text174";
            this.Text174.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text174__GetValue);
            this.Text175 = new Stimulsoft.Report.Components.StiText();
            this.Text175.Name = "Text175";
            this.Text175.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text175__GetValue);
            this.Text175.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            this.Text77 = new Stimulsoft.Report.Components.StiText();
            this.Text77.Name = "Text77";
            this.Text77.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text77__GetValue);
            this.Text79 = new Stimulsoft.Report.Components.StiText();
            this.Text79.Name = "Text79";
            this.Text79.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text79__GetValue);
            this.Text79.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            #endregion;

            this.InitializeComponent3();

            #region Init Aggregates;
            this.Text9_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text10_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text21_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text24_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text25_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text26_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text28_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text30_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text30_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text30_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text30_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text31_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text31_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text31_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text31_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text52_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text53_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text254_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text55_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text56_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text57_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text57_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text57_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text57_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text58_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text58_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text58_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text58_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text89_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text90_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text91_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text92_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text93_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text94_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text94_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text94_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text94_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text95_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text95_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text95_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text95_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text110_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text111_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text112_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text113_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text114_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text116_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text116_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text116_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text116_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text117_Sum1 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text117_Sum2 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text117_Sum3 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text117_Sum4 = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            this.Text147_Sum = new Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService();
            #endregion;

            #region Init DataSources;
            this.sp_lannevex_1 = new sp_lannevex_1DataSource();
            this.sp_lannevex_2 = new sp_lannevex_2DataSource();
            this.sp_lannevex_3 = new sp_lannevex_3DataSource();
            this.sp_lannevex_4 = new sp_lannevex_4DataSource();
            this.sp_lannevex_5 = new sp_lannevex_5DataSource();
            this.sp_lannevex_6 = new sp_lannevex_6DataSource();
            this.sp_Registro_Sel = new sp_Registro_SelDataSource();
            #endregion;

            #region Components;
            // The layout has no positions, so each band lists its texts as they read across the page: a two-row column header
            // gives its top row first (CUENTA, MOVIMIENTOS over DEBITOS/CREDITOS, SALDOS over DEUDOR/ACREEDOR, ACUMULADO).
            this.PageHeaderBand2.Components.Clear();
            this.PageHeaderBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text13,
                    this.Text14,
                    this.Text61,
                    this.Text62,
                    this.Text63,
                    this.Text64,
                    this.Text11,
                    this.Text12});
            this.Headersp_lannevex_2.Components.Clear();
            this.Headersp_lannevex_2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Headersp_lannevex_2_cuenta,
                    this.Text16,
                    this.Headersp_lannevex_2_saldo,
                    this.Headersp_lannevex_2_descripcion,
                    this.Headersp_lannevex_2_debe,
                    this.Headersp_lannevex_2_haber,
                    this.Text18,
                    this.Text19});
            this.Datasp_lannevex_2.Components.Clear();
            this.Datasp_lannevex_2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Datasp_lannevex_2_cuenta,
                    this.Datasp_lannevex_2_descripcion,
                    this.Datasp_lannevex_2_debe,
                    this.Datasp_lannevex_2_haber,
                    this.Datasp_lannevex_2_saldo,
                    this.Text17,
                    this.Text15});
            this.GroupFooterBand2.Components.Clear();
            this.GroupFooterBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text20,
                    this.Text21,
                    this.Text24,
                    this.Text25});
            this.ReportSummaryBand1.Components.Clear();
            this.ReportSummaryBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text118,
                    this.Text26,
                    this.Text28,
                    this.Text119,
                    this.Text30,
                    this.Text31});
            this.Balance_consolidado_del_mes.Components.Clear();
            this.Balance_consolidado_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.PageHeaderBand2,
                    this.GroupHeaderBand2,
                    this.Headersp_lannevex_2,
                    this.Datasp_lannevex_2,
                    this.GroupFooterBand2,
                    this.ReportSummaryBand1});
            this.PageHeaderBand3.Components.Clear();
            this.PageHeaderBand3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text34,
                    this.Text35,
                    this.Text37,
                    this.Text49,
                    this.Text54,
                    this.Text59,
                    this.Text32,
                    this.Text33});
            this.GroupHeaderBand4.Components.Clear();
            this.GroupHeaderBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text60});
            this.HeaderBand1.Components.Clear();
            this.HeaderBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text36,
                    this.Text41,
                    this.Text40,
                    this.Text252,
                    this.Text38,
                    this.Text39,
                    this.Text42,
                    this.Text43});
            this.Datasp_lannevex_3.Components.Clear();
            this.Datasp_lannevex_3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text44,
                    this.Text45,
                    this.Text46,
                    this.Text47,
                    this.Text48,
                    this.Text50,
                    this.Text253});
            this.GroupFooterBand3.Components.Clear();
            this.GroupFooterBand3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text51,
                    this.Text52,
                    this.Text53,
                    this.Text254});
            this.GroupFooterBand4.Components.Clear();
            this.GroupFooterBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text120,
                    this.Text55,
                    this.Text56,
                    this.Text121,
                    this.Text57,
                    this.Text58});
            this.Balance_por_unidad_de_gestión_del_mes.Components.Clear();
            this.Balance_por_unidad_de_gestión_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.PageHeaderBand3,
                    this.GroupHeaderBand4,
                    this.GroupHeaderBand3,
                    this.HeaderBand1,
                    this.Datasp_lannevex_3,
                    this.GroupFooterBand3,
                    this.GroupFooterBand4});
            this.PageHeaderBand4.Components.Clear();
            this.PageHeaderBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text67,
                    this.Text68,
                    this.Text69,
                    this.Text70,
                    this.Text71,
                    this.Text72,
                    this.Text65,
                    this.Text66});
            this.HeaderBand2.Components.Clear();
            this.HeaderBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text73,
                    this.Text78,
                    this.Text74,
                    this.Text75,
                    this.Text76});
            this.Datasp_lannevex_4.Components.Clear();
            this.Datasp_lannevex_4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text81,
                    this.Text82,
                    this.Text83,
                    this.Text84,
                    this.Text86});
            this.GroupFooterBand5.Components.Clear();
            this.GroupFooterBand5.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text88,
                    this.Text89,
                    this.Text90,
                    this.Text91});
            this.ReportSummaryBand2.Components.Clear();
            this.ReportSummaryBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text122,
                    this.Text92,
                    this.Text93,
                    this.Text123,
                    this.Text94,
                    this.Text95});
            this.Estado_de_Resultado_consolidado_del_mes.Components.Clear();
            this.Estado_de_Resultado_consolidado_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.PageHeaderBand4,
                    this.GroupHeaderBand5,
                    this.HeaderBand2,
                    this.Datasp_lannevex_4,
                    this.GroupFooterBand5,
                    this.ReportSummaryBand2});
            this.PageHeaderBand5.Components.Clear();
            this.PageHeaderBand5.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text80,
                    this.Text85,
                    this.Text87,
                    this.Text96,
                    this.Text97,
                    this.Text98,
                    this.Text255,
                    this.Text256});
            this.GroupHeaderBand7.Components.Clear();
            this.GroupHeaderBand7.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text115});
            this.HeaderBand3.Components.Clear();
            this.HeaderBand3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text99,
                    this.Text103,
                    this.Text100,
                    this.Text101,
                    this.Text102});
            this.Datasp_lannevex_5.Components.Clear();
            this.Datasp_lannevex_5.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text104,
                    this.Text105,
                    this.Text106,
                    this.Text107,
                    this.Text108});
            this.GroupFooterBand6.Components.Clear();
            this.GroupFooterBand6.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text109,
                    this.Text110,
                    this.Text111,
                    this.Text112});
            this.GroupFooterBand7.Components.Clear();
            this.GroupFooterBand7.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text124,
                    this.Text113,
                    this.Text114,
                    this.Text125,
                    this.Text116,
                    this.Text117});
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Components.Clear();
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.PageHeaderBand5,
                    this.GroupHeaderBand7,
                    this.GroupHeaderBand6,
                    this.HeaderBand3,
                    this.Datasp_lannevex_5,
                    this.GroupFooterBand6,
                    this.GroupFooterBand7});
            this.PageHeaderBand6.Components.Clear();
            this.PageHeaderBand6.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text128,
                    this.Text155,
                    this.Text157,
                    this.Text159,
                    this.Text160,
                    this.Text161,
                    this.Text162,
                    this.Text163,
                    this.Text134,
                    this.Text174,
                    this.Text175,
                    this.Text77,
                    this.Text79});
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Components.Clear();
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.PageHeaderBand6,
                    this.GroupHeaderBand8,
                    this.HeaderBand4,
                    this.DataBand1,
                    this.GroupFooterBand8});
            this.Pages.Clear();
            this.Pages.AddRange(new Stimulsoft.Report.Components.StiPage[] {
                    this.Resumen_rendición_de_cuentas_consolidado,
                    this.Balance_consolidado_del_mes,
                    this.Balance_por_unidad_de_gestión_del_mes,
                    this.Estado_de_Resultado_consolidado_del_mes,
                    this.Estado_de_Resultado_por_unidad_de_gestión_del_mes,
                    this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión});
            #endregion;

            #region Events;
            this.GroupHeaderBand1.BeginRender += new System.EventHandler(this.GroupHeaderBand1__BeginRender);
            this.GroupHeaderBand2.BeginRender += new System.EventHandler(this.GroupHeaderBand2__BeginRender);
            this.Datasp_lannevex_2.BeginRender += new System.EventHandler(this.Datasp_lannevex_2__BeginRender);
            this.GroupHeaderBand3.BeginRender += new System.EventHandler(this.GroupHeaderBand3__BeginRender);
            this.GroupHeaderBand4.BeginRender += new System.EventHandler(this.GroupHeaderBand4__BeginRender);
            this.GroupHeaderBand5.BeginRender += new System.EventHandler(this.GroupHeaderBand5__BeginRender);
            this.Datasp_lannevex_4.BeginRender += new System.EventHandler(this.Datasp_lannevex_4__BeginRender);
            this.GroupHeaderBand6.BeginRender += new System.EventHandler(this.GroupHeaderBand6__BeginRender);
            this.GroupHeaderBand7.BeginRender += new System.EventHandler(this.GroupHeaderBand7__BeginRender);
            this.GroupHeaderBand8.BeginRender += new System.EventHandler(this.GroupHeaderBand8__BeginRender);
            this.GroupHeaderBand1.EndRender += new System.EventHandler(this.GroupHeaderBand1__EndRender);
            this.GroupHeaderBand2.EndRender += new System.EventHandler(this.GroupHeaderBand2__EndRender);
            this.Datasp_lannevex_2.EndRender += new System.EventHandler(this.Datasp_lannevex_2__EndRender);
            this.GroupHeaderBand3.EndRender += new System.EventHandler(this.GroupHeaderBand3__EndRender);
            this.GroupHeaderBand4.EndRender += new System.EventHandler(this.GroupHeaderBand4__EndRender);
            this.GroupHeaderBand5.EndRender += new System.EventHandler(this.GroupHeaderBand5__EndRender);
            this.Datasp_lannevex_4.EndRender += new System.EventHandler(this.Datasp_lannevex_4__EndRender);
            this.GroupHeaderBand6.EndRender += new System.EventHandler(this.GroupHeaderBand6__EndRender);
            this.GroupHeaderBand7.EndRender += new System.EventHandler(this.GroupHeaderBand7__EndRender);
            this.GroupHeaderBand8.EndRender += new System.EventHandler(this.GroupHeaderBand8__EndRender);
            this.GroupHeaderBand1.Rendering += new System.EventHandler(this.GroupHeaderBand1__Rendering);
            this.GroupHeaderBand2.Rendering += new System.EventHandler(this.GroupHeaderBand2__Rendering);
            this.Datasp_lannevex_2.Rendering += new System.EventHandler(this.Datasp_lannevex_2__Rendering);
            this.GroupHeaderBand3.Rendering += new System.EventHandler(this.GroupHeaderBand3__Rendering);
            this.GroupHeaderBand4.Rendering += new System.EventHandler(this.GroupHeaderBand4__Rendering);
            this.GroupHeaderBand5.Rendering += new System.EventHandler(this.GroupHeaderBand5__Rendering);
            this.Datasp_lannevex_4.Rendering += new System.EventHandler(this.Datasp_lannevex_4__Rendering);
            this.GroupHeaderBand6.Rendering += new System.EventHandler(this.GroupHeaderBand6__Rendering);
            this.GroupHeaderBand7.Rendering += new System.EventHandler(this.GroupHeaderBand7__Rendering);
            this.GroupHeaderBand8.Rendering += new System.EventHandler(this.GroupHeaderBand8__Rendering);
            #endregion;

            #region Dictionary;
            this.sp_lannevex_1.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            this.DataSources.Add(this.sp_lannevex_1);
            this.sp_lannevex_2.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            this.DataSources.Add(this.sp_lannevex_2);
            this.sp_lannevex_3.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            this.DataSources.Add(this.sp_lannevex_3);
            this.sp_lannevex_4.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            this.DataSources.Add(this.sp_lannevex_4);
            this.sp_lannevex_5.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            this.DataSources.Add(this.sp_lannevex_5);
            this.sp_lannevex_6.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
                    new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            this.DataSources.Add(this.sp_lannevex_6);
            this.DataSources.Add(this.sp_Registro_Sel);
            this.Dictionary.Databases.Add(new Stimulsoft.Report.Dictionary.StiSqlDatabase("ConexiónPeldarexAlremex", "ConexiónPeldarexAlremex", "Integrated Security=False;Data Source=sqlserver.example\\INSTANCIA2014;Initial C" +
                        "atalog=PRIXUS_DEMO;Persist Security Info=False", false));
            this.sp_lannevex_1.Connecting += new System.EventHandler(this.Getsp_lannevex_1_SqlCommand);
            this.sp_lannevex_2.Connecting += new System.EventHandler(this.Getsp_lannevex_2_SqlCommand);
            this.sp_lannevex_3.Connecting += new System.EventHandler(this.Getsp_lannevex_3_SqlCommand);
            this.sp_lannevex_4.Connecting += new System.EventHandler(this.Getsp_lannevex_4_SqlCommand);
            this.sp_lannevex_5.Connecting += new System.EventHandler(this.Getsp_lannevex_5_SqlCommand);
            this.sp_lannevex_6.Connecting += new System.EventHandler(this.Getsp_lannevex_6_SqlCommand);
            this.sp_Registro_Sel.Connecting += new System.EventHandler(this.Getsp_Registro_Sel_SqlCommand);
            #endregion;
        }
    }
}
