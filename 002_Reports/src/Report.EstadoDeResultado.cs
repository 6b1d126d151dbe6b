/*
 * Supplies the displayed values and visibility rules for three report sections, tied to Informe
 * values 4, 5 and 6. Each Conditions handler hides and disables its section's component when
 * Informe holds a different value. Text handlers return fixed captions, company data from
 * sp_Registro_Sel, row fields from sp_lannevex_4, sp_lannevex_5 or sp_lannevex_6, and group or
 * running totals. Totals come in pairs. The __GetValue handler stores a "#%#{...}" expression with
 * StoreToPrinted set, and the matching _GetValue_End method builds the final text from the
 * TextN_SumK aggregate objects using the same formula.
 */
#region StiGenerator Generated Code
namespace Reports
{
	using System;
	using System.Drawing;
	using System.Drawing.Printing;
	using System.Windows.Forms;
	using System.Data;
	using Stimulsoft.Base;
	using Stimulsoft.Base.Drawing;
	using Stimulsoft.Base.Localization;
	using Stimulsoft.Report;
	using Stimulsoft.Report.Dialogs;
	using Stimulsoft.Report.Components;
	using Stimulsoft.Report.Components.TextFormats;
	
	public partial class Report : Stimulsoft.Report.StiReport
	{
		
		#region BusinessObjects
		
		#endregion
		
		#region Report Code
        /// <summary>
        /// Compares the first two aggregates and returns an empty string unless the first is
        /// smaller. When it is smaller, the result is the absolute difference of the third and
        /// fourth aggregates. Text58_GetValue_End applies the same test with the branches swapped,
        /// so for any pair of totals at most one of the two cells shows an amount. Example: Sum1 =
        /// Sum3 = 100 and Sum2 = Sum4 = 250 give 100 &lt; 250, so the cell shows Abs(100 - 250) =
        /// 150. With 300 and 250 it stays empty.
        /// </summary>
        public string Text57_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // ChangeType converts each aggregate result to decimal before comparing or
            // subtracting. IIF yields a decimal in one branch and "" in the other, so
            // TextFormat.Format receives a different type depending on which side wins.
            return Text57.TextFormat.Format(
                CheckExcelValue(sender,
                                IIF(
                                    (decimal) ChangeType(Text57_Sum1.GetValue(), typeof (decimal), true) <
                                    (decimal) ChangeType(Text57_Sum2.GetValue(), typeof (decimal), true),
                                    Math.Abs(
                                        (decimal) ChangeType(Text57_Sum3.GetValue(), typeof (decimal), true) -
                                        (decimal) ChangeType(Text57_Sum4.GetValue(), typeof (decimal), true)),
                                    "")));
        }


        /// <summary>
        /// The stored expression is empty when GroupHeaderBand4's debe sum is below its haber sum,
        /// and otherwise holds their absolute difference. StoreToPrinted keeps it with the printed
        /// component, and Text58_GetValue_End produces the final text with the same comparison.
        /// </summary>
        public void Text58__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{IIF(Sum(GroupHeaderBand4,sp_lannevex_3.debe) < Sum(GroupHeaderBand4,sp_lannevex_3.haber),\"\",Abs(Sum(GroupHeaderBand4,sp_lannevex_3.debe) - Sum(GroupHeaderBand4,sp_lannevex_3.haber)))}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Uses Text57's formula with the branches swapped. Example: totals 300 and 250 fail the
        /// 300 &lt; 250 test, so the cell shows Abs(300 - 250) = 50. Equal totals such as 200 and
        /// 200 also fail the strict test, so this cell shows 0 while Text57 stays empty.
        /// </summary>
        public string Text58_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text58.TextFormat.Format(
                CheckExcelValue(sender,
                                IIF(
                                    (decimal) ChangeType(Text58_Sum1.GetValue(), typeof (decimal), true) <
                                    (decimal) ChangeType(Text58_Sum2.GetValue(), typeof (decimal), true),
                                    "",
                                    Math.Abs(
                                        (decimal) ChangeType(Text58_Sum3.GetValue(), typeof (decimal), true) -
                                        (decimal) ChangeType(Text58_Sum4.GetValue(), typeof (decimal), true)))));
        }


        /// <summary>
        /// Text122 and Text124 carry the same caption in the other two sections, so a wording
        /// change has to be repeated there.
        /// </summary>
        public void Text120__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "SUMAS PARCIALES";
        }

        public void Text121__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "RESULTADO";
        }



        /// <summary>
        /// When Informe is anything other than 4, the sender gets a transparent brush and a border
        /// with no sides, and is then disabled. When Informe equals 4 nothing is touched, so the
        /// component keeps its designed fill, border and enabled state. The sender must implement
        /// IStiBrush and IStiBorder and be a StiComponent, or the casts throw InvalidCastException.
        /// </summary>
        private void
            Estado_de_Resultado_consolidado_del_mes_Conditions(object sender, System.EventArgs e)
        {
            // The border is cloned and reassigned before Side is cleared. This makes the change
            // land on a new object owned by this component, instead of altering the border
            // instance it held before.
            if (Informe != 4)
            {
                ((Stimulsoft.Report.Components.IStiBrush)
                 (sender)).Brush = new StiSolidBrush(Color.Transparent);
                ((Stimulsoft.Report.Components.IStiBorder)
                 (sender)).Border = (StiBorder)
                                     (((Stimulsoft.Report.Components.IStiBorder)
                                       (sender)).Border.Clone());
                ((Stimulsoft.Report.Components.IStiBorder)
                 (sender)).Border.Side = StiBorderSides.None;
                ((Stimulsoft.Report.Components.StiComponent)
                 (sender)).Enabled = false;
            }
        }

        public void Text67__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The title ends with a carriage return and line feed, unlike the Informe 5 title in
            // Text80, so this text box carries a trailing empty line.
            e.Value = "Estado de Resultado consolidado del mes\r\n";
        }

        public void Text68__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Mes and Periodo go through ToString(sender, ..., true) and are joined as "PERIODO :
            // <Mes>/<Periodo>"; Text85 builds the same heading for the Informe 5 section.
            e.Value = "PERIODO : " + ToString(sender, Mes, true) + "/" +
                      ToString(sender, Periodo, true);
        }

        public void Text69__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The fixed label is passed through CheckExcelValue and Text69's TextFormat, as the
            // value cells are, instead of being assigned directly like the captions in Text73 to
            // Text78.
            e.Value = Text69.TextFormat.Format(CheckExcelValue(sender, "Fecha :"));
        }

        public void Text70__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text70.TextFormat.Format(CheckExcelValue(sender, "Hora :"));
        }

        public void Text71__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Today and Time are formatted by the component's own TextFormat, so the shown date
            // and time pattern depends on Text71 and Text72, not on this code.
            e.Value = Text71.TextFormat.Format(CheckExcelValue(sender, Today));
        }

        public void Text72__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text72.TextFormat.Format(CheckExcelValue(sender, Time));
        }

        public void Text65__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text65.TextFormat.Format(CheckExcelValue(sender,
                                                               sp_Registro_Sel.nombre_fantasia));
        }

        public void Text66__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The company number and its check digit are joined by a hyphen. Example: rutemp 1000
            // and digemp 7 give "R.U.T. : 1000-7".
            e.Value = "R.U.T. : " + ToString(sender, sp_Registro_Sel.rutemp, true) + "-" +
                      ToString(sender, sp_Registro_Sel.digemp, true);
        }

        /// <summary>
        /// naturaleza is the group key for GroupHeaderBand5. The Sum(GroupHeaderBand5, ...) totals
        /// in Text89 to Text91 and the TOTAL caption in Text88 refer to these groups.
        /// </summary>
        public void GroupHeaderBand5__GetValue(object sender,
                                               Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            e.Value = sp_lannevex_4.naturaleza;
        }

        public void Text73__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Text74__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "ACUMULADO";
        }

        public void Text75__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DEBITOS";
        }

        public void Text76__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CREDITOS";
        }

        public void Text78__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "MOVIMIENTOS";
        }

        public void Text81__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Account code and description pass through ToString(sender, ..., true) and not
            // through CheckExcelValue and TextFormat, so no number format from the component
            // applies to them.
            e.Value = ToString(sender, sp_lannevex_4.cuenta, true);
        }

        public void Text82__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_4.descripcion, true);
        }

        public void Text83__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Math.Abs drops the sign of each row's debe, so -500 is shown as 500. Text84 does the
            // same for haber, while Text86 shows ACUMULADO with its sign.
            e.Value = Text83.TextFormat.Format(
                CheckExcelValue(sender, Math.Abs(sp_lannevex_4.debe)));
        }

        public void Text84__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text84.TextFormat.Format(
                CheckExcelValue(sender, Math.Abs(sp_lannevex_4.haber)));
        }

        public void Text86__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text86.TextFormat.Format(
                CheckExcelValue(sender, sp_lannevex_4.ACUMULADO));
        }

        public void Text88__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Only naturaleza 3 yields "TOTAL UTILIDADES". Every other value, including 0, yields
            // "TOTAL PERDIDAS".
            e.Value = ToString(sender,
                               IIF(sp_lannevex_4.naturaleza == 3, "TOTAL UTILIDADES",
                                   "TOTAL PERDIDAS"), true);
        }

        public void Text89__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Abs wraps the group sum, not each row, so the total can differ from adding the
            // displayed row values. Example: debe rows 100 and -30 appear as 100 and 30, but the
            // total is Abs(70) = 70, not 130.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand5,sp_lannevex_4.debe))}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Converts Text89_Sum1's result to decimal and formats its absolute value, matching the
        /// Abs(Sum(...)) expression stored by Text89__GetValue. Text90 and Text91 repeat this for
        /// haber and ACUMULADO.
        /// </summary>
        public string Text89_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text89.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs((decimal) ChangeType(Text89_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text90__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand5,sp_lannevex_4.haber))}";
            e.StoreToPrinted = true;
        }

        public string Text90_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text90.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs((decimal) ChangeType(Text90_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text91__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand5,sp_lannevex_4.ACUMULADO))}";
            e.StoreToPrinted = true;
        }

        public string Text91_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text91.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs((decimal) ChangeType(Text91_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text92__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The sum is taken over the Datasp_lannevex_4 band instead of a GroupHeaderBand5
            // group, and no Abs is applied. Negative entries therefore lower it: debe rows 100, 50
            // and -20 give 130.
            e.Value = "#%#{SumRunning(Datasp_lannevex_4,sp_lannevex_4.debe)}";
            e.StoreToPrinted = true;
        }

        public string Text92_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // The running total is formatted with its sign, unlike the per-group totals in Text89
            // to Text91.
            return Text92.TextFormat.Format(
                CheckExcelValue(sender,
                                (decimal) ChangeType(Text92_Sum.GetValue(), typeof (decimal), true)));
        }


        public void Text93__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{SumRunning(Datasp_lannevex_4,sp_lannevex_4.haber)}";
            e.StoreToPrinted = true;
        }

        public string Text93_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text93.TextFormat.Format(
                CheckExcelValue(sender,
                                (decimal) ChangeType(Text93_Sum.GetValue(), typeof (decimal), true)));
        }


        public void Text94__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Works like Text57 and Text58 but on the band's running debe and haber sums. Only the
            // side where the comparison falls shows an amount.
            e.Value = "#%#{IIF(SumRunning(Datasp_lannevex_4,sp_lannevex_4.debe) < SumRunning(Datasp_lannevex_4,sp_lannevex_4.haber),Abs(SumRunning(Datasp_lannevex_4,sp_lannevex_4.debe)-SumRunning(Datasp_lannevex_4,sp_lannevex_4.haber)),\"\")}";
            e.StoreToPrinted = true;
        }

        public string Text94_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Example: running debe 400 and haber 550 give 400 < 550, so the cell shows 150. Any
            // debe of 550 or more leaves it empty.
            return Text94.TextFormat.Format(
                CheckExcelValue(sender,
                                IIF(
                                    (decimal) ChangeType(Text94_Sum1.GetValue(), typeof (decimal), true) <
                                    (decimal) ChangeType(Text94_Sum2.GetValue(), typeof (decimal), true),
                                    Math.Abs(
                                        (decimal) ChangeType(Text94_Sum3.GetValue(), typeof (decimal), true) -
                                        (decimal) ChangeType(Text94_Sum4.GetValue(), typeof (decimal), true)),
                                    "")));
        }


        public void Text95__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Running-sum counterpart of Text94 with the branches swapped.
            e.Value = "#%#{IIF(SumRunning(Datasp_lannevex_4,sp_lannevex_4.debe) < SumRunning(Datasp_lannevex_4,sp_lannevex_4.haber),\"\",Abs(SumRunning(Datasp_lannevex_4,sp_lannevex_4.debe)-SumRunning(Datasp_lannevex_4,sp_lannevex_4.haber)))}";
            e.StoreToPrinted = true;
        }

        public string Text95_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Equal running totals fail the strict comparison, so this cell shows 0 while Text94
            // stays empty.
            return Text95.TextFormat.Format(
                CheckExcelValue(sender,
                                IIF(
                                    (decimal) ChangeType(Text95_Sum1.GetValue(), typeof (decimal), true) <
                                    (decimal) ChangeType(Text95_Sum2.GetValue(), typeof (decimal), true),
                                    "",
                                    Math.Abs(
                                        (decimal) ChangeType(Text95_Sum3.GetValue(), typeof (decimal), true) -
                                        (decimal) ChangeType(Text95_Sum4.GetValue(), typeof (decimal), true)))));
        }


        /// <summary>
        /// Same caption as Text120 and Text124.
        /// </summary>
        public void Text122__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "SUMAS PARCIALES";
        }

        public void Text123__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "RESULTADO";
        }



        /// <summary>
        /// Same hiding rule as the Informe 4 handler, keyed on Informe 5. Any other value makes the
        /// sender transparent, borderless and disabled.
        /// </summary>
        private void
            Estado_de_Resultado_por_unidad_de_gestión_del_mes_Conditions(object sender,
                                                                         System.EventArgs e)
        {
            // The border is cloned before Side is cleared, for the same reason as in the Informe 4
            // handler.
            if (Informe != 5)
            {
                ((Stimulsoft.Report.Components.IStiBrush)
                 (sender)).Brush = new StiSolidBrush(Color.Transparent);
                ((Stimulsoft.Report.Components.IStiBorder)
                 (sender)).Border = (StiBorder)
                                     (((Stimulsoft.Report.Components.IStiBorder)
                                       (sender)).Border.Clone());
                ((Stimulsoft.Report.Components.IStiBorder)
                 (sender)).Border.Side = StiBorderSides.None;
                ((Stimulsoft.Report.Components.StiComponent)
                 (sender)).Enabled = false;
            }
        }

        public void Text80__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Estado de Resultado por unidad de gestión del mes";
        }

        public void Text85__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Builds the same period heading as Text68, here for the Informe 5 section.
            e.Value = "PERIODO : " + ToString(sender, Mes, true) + "/" +
                      ToString(sender, Periodo, true);
        }

        public void Text87__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text87.TextFormat.Format(CheckExcelValue(sender, "Fecha :"));
        }

        public void Text96__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text96.TextFormat.Format(CheckExcelValue(sender, "Hora :"));
        }

        public void Text97__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text97.TextFormat.Format(CheckExcelValue(sender, Today));
        }

        public void Text98__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text98.TextFormat.Format(CheckExcelValue(sender, Time));
        }

        public void Text255__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text255.TextFormat.Format(CheckExcelValue(sender,
                                                                sp_Registro_Sel.nombre_fantasia));
        }

        public void Text256__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "R.U.T. : " + ToString(sender, sp_Registro_Sel.rutemp, true) + "-" +
                      ToString(sender, sp_Registro_Sel.digemp, true);
        }

        /// <summary>
        /// uni_negocio is the group key for GroupHeaderBand7. Text113, Text114, Text116 and Text117
        /// sum over these groups, so their totals cover a whole unit regardless of naturaleza.
        /// </summary>
        public void GroupHeaderBand7__GetValue(object sender,
                                               Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            e.Value = sp_lannevex_5.uni_negocio;
        }

        public void Text115__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The caption has two spaces after the colon and three between code and description.
            // Example: uni_negocio 12 and "Central" give "UNIDAD DE GESTION :  12   Central".
            e.Value = "UNIDAD DE GESTION :  " + ToString(sender, sp_lannevex_5.uni_negocio, true) + "   " +
                      ToString(sender, sp_lannevex_5.desc_unineg, true);
        }

        /// <summary>
        /// naturaleza is the group key for GroupHeaderBand6. Text110 to Text112 sum per group of
        /// this key, and Text109 labels each group.
        /// </summary>
        public void GroupHeaderBand6__GetValue(object sender,
                                               Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            e.Value = sp_lannevex_5.naturaleza;
        }

        public void Text99__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Text100__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "ACUMULADO";
        }

        public void Text101__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DEBITOS";
        }

        public void Text102__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CREDITOS";
        }

        public void Text103__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "MOVIMIENTOS";
        }

        public void Text104__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_5.cuenta, true);
        }

        public void Text105__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_5.descripcion, true);
        }

        public void Text106__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // As in Text83, each row's debe is shown without its sign; Text108 keeps ACUMULADO's
            // sign.
            e.Value = Text106.TextFormat.Format(
                CheckExcelValue(sender, Math.Abs(sp_lannevex_5.debe)));
        }

        public void Text107__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text107.TextFormat.Format(
                CheckExcelValue(sender, Math.Abs(sp_lannevex_5.haber)));
        }

        public void Text108__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text108.TextFormat.Format(
                CheckExcelValue(sender, sp_lannevex_5.ACUMULADO));
        }

        public void Text109__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Only naturaleza 3 gives "TOTAL UTILIDADES"; all other values give "TOTAL PERDIDAS".
            e.Value = ToString(sender,
                               IIF(sp_lannevex_5.naturaleza == 3, "TOTAL UTILIDADES",
                                   "TOTAL PERDIDAS"), true);
        }

        public void Text110__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Abs wraps the GroupHeaderBand6 sum of debe, so opposite-signed rows cancel before
            // the sign is dropped.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand6,sp_lannevex_5.debe))}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Converts Text110_Sum1 to decimal and formats its absolute value, mirroring the stored
        /// expression.
        /// </summary>
        public string Text110_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text110.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs(
                                    (decimal) ChangeType(Text110_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text111__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand6,sp_lannevex_5.haber))}";
            e.StoreToPrinted = true;
        }

        public string Text111_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text111.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs(
                                    (decimal) ChangeType(Text111_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text112__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand6,sp_lannevex_5.ACUMULADO))}";
            e.StoreToPrinted = true;
        }

        public string Text112_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text112.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs(
                                    (decimal) ChangeType(Text112_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text113__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // These totals use GroupHeaderBand7, so they span every naturaleza inside one
            // uni_negocio rather than a single GroupHeaderBand6 group.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand7,sp_lannevex_5.debe))}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Converts Text113_Sum1 to decimal and formats its absolute value; Text114_GetValue_End
        /// does the same for haber.
        /// </summary>
        public string Text113_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text113.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs(
                                    (decimal) ChangeType(Text113_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text114__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand7,sp_lannevex_5.haber))}";
            e.StoreToPrinted = true;
        }

        public string Text114_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text114.TextFormat.Format(
                CheckExcelValue(sender,
                                Math.Abs(
                                    (decimal) ChangeType(Text114_Sum1.GetValue(), typeof (decimal), true))));
        }


        public void Text116__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Per-unit result: the absolute difference appears only when the unit's debe sum is
            // below its haber sum, otherwise the expression is empty.
            e.Value = "#%#{IIF(Sum(GroupHeaderBand7,sp_lannevex_5.debe) < Sum(GroupHeaderBand7,sp_lannevex_5.haber),Abs(Sum(GroupHeaderBand7,sp_lannevex_5.debe)-Sum(GroupHeaderBand7,sp_lannevex_5.haber)),\"\")}";
            e.StoreToPrinted = true;
        }

        public string Text116_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Example: unit debe 1000 and haber 1200 give 1000 < 1200, so the cell shows 200. Debe
            // 1200 and haber 1000 leave it empty and Text117 shows 200.
            return Text116.TextFormat.Format(
                CheckExcelValue(sender,
                                IIF(
                                    (decimal) ChangeType(Text116_Sum1.GetValue(), typeof (decimal), true) <
                                    (decimal) ChangeType(Text116_Sum2.GetValue(), typeof (decimal), true),
                                    Math.Abs(
                                        (decimal) ChangeType(Text116_Sum3.GetValue(), typeof (decimal), true) -
                                        (decimal) ChangeType(Text116_Sum4.GetValue(), typeof (decimal), true)),
                                    "")));
        }


        public void Text117__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Counterpart of Text116 for the same unit sums, with the empty branch first.
            e.Value = "#%#{IIF(Sum(GroupHeaderBand7,sp_lannevex_5.debe) < Sum(GroupHeaderBand7,sp_lannevex_5.haber),\"\",Abs(Sum(GroupHeaderBand7,sp_lannevex_5.debe)-Sum(GroupHeaderBand7,sp_lannevex_5.haber)))}";
            e.StoreToPrinted = true;
        }

        public string Text117_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Ties fail the strict comparison, so equal unit totals show 0 here and nothing in
            // Text116.
            return Text117.TextFormat.Format(
                CheckExcelValue(sender,
                                IIF(
                                    (decimal) ChangeType(Text117_Sum1.GetValue(), typeof (decimal), true) <
                                    (decimal) ChangeType(Text117_Sum2.GetValue(), typeof (decimal), true),
                                    "",
                                    Math.Abs(
                                        (decimal) ChangeType(Text117_Sum3.GetValue(), typeof (decimal), true) -
                                        (decimal) ChangeType(Text117_Sum4.GetValue(), typeof (decimal), true)))));
        }


        /// <summary>
        /// Same caption as Text120 and Text122.
        /// </summary>
        public void Text124__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "SUMAS PARCIALES";
        }

        public void Text125__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "RESULTADO";
        }



        /// <summary>
        /// Same hiding rule, keyed on Informe 6. Any other value makes this section's component
        /// transparent, borderless and disabled.
        /// </summary>
        private void
            Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Conditions(object sender,
                                                                         System.EventArgs e)
        {
            // The border is cloned before Side is cleared, as in the other two Conditions
            // handlers.
            if (Informe != 6)
            {
                ((Stimulsoft.Report.Components.IStiBrush)
                 (sender)).Brush = new StiSolidBrush(Color.Transparent);
                ((Stimulsoft.Report.Components.IStiBorder)
                 (sender)).Border = (StiBorder)
                                     (((Stimulsoft.Report.Components.IStiBorder)
                                       (sender)).Border.Clone());
                ((Stimulsoft.Report.Components.IStiBorder)
                 (sender)).Border.Side = StiBorderSides.None;
                ((Stimulsoft.Report.Components.StiComponent)
                 (sender)).Enabled = false;
            }
        }

        public void Text128__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Listado de Ingresos del mes por unidad de gestión";
        }

        public void Text155__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "RUT Institución";
        }

        public void Text157__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The colon separators here and in Text162, Text163 and Text175 go through
            // CheckExcelValue and TextFormat like value cells.
            e.Value = Text157.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text159__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Nombre Institución";
        }

        public void Text160__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text160.TextFormat.Format(CheckExcelValue(sender,
                                                                "Mes/Año de Rendición"));
        }

        public void Text161__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Mes and Periodo are joined with plain string concatenation instead of
            // ToString(sender, ..., true) as in Text68 and Text85. Each value uses its default
            // string conversion before the component's format is applied.
            e.Value = Text161.TextFormat.Format(CheckExcelValue(sender,
                                                                (Mes + "/" + Periodo)));
        }

        public void Text162__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text162.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text163__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text163.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text134__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "UNIDAD DE GESTION";
        }

        public void Text174__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Unit code and description come from sp_lannevex_6 with three spaces between them. No
            // caption prefix is added, since Text134 supplies "UNIDAD DE GESTION".
            e.Value = ToString(sender, sp_lannevex_6.uni_negocio, true) + "   " +
                      ToString(sender, sp_lannevex_6.descripcion, true);
        }

        public void Text175__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text175.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text77__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same number-hyphen-digit form as Text66 and Text256, without the "R.U.T. : " prefix,
            // since this section has its own "RUT Institución" caption in Text155.
            e.Value = ToString(sender, sp_Registro_Sel.rutemp, true) + "-" +
                      ToString(sender, sp_Registro_Sel.digemp, true);
        }

        public void Text79__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The company's nombre_fantasia is formatted through Text79's TextFormat, as Text65
            // and Text255 do in the other sections.
            e.Value = Text79.TextFormat.Format(CheckExcelValue(sender,
                                                               sp_Registro_Sel.nombre_fantasia));
        }
		#endregion
	}
}
#endregion
