/*
 * Builds the report's object tree in code. Each band is filled with its text cells, each page with
 * its bands, and the report with its eleven pages in print order. It then registers twelve SQL
 * data sources with typed columns in the report dictionary, adds one SQL database entry, and
 * attaches a Connecting handler to every source. Every sp_lannevex source declares the same two
 * parameters, @mes and @periodo. Collections are cleared before they are filled, so each one ends
 * up holding exactly the members listed here. Every component field must already hold an instance
 * before this method runs.
 */
namespace Reports
{
    using System;
    using System.Collections.Generic;
    using System.Drawing.Drawing2D;
    using System.Windows.Forms;
    using Stimulsoft.Base;
    using Stimulsoft.Base.Drawing;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Dictionary;
    using Stimulsoft.Report.Components;
    using Stimulsoft.Report.Chart;
    using Stimulsoft.Report.Maps;

    public partial class Report : StiReport
    {
        /// <summary>
        /// Builds the tree from the leaves up: cells into bands, bands into pages, pages into the
        /// report. It then builds the dictionary of sources and the database. The layout steps and
        /// the dictionary steps touch different collections, so either block can be edited on its
        /// own. A band reaches the output only through the page that lists it.
        /// </summary>
        public void InitializeComponent8() {
            // HeaderBand1 is one of the eight bands listed on the per-unit balance page. It
            // receives three title cells here, while the detail band below it gets four cells.
            this.HeaderBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text36,
            this.Text18,
            this.Text19});
            // Clearing before AddRange leaves the band holding only the four listed cells. Without
            // it, running this setup again would append a second copy of each cell to the same
            // band.
            this.Datasp_lannevex_3.Components.Clear();
            // These are the detail cells of the per-unit balance. The band's name ties it to
            // sp_lannevex_3, whose rows carry uni_negocio and desc_unineg for grouping by
            // management unit.
            this.Datasp_lannevex_3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text44,
            this.Text45,
            this.Text48,
            this.Text253});
            // GroupFooterBand3 is the inner footer on the per-unit balance page. It is listed
            // right after the data band, so it prints when the inner group's value changes, before
            // the outer footer.
            this.GroupFooterBand3.Components.Clear();
            // Three cells, the same count as the title row in HeaderBand1 and the report summary
            // below.
            this.GroupFooterBand3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text51,
            this.Text52,
            this.Text53});
            // GroupFooterBand4 closes the outer group on the per-unit balance page. Its three
            // cells print once per outer group value, after the last inner footer of that value.
            this.GroupFooterBand4.Components.Clear();
            this.GroupFooterBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text120,
            this.Text30,
            this.Text31});
            // ReportSummaryBand3 prints once, after every row and group footer of the page's data.
            // Its three cells follow the same three-cell pattern as the group footers.
            this.ReportSummaryBand3.Components.Clear();
            this.ReportSummaryBand3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text25,
            this.Text26,
            this.Text28});
            // The order of this list sets the group nesting. GroupHeaderBand4 comes before
            // GroupHeaderBand3, so 4 is outer and 3 is inner, and the footers come back in
            // reverse, 3 then 4. With outer values A and B, output runs: header4 A, header3, rows,
            // footer3, footer4, then the same for B, then the summary once.
            this.Balance_por_unidad_de_gestión_del_mes.Components.Clear();
            // Eight bands in total: page header, two group headers, column header, data, two group
            // footers and the summary. To add a group level, insert its header next to the others
            // and its footer at the mirrored position, or the footers will close the wrong groups.
            this.Balance_por_unidad_de_gestión_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand3,
            this.GroupHeaderBand4,
            this.GroupHeaderBand3,
            this.HeaderBand1,
            this.Datasp_lannevex_3,
            this.GroupFooterBand3,
            this.GroupFooterBand4,
            this.ReportSummaryBand3});
            // PageHeaderBand4 repeats at the top of every printed page of the consolidated income
            // statement. It carries eight cells, the same count as PageHeaderBand3's sibling
            // headers on the balance pages built with this pattern.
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
            // HeaderBand2 holds three column titles above the four detail cells of the
            // consolidated income statement.
            this.HeaderBand2.Components.Clear();
            this.HeaderBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text73,
            this.Text38,
            this.Text39});
            // Detail cells for the consolidated income statement. The band's name ties it to
            // sp_lannevex_4, which has no management-unit columns, so there is only one group level
            // here.
            this.Datasp_lannevex_4.Components.Clear();
            this.Datasp_lannevex_4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text81,
            this.Text82,
            this.Text83,
            this.Text86});
            // GroupFooterBand5 is the only footer on this page, so it pairs with GroupHeaderBand5,
            // the only group header listed there.
            this.GroupFooterBand5.Components.Clear();
            this.GroupFooterBand5.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text88,
            this.Text41,
            this.Text40});
            // ReportSummaryBand2 prints once after all the page's data. Its three cells mirror the
            // three in GroupFooterBand5.
            this.ReportSummaryBand2.Components.Clear();
            this.ReportSummaryBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text42,
            this.Text43,
            this.Text46});
            // With only GroupHeaderBand5 and GroupFooterBand5, each group value yields: group
            // header, column header, rows, footer. The summary comes once at the end.
            this.Estado_de_Resultado_consolidado_del_mes.Components.Clear();
            this.Estado_de_Resultado_consolidado_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand4,
            this.GroupHeaderBand5,
            this.HeaderBand2,
            this.Datasp_lannevex_4,
            this.GroupFooterBand5,
            this.ReportSummaryBand2});
            // PageHeaderBand5 holds eight cells and opens the per-unit income statement page. That
            // page uses the same two-level layout as the per-unit balance page.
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
            // GroupHeaderBand7 gets a single cell. It is listed before GroupHeaderBand6 on its
            // page, which makes it the outer group there.
            this.GroupHeaderBand7.Components.Clear();
            this.GroupHeaderBand7.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text115});
            // HeaderBand3 holds three column titles above the four detail cells bound to
            // sp_lannevex_5.
            this.HeaderBand3.Components.Clear();
            this.HeaderBand3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text99,
            this.Text58,
            this.Text74});
            // Detail cells of the per-unit income statement, one printed set per row of the band's
            // source.
            this.Datasp_lannevex_5.Components.Clear();
            this.Datasp_lannevex_5.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text104,
            this.Text105,
            this.Text75,
            this.Text76});
            // GroupFooterBand6 is listed first after the data band, so it closes the inner group,
            // GroupHeaderBand6.
            this.GroupFooterBand6.Components.Clear();
            this.GroupFooterBand6.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text109,
            this.Text56,
            this.Text57});
            // GroupFooterBand7 closes the outer group, GroupHeaderBand7, after all of that group's
            // inner footers.
            this.GroupFooterBand7.Components.Clear();
            this.GroupFooterBand7.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text47,
            this.Text50,
            this.Text55});
            // ReportSummaryBand4 prints once after every group of the per-unit income statement.
            this.ReportSummaryBand4.Components.Clear();
            this.ReportSummaryBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text78,
            this.Text84,
            this.Text89});
            // Same shape as the per-unit balance page: outer header 7, inner header 6, then
            // footers 6 and 7. Swapping either pair breaks the pairing between group headers and
            // footers.
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Components.Clear();
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand5,
            this.GroupHeaderBand7,
            this.GroupHeaderBand6,
            this.HeaderBand3,
            this.Datasp_lannevex_5,
            this.GroupFooterBand6,
            this.GroupFooterBand7,
            this.ReportSummaryBand4});
            // PageHeaderBand6 carries thirteen cells, the same count as PageHeaderBand7 and
            // PageHeaderBand8. The three listing pages share one header layout.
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
            // The income listing page has five bands and no report summary. One group level
            // (header 8, footer 8) wraps the column header and the detail rows.
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Components.Clear();
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand6,
            this.GroupHeaderBand8,
            this.HeaderBand4,
            this.DataBand1,
            this.GroupFooterBand8});
            // PageHeaderBand7 repeats on every printed page of the expenses listing, with the same
            // thirteen-cell layout as the income listing.
            this.PageHeaderBand7.Components.Clear();
            this.PageHeaderBand7.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text126,
            this.Text127,
            this.Text130,
            this.Text132,
            this.Text133,
            this.Text146,
            this.Text148,
            this.Text149,
            this.Text150,
            this.Text172,
            this.Text173,
            this.Text129,
            this.Text131});
            // Five column titles, one for each of the five cells in DataBand2. Adding a detail
            // column normally means adding a title here as well.
            this.HeaderBand5.Components.Clear();
            this.HeaderBand5.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text151,
            this.Text152,
            this.Text153,
            this.Text154,
            this.Text164});
            // DataBand2 prints these five cells once for each row of its bound source.
            this.DataBand2.Components.Clear();
            this.DataBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text165,
            this.Text166,
            this.Text167,
            this.Text168,
            this.Text169});
            // GroupFooterBand9 has two cells, one fewer than the group footers on the statement
            // pages.
            this.GroupFooterBand9.Components.Clear();
            this.GroupFooterBand9.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text170,
            this.Text171});
            // Same five-band structure as the income listing: page header, group header 9, column
            // header, data, group footer 9.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Components.Clear();
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand7,
            this.GroupHeaderBand9,
            this.HeaderBand5,
            this.DataBand2,
            this.GroupFooterBand9});
            // PageHeaderBand8 is the thirteen-cell page header of the transfers listing.
            this.PageHeaderBand8.Components.Clear();
            this.PageHeaderBand8.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text176,
            this.Text177,
            this.Text178,
            this.Text179,
            this.Text180,
            this.Text181,
            this.Text182,
            this.Text183,
            this.Text184,
            this.Text185,
            this.Text186,
            this.Text187,
            this.Text188});
            // HeaderBand6 holds five titles, matching the five detail cells of DataBand3.
            this.HeaderBand6.Components.Clear();
            this.HeaderBand6.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text189,
            this.Text190,
            this.Text191,
            this.Text192,
            this.Text193});
            // DataBand3 prints one set of five cells per row of its source.
            this.DataBand3.Components.Clear();
            this.DataBand3.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text194,
            this.Text195,
            this.Text196,
            this.Text197,
            this.Text198});
            // GroupFooterBand10 closes group 10 with two cells.
            this.GroupFooterBand10.Components.Clear();
            this.GroupFooterBand10.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text199,
            this.Text200});
            // Third page with the listing layout: one group level (10) around the column header
            // and detail rows, and no summary band.
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Components.Clear();
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand8,
            this.GroupHeaderBand10,
            this.HeaderBand6,
            this.DataBand3,
            this.GroupFooterBand10});
            // PageHeaderBand11 has only three cells, far fewer than the listing pages.
            this.PageHeaderBand11.Components.Clear();
            this.PageHeaderBand11.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text156,
            this.Text158,
            this.Text258});
            // HeaderBand8 holds four titles, matching the four cells in DataBand5.
            this.HeaderBand8.Components.Clear();
            this.HeaderBand8.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text265,
            this.Text266,
            this.Text267,
            this.Text268});
            // DataBand5 prints its four cells once per row of its source.
            this.DataBand5.Components.Clear();
            this.DataBand5.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text269,
            this.Text270,
            this.Text271,
            this.Text272});
            // GroupFooterBand17 closes group 17 with three cells.
            this.GroupFooterBand17.Components.Clear();
            this.GroupFooterBand17.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text273,
            this.Text274,
            this.Text257});
            // Five bands with one group level (17) around the column header and data, and no
            // report summary.
            this.Centralización_de_Remuneraciones_Consolidado.Components.Clear();
            this.Centralización_de_Remuneraciones_Consolidado.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand11,
            this.GroupHeaderBand17,
            this.HeaderBand8,
            this.DataBand5,
            this.GroupFooterBand17});
            // PageHeaderBand9 holds eight cells and heads the detail version of the fixed-fund
            // form.
            this.PageHeaderBand9.Components.Clear();
            this.PageHeaderBand9.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text203,
            this.Text204,
            this.Text205,
            this.Text206,
            this.Text207,
            this.Text208,
            this.Text201,
            this.Text202});
            // First of three group headers on this page, and so the outermost level. It holds two
            // cells.
            this.GroupHeaderBand11.Components.Clear();
            this.GroupHeaderBand11.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text209,
            this.Text210});
            // GroupHeaderBand12 is the middle level, nested inside group 11.
            this.GroupHeaderBand12.Components.Clear();
            this.GroupHeaderBand12.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text211,
            this.Text212});
            // GroupHeaderBand13 is the innermost level. It is the last header before the column
            // header and the data rows, and has three cells.
            this.GroupHeaderBand13.Components.Clear();
            this.GroupHeaderBand13.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text213,
            this.Text214,
            this.Text215});
            // These header and data cells are named after sp_lannevex_12 columns (fecha, numero,
            // glosa_linea, cuenta, debe, haber). Renaming a column in the source requires renaming
            // the bound expressions, not these components.
            this.Headersp_lannevex_12.Components.Clear();
            this.Headersp_lannevex_12.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Headersp_lannevex_12_fecha,
            this.Headersp_lannevex_12_numero,
            this.Headersp_lannevex_12_glosa_linea,
            this.Headersp_lannevex_12_cuenta,
            this.Headersp_lannevex_12_debe,
            this.Headersp_lannevex_12_haber});
            // Each data cell shares its column suffix with a header cell in Headersp_lannevex_12,
            // so the header and data rows describe the same six fields.
            this.Datasp_lannevex_12.Components.Clear();
            this.Datasp_lannevex_12.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Datasp_lannevex_12_fecha,
            this.Datasp_lannevex_12_numero,
            this.Datasp_lannevex_12_glosa_linea,
            this.Datasp_lannevex_12_cuenta,
            this.Datasp_lannevex_12_debe,
            this.Datasp_lannevex_12_haber});
            // GroupFooterBand13 is the first footer after the data, so it closes the innermost
            // group, 13.
            this.GroupFooterBand13.Components.Clear();
            this.GroupFooterBand13.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text216,
            this.Text217});
            // Footers appear as 13, 12, 11, the exact reverse of headers 11, 12, 13. When group
            // 13's value changes inside the same 11 and 12, only footer 13 prints. When group 11
            // changes, footers 13, 12 and 11 all print, in that order.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Components.Clear();
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand9,
            this.GroupHeaderBand11,
            this.GroupHeaderBand12,
            this.GroupHeaderBand13,
            this.Headersp_lannevex_12,
            this.Datasp_lannevex_12,
            this.GroupFooterBand13,
            this.GroupFooterBand12,
            this.GroupFooterBand11});
            // PageHeaderBand10 holds eight cells and heads the summary version of the fixed-fund
            // form.
            this.PageHeaderBand10.Components.Clear();
            this.PageHeaderBand10.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text218,
            this.Text219,
            this.Text220,
            this.Text221,
            this.Text222,
            this.Text223,
            this.Text224,
            this.Text225});
            // GroupHeaderBand14 is the outermost of three group levels on the summary form.
            this.GroupHeaderBand14.Components.Clear();
            this.GroupHeaderBand14.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text226,
            this.Text227});
            // GroupHeaderBand15 is the middle level.
            this.GroupHeaderBand15.Components.Clear();
            this.GroupHeaderBand15.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text228,
            this.Text229});
            // GroupHeaderBand16 is the innermost level, listed just before the column header.
            this.GroupHeaderBand16.Components.Clear();
            this.GroupHeaderBand16.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text230,
            this.Text231,
            this.Text232});
            // Eight column titles, matching the eight cells of DataBand4 below.
            this.HeaderBand7.Components.Clear();
            this.HeaderBand7.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text233,
            this.Text234,
            this.Text235,
            this.Text236,
            this.Text237,
            this.Text238,
            this.Text247,
            this.Text249});
            // DataBand4 prints its eight cells once per row of its source.
            this.DataBand4.Components.Clear();
            this.DataBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text239,
            this.Text240,
            this.Text241,
            this.Text242,
            this.Text243,
            this.Text244,
            this.Text248,
            this.Text250});
            // GroupFooterBand16 closes the innermost group and is the only footer given cells in
            // this block.
            this.GroupFooterBand16.Components.Clear();
            this.GroupFooterBand16.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text246,
            this.Text245,
            this.Text251});
            // Same three-level nesting as the detail form: headers 14, 15, 16, then footers 16,
            // 15, 14. The two forms differ only in their bands and cells, not in structure.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Components.Clear();
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand10,
            this.GroupHeaderBand14,
            this.GroupHeaderBand15,
            this.GroupHeaderBand16,
            this.HeaderBand7,
            this.DataBand4,
            this.GroupFooterBand16,
            this.GroupFooterBand15,
            this.GroupFooterBand14});
            // Clearing first makes the collection hold exactly these eleven pages. The list order
            // is the order the pages appear in the rendered document, so moving an entry here
            // moves that section in the output.
            this.Pages.Clear();
            this.Pages.AddRange(new Stimulsoft.Report.Components.StiPage[] {
            this.Resumen_rendición_de_cuentas_consolidado,
            this.Balance_consolidado_del_mes,
            this.Balance_por_unidad_de_gestión_del_mes,
            this.Estado_de_Resultado_consolidado_del_mes,
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes,
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión,
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión,
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión,
            this.Centralización_de_Remuneraciones_Consolidado,
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle,
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen});
            // In this source cuenta is an int and saldo an int, with acumulado a long. In the
            // other balance and result sources cuenta is a string and the amounts are decimals, so
            // any expression comparing or combining cuenta or amounts across sources needs an
            // explicit conversion.
            this.sp_lannevex_1.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("mes", "mes", "mes", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("periodo", "periodo", "periodo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo", "tipo", "tipo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("saldo", "saldo", "saldo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("acumulado", "acumulado", "acumulado", typeof(long))});
            // The two named parameters are repeated with the same arguments on every sp_lannevex
            // source. Changing the period inputs therefore means editing each source, not just
            // one.
            this.sp_lannevex_1.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Adding the source to DataSources registers it in the report dictionary. This is how
            // bands and expressions find it by name.
            this.DataSources.Add(this.sp_lannevex_1);
            // Marks the source's command as a stored procedure call, so the declared @mes and
            // @periodo parameters are passed to it instead of being embedded in query text.
            this.sp_lannevex_1.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // sp_lannevex_2 holds the consolidated balance: naturaleza, cuenta as a string, and
            // debe, haber, saldo and acumulado as decimals.
            this.sp_lannevex_2.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("naturaleza", "naturaleza", "naturaleza", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("debe", "debe", "debe", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("haber", "haber", "haber", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("saldo", "saldo", "saldo", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("acumulado", "acumulado", "acumulado", typeof(decimal))});
            // Same two parameters as sp_lannevex_1.
            this.sp_lannevex_2.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registered right after its columns and parameters are set, like every source in this
            // method.
            this.DataSources.Add(this.sp_lannevex_2);
            this.sp_lannevex_2.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // Same columns as sp_lannevex_2, plus uni_negocio and desc_unineg for the
            // management-unit group. The running total is named ACUMULADO in upper case here, so
            // expressions must use that exact name.
            this.sp_lannevex_3.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("naturaleza", "naturaleza", "naturaleza", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("debe", "debe", "debe", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("haber", "haber", "haber", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("saldo", "saldo", "saldo", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("desc_unineg", "desc_unineg", "desc_unineg", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("ACUMULADO", "ACUMULADO", "ACUMULADO", typeof(decimal))});
            // The management-unit variant takes the same period parameters as its consolidated
            // counterpart, so both are filtered by the same month and period.
            this.sp_lannevex_3.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers the per-unit balance source in the dictionary.
            this.DataSources.Add(this.sp_lannevex_3);
            this.sp_lannevex_3.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // Here ACUMULADO is a double while debe, haber and saldo are decimal. C# does not mix
            // decimal and double implicitly, so an expression adding ACUMULADO to saldo needs a
            // cast.
            this.sp_lannevex_4.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("naturaleza", "naturaleza", "naturaleza", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("debe", "debe", "debe", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("haber", "haber", "haber", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("saldo", "saldo", "saldo", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("ACUMULADO", "ACUMULADO", "ACUMULADO", typeof(double))});
            // Same @mes and @periodo pair as the other sources.
            this.sp_lannevex_4.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers the consolidated income source.
            this.DataSources.Add(this.sp_lannevex_4);
            this.sp_lannevex_4.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // sp_lannevex_5 matches sp_lannevex_4 plus the management-unit columns. ACUMULADO is
            // again a double.
            this.sp_lannevex_5.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("naturaleza", "naturaleza", "naturaleza", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("debe", "debe", "debe", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("haber", "haber", "haber", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("saldo", "saldo", "saldo", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("desc_unineg", "desc_unineg", "desc_unineg", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("ACUMULADO", "ACUMULADO", "ACUMULADO", typeof(double))});
            // Period parameters for the per-unit income source.
            this.sp_lannevex_5.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers the per-unit income source.
            this.DataSources.Add(this.sp_lannevex_5);
            this.sp_lannevex_5.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // sp_lannevex_6, 7 and 8 share exactly the same column list: one row per movement line
            // with unit, type, date, number, line text, account and amount. Keep their shapes in
            // step, because the three listing pages use identical layouts.
            this.sp_lannevex_6.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo", "tipo", "tipo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha", "fecha", "fecha", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero", "numero", "numero", typeof(long)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("glosa_linea", "glosa_linea", "glosa_linea", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("monto", "monto", "monto", typeof(decimal))});
            // The listing sources take the same @mes and @periodo inputs, so all three listings
            // cover the same period.
            this.sp_lannevex_6.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers sp_lannevex_6 in the dictionary.
            this.DataSources.Add(this.sp_lannevex_6);
            this.sp_lannevex_6.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // Column for column the same as sp_lannevex_6: name, alias and type in the same order.
            this.sp_lannevex_7.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo", "tipo", "tipo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha", "fecha", "fecha", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero", "numero", "numero", typeof(long)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("glosa_linea", "glosa_linea", "glosa_linea", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("monto", "monto", "monto", typeof(decimal))});
            this.sp_lannevex_7.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers sp_lannevex_7.
            this.DataSources.Add(this.sp_lannevex_7);
            this.sp_lannevex_7.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // Identical column list again, so expressions written for one listing source read the
            // same fields from this one.
            this.sp_lannevex_8.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo", "tipo", "tipo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha", "fecha", "fecha", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero", "numero", "numero", typeof(long)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("glosa_linea", "glosa_linea", "glosa_linea", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("monto", "monto", "monto", typeof(decimal))});
            this.sp_lannevex_8.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers sp_lannevex_8.
            this.DataSources.Add(this.sp_lannevex_8);
            this.sp_lannevex_8.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // sp_lannevex_12 carries only debe and no haber, although the detail form shows a haber
            // cell.
            this.sp_lannevex_12.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("ctacte", "ctacte", "ctacte", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nomcte", "nomcte", "nomcte", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta_grupo", "cuenta_grupo", "cuenta_grupo", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nomcuenta_grupo", "nomcuenta_grupo", "nomcuenta_grupo", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero", "numero", "numero", typeof(long)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha", "fecha", "fecha", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("glosa_linea", "glosa_linea", "glosa_linea", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("debe", "debe", "debe", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo_docto", "tipo_docto", "tipo_docto", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("num_docto", "num_docto", "num_docto", typeof(long))});
            // Same period parameters as the other sources.
            this.sp_lannevex_12.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers sp_lannevex_12, which the detail form's header and data bands are named
            // after.
            this.DataSources.Add(this.sp_lannevex_12);
            this.sp_lannevex_12.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // sp_lannevex_13 adds linea and inicial alongside debe and haber, and names the account
            // description nom_cuenta rather than descripcion. descripcion here belongs to the
            // unit.
            this.sp_lannevex_13.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo", "tipo", "tipo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero", "numero", "numero", typeof(long)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha", "fecha", "fecha", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("linea", "linea", "linea", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("debe", "debe", "debe", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("haber", "haber", "haber", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("inicial", "inicial", "inicial", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("glosa_linea", "glosa_linea", "glosa_linea", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("ctacte", "ctacte", "ctacte", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo_docto", "tipo_docto", "tipo_docto", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("num_docto", "num_docto", "num_docto", typeof(long)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nomcte", "nomcte", "nomcte", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nom_cuenta", "nom_cuenta", "nom_cuenta", typeof(string))});
            // Same @mes and @periodo pair.
            this.sp_lannevex_13.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers sp_lannevex_13.
            this.DataSources.Add(this.sp_lannevex_13);
            this.sp_lannevex_13.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // Twenty-six columns describing a single registered entity. Identifiers are split into
            // a numeric part (rutemp, rut_rep) and a separate string part (digemp, dv_rep), while
            // rut_firmante is one string. Comuna is the only capitalised name, so expressions must
            // match its case. Unlike the sp_lannevex sources, it declares no parameters.
            this.sp_Registro_Sel.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("idcomuna", "idcomuna", "idcomuna", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("empresa", "empresa", "empresa", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("rutemp", "rutemp", "rutemp", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("digemp", "digemp", "digemp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("diremp", "diremp", "diremp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("regemp", "regemp", "regemp", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("ciudad", "ciudad", "ciudad", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fonemp1", "fonemp1", "fonemp1", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("faxemp1", "faxemp1", "faxemp1", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("emaemp", "emaemp", "emaemp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("giremp", "giremp", "giremp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("codigo_postal", "codigo_postal", "codigo_postal", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("codigo_actividad", "codigo_actividad", "codigo_actividad", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nombre_rep", "nombre_rep", "nombre_rep", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("rut_rep", "rut_rep", "rut_rep", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("dv_rep", "dv_rep", "dv_rep", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("giro", "giro", "giro", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("oficina_sii", "oficina_sii", "oficina_sii", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha_resol", "fecha_resol", "fecha_resol", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero_resol", "numero_resol", "numero_resol", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("observaciones", "observaciones", "observaciones", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nombre_fantasia", "nombre_fantasia", "nombre_fantasia", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Comuna", "Comuna", "Comuna", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("rut_firmante", "rut_firmante", "rut_firmante", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha_resol_bol", "fecha_resol_bol", "fecha_resol_bol", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero_resol_bol", "numero_resol_bol", "numero_resol_bol", typeof(int))});
            // Registers the entity source. Its Connecting handler is attached below along with the
            // others.
            this.DataSources.Add(this.sp_Registro_Sel);
            // Same columns as sp_lannevex_6 to 8, plus debe, haber and naturaleza. naturaleza is a
            // long here but an int in the balance sources, so comparing across them needs a
            // conversion.
            this.sp_lannevex_9.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("uni_negocio", "uni_negocio", "uni_negocio", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("tipo", "tipo", "tipo", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha", "fecha", "fecha", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero", "numero", "numero", typeof(long)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("glosa_linea", "glosa_linea", "glosa_linea", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("monto", "monto", "monto", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("debe", "debe", "debe", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("haber", "haber", "haber", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("naturaleza", "naturaleza", "naturaleza", typeof(long))});
            // Same @mes and @periodo pair as the other sp_lannevex sources.
            this.sp_lannevex_9.Parameters.AddRange(new Stimulsoft.Report.Dictionary.StiDataParameter[] {
            new Stimulsoft.Report.Dictionary.StiDataParameter("@mes", 8, 0),
            new Stimulsoft.Report.Dictionary.StiDataParameter("@periodo", 8, 0)});
            // Registers sp_lannevex_9.
            this.DataSources.Add(this.sp_lannevex_9);
            // Makes sp_lannevex_9 a stored procedure source like the rest.
            this.sp_lannevex_9.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // Adds the single named SQL database to the dictionary. Integrated Security=False
            // means it does not use Windows authentication, and the string itself carries no user
            // name or password. The literal is split across two lines in the middle of a key, so
            // the two pieces must stay joined exactly when the string is edited.
            this.Dictionary.Databases.Add(new Stimulsoft.Report.Dictionary.StiSqlDatabase("ConexiónPeldarexAlremex", "ConexiónPeldarexAlremex", "Integrated Security=False;Data Source=sqlserver.example\\INSTANCIA2014;Initial C" +
                        "atalog=PRIXUS_DEMO;Persist Security Info=False", false));
            // Each source's Connecting event gets its own handler, named after the source. The +=
            // adds a subscription rather than replacing one, so unlike the cleared collections
            // above, running this setup twice would attach each handler twice.
            this.sp_lannevex_1.Connecting += new System.EventHandler(this.Getsp_lannevex_1_SqlCommand);
            this.sp_lannevex_2.Connecting += new System.EventHandler(this.Getsp_lannevex_2_SqlCommand);
            this.sp_lannevex_3.Connecting += new System.EventHandler(this.Getsp_lannevex_3_SqlCommand);
            this.sp_lannevex_4.Connecting += new System.EventHandler(this.Getsp_lannevex_4_SqlCommand);
            this.sp_lannevex_5.Connecting += new System.EventHandler(this.Getsp_lannevex_5_SqlCommand);
            // The three listing sources each get their own handler, even though their column
            // shapes are identical.
            this.sp_lannevex_6.Connecting += new System.EventHandler(this.Getsp_lannevex_6_SqlCommand);
            this.sp_lannevex_7.Connecting += new System.EventHandler(this.Getsp_lannevex_7_SqlCommand);
            this.sp_lannevex_8.Connecting += new System.EventHandler(this.Getsp_lannevex_8_SqlCommand);
            // sp_lannevex_12 gets its handler here, after the listing sources and before
            // sp_lannevex_13.
            this.sp_lannevex_12.Connecting += new System.EventHandler(this.Getsp_lannevex_12_SqlCommand);
            this.sp_lannevex_13.Connecting += new System.EventHandler(this.Getsp_lannevex_13_SqlCommand);
            // The entity source gets a handler too, although it declares no parameters.
            this.sp_Registro_Sel.Connecting += new System.EventHandler(this.Getsp_Registro_Sel_SqlCommand);
            // sp_lannevex_9 is wired last, matching the order in which it was declared after
            // sp_Registro_Sel.
            this.sp_lannevex_9.Connecting += new System.EventHandler(this.Getsp_lannevex_9_SqlCommand);
        }
    }
}
