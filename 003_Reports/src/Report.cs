/*
 * Supplies the display values for a Stimulsoft report that prints several balance and
 * income-statement sections, each fed by its own data source from sp_lannevex_1 to sp_lannevex_5,
 * plus company data from sp_Registro_Sel. Each GetValue handler runs as its component renders and
 * reads the current row of its data source, so it always reflects the row being printed. Group
 * totals take two steps: the first handler stores a Sum placeholder on the printed component, and
 * the matching _GetValue_End method formats the finished total once it is known. Four Conditions
 * handlers read Informe and disable a section unless Informe equals 2, 3, 4 or 5 respectively.
 */
namespace Reports
{
    using System;
    using System.Data;
	using System.Drawing;
	using System.Drawing.Printing;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Dialogs;
    using Stimulsoft.Report.Components;

    /// <summary>
    /// Automatically generated class for storing the report.
    /// Please, don't change the class name when you plan to update the report.
    /// </summary>
    public partial class Report : Stimulsoft.Report.StiReport
    {
        /// <summary>
        /// Company name for the first section's header, passed through CheckExcelValue and then the
        /// component's own TextFormat. Text11, Text32, Text65 and Text255 repeat this for the other
        /// sections.
        /// </summary>
        public void Text7__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text7.TextFormat.Format(
                    CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        /// <summary>
        /// Gives the value this group header groups rows by, here the tipo field of the current
        /// sp_lannevex_1 row; a new group starts when the value changes from one row to the next.
        /// </summary>
        public void GroupHeaderBand1__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            e.Value = sp_lannevex_1.tipo;
        }

        /// <summary>
        /// Column headings here are fixed strings; the cuenta column is labelled "CODIGO" and the
        /// descripcion column "CUENTA", so changing a heading means editing these literals, not the
        /// field names.
        /// </summary>
        public void Headersp_lannevex_1_cuenta__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CODIGO";
        }

        public void Headersp_lannevex_1_descripcion__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Headersp_lannevex_1_saldo__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "SALDO ACUMULADO";
        }

        public void Text5__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "MONTO";
        }

        public void Datasp_lannevex_1_cuenta__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The custom pattern only affects a numeric cuenta: for 110101 the digits are placed
            // from the right, giving "1-1-01-01". A string value ignores the format and prints
            // unchanged.
            e.Value = string.Format("{0:#-#-##-##}", sp_lannevex_1.cuenta);
        }

        public void Datasp_lannevex_1_descripcion__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // ToString(sender, value, true) turns the description field into text for the cell; no
            // TextFormat is applied here, unlike the amount columns.
            e.Value = ToString(sender, sp_lannevex_1.descripcion, true);
        }

        /// <summary>
        /// Shows the absolute value of the row's acumulado, so a row of -250 prints as 250 through
        /// the component's TextFormat; the sign is lost.
        /// </summary>
        public void Datasp_lannevex_1_saldo__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Datasp_lannevex_1_saldo.TextFormat.Format(
                    CheckExcelValue(sender, Math.Abs(sp_lannevex_1.acumulado)));
        }

        /// <summary>
        /// Text8 prints the absolute value of the row's saldo in the same way the acumulado column
        /// does.
        /// </summary>
        public void Text8__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text8.TextFormat.Format(
                    CheckExcelValue(sender, Math.Abs(sp_lannevex_1.saldo)));
        }

        /// <summary>
        /// The placeholder names the group (GroupHeaderBand1) and field to total. StoreToPrinted
        /// keeps the printed component so that Text9_GetValue_End can fill in the real figure after
        /// the group has finished.
        /// </summary>
        public void Text9__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Abs(Sum(GroupHeaderBand1,sp_lannevex_1.acumulado))}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Reads the finished group sum from Text9_Sum1, converts it to decimal and takes its
        /// absolute value before formatting. The absolute value is taken after summing, so rows of
        /// 100 and -30 show 100 and 30 each but a total of 70.
        /// </summary>
        public string Text9_GetValue_End(StiComponent sender)
        {
            return Text9.TextFormat.Format(
                    CheckExcelValue(sender, Math.Abs((decimal)ChangeType(Text9_Sum1.GetValue(), typeof(decimal), true))));
        }

        public void Text10__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same two-step total as Text9, but over saldo; Text10_GetValue_End supplies the final
            // text.
            e.Value = "#%#{Abs(Sum(GroupHeaderBand1,sp_lannevex_1.saldo))}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Converts the Text10_Sum1 result to decimal, takes Math.Abs of the sum (not of each row)
        /// and formats it with Text10's TextFormat.
        /// </summary>
        public string Text10_GetValue_End(StiComponent sender)
        {
            return Text10.TextFormat.Format(
                    CheckExcelValue(sender, Math.Abs((decimal)ChangeType(Text10_Sum1.GetValue(), typeof(decimal), true))));
        }

        private void Balance_consolidado_del_mes_Conditions(object sender, System.EventArgs e)
        {
            // Runs against the component the event is attached to. Unless Informe is 2, it clears
            // the brush to transparent, removes every border side from a cloned border so the
            // original border object is not altered, and disables the component so this section is
            // not printed.
            if (Informe != 2)
			{
				((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
				((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
				((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
				((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
			}
		}

        public void Text13__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Title text; the trailing line break adds an empty line under the title inside the
            // text box.
            e.Value = "Balance consolidado del mes\r\n";
        }

        public void Text14__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Builds "PERIODO : " followed by Mes, a slash and Periodo, each converted with
            // ToString; the same string is built for every section header.
            e.Value = String.Concat("PERIODO : " , ToString(sender, Mes, true), "/", ToString(sender, Periodo, true));
        }

        public void Text61__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The "Fecha :" and "Hora :" labels also go through CheckExcelValue and TextFormat, so
            // their output depends on each component's format settings.
            e.Value = Text61.TextFormat.Format(
                    CheckExcelValue(sender, "Fecha :"));
        }

        public void Text62__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text62.TextFormat.Format(
                    CheckExcelValue(sender, "Hora :"));
        }

        public void Text63__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Today and Time are report system values; their appearance comes entirely from the
            // TextFormat set on Text63 and Text64.
            e.Value = Text63.TextFormat.Format(
                    CheckExcelValue(sender, Today));
        }

        public void Text64__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text64.TextFormat.Format(
                    CheckExcelValue(sender, Time));
        }

        public void Text11__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text11.TextFormat.Format(
                    CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        public void Text12__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Builds "R.U.T. : " plus rutemp, a hyphen and digemp from the company row; if either
            // field is empty only the literal parts remain around it.
            e.Value = String.Concat("R.U.T. : " , ToString(sender, sp_Registro_Sel.rutemp, true), "-", ToString(sender, sp_Registro_Sel.digemp, true));
        }

        /// <summary>
        /// Groups the second section's rows by naturaleza; Text20 tests this same field to pick the
        /// total label.
        /// </summary>
        public void GroupHeaderBand2__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            e.Value = sp_lannevex_2.naturaleza;
        }

        /// <summary>
        /// The three column headings of the second section read "CUENTA", "DEL MES" and "ACUMULADO"
        /// regardless of which field each column holds.
        /// </summary>
        public void Headersp_lannevex_2_cuenta__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Headersp_lannevex_2_descripcion__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DEL MES";
        }

        public void Headersp_lannevex_2_haber__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "ACUMULADO";
        }

        public void Datasp_lannevex_2_cuenta__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Account code is printed as plain text here, without the dashed pattern used in the
            // first section.
            e.Value = ToString(sender, sp_lannevex_2.cuenta, true);
        }

        public void Datasp_lannevex_2_descripcion__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_2.descripcion, true);
        }

        /// <summary>
        /// In this section saldo is printed with its sign, unlike the first section, which applies
        /// Math.Abs.
        /// </summary>
        public void Datasp_lannevex_2_saldo__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Datasp_lannevex_2_saldo.TextFormat.Format(
                    CheckExcelValue(sender, sp_lannevex_2.saldo));
        }

        /// <summary>
        /// Prints the row's acumulado with its sign through Text17's TextFormat.
        /// </summary>
        public void Text17__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text17.TextFormat.Format(
                    CheckExcelValue(sender, sp_lannevex_2.acumulado));
        }

        public void Text20__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Only a naturaleza of exactly 1 gives "TOTAL ACTIVOS"; every other value, including
            // 0, prints "TOTAL PASIVOS".
            e.Value = ToString(sender, IIF(sp_lannevex_2.naturaleza == 1, "TOTAL ACTIVOS", "TOTAL PASIVOS"), true);
        }

        public void Text15__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Placeholder for the saldo sum of the current GroupHeaderBand2 group; the sum
            // restarts for each naturaleza group.
            e.Value = "#%#{Sum(GroupHeaderBand2,sp_lannevex_2.saldo)}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Turns the Text15_Sum result into decimal and formats it with its sign kept, so a group
        /// netting to -500 prints as negative under Text15's format.
        /// </summary>
        public string Text15_GetValue_End(StiComponent sender)
        {
            return Text15.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text15_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text16__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(GroupHeaderBand2,sp_lannevex_2.acumulado)}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Same as Text15_GetValue_End, but for the acumulado group sum held in Text16_Sum.
        /// </summary>
        public string Text16_GetValue_End(StiComponent sender)
        {
            return Text16.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text16_Sum.GetValue(), typeof(decimal), true)));
        }

        /// <summary>
        /// Fixed caption beside the section-wide totals in Text21 and Text24.
        /// </summary>
        public void Text118__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "SALDO DEL EJERCICIO";
        }

        public void Text21__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Scoped to the Datasp_lannevex_2 data band rather than a group, so this sum covers
            // every row of the section.
            e.Value = "#%#{Sum(Datasp_lannevex_2,sp_lannevex_2.saldo)}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Formats the section-wide saldo sum from Text21_Sum; the cast to decimal requires
        /// ChangeType to yield a decimal value.
        /// </summary>
        public string Text21_GetValue_End(StiComponent sender)
        {
            return Text21.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text21_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text24__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Section-wide acumulado total, filled in later by Text24_GetValue_End.
            e.Value = "#%#{Sum(Datasp_lannevex_2,sp_lannevex_2.acumulado)}";
            e.StoreToPrinted = true;
        }

        public string Text24_GetValue_End(StiComponent sender)
        {
            return Text24.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text24_Sum.GetValue(), typeof(decimal), true)));
        }

        private void Balance_por_unidad_de_gestión_del_mes_Conditions(object sender, System.EventArgs e)
        {
            // Same hiding steps as the consolidated balance handler, but the section stays visible
            // only when Informe equals 3.
            if (Informe != 3)
			{
				((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
				((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
				((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
				((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
			}
		}

        public void Text34__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Title of the section kept by Informe 3; like Text13 it ends with a line break.
            e.Value = "Balance por unidad de gestión del mes\r\n";
        }

        public void Text35__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Period line for this section, built exactly as in Text14.
            e.Value = String.Concat("PERIODO : " , ToString(sender, Mes, true), "/", ToString(sender, Periodo, true));
        }

        public void Text37__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text37.TextFormat.Format(
                    CheckExcelValue(sender, "Fecha :"));
        }

        public void Text49__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text49.TextFormat.Format(
                    CheckExcelValue(sender, "Hora :"));
        }

        public void Text54__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text54.TextFormat.Format(
                    CheckExcelValue(sender, Today));
        }

        public void Text59__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text59.TextFormat.Format(
                    CheckExcelValue(sender, Time));
        }

        public void Text32__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Company name for this section's header, from the same sp_Registro_Sel row as the
            // other sections.
            e.Value = Text32.TextFormat.Format(
                    CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        public void Text33__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = String.Concat("R.U.T. : " , ToString(sender, sp_Registro_Sel.rutemp, true), "-", ToString(sender, sp_Registro_Sel.digemp, true));
        }

        public void GroupHeaderBand4__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Groups this section by uni_negocio; the totals in Text30 and Text31 restart with
            // each value of this field.
            e.Value = sp_lannevex_3.uni_negocio;
        }

        public void Text60__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Prints "UNIDAD DE GESTION : " followed by the unit code, three spaces and the unit
            // description from the current row.
            e.Value = String.Concat("UNIDAD DE GESTION : " , ToString(sender, sp_lannevex_3.uni_negocio, true), "   ", ToString(sender, sp_lannevex_3.desc_unineg, true));
        }

        public void GroupHeaderBand3__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Second grouping level of this section, by naturaleza; Text52 and Text53 total per
            // value of this field.
            e.Value = sp_lannevex_3.naturaleza;
        }

        public void Text36__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Fixed headings "CUENTA", "DEL MES" and "ACUMULADO" for this section's columns.
            e.Value = "CUENTA";
        }

        public void Text18__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DEL MES";
        }

        public void Text19__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "ACUMULADO";
        }

        public void Text44__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Code and description are passed through ToString only, like the second section.
            e.Value = ToString(sender, sp_lannevex_3.cuenta, true);
        }

        public void Text45__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_3.descripcion, true);
        }

        public void Text48__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Month balance printed with its sign through Text48's TextFormat.
            e.Value = Text48.TextFormat.Format(
                    CheckExcelValue(sender, sp_lannevex_3.saldo));
        }

        public void Text253__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Unlike the neighbouring saldo cell, this bypasses the component's TextFormat: it
            // takes the absolute value of ACUMULADO and applies the n0 pattern, grouping thousands
            // with no decimals, so -1234567.8 prints as 1,234,568 under an English culture.
            e.Value = String.Format("{0:n0}", Math.Abs(sp_lannevex_3.ACUMULADO));
        }

        public void Text51__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Label rule as in Text20: naturaleza 1 gives "TOTAL ACTIVOS", any other value "TOTAL
            // PASIVOS".
            e.Value = ToString(sender, IIF(sp_lannevex_3.naturaleza == 1, "TOTAL ACTIVOS", "TOTAL PASIVOS"), true);
        }

        public void Text52__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Sum of saldo within the current GroupHeaderBand3 group, completed by
            // Text52_GetValue_End.
            e.Value = "#%#{Sum(GroupHeaderBand3,sp_lannevex_3.saldo)}";
            e.StoreToPrinted = true;
        }

        public string Text52_GetValue_End(StiComponent sender)
        {
            // Keeps the sign of the group sum; the ACUMULADO column total in Text53 also keeps its
            // sign, although the rows above it show absolute values.
            return Text52.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text52_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text53__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(GroupHeaderBand3,sp_lannevex_3.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        public string Text53_GetValue_End(StiComponent sender)
        {
            return Text53.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text53_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text120__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Caption for the per-unit totals Text30 and Text31.
            e.Value = "SUMAS PARCIALES";
        }

        public void Text30__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Sum of saldo over the current GroupHeaderBand4 group, that is, all rows sharing one
            // uni_negocio value.
            e.Value = "#%#{Sum(GroupHeaderBand4,sp_lannevex_3.saldo)}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Formats the per-unit saldo sum from Text30_Sum as a signed decimal.
        /// </summary>
        public string Text30_GetValue_End(StiComponent sender)
        {
            return Text30.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text30_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text31__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(GroupHeaderBand4,sp_lannevex_3.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Formats the per-unit ACUMULADO sum from Text31_Sum in the same way.
        /// </summary>
        public string Text31_GetValue_End(StiComponent sender)
        {
            return Text31.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text31_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text25__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Caption for the section-wide totals in Text26 and Text28.
            e.Value = "SALDO DEL EJERCICIO";
        }

        /// <summary>
        /// Scoped to the whole Datasp_lannevex_3 band, so it is not reset per unit.
        /// </summary>
        public void Text26__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(Datasp_lannevex_3,sp_lannevex_3.saldo)}";
            e.StoreToPrinted = true;
        }

        public string Text26_GetValue_End(StiComponent sender)
        {
            // Formats the section-wide saldo sum from Text26_Sum as a signed decimal.
            return Text26.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text26_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text28__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Section-wide ACUMULADO total, not reset by either group level.
            e.Value = "#%#{Sum(Datasp_lannevex_3,sp_lannevex_3.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        public string Text28_GetValue_End(StiComponent sender)
        {
            return Text28.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text28_Sum.GetValue(), typeof(decimal), true)));
        }

        private void Estado_de_Resultado_consolidado_del_mes_Conditions(object sender, System.EventArgs e)
        {
            // Keeps this section only when Informe equals 4; otherwise it is made transparent,
            // borderless and disabled as in the other Conditions handlers.
            if (Informe != 4)
			{
				((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
				((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
				((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
				((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
			}
		}

        public void Text67__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Title for the Informe 4 section, ending with a line break like the balance titles.
            e.Value = "Estado de Resultado consolidado del mes\r\n";
        }

        public void Text68__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = String.Concat("PERIODO : " , ToString(sender, Mes, true), "/", ToString(sender, Periodo, true));
        }

        public void Text69__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text69.TextFormat.Format(
                    CheckExcelValue(sender, "Fecha :"));
        }

        public void Text70__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text70.TextFormat.Format(
                    CheckExcelValue(sender, "Hora :"));
        }

        public void Text71__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text71.TextFormat.Format(
                    CheckExcelValue(sender, Today));
        }

        public void Text72__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text72.TextFormat.Format(
                    CheckExcelValue(sender, Time));
        }

        public void Text65__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text65.TextFormat.Format(
                    CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        public void Text66__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = String.Concat("R.U.T. : " , ToString(sender, sp_Registro_Sel.rutemp, true), "-", ToString(sender, sp_Registro_Sel.digemp, true));
        }

        public void GroupHeaderBand5__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Groups the income statement rows by naturaleza; Text88 tests this field for the
            // total label.
            e.Value = sp_lannevex_4.naturaleza;
        }

        public void Text73__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Fixed column headings for this section, the same three labels as the balance
            // sections.
            e.Value = "CUENTA";
        }

        public void Text38__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DEL MES";
        }

        public void Text39__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "ACUMULADO";
        }

        public void Text81__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Account code and description come straight from the current sp_lannevex_4 row as
            // text.
            e.Value = ToString(sender, sp_lannevex_4.cuenta, true);
        }

        public void Text82__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, sp_lannevex_4.descripcion, true);
        }

        public void Text83__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Both amount cells in this section keep their sign and use their component's
            // TextFormat.
            e.Value = Text83.TextFormat.Format(
                    CheckExcelValue(sender, sp_lannevex_4.saldo));
        }

        public void Text86__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text86.TextFormat.Format(
                    CheckExcelValue(sender, sp_lannevex_4.ACUMULADO));
        }

        public void Text88__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Here the test is naturaleza equal to 3: that value prints "TOTAL UTILIDADES", and
            // every other value prints "TOTAL PERDIDAS".
            e.Value = ToString(sender, IIF(sp_lannevex_4.naturaleza == 3, "TOTAL UTILIDADES", "TOTAL PERDIDAS"), true);
        }

        public void Text41__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Group sum of ACUMULADO per naturaleza value, filled in by Text41_GetValue_End.
            e.Value = "#%#{Sum(GroupHeaderBand5,sp_lannevex_4.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        public string Text41_GetValue_End(StiComponent sender)
        {
            return Text41.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text41_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text40__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Group sum of saldo per naturaleza value, filled in by Text40_GetValue_End.
            e.Value = "#%#{Sum(GroupHeaderBand5,sp_lannevex_4.saldo)}";
            e.StoreToPrinted = true;
        }

        public string Text40_GetValue_End(StiComponent sender)
        {
            // Converts the Text40_Sum result to decimal and formats it, sign kept.
            return Text40.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text40_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text42__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Caption for the statement-wide totals Text43 and Text46.
            e.Value = "SALDO DEL EJERCICIO";
        }

        /// <summary>
        /// Scoped to the whole Datasp_lannevex_4 band rather than a group, so it totals every row of
        /// the statement.
        /// </summary>
        public void Text43__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(Datasp_lannevex_4,sp_lannevex_4.saldo)}";
            e.StoreToPrinted = true;
        }

        public string Text43_GetValue_End(StiComponent sender)
        {
            return Text43.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text43_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text46__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Statement-wide ACUMULADO total over every row of Datasp_lannevex_4.
            e.Value = "#%#{Sum(Datasp_lannevex_4,sp_lannevex_4.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        public string Text46_GetValue_End(StiComponent sender)
        {
            // Formats the Text46_Sum total as a signed decimal through Text46's TextFormat.
            return Text46.TextFormat.Format(
                    CheckExcelValue(sender, (decimal)ChangeType(Text46_Sum.GetValue(), typeof(decimal), true)));
        }

        private void Estado_de_Resultado_por_unidad_de_gestión_del_mes_Conditions(object sender, System.EventArgs e)
        {
            // Keeps the last section only when Informe equals 5; any other value hides it with the
            // same steps.
            if (Informe != 5)
			{
				((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
				((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
				((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
				((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
			}
		}

        public void Text80__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Title of the Informe 5 section; unlike the other titles it has no trailing line
            // break.
            e.Value = "Estado de Resultado por unidad de gestión del mes";
        }

        public void Text85__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Period line built as in the other sections from Mes and Periodo.
            e.Value = String.Concat("PERIODO : " , ToString(sender, Mes, true), "/", ToString(sender, Periodo, true));
        }

        public void Text87__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text87.TextFormat.Format(
                    CheckExcelValue(sender, "Fecha :"));
        }

        public void Text96__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text96.TextFormat.Format(
                    CheckExcelValue(sender, "Hora :"));
        }

        public void Text97__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Date and time values here depend on the TextFormat set on Text97 and Text98.
            e.Value = Text97.TextFormat.Format(
                    CheckExcelValue(sender, Today));
        }

        public void Text98__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text98.TextFormat.Format(
                    CheckExcelValue(sender, Time));
        }

        public void Text255__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Company name and the R.U.T. line below come from the same sp_Registro_Sel fields as
            // in the earlier sections.
            e.Value = Text255.TextFormat.Format(
                    CheckExcelValue(sender, sp_Registro_Sel.nombre_fantasia));
        }

        public void Text256__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = String.Concat("R.U.T. : " , ToString(sender, sp_Registro_Sel.rutemp, true), "-", ToString(sender, sp_Registro_Sel.digemp, true));
        }

        public void GroupHeaderBand7__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Outer grouping of the last section, by uni_negocio from sp_lannevex_5.
            e.Value = sp_lannevex_5.uni_negocio;
        }

        public void Text115__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Unit caption; this one has two spaces after the colon, where Text60 has one, and
            // three spaces before the description.
            e.Value = String.Concat("UNIDAD DE GESTION :  " , ToString(sender, sp_lannevex_5.uni_negocio, true), "   ", ToString(sender, sp_lannevex_5.desc_unineg, true));
        }

        public void GroupHeaderBand6__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Inner grouping of the last section, by naturaleza of the current sp_lannevex_5 row.
            e.Value = sp_lannevex_5.naturaleza;
        }

        public void Text99__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // First column heading of the last section, a fixed "CUENTA" string.
            e.Value = "CUENTA";
        }
    }
}
