/*
 * Supplies the text of each report component at render time from the report's data sources.
 * sp_Registro_Sel fills the company header lines, while sp_lannevex_1, sp_lannevex_2 and
 * sp_lannevex_3 feed account rows grouped by tipo, by naturaleza, and by uni_negocio then
 * naturaleza. Two Conditions handlers switch a section off unless the Informe variable equals 2 or
 * 3, so that one value chooses which of those two sections prints. Group and running totals are
 * deferred: a GetValue handler writes a "#%#{...}" expression and sets StoreToPrinted, and the
 * matching _GetValue_End method later formats the value read from that component's aggregate
 * fields. Most amounts pass through Math.Abs, then CheckExcelValue, then the component's own
 * TextFormat.
 */
namespace Reports
{
    using Stimulsoft.Base.Drawing;
    using Stimulsoft.Base.Json;
    using Stimulsoft.Base.Json.Converters;
    using Stimulsoft.Base.Json.Linq;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Chart;
    using Stimulsoft.Report.Components;
    using Stimulsoft.Report.Components.TextFormats;
    using Stimulsoft.Report.Events;
    using System;
    using System.Data;
    using System.Drawing;
    using System.Drawing.Design;
    using System.Drawing.Printing;

    /// <summary>
    /// Класс, описывающий отчет.
    /// </summary>
    public partial class Report : StiReport
    {
        #region Обработчики событий

        /// <summary>
        /// Reads nombre_fantasia from the current sp_Registro_Sel row and runs it through
        /// CheckExcelValue and Text7's TextFormat, the same chain that Text11 and Text32 use in the
        /// other sections' headers.
        /// </summary>
        public void Text7__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text7.TextFormat.Format(CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        /// <summary>
        /// The group condition is the tipo of the current sp_lannevex_1 row, so a new group header
        /// starts each time tipo changes between consecutive rows.
        /// </summary>
        public void GroupHeaderBand1__GetValue(object sender, StiValueEventArgs e)
        {
            e.Value = sp_lannevex_1.tipo;
        }

        public void Headersp_lannevex_1_cuenta__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CODIGO";
        }

        public void Headersp_lannevex_1_descripcion__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Headersp_lannevex_1_saldo__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "SALDO ACUMULADO";
        }

        public void Text5__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "MONTO";
        }

        public void Datasp_lannevex_1_cuenta__GetValue(object sender, StiGetValueEventArgs e)
        {
            // When cuenta is numeric, the custom pattern fills digits from the right, so 110203
            // prints as 1-1-02-03. The sp_lannevex_2 and sp_lannevex_3 sections print cuenta
            // unformatted instead.
            e.Value = string.Format("{0:#-#-##-##}", sp_lannevex_1.cuenta);
        }

        public void Datasp_lannevex_1_descripcion__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_1.descripcion, true);
        }

        public void Datasp_lannevex_1_saldo__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Only the magnitude is shown, so a saldo of -500 and one of 500 print the same, and
            // the sign is lost in this column.
            e.Value = Datasp_lannevex_1_saldo.TextFormat.Format(CheckExcelValue(sender, Math.Abs(sp_lannevex_1.acumulado)));
        }

        public void Text8__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text8.TextFormat.Format(CheckExcelValue(sender, Math.Abs(sp_lannevex_1.saldo)));
        }

        public void Text9__GetValue(object sender, StiGetValueEventArgs e)
        {
            // The total is taken over the tipo group and Abs is applied to the signed sum, not to
            // each row. Rows of -100 and 40 therefore total 60, even though the rows above print
            // 100 and 40.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand1,sp_lannevex_1.acumulado))}";
            e.StoreToPrinted = true;
        }

        public string Text9_GetValue_End(StiComponent sender)
        {
            // Converts the stored aggregate to decimal before applying Abs again and formatting
            // with Text9's TextFormat. This yields the final text that replaces the deferred
            // expression once the group is complete.
            return Text9.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text9_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text10__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand1,sp_lannevex_1.saldo))}";
            e.StoreToPrinted = true;
        }

        public string Text10_GetValue_End(StiComponent sender)
        {
            return Text10.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text10_Sum1.GetValue(), typeof(decimal), true)))));
        }

        private void Balance_consolidado_del_mes_Conditions(object sender, EventArgs e)
        {
// Any Informe value other than 2 hides this section: the background is cleared, the borders are
// removed and the component is disabled so it does not print.
if ((Informe != 2))
{
((IStiBrush)(sender)).Brush = new StiSolidBrush(Color.Transparent);
((IStiBorder)(sender)).Border = ((StiBorder)(((IStiBorder)(sender)).Border.Clone()));
((IStiBorder)(sender)).Border.Side = StiBorderSides.None;
((StiComponent)(sender)).Enabled = false;
}
        }

        public void Text13__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "Balance consolidado del mes\r\n";
        }

        public void Text14__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Mes and Periodo are report variables joined with a slash after the label. The same
            // text is built in Text35 for the per-unit section.
            e.Value = ("PERIODO : " + (ToString(sender, Mes, true) + ("/" + ToString(sender, Periodo, true))));
        }

        public void Text61__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text61.TextFormat.Format(CheckExcelValue(sender, "Fecha :"));
        }

        public void Text62__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text62.TextFormat.Format(CheckExcelValue(sender, "Hora :"));
        }

        public void Text63__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text63.TextFormat.Format(CheckExcelValue(sender, (Today)));
        }

        public void Text64__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text64.TextFormat.Format(CheckExcelValue(sender, Time));
        }

        public void Text11__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text11.TextFormat.Format(CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        public void Text12__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Builds the company identifier by joining rutemp and digemp with a hyphen after the
            // label.
            e.Value = ("R.U.T. : " + (ToString(sender, sp_Registro_Sel.rutemp, true) + ("-" + ToString(sender, sp_Registro_Sel.digemp, true))));
        }

        public void GroupHeaderBand2__GetValue(object sender, StiValueEventArgs e)
        {
            // Groups the sp_lannevex_2 rows by naturaleza, which Text20 later tests against 1 to
            // choose the label of the group total.
            e.Value = sp_lannevex_2.naturaleza;
        }

        public void Headersp_lannevex_2_cuenta__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Headersp_lannevex_2_descripcion__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "ACUMULADO";
        }

        public void Headersp_lannevex_2_debe__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "DEBITOS";
        }

        public void Headersp_lannevex_2_haber__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CREDITOS";
        }

        public void Headersp_lannevex_2_saldo__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "SALDOS";
        }

        public void Text16__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "MOVIMIENTOS";
        }

        public void Text18__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "DEUDOR";
        }

        public void Text19__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "ACREEDOR";
        }

        public void Datasp_lannevex_2_cuenta__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Unlike Datasp_lannevex_1_cuenta, the account code is printed through ToString with
            // no digit-grouping pattern.
            e.Value = ToString(sender, sp_lannevex_2.cuenta, true);
        }

        public void Datasp_lannevex_2_descripcion__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_2.descripcion, true);
        }

        public void Datasp_lannevex_2_debe__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Datasp_lannevex_2_debe.TextFormat.Format(CheckExcelValue(sender, Math.Abs(sp_lannevex_2.debe)));
        }

        public void Datasp_lannevex_2_haber__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Datasp_lannevex_2_haber.TextFormat.Format(CheckExcelValue(sender, Math.Abs(sp_lannevex_2.haber)));
        }

        public void Datasp_lannevex_2_saldo__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Debit-balance column: a saldo of 300 prints 300 here, while -250 leaves this cell
            // empty and appears instead in Text17.
            e.Value = Datasp_lannevex_2_saldo.TextFormat.Format(CheckExcelValue(sender, IIF((sp_lannevex_2.saldo >= 0), Math.Abs(sp_lannevex_2.saldo), "")));
        }

        public void Text15__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text15.TextFormat.Format(CheckExcelValue(sender, Math.Abs(sp_lannevex_2.acumulado)));
        }

        public void Text17__GetValue(object sender, StiGetValueEventArgs e)
        {
            // This is the credit-balance counterpart of Datasp_lannevex_2_saldo. A negative saldo
            // is shown as its absolute value, so -250 prints as 250.
            e.Value = Text17.TextFormat.Format(CheckExcelValue(sender, IIF((sp_lannevex_2.saldo <= 0), Math.Abs(sp_lannevex_2.saldo), "")));
        }

        public void Text20__GetValue(object sender, StiGetValueEventArgs e)
        {
            // A naturaleza of exactly 1 gives TOTAL ACTIVOS, and any other value, including 0 or
            // 2, gives TOTAL PASIVOS.
            e.Value = ToString(sender, IIF(sp_lannevex_2.naturaleza == 1, "TOTAL ACTIVOS", "TOTAL PASIVOS"), true);
        }

        public void Text21__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Sums debe over the current naturaleza group only. Text24 and Text25 do the same for
            // haber and acumulado, each resetting at every GroupHeaderBand2 break.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand2,sp_lannevex_2.debe))}";
            e.StoreToPrinted = true;
        }

        public string Text21_GetValue_End(StiComponent sender)
        {
            return Text21.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text21_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text24__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand2,sp_lannevex_2.haber))}";
            e.StoreToPrinted = true;
        }

        public string Text24_GetValue_End(StiComponent sender)
        {
            return Text24.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text24_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text25__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand2,sp_lannevex_2.acumulado))}";
            e.StoreToPrinted = true;
        }

        public string Text25_GetValue_End(StiComponent sender)
        {
            return Text25.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text25_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text26__GetValue(object sender, StiGetValueEventArgs e)
        {
            // The running sum covers every row of Datasp_lannevex_2 printed so far, across all
            // naturaleza groups, and is not reset per group. It has no Abs, so the sign is kept.
            e.Value = "#%#{SumRunning(Datasp_lannevex_2,sp_lannevex_2.debe)}";
            e.StoreToPrinted = true;
        }

        public string Text26_GetValue_End(StiComponent sender)
        {
            // The running total is cast to decimal and formatted with its sign, so a negative
            // running debe prints negative, unlike the group totals.
            return Text26.TextFormat.Format(CheckExcelValue(sender, (decimal)(ChangeType(Text26_Sum.GetValue(), typeof(decimal), true))));
        }

        public void Text28__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{SumRunning(Datasp_lannevex_2,sp_lannevex_2.haber)}";
            e.StoreToPrinted = true;
        }

        public string Text28_GetValue_End(StiComponent sender)
        {
            return Text28.TextFormat.Format(CheckExcelValue(sender, (decimal)(ChangeType(Text28_Sum.GetValue(), typeof(decimal), true))));
        }

        public void Text30__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Credit result of the running totals. When debe is below haber it shows their
            // absolute difference, otherwise nothing. Debe 1000 and haber 1500 show 500 here.
            e.Value = "#%#{IIF(SumRunning(Datasp_lannevex_2,sp_lannevex_2.debe) < SumRunning(Datasp_lannevex_2,sp_lannevex_2.haber),Abs(SumRunning(Datasp_lannevex_2,sp_lannevex_2.debe)-SumRunning(Datasp_lannevex_2,sp_lannevex_2.haber)),\"\")}";
            e.StoreToPrinted = true;
        }

        public string Text30_GetValue_End(StiComponent sender)
        {
            // Text30_Sum1 to Text30_Sum4 hold the four SumRunning values in the order they appear
            // in the expression. The first two are compared, and the difference of the last two is
            // taken.
            return Text30.TextFormat.Format(CheckExcelValue(sender, IIF(((decimal)(ChangeType(Text30_Sum1.GetValue(), typeof(decimal), true)) < (decimal)(ChangeType(Text30_Sum2.GetValue(), typeof(decimal), true))), Math.Abs(((decimal)(ChangeType(Text30_Sum3.GetValue(), typeof(decimal), true)) - (decimal)(ChangeType(Text30_Sum4.GetValue(), typeof(decimal), true)))), "")));
        }

        public void Text31__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Debit counterpart of Text30 with the branches swapped. Debe 1500 and haber 1000 show
            // 500, and equal totals show 0 here while Text30 stays empty.
            e.Value = "#%#{IIF(SumRunning(Datasp_lannevex_2,sp_lannevex_2.debe) < SumRunning(Datasp_lannevex_2,sp_lannevex_2.haber),\"\",Abs(SumRunning(Datasp_lannevex_2,sp_lannevex_2.debe)-SumRunning(Datasp_lannevex_2,sp_lannevex_2.haber)))}";
            e.StoreToPrinted = true;
        }

        public string Text31_GetValue_End(StiComponent sender)
        {
            return Text31.TextFormat.Format(CheckExcelValue(sender, IIF(((decimal)(ChangeType(Text31_Sum1.GetValue(), typeof(decimal), true)) < (decimal)(ChangeType(Text31_Sum2.GetValue(), typeof(decimal), true))), "", Math.Abs(((decimal)(ChangeType(Text31_Sum3.GetValue(), typeof(decimal), true)) - (decimal)(ChangeType(Text31_Sum4.GetValue(), typeof(decimal), true)))))));
        }

        public void Text118__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "SUMAS PARCIALES";
        }

        public void Text119__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "RESULTADO";
        }

        private void Balance_por_unidad_de_gestión_del_mes_Conditions(object sender, EventArgs e)
        {
// Same hiding steps as the consolidated section, but this section stays enabled only when Informe
// equals 3.
if ((Informe != 3))
{
((IStiBrush)(sender)).Brush = new StiSolidBrush(Color.Transparent);
((IStiBorder)(sender)).Border = ((StiBorder)(((IStiBorder)(sender)).Border.Clone()));
((IStiBorder)(sender)).Border.Side = StiBorderSides.None;
((StiComponent)(sender)).Enabled = false;
}
        }

        public void Text34__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "Balance por unidad de gestión del mes\r\n";
        }

        public void Text35__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ("PERIODO : " + (ToString(sender, Mes, true) + ("/" + ToString(sender, Periodo, true))));
        }

        public void Text37__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text37.TextFormat.Format(CheckExcelValue(sender, "Fecha :"));
        }

        public void Text49__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text49.TextFormat.Format(CheckExcelValue(sender, "Hora :"));
        }

        public void Text54__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text54.TextFormat.Format(CheckExcelValue(sender, (Today)));
        }

        public void Text59__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text59.TextFormat.Format(CheckExcelValue(sender, Time));
        }

        public void Text32__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text32.TextFormat.Format(CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        public void Text33__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ("R.U.T. : " + (ToString(sender, sp_Registro_Sel.rutemp, true) + ("-" + ToString(sender, sp_Registro_Sel.digemp, true))));
        }

        public void GroupHeaderBand4__GetValue(object sender, StiValueEventArgs e)
        {
            // This outer grouping is per management unit, so the rows of sp_lannevex_3 must arrive
            // ordered by uni_negocio and then by naturaleza for the groups not to split.
            e.Value = sp_lannevex_3.uni_negocio;
        }

        public void Text60__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Joins the unit code and its description, separated by three spaces, after the label.
            e.Value = ("UNIDAD DE GESTION : " + (ToString(sender, sp_lannevex_3.uni_negocio, true) + ("   " + ToString(sender, sp_lannevex_3.desc_unineg, true))));
        }

        public void GroupHeaderBand3__GetValue(object sender, StiValueEventArgs e)
        {
            // Inner grouping by naturaleza nested inside each uni_negocio group, so its totals
            // reset at every unit change as well as at every naturaleza change.
            e.Value = sp_lannevex_3.naturaleza;
        }

        public void Text36__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Text38__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "DEBITOS";
        }

        public void Text39__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CREDITOS";
        }

        public void Text40__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "SALDOS";
        }

        public void Text41__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "MOVIMIENTOS";
        }

        public void Text42__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "DEUDOR";
        }

        public void Text43__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "ACREEDOR";
        }

        public void Text252__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Unlike the other fixed headers in this section, this literal goes through
            // CheckExcelValue and Text252's TextFormat rather than being returned as is.
            e.Value = Text252.TextFormat.Format(CheckExcelValue(sender, "ACUMULADO"));
        }

        public void Text44__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_3.cuenta, true);
        }

        public void Text45__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_3.descripcion, true);
        }

        public void Text46__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text46.TextFormat.Format(CheckExcelValue(sender, Math.Abs(sp_lannevex_3.debe)));
        }

        public void Text47__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text47.TextFormat.Format(CheckExcelValue(sender, Math.Abs(sp_lannevex_3.haber)));
        }

        public void Text48__GetValue(object sender, StiGetValueEventArgs e)
        {
            // The per-unit debit balance follows the same split as Datasp_lannevex_2_saldo, and a
            // zero saldo appears in both this column and Text50.
            e.Value = Text48.TextFormat.Format(CheckExcelValue(sender, IIF((sp_lannevex_3.saldo >= 0), Math.Abs(sp_lannevex_3.saldo), "")));
        }

        public void Text50__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text50.TextFormat.Format(CheckExcelValue(sender, IIF((sp_lannevex_3.saldo <= 0), Math.Abs(sp_lannevex_3.saldo), "")));
        }

        public void Text253__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Unlike the sibling cells, this uses a fixed thousands-grouped format with no
            // decimals instead of the component's TextFormat, so culture and format come from
            // string.Format. Note that the column is upper-case ACUMULADO in sp_lannevex_3.
            e.Value = string.Format("{0:n0}", Math.Abs(sp_lannevex_3.ACUMULADO));
        }

        public void Text51__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Same naturaleza test as Text20: only the value 1 yields TOTAL ACTIVOS.
            e.Value = ToString(sender, IIF(sp_lannevex_3.naturaleza == 1, "TOTAL ACTIVOS", "TOTAL PASIVOS"), true);
        }

        public void Text52__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Sums debe over the current naturaleza group inside the current unit. Text53 sums
            // haber over the same scope.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand3,sp_lannevex_3.debe))}";
            e.StoreToPrinted = true;
        }

        public string Text52_GetValue_End(StiComponent sender)
        {
            return Text52.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text52_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text53__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand3,sp_lannevex_3.haber))}";
            e.StoreToPrinted = true;
        }

        public string Text53_GetValue_End(StiComponent sender)
        {
            return Text53.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text53_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text254__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand3,sp_lannevex_3.ACUMULADO))}";
            e.StoreToPrinted = true;
        }

        public string Text254_GetValue_End(StiComponent sender)
        {
            // The aggregate comes from the upper-case ACUMULADO column, matching Text253's row
            // values, and Abs is applied to the signed group sum.
            return Text254.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text254_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text55__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Scoped to GroupHeaderBand4, so it totals debe over the whole management unit across
            // all of its naturaleza groups. Text56 does the same for haber.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand4,sp_lannevex_3.debe))}";
            e.StoreToPrinted = true;
        }

        public string Text55_GetValue_End(StiComponent sender)
        {
            return Text55.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text55_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text56__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand4,sp_lannevex_3.haber))}";
            e.StoreToPrinted = true;
        }

        public string Text56_GetValue_End(StiComponent sender)
        {
            return Text56.TextFormat.Format(CheckExcelValue(sender, Math.Abs((decimal)(ChangeType(Text56_Sum1.GetValue(), typeof(decimal), true)))));
        }

        public void Text57__GetValue(object sender, StiGetValueEventArgs e)
        {
            // Per-unit credit result: compares the unit's debe and haber sums and shows their
            // absolute difference only when debe is smaller. Unlike Text30, it uses group sums
            // instead of running sums, so it resets for each unit.
            e.Value = "#%#{IIF(Sum(GroupHeaderBand4,sp_lannevex_3.debe) < Sum(GroupHeaderBand4,sp_lannevex_3.haber),Abs(Sum(GroupHeaderBand4,sp_lannevex_3.debe) - Sum(GroupHeaderBand4,sp_lannevex_3.haber)),\"\")}";
            e.StoreToPrinted = true;
        }
        #endregion
    }
}
