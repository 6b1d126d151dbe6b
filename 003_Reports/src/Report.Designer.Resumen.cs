/*
 * Builds page 1 of the report, titled "Resumen rendición de cuentas consolidado", in code.
 * InitializeComponent2 creates the page and its page header, group header, column header, data and
 * group footer bands with their text cells, gives each cell a Name, a GetValue handler and
 * sometimes a text format, and then nests the cells in their bands and the bands in the page. Rows
 * come from the data source named sp_lannevex_1, ordered by tipo and then cuenta. At render time
 * three GroupHeaderBand1 handlers work in turn: they reset two accumulators, feed them from the
 * acumulado and saldo columns on each Rendering pass, and then hand Text9 and Text10 their closing
 * text. The Page and Parent links of these components are set later, in InitializeComponent7.
 */
namespace Reports
{
    using System;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Components;

    public partial class Report : Stimulsoft.Report.StiReport
    {
        /// <summary>
        /// Page 1, Resumen rendición de cuentas consolidado, the same in both layouts of the pack (003 and its earlier
        /// revision 002, which links this file): the page, its bands and texts with their Names, text formats and handlers,
        /// and the texts each band holds.
        /// </summary>
        private void InitializeComponent2()
        {
            #region Init Resumen_rendición_de_cuentas_consolidado;
            this.Resumen_rendición_de_cuentas_consolidado = new Stimulsoft.Report.Components.StiPage();
            // Name is the string the engine and designer show for the page. It keeps the title's
            // spaces and accent, while the C# field uses underscores in their place, so code
            // refers to the field and the report refers to this string.
            this.Resumen_rendición_de_cuentas_consolidado.Name = "Resumen rendición de cuentas consolidado";
            // The page's BeforePrint event runs
            // Resumen_rendición_de_cuentas_consolidado_Conditions before the page is output, so
            // whatever that handler sets on the page takes effect before its content is drawn.
            this.Resumen_rendición_de_cuentas_consolidado.BeforePrint += new System.EventHandler(this.Resumen_rendición_de_cuentas_consolidado_Conditions);
            // StiBorderSides.None draws no side at all, so the width of 2 and the black colour
            // have no visible effect unless sides are added.
            this.Resumen_rendición_de_cuentas_consolidado.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            // A transparent brush leaves the page background unfilled.
            this.Resumen_rendición_de_cuentas_consolidado.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion;

            #region Init PageHeaderBand1;
            // A page header band prints at the top of every page rendered from this page, so the
            // ten cells added to it at the end of this method repeat on each of them.
            this.PageHeaderBand1 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            this.PageHeaderBand1.Name = "PageHeaderBand1";
            #endregion;

            #region Init Text1;
            this.Text1 = new Stimulsoft.Report.Components.StiText();
            this.Text1.Name = "Text1";
            // Each text cell gets its text from a GetValue handler at render time. Text1 sets no
            // TextFormat, so the string that handler produces prints unchanged.
            this.Text1.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text1__GetValue);
            #endregion;

            #region Init Text2;
            this.Text2 = new Stimulsoft.Report.Components.StiText();
            this.Text2.Name = "Text2";
            this.Text2.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text2__GetValue);
            #endregion;

            #region Init Text4;
            this.Text4 = new Stimulsoft.Report.Components.StiText();
            this.Text4.Name = "Text4";
            this.Text4.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text4__GetValue);
            // StiGeneralFormatService applies no number or date pattern, so the value is shown in
            // its general form. In this header Text4, Text23, Text27, Text6, Text29 and Text7 use
            // it, while Text1, Text2, Text22 and Text3 set no format.
            this.Text4.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text22;
            this.Text22 = new Stimulsoft.Report.Components.StiText();
            this.Text22.Name = "Text22";
            this.Text22.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text22__GetValue);
            #endregion;

            #region Init Text23;
            this.Text23 = new Stimulsoft.Report.Components.StiText();
            this.Text23.Name = "Text23";
            this.Text23.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text23__GetValue);
            this.Text23.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text27;
            this.Text27 = new Stimulsoft.Report.Components.StiText();
            this.Text27.Name = "Text27";
            this.Text27.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text27__GetValue);
            this.Text27.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text6;
            this.Text6 = new Stimulsoft.Report.Components.StiText();
            this.Text6.Name = "Text6";
            this.Text6.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text6__GetValue);
            this.Text6.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text29;
            this.Text29 = new Stimulsoft.Report.Components.StiText();
            this.Text29.Name = "Text29";
            this.Text29.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text29__GetValue);
            this.Text29.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init Text3;
            this.Text3 = new Stimulsoft.Report.Components.StiText();
            this.Text3.Name = "Text3";
            this.Text3.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text3__GetValue);
            #endregion;

            #region Init Text7;
            this.Text7 = new Stimulsoft.Report.Components.StiText();
            this.Text7.Name = "Text7";
            this.Text7.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text7__GetValue);
            this.Text7.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiGeneralFormatService();
            #endregion;

            #region Init GroupHeaderBand1;
            this.GroupHeaderBand1 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            this.GroupHeaderBand1.Name = "GroupHeaderBand1";
            // The group header's GetValue uses StiValueEventHandler and supplies the group's
            // condition value for each row. A new group starts whenever that value differs from
            // the previous row's. For values A, A, B, A the rows form three groups, which is why
            // the data band sorts on its group keys first.
            this.GroupHeaderBand1.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand1__GetValue);
            #endregion;

            #region Init Headersp_lannevex_1;
            // Headersp_lannevex_1 is a column header band that prints titles above the data rows.
            // Its four cells match in count the four cells of Datasp_lannevex_1.
            this.Headersp_lannevex_1 = new Stimulsoft.Report.Components.StiHeaderBand();
            this.Headersp_lannevex_1.Name = "Headersp_lannevex_1";
            #endregion;

            #region Init Headersp_lannevex_1_cuenta;
            this.Headersp_lannevex_1_cuenta = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_1_cuenta.Name = "Headersp_lannevex_1_cuenta";
            // Header cells set no TextFormat, so the title strings their handlers return print as
            // they are.
            this.Headersp_lannevex_1_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_1_cuenta__GetValue);
            #endregion;

            #region Init Headersp_lannevex_1_descripcion;
            this.Headersp_lannevex_1_descripcion = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_1_descripcion.Name = "Headersp_lannevex_1_descripcion";
            this.Headersp_lannevex_1_descripcion.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_1_descripcion__GetValue);
            #endregion;

            #region Init Headersp_lannevex_1_saldo;
            this.Headersp_lannevex_1_saldo = new Stimulsoft.Report.Components.StiText();
            this.Headersp_lannevex_1_saldo.Name = "Headersp_lannevex_1_saldo";
            this.Headersp_lannevex_1_saldo.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Headersp_lannevex_1_saldo__GetValue);
            #endregion;

            #region Init Text5;
            this.Text5 = new Stimulsoft.Report.Components.StiText();
            this.Text5.Name = "Text5";
            this.Text5.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text5__GetValue);
            #endregion;

            #region Init Datasp_lannevex_1;
            // Each data band sorts on its groups' keys first, so every group's rows come together.
            this.Datasp_lannevex_1 = new Stimulsoft.Report.Components.StiDataBand();
            this.Datasp_lannevex_1.Name = "Datasp_lannevex_1";
            // DataSourceName binds the band to the dictionary source named sp_lannevex_1. The band
            // prints once per record, and on each pass the sp_lannevex_1 field read in
            // GroupHeaderBand1__Rendering exposes that record's columns.
            this.Datasp_lannevex_1.DataSourceName = "sp_lannevex_1";
            // Sort entries come in pairs, direction first and then column: tipo ascending, with
            // cuenta ascending to break ties. Rows (tipo 2, cuenta 10), (1, 30) and (1, 20) print
            // as (1, 20), (1, 30), (2, 10).
            this.Datasp_lannevex_1.Sort = new string[] { "ASC", "tipo", "ASC", "cuenta" };
            #endregion;

            #region Init Datasp_lannevex_1_cuenta;
            this.Datasp_lannevex_1_cuenta = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_1_cuenta.Name = "Datasp_lannevex_1_cuenta";
            // Data cells read the current record's columns through their GetValue handlers, once
            // per printed row.
            this.Datasp_lannevex_1_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_1_cuenta__GetValue);
            #endregion;

            #region Init Datasp_lannevex_1_descripcion;
            this.Datasp_lannevex_1_descripcion = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_1_descripcion.Name = "Datasp_lannevex_1_descripcion";
            this.Datasp_lannevex_1_descripcion.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_1_descripcion__GetValue);
            #endregion;

            #region Init Datasp_lannevex_1_saldo;
            this.Datasp_lannevex_1_saldo = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_1_saldo.Name = "Datasp_lannevex_1_saldo";
            this.Datasp_lannevex_1_saldo.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Datasp_lannevex_1_saldo__GetValue);
            // The number format uses a comma as decimal separator and zero decimal digits, a dot
            // as group separator in groups of three, grouping on and local settings off, and it
            // shows a single space for a null. So 1234567 prints as "1.234.567", no decimals ever
            // appear, and a null leaves the cell blank.
            this.Datasp_lannevex_1_saldo.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text8;
            this.Text8 = new Stimulsoft.Report.Components.StiText();
            this.Text8.Name = "Text8";
            this.Text8.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text8__GetValue);
            // Text8 uses the same numeric format as saldo, so both figures in a row group their
            // thousands the same way.
            this.Text8.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init GroupFooterBand1;
            this.GroupFooterBand1 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // GroupFooterBand1 prints after the last row of each group and carries the group's two
            // closing figures, Text9 and Text10.
            this.GroupFooterBand1.Name = "GroupFooterBand1";
            #endregion;

            #region Init Text9;
            this.Text9 = new Stimulsoft.Report.Components.StiText();
            this.Text9.Name = "Text9";
            this.Text9.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text9__GetValue);
            // Text9 shows the figure built from the acumulado column in
            // GroupHeaderBand1__Rendering. Its text is supplied in GroupHeaderBand1__EndRender,
            // not row by row.
            this.Text9.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Text10;
            this.Text10 = new Stimulsoft.Report.Components.StiText();
            this.Text10.Name = "Text10";
            this.Text10.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text10__GetValue);
            // Text10 is the saldo counterpart of Text9. It is fed through Text10_Sum1 and
            // formatted the same way.
            this.Text10.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            #endregion;

            #region Init Resumen_rendición_de_cuentas_consolidado_Watermark;
            // The watermark object is only created here. InitializeComponent7 attaches it to the
            // page.
            this.Resumen_rendición_de_cuentas_consolidado_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            #endregion;

            // PageHeaderBand1 receives its ten cells from the list below, and none of them is
            // placed in any other band.
            this.PageHeaderBand1.Components.Clear();
            // The order of the components in this array sets their order inside the band, which
            // matters for drawing and export when cells overlap.
            this.PageHeaderBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text1,
                    this.Text2,
                    this.Text4,
                    this.Text22,
                    this.Text23,
                    this.Text27,
                    this.Text6,
                    this.Text29,
                    this.Text3,
                    this.Text7});
            // The column header gets four cells, the same count as the data band below.
            this.Headersp_lannevex_1.Components.Clear();
            this.Headersp_lannevex_1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Headersp_lannevex_1_cuenta,
                    this.Headersp_lannevex_1_descripcion,
                    this.Headersp_lannevex_1_saldo,
                    this.Text5});
            this.Datasp_lannevex_1.Components.Clear();
            this.Datasp_lannevex_1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Datasp_lannevex_1_cuenta,
                    this.Datasp_lannevex_1_descripcion,
                    this.Datasp_lannevex_1_saldo,
                    this.Text8});
            // Only Text9 and Text10 belong to the footer, and their texts are the ones
            // GroupHeaderBand1__EndRender sets.
            this.GroupFooterBand1.Components.Clear();
            this.GroupFooterBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text9,
                    this.Text10});
            // No report summary band is added to this page, so its closing figures are printed per
            // group only, in GroupFooterBand1.
            this.Resumen_rendición_de_cuentas_consolidado.Components.Clear();
            // The band order within a page sets the order in which the bands render: page header,
            // group header, column header, data, group footer, and then the report summary when
            // there is one.
            this.Resumen_rendición_de_cuentas_consolidado.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.PageHeaderBand1,
                    this.GroupHeaderBand1,
                    this.Headersp_lannevex_1,
                    this.Datasp_lannevex_1,
                    this.GroupFooterBand1});
        }

        /// <summary>
        /// This handler fires for every data row of the group, so each accumulator adds every row
        /// of its group. The two calls feed separate accumulators, so their
        /// order does not matter.
        /// </summary>
        public void GroupHeaderBand1__Rendering(object sender, System.EventArgs e)
        {
            // Reads acumulado from the record the data source is positioned on and passes it to
            // Text9_Sum1. Because BeginRender reset Text9_Sum1, its state covers only the passes
            // since then.
            this.Text9_Sum1.CalcItem(this.sp_lannevex_1.acumulado);
            // Passes saldo into Text10_Sum1 the same way, so Text9 and Text10 follow two different
            // columns of the same rows.
            this.Text10_Sum1.CalcItem(this.sp_lannevex_1.saldo);
        }

        /// <summary>
        /// Runs when GroupHeaderBand1 starts rendering, before its Rendering passes, so both
        /// accumulators start empty for the passes that follow.
        /// </summary>
        public void GroupHeaderBand1__BeginRender(object sender, EventArgs e)
        {

            // Init clears Text9_Sum1. Without it, state left from an earlier rendering would be
            // added to the new figures.
            Text9_Sum1.Init();
            // Blanks Text9 until EndRender supplies its closing text, so no stale value shows in
            // the meantime.
            Text9.TextValue = "";
            Text10_Sum1.Init();
            Text10.TextValue = "";
        }

        /// <summary>
        /// Runs after GroupHeaderBand1's Rendering passes, when both accumulators hold everything
        /// fed to them since BeginRender.
        /// </summary>
        public void GroupHeaderBand1__EndRender(object sender, EventArgs e)
        {
            // SetText gives Text9 the delegate Text9_GetValue_End in place of a fixed string.
            // Text9's text then comes from that method, after the Rendering passes have fed
            // Text9_Sum1, rather than from the empty string set in BeginRender.
            Text9.SetText(new StiGetValue(Text9_GetValue_End));
            // Same for Text10 and its delegate Text10_GetValue_End, which replaces the blank set
            // at the start of the group.
            Text10.SetText(new StiGetValue(Text10_GetValue_End));
        }
    }
}
