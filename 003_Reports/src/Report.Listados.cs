/*
 * Supplies the text for the components of several accounting listings that share one Stimulsoft
 * report. Each GetValue handler puts either a fixed caption or a field of the current row of a
 * data source (sp_lannevex_5 to sp_lannevex_9, sp_Registro_Sel) into e.Value. Totals take two
 * steps. A handler first stores a "#%#{Sum(...)}" placeholder on the printed component. Its paired
 * _End method later formats the value gathered in the matching Text*_Sum aggregator. Each
 * Conditions handler compares the Informe variable with one fixed number and blanks and disables
 * its component when they differ. Group header handlers return the value rows are grouped by.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Windows.Forms;
using Stimulsoft.Base;
using Stimulsoft.Base.Context;
using Stimulsoft.Base.Drawing;
using Stimulsoft.Report;
using Stimulsoft.Report.Events;
using Stimulsoft.Report.Dialogs;
using Stimulsoft.Report.Components;

namespace Reports
{
    public partial class Report : Stimulsoft.Report.StiReport
    {
        public void Text58__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DEL MES";
        }

        public void Text74__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "ACUMULADO";
        }

        public void Text104__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The value comes from the current row of sp_lannevex_5 when the band prints. It goes
            // through the report's ToString helper with the component as sender, not through a
            // TextFormat.
            e.Value = ToString(sender, this.sp_lannevex_5.cuenta, true);
        }

        public void Text105__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_5.descripcion, true);
        }

        public void Text75__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // saldo passes through CheckExcelValue and then Text75's own TextFormat. The number
            // layout is set on the component, so changing the display means changing that format,
            // not this line.
            e.Value = Text75.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_5.saldo));
        }

        public void Text76__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same path as the saldo cell, applied to ACUMULADO with Text76's format.
            e.Value = Text76.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_5.ACUMULADO));
        }

        public void Text109__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The caption depends on the current row's naturaleza. A value of 3 yields "TOTAL
            // UTILIDADES", and any other value, for example 4, yields "TOTAL PERDIDAS". The chosen
            // string then goes through ToString like the other text fields.
            e.Value = ToString(sender, IIF(this.sp_lannevex_5.naturaleza == 3, "TOTAL UTILIDADES", "TOTAL PERDIDAS"), true);
        }

        public void Text56__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The "#%#" text is a placeholder, not the printed result. StoreToPrinted keeps it on
            // the printed component so that Text56_GetValue_End can supply the real text once the
            // sum of ACUMULADO over the Datasp_lannevex_5 data band is gathered.
            e.Value = "#%#{Sum(Datasp_lannevex_5,sp_lannevex_5.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        public string Text56_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Reads the aggregate held in Text56_Sum and converts it to decimal with ChangeType.
            // It then formats the value through the same CheckExcelValue and TextFormat path as
            // the detail cells, so totals and rows display alike.
            return Text56.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text56_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text57__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Unlike Text56, this sum is scoped to GroupHeaderBand6, so the saldo total restarts
            // for each group instead of covering every row of Datasp_lannevex_5.
            e.Value = "#%#{Sum(GroupHeaderBand6,sp_lannevex_5.saldo)}";
            e.StoreToPrinted = true;
        }

        public string Text57_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Finishes the Text57 group total from Text57_Sum, with the same conversion and
            // formatting as the other _End methods.
            return Text57.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text57_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text47__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "SALDO DEL EJERCICIO";
        }

        public void Text50__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Text50 and Text84 use the same expression over saldo, and Text55 and Text89 share
            // one over ACUMULADO. Each component still has its own _Sum aggregator and _End
            // method, so editing one total leaves the others unchanged.
            e.Value = "#%#{Sum(Datasp_lannevex_5,sp_lannevex_5.saldo)}";
            e.StoreToPrinted = true;
        }

        public string Text50_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Turns Text50_Sum into decimal and formats it with Text50's TextFormat.
            return Text50.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text50_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text55__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(Datasp_lannevex_5,sp_lannevex_5.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        public string Text55_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Same final step for the ACUMULADO total held in Text55_Sum.
            return Text55.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text55_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text78__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "SALDO DEL EJERCICIO";
        }

        public void Text84__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(Datasp_lannevex_5,sp_lannevex_5.saldo)}";
            e.StoreToPrinted = true;
        }

        public string Text84_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Finishes the Text84 saldo total from its own aggregator.
            return Text84.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text84_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text89__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(Datasp_lannevex_5,sp_lannevex_5.ACUMULADO)}";
            e.StoreToPrinted = true;
        }

        public string Text89_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Finishes the Text89 ACUMULADO total from its own aggregator.
            return Text89.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text89_Sum.GetValue(), typeof(decimal), true)));
        }

        /// <summary>
        /// Runs with the component as sender, which the casts require to be an IStiBrush, an
        /// IStiBorder and a StiComponent. When hiding, it sets a transparent brush and replaces the
        /// border with a clone before setting its sides to None. The Side change therefore lands on
        /// a copy, not on the Border object the component held before. Finally it disables the
        /// component.
        /// </summary>
        private void Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Conditions(object sender, System.EventArgs e)
        {
            // Only Informe 6 keeps this component. For example, Informe 7 makes it transparent,
            // borderless and disabled, while the Gastos handler keeps its own component.
            if ((Informe != 6))
            {
               ((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
               ((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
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
            // Even the ":" separator goes through CheckExcelValue and Text157's TextFormat, the
            // same path as data values.
            e.Value = Text157.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text159__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Nombre Institución";
        }

        public void Text160__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text160.TextFormat.Format(CheckExcelValue(sender, "Mes/Año de Rendición"));
        }

        public void Text161__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Builds Mes, a slash and Periodo. string.Concat turns a null argument into an empty
            // string, so a missing Mes still prints the slash followed by Periodo.
            e.Value = Text161.TextFormat.Format(CheckExcelValue(sender, string.Concat(Mes, "/", Periodo)));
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
            // Joins uni_negocio and descripcion of the current sp_lannevex_6 row with three
            // spaces, for example "10" and "ADMIN" give "10   ADMIN".
            e.Value = ToString(sender, this.sp_lannevex_6.uni_negocio, true) + ("   " + ToString(sender, this.sp_lannevex_6.descripcion, true));
        }

        public void Text175__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text175.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text77__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Joins rutemp and digemp with a hyphen, for example 1000 and 5 give "1000-5". The
            // same sp_Registro_Sel fields feed the heading of each listing in this file.
            e.Value = ToString(sender, this.sp_Registro_Sel.rutemp, true) + ("-" + ToString(sender, this.sp_Registro_Sel.digemp, true));
        }

        public void Text79__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // nombre_fantasia is formatted through Text79's TextFormat, not ToString, unlike the
            // RUT cell beside it.
            e.Value = Text79.TextFormat.Format(CheckExcelValue(sender, this.sp_Registro_Sel.nombre_fantasia));
        }

        private void Listado_de_Gastos_del_mes_por_unidad_de_gestión_Conditions(object sender, System.EventArgs e)
        {
            // Same hiding steps as the Ingresos handler, but this component survives only when
            // Informe is 7.
            if ((Informe != 7))
            {
               ((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
               ((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
            }
        }

        public void Text126__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Listado de Gastos del mes por unidad de gestión";
        }

        public void Text127__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "RUT Institución";
        }

        public void Text130__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text130.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text132__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Nombre Institución";
        }

        public void Text133__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text133.TextFormat.Format(CheckExcelValue(sender, "Mes/Año de Rendición"));
        }

        public void Text146__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same Mes/Periodo concatenation as the Ingresos heading, and the same rule that null
            // parts become empty.
            e.Value = Text146.TextFormat.Format(CheckExcelValue(sender, string.Concat(Mes, "/", Periodo)));
        }

        public void Text148__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text148.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text149__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text149.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text150__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "UNIDAD DE GESTION";
        }

        public void Text172__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same unit caption as Text174, but read from the current sp_lannevex_7 row.
            e.Value = ToString(sender, this.sp_lannevex_7.uni_negocio, true) + ("   " + ToString(sender, this.sp_lannevex_7.descripcion, true));
        }

        public void Text173__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text173.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text129__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_Registro_Sel.rutemp, true) + ("-" + ToString(sender, this.sp_Registro_Sel.digemp, true));
        }

        public void Text131__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text131.TextFormat.Format(CheckExcelValue(sender, this.sp_Registro_Sel.nombre_fantasia));
        }

        public void GroupHeaderBand9__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Rows of sp_lannevex_7 are grouped by the uni_negocio returned here. Totals scoped to
            // GroupHeaderBand9, such as Text171, therefore restart with each unit.
            e.Value = this.sp_lannevex_7.uni_negocio;
        }

        public void Text151__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Text152__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "N° COMP.";
        }

        public void Text153__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DESCRIPCION";
        }

        public void Text154__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "MONTO";
        }

        public void Text164__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "FECHA";
        }

        public void Text165__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_7.cuenta, true);
        }

        public void Text166__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_7.glosa_linea, true);
        }

        public void Text167__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // numero, monto and fecha each go through CheckExcelValue and their component's
            // TextFormat, so their display format is set on Text167, Text168 and Text169.
            e.Value = Text167.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_7.numero));
        }

        public void Text168__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text168.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_7.monto));
        }

        public void Text169__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text169.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_7.fecha));
        }

        public void Text170__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The label and uni_negocio are separated by five spaces, for example unit 10 gives
            // "TOTAL UNIDAD DE GESTION     10".
            e.Value = "TOTAL UNIDAD DE GESTION     " + ToString(sender, this.sp_lannevex_7.uni_negocio, true);
        }

        public void Text171__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Sums monto within the current GroupHeaderBand9 group. Text171_GetValue_End later
            // replaces the stored placeholder with the formatted figure.
            e.Value = "#%#{Sum(GroupHeaderBand9,sp_lannevex_7.monto)}";
            e.StoreToPrinted = true;
        }

        public string Text171_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Converts the per-unit sum from Text171_Sum to decimal and formats it like the monto
            // cells.
            return Text171.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text171_Sum.GetValue(), typeof(decimal), true)));
        }

        private void Listado_de_Traspasos_del_mes_por_unidad_de_gestión_Conditions(object sender, System.EventArgs e)
        {
            // Traspasos listing: only Informe 8 keeps this component enabled. Any other value
            // hides and disables it.
            if ((Informe != 8))
            {
               ((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
               ((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
            }
        }

        public void Text176__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Listado de Traspasos del mes por unidad de gestión";
        }

        public void Text177__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "RUT Institución";
        }

        public void Text178__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_Registro_Sel.rutemp, true) + ("-" + ToString(sender, this.sp_Registro_Sel.digemp, true));
        }

        public void Text179__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text179.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text180__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text180.TextFormat.Format(CheckExcelValue(sender, this.sp_Registro_Sel.nombre_fantasia));
        }

        public void Text181__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "Nombre Institución";
        }

        public void Text182__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text182.TextFormat.Format(CheckExcelValue(sender, "Mes/Año de Rendición"));
        }

        public void Text183__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text183.TextFormat.Format(CheckExcelValue(sender, string.Concat(Mes, "/", Periodo)));
        }

        public void Text184__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text184.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text185__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text185.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void Text186__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "UNIDAD DE GESTION";
        }

        public void Text187__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Unit caption for the Traspasos listing, read from sp_lannevex_8.
            e.Value = ToString(sender, this.sp_lannevex_8.uni_negocio, true) + ("   " + ToString(sender, this.sp_lannevex_8.descripcion, true));
        }

        public void Text188__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text188.TextFormat.Format(CheckExcelValue(sender, ":"));
        }

        public void GroupHeaderBand10__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Groups sp_lannevex_8 rows by uni_negocio, so Text200's total restarts for each unit.
            e.Value = this.sp_lannevex_8.uni_negocio;
        }

        public void Text189__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Text190__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "N° COMP.";
        }

        public void Text191__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DESCRIPCION";
        }

        public void Text192__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "MONTO";
        }

        public void Text193__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "FECHA";
        }

        public void Text194__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_8.cuenta, true);
        }

        public void Text195__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_8.glosa_linea, true);
        }

        public void Text196__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text196.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_8.numero));
        }

        public void Text197__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text197.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_8.monto));
        }

        public void Text198__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text198.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_8.fecha));
        }

        public void Text199__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "TOTAL UNIDAD DE GESTION     " + ToString(sender, this.sp_lannevex_8.uni_negocio, true);
        }

        public void Text200__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Placeholder for the per-unit monto sum, resolved later by Text200_GetValue_End.
            e.Value = "#%#{Sum(GroupHeaderBand10,sp_lannevex_8.monto)}";
            e.StoreToPrinted = true;
        }

        public string Text200_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Same decimal conversion and formatting as the Gastos unit total, applied to
            // Text200_Sum.
            return Text200.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text200_Sum.GetValue(), typeof(decimal), true)));
        }

        private void Centralización_de_Remuneraciones_Consolidado_Conditions(object sender, System.EventArgs e)
        {
            // Centralización listing: only Informe 9 keeps this component enabled.
            if ((Informe != 9))
            {
               ((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
               ((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
            }
        }

        public void Text156__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Adds CR LF after titulo1, which leaves an empty line below the title inside the same
            // text box.
            e.Value = ToString(sender, titulo1, true) + "\r\n";
        }

        public void Text158__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Each part goes through ToString separately: "PERIODO : ", then Mes, "/" and Periodo.
            e.Value = "PERIODO : " + ToString(sender, Mes, true) + "/" + ToString(sender, Periodo, true);
        }

        public void Text258__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, titulo2, true);
        }

        public void GroupHeaderBand17__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            // Groups sp_lannevex_9 rows by tipo. The debe and haber totals scoped to
            // GroupHeaderBand17 restart with each tipo.
            e.Value = this.sp_lannevex_9.tipo;
        }

        public void Text265__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CODIGO";
        }

        public void Text266__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Text267__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DEBE";
        }

        public void Text268__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "HABER";
        }

        public void Text269__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Converts cuenta to long and lays it out with a custom pattern whose digits fill from
            // the right. For example, 110102 gives "1-1-01-02". A seven-digit 1234567 puts the
            // extra digit in the first group: "12-3-45-67". This cell skips CheckExcelValue and
            // TextFormat.
            e.Value = string.Format("{0:#-#-##-##}", (long)ChangeType(this.sp_lannevex_9.cuenta, typeof(long), true));
        }

        public void Text270__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_9.descripcion, true);
        }

        public void Text271__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // debe and haber are formatted by Text271's and Text272's TextFormat, so they line up
            // with the group totals below them.
            e.Value = Text271.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_9.debe));
        }

        public void Text272__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text272.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_9.haber));
        }

        public void Text273__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Sums debe within the current tipo group. Text273_GetValue_End fills in the formatted
            // figure afterwards.
            e.Value = "#%#{Sum(GroupHeaderBand17,sp_lannevex_9.debe)}";
            e.StoreToPrinted = true;
        }

        public string Text273_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text273.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text273_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text274__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // Same deferred sum as the debe total, but over haber, finished by
            // Text274_GetValue_End.
            e.Value = "#%#{Sum(GroupHeaderBand17,sp_lannevex_9.haber)}";
            e.StoreToPrinted = true;
        }

        public string Text274_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            // Converts Text274_Sum to decimal and formats it with Text274's TextFormat.
            return Text274.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text274_Sum.GetValue(), typeof(decimal), true)));
        }

        public void Text257__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "TOTAL";
        }

        private void Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Conditions(object sender, System.EventArgs e)
        {
            // Fondo fijo detail listing: only Informe 12 keeps this component enabled. Any other
            // value hides and disables it.
            if ((Informe != 12))
            {
               ((Stimulsoft.Report.Components.IStiBrush)sender).Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border = (Stimulsoft.Base.Drawing.StiBorder)((Stimulsoft.Report.Components.IStiBorder)sender).Border.Clone();
               ((Stimulsoft.Report.Components.IStiBorder)sender).Border.Side = Stimulsoft.Base.Drawing.StiBorderSides.None;
               ((Stimulsoft.Report.Components.StiComponent)sender).Enabled = false;
            }
        }

        public void Text203__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The trailing CR LF adds a blank line under the title inside the text box, as the
            // Centralización title does.
            e.Value = "Formulario de rendición de fondo fijo por unidad de gestión\r\n";
        }

    }
}
