/*
 * Builds, in code, part of a two-page report's component tree. It finishes the Detalle page's
 * nested grouping: a group header, a column header and a data band over the "sp_lannevex_12"
 * source, then three group footers. It then creates the Resumen page with a page header, three
 * group headers, a column header and a data band over "sp_lannevex_13". Each component is created,
 * placed with a ClientRectangle of left, top, width and height inside its band, styled, and tied
 * to a GetValue or BeforePrint handler that supplies its text or logic during rendering.
 * GroupHeaderBand12 and the Detalle page must already be assigned before this runs, because it
 * only sets their remaining properties. It ends by calling InitializeComponent7, so setup runs as
 * one ordered chain.
 */
using System;
using System.Drawing;
using System.Drawing.Printing;
using Stimulsoft.Base.Drawing;
using Stimulsoft.Report;
using Stimulsoft.Report.Dialogs;
using Stimulsoft.Report.Components;

namespace Reports
{
    public partial class Report : Stimulsoft.Report.StiReport
    {

        /// <summary>
        /// One link in a chain of setup methods. It reads fields that earlier setup must already
        /// have assigned (GroupHeaderBand12 and the Detalle page object) and hands off to
        /// InitializeComponent7 at its end. Calling it on its own or out of order would hit null
        /// fields at the first property set on an unassigned band. The statements only create and
        /// configure objects. No data is read here; values arrive later through the attached
        /// handlers when the report renders.
        /// </summary>
        public void InitializeComponent6()
        {
            // Text212 completes GroupHeaderBand12, whose own creation happens before this method.
            // It is assigned without "this." but writes the same instance field of the partial
            // class. Its box runs from x 2.6 to 14.0 (2.6 + 11.4), and Text229 on the Resumen page
            // later reuses that exact rectangle.
            Text212 = new Stimulsoft.Report.Components.StiText();
            // RectangleD takes left, top, width, height relative to the owning band. A top of 0.2
            // with a height of 0.4 puts the text 0.2 below the band's upper edge. Moving the left
            // value without changing the width shifts the whole cell.
            this.Text212.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(2.6, 0.2, 11.4, 0.4);
            this.Text212.Guid = "3602ddabb60545aca272c769b95af69f";
            this.Text212.Name = "Text212";
            // The handler fills e.Value each time the engine renders this component, so the
            // printed text comes from Text212__GetValue and not from any static Text property.
            // Renaming the handler requires changing this line too, or the build fails.
            this.Text212.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text212__GetValue);
            // The Type value is the designer's classification of the expression behind the cell.
            // The text that prints still comes from the GetValue handler wired just above.
            this.Text212.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text212.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            // The StiBorder arguments are: sides, color, width 1, solid pen, drop shadow off,
            // shadow size 4, shadow brush, not topmost. With sides set to None and the shadow off,
            // none of the other values show. This same "no border" construction repeats on most
            // components below.
            this.Text212.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text212.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // Group heading lines use 9-point bold Arial, while the data rows further down use
            // 8-point regular. The size difference is what sets headings apart from row values on
            // the printed page.
            this.Text212.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text212.Indicator = null;
            this.Text212.Interaction = null;
            // Zero margins place the first character exactly at the box's left edge, so alignment
            // between boxes with equal x values is exact.
            this.Text212.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text212.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // The StiTextOptions arguments are: right-to-left off, line limit off, word wrap off,
            // angle 0, no hotkey prefix, no trimming. With wrap off, a long value stays on one
            // line instead of breaking inside the 0.4-tall box.
            this.Text212.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // GroupHeaderBand12 is not created here. If the earlier setup has not assigned it yet,
            // this first member access throws NullReferenceException.
            this.GroupHeaderBand12.Guid = null;
            this.GroupHeaderBand12.Interaction = null;

            #region StiGroupHeaderBand GroupHeaderBand13
            // GroupHeaderBand13 is the last group level on the Detalle page. Its designer y of 7.4
            // places it after the earlier headers and before the column header at 9, the data at
            // 10.6 and the footers at 12.2, 13.8 and 14.8. Those y values fix the band order in
            // the layout.
            GroupHeaderBand13 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            // The band spans the full 19-unit width and is 0.8 tall. Its text cells sit at y 0.2
            // with height 0.4, leaving 0.2 above and below.
            this.GroupHeaderBand13.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 7.4D, 19D, 0.8D);
            // A group header's GetValue uses the value-only handler type. The value it returns is
            // the key this group is formed on, and rows that return the same key fall under one
            // printing of this header.
            this.GroupHeaderBand13.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(GroupHeaderBand13__GetValue);
            this.GroupHeaderBand13.Name = "GroupHeaderBand13";
            this.GroupHeaderBand13.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupHeaderBand13.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);

            // Text213 is the first cell of the group heading line and spans x 0.4 to 3.4. Text230
            // on the Resumen page repeats this exact box.
            Text213 = new Stimulsoft.Report.Components.StiText();
            this.Text213.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.4D, 0.2D, 3D, 0.4D);
            this.Text213.Guid = "dea9694aac054892876e3a5cab61b1c5";
            this.Text213.Name = "Text213";
            this.Text213.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text213__GetValue);
            this.Text213.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text213.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text213.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text213.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text213.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text213.Indicator = null;
            this.Text213.Interaction = null;
            this.Text213.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text213.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // The third StiTextOptions argument is true here, so a long label wraps instead of
            // running on. The cell has no CanGrow, so wrapped lines must fit inside its 0.4
            // height.
            this.Text213.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            // Text214 spans x 3.6 to 5.8, a 0.2 gap after Text213 ends at 3.4. It shows a figure
            // formatted by the number format set below.
            Text214 = new Stimulsoft.Report.Components.StiText();
            this.Text214.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(3.6D, 0.2D, 2.2D, 0.4D);
            this.Text214.Guid = "4d09b8b957d541c9952a18b2259fbb10";
            this.Text214.Name = "Text214";
            this.Text214.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text214__GetValue);
            this.Text214.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text214.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text214.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text214.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text214.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text214.Indicator = null;
            this.Text214.Interaction = null;
            this.Text214.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text214.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // The StiNumberFormatService arguments are: negative pattern 1, decimal separator ",",
            // 0 decimals, group separator ".", group size 3, grouping on, local settings off, and
            // " " shown for a null value. For example 1234567 prints as "1.234.567", -1500 as
            // "-1.500", and 12.6 is rounded to "13". The same settings are used on every amount
            // cell in this method, so all figures read alike.
            this.Text214.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text214.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            // Text215 takes the rest of the heading line from x 6 to 16 (6 + 10), right after
            // Text214 ends at 5.8.
            Text215 = new Stimulsoft.Report.Components.StiText();
            this.Text215.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(6D, 0.2D, 10D, 0.4D);
            this.Text215.Guid = "a76e7830105e413fa68bf427073a9deb";
            this.Text215.Name = "Text215";
            this.Text215.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text215__GetValue);
            // Unlike its neighbours, this cell is typed SystemVariables, but as elsewhere its
            // output comes from Text215__GetValue.
            this.Text215.Type = Stimulsoft.Report.Components.StiSystemTextType.SystemVariables;
            this.Text215.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text215.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text215.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text215.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text215.Indicator = null;
            this.Text215.Interaction = null;
            this.Text215.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text215.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text215.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // The band's own Guid and Interaction are set only after its child texts are built.
            // The order does not matter to the engine, but keep any new band-level settings
            // together here.
            this.GroupHeaderBand13.Guid = null;
            this.GroupHeaderBand13.Interaction = null;
            #endregion StiGroupHeaderBand GroupHeaderBand13

            #region StiHeaderBand Headersp_lannevex_12
            Headersp_lannevex_12 = new Stimulsoft.Report.Components.StiHeaderBand();
            // The column header repeats above each block of data rows. Its columns must keep the
            // same x positions as the Datasp_lannevex_12 cells below, or headings and values drift
            // apart.
            this.Headersp_lannevex_12.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 9D, 19D, 0.8D);
            // The Name string identifies the band to the engine and designer. It mirrors the data
            // source name with a "Header" prefix so each header/data pair can be matched up.
            this.Headersp_lannevex_12.Name = "Headersp_lannevex_12";
            this.Headersp_lannevex_12.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Headersp_lannevex_12.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);

            Headersp_lannevex_12_fecha = new Stimulsoft.Report.Components.StiText();
            // Starts at x 2.4, the same as Datasp_lannevex_12_fecha, so the heading sits over the
            // date column.
            this.Headersp_lannevex_12_fecha.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(2.4D, 0D, 2.2D, 0.6D);
            this.Headersp_lannevex_12_fecha.Name = "Headersp_lannevex_12_fecha";
            // Each heading cell takes its caption from a handler named after the cell.
            // Headersp_lannevex_12_X__GetValue pairs with the Datasp_lannevex_12_X__GetValue that
            // fills the matching data cell.
            this.Headersp_lannevex_12_fecha.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Headersp_lannevex_12_fecha__GetValue);
            this.Headersp_lannevex_12_fecha.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Headersp_lannevex_12_fecha.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            // Only the bottom side is drawn, which underlines the heading. The heading boxes
            // follow each other without gaps: haber 0.2 to 2.4, fecha 2.4 to 4.6, numero 4.6 to
            // 6.6, glosa_linea 6.6 to 12.0, cuenta 12.0 to 14.6, debe 14.6 to 17.4. So the
            // underlines join into one continuous rule from 0.2 to 17.4. Changing one width
            // without moving its neighbour breaks the rule.
            this.Headersp_lannevex_12_fecha.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Headersp_lannevex_12_fecha.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // Headings use 9-point bold, one point larger than the 8-point data cells beneath
            // them.
            this.Headersp_lannevex_12_fecha.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Headersp_lannevex_12_fecha.Guid = null;
            this.Headersp_lannevex_12_fecha.Indicator = null;
            this.Headersp_lannevex_12_fecha.Interaction = null;
            this.Headersp_lannevex_12_fecha.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Headersp_lannevex_12_fecha.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Word wrap is on for every column heading, so a long caption wraps within the 0.6
            // height. The band is 0.8 tall, so 0.2 remains below the heading row.
            this.Headersp_lannevex_12_fecha.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Headersp_lannevex_12_numero = new Stimulsoft.Report.Components.StiText();
            // The numero heading covers x 4.6 to 6.6 and ends exactly where the glosa_linea
            // heading begins.
            this.Headersp_lannevex_12_numero.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.6D, 0D, 2D, 0.6D);
            this.Headersp_lannevex_12_numero.Name = "Headersp_lannevex_12_numero";
            this.Headersp_lannevex_12_numero.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Headersp_lannevex_12_numero__GetValue);
            this.Headersp_lannevex_12_numero.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Headersp_lannevex_12_numero.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Headersp_lannevex_12_numero.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Headersp_lannevex_12_numero.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Headersp_lannevex_12_numero.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Headersp_lannevex_12_numero.Guid = null;
            this.Headersp_lannevex_12_numero.Indicator = null;
            this.Headersp_lannevex_12_numero.Interaction = null;
            this.Headersp_lannevex_12_numero.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Headersp_lannevex_12_numero.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Headersp_lannevex_12_numero.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Headersp_lannevex_12_glosa_linea = new Stimulsoft.Report.Components.StiText();
            // 6.6 matches the x of Datasp_lannevex_12_glosa_linea. The header is 0.2 wider (5.4
            // against 5.2), so the column's right edge extends slightly past the values.
            this.Headersp_lannevex_12_glosa_linea.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(6.6D, 0D, 5.4D, 0.6D);
            this.Headersp_lannevex_12_glosa_linea.Name = "Headersp_lannevex_12_glosa_linea";
            // The glosa_linea heading text is supplied by its handler at render time, like the
            // other headings in this band.
            this.Headersp_lannevex_12_glosa_linea.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Headersp_lannevex_12_glosa_linea__GetValue);
            this.Headersp_lannevex_12_glosa_linea.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Headersp_lannevex_12_glosa_linea.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Headersp_lannevex_12_glosa_linea.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Headersp_lannevex_12_glosa_linea.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Headersp_lannevex_12_glosa_linea.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Headersp_lannevex_12_glosa_linea.Guid = null;
            this.Headersp_lannevex_12_glosa_linea.Indicator = null;
            this.Headersp_lannevex_12_glosa_linea.Interaction = null;
            this.Headersp_lannevex_12_glosa_linea.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Headersp_lannevex_12_glosa_linea.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Headersp_lannevex_12_glosa_linea.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Headersp_lannevex_12_cuenta = new Stimulsoft.Report.Components.StiText();
            // The cuenta heading box (12, width 2.6) ends at 14.6. That is the same box as
            // Datasp_lannevex_12_cuenta, so the heading and the values share both edges.
            this.Headersp_lannevex_12_cuenta.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12D, 0D, 2.6D, 0.6D);
            // Right alignment matches the data cell below, so heading and account values end flush
            // at x 14.6.
            this.Headersp_lannevex_12_cuenta.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Headersp_lannevex_12_cuenta.Name = "Headersp_lannevex_12_cuenta";
            this.Headersp_lannevex_12_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Headersp_lannevex_12_cuenta__GetValue);
            this.Headersp_lannevex_12_cuenta.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Headersp_lannevex_12_cuenta.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Headersp_lannevex_12_cuenta.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Headersp_lannevex_12_cuenta.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Headersp_lannevex_12_cuenta.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Headersp_lannevex_12_cuenta.Guid = null;
            this.Headersp_lannevex_12_cuenta.Indicator = null;
            this.Headersp_lannevex_12_cuenta.Interaction = null;
            this.Headersp_lannevex_12_cuenta.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Headersp_lannevex_12_cuenta.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Headersp_lannevex_12_cuenta.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Headersp_lannevex_12_debe = new Stimulsoft.Report.Components.StiText();
            // Ends at 17.4, the same right edge as Datasp_lannevex_12_debe (15.2 + 2.2) and the
            // group total Text216 (14.8 + 2.6). Right alignment keeps the heading flush with the
            // figures and the total.
            this.Headersp_lannevex_12_debe.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(14.6D, 0D, 2.8D, 0.6D);
            this.Headersp_lannevex_12_debe.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Headersp_lannevex_12_debe.Name = "Headersp_lannevex_12_debe";
            this.Headersp_lannevex_12_debe.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Headersp_lannevex_12_debe__GetValue);
            this.Headersp_lannevex_12_debe.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Headersp_lannevex_12_debe.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Headersp_lannevex_12_debe.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Headersp_lannevex_12_debe.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Headersp_lannevex_12_debe.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Headersp_lannevex_12_debe.Guid = null;
            this.Headersp_lannevex_12_debe.Indicator = null;
            this.Headersp_lannevex_12_debe.Interaction = null;
            this.Headersp_lannevex_12_debe.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Headersp_lannevex_12_debe.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Headersp_lannevex_12_debe.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Headersp_lannevex_12_haber = new Stimulsoft.Report.Components.StiText();
            // Although built last, haber is the leftmost heading at x 0.2 to 2.4. Its data cell,
            // Datasp_lannevex_12_haber, spans 0.6 to 1.8 and so lies inside this heading's span.
            this.Headersp_lannevex_12_haber.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2D, 0D, 2.2D, 0.6D);
            this.Headersp_lannevex_12_haber.Name = "Headersp_lannevex_12_haber";
            this.Headersp_lannevex_12_haber.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Headersp_lannevex_12_haber__GetValue);
            this.Headersp_lannevex_12_haber.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Headersp_lannevex_12_haber.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Headersp_lannevex_12_haber.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Headersp_lannevex_12_haber.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Headersp_lannevex_12_haber.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Headersp_lannevex_12_haber.Guid = null;
            this.Headersp_lannevex_12_haber.Indicator = null;
            this.Headersp_lannevex_12_haber.Interaction = null;
            this.Headersp_lannevex_12_haber.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Headersp_lannevex_12_haber.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Headersp_lannevex_12_haber.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // Band-level Guid and Interaction are cleared after the children, the same pattern
            // used for the other bands.
            this.Headersp_lannevex_12.Guid = null;
            this.Headersp_lannevex_12.Interaction = null;
            #endregion StiHeaderBand Headersp_lannevex_12

            #region StiDataBand Datasp_lannevex_12
            // Datasp_lannevex_12 prints one row per record of its data source. Its cells line up
            // under the column headings of Headersp_lannevex_12.
            Datasp_lannevex_12 = new Stimulsoft.Report.Components.StiDataBand();
            // CanShrink lets the 0.8-tall band print shorter when its cells need less height, so
            // short rows do not leave a fixed 0.8 gap.
            this.Datasp_lannevex_12.CanShrink = true;
            this.Datasp_lannevex_12.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 10.6D, 19D, 0.8D);
            // Rows come from the data source registered in the report dictionary under exactly
            // this name. A renamed source must be changed here too, or the band is no longer bound
            // to it.
            this.Datasp_lannevex_12.DataSourceName = "sp_lannevex_12";
            this.Datasp_lannevex_12.Name = "Datasp_lannevex_12";
            // Sort is read in pairs of direction then column: ascending by cuenta, then ascending
            // by debe within equal cuenta. For rows (cuenta 2, debe 5), (1, 9), (1, 3) the print
            // order is (1, 3), (1, 9), (2, 5).
            this.Datasp_lannevex_12.Sort = new string[] {
            "ASC",
            "cuenta",
            "ASC",
            "debe"};
            this.Datasp_lannevex_12.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Datasp_lannevex_12.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // The band is bound through DataSourceName, not through a business object, so no
            // business object identifier is set.
            this.Datasp_lannevex_12.BusinessObjectGuid = null;

            Datasp_lannevex_12_fecha = new Stimulsoft.Report.Components.StiText();
            // CanGrow lets the cell grow taller than 0.4 when its text needs more room. The band's
            // CanShrink then governs the row's final height.
            this.Datasp_lannevex_12_fecha.CanGrow = true;
            // The fecha value box spans x 2.4 to 4.2, starting at the same x as its heading but
            // 0.4 narrower.
            this.Datasp_lannevex_12_fecha.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(2.4D, 0D, 1.8D, 0.4D);
            this.Datasp_lannevex_12_fecha.Name = "Datasp_lannevex_12_fecha";
            this.Datasp_lannevex_12_fecha.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Datasp_lannevex_12_fecha__GetValue);
            this.Datasp_lannevex_12_fecha.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Datasp_lannevex_12_fecha.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Datasp_lannevex_12_fecha.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // Data rows use 8-point regular Arial to set them apart from the 9-point bold
            // headings.
            this.Datasp_lannevex_12_fecha.Font = new System.Drawing.Font("Arial", 8f);
            this.Datasp_lannevex_12_fecha.Guid = null;
            this.Datasp_lannevex_12_fecha.Indicator = null;
            this.Datasp_lannevex_12_fecha.Interaction = null;
            this.Datasp_lannevex_12_fecha.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Datasp_lannevex_12_fecha.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Dates use the standard "d" short-date pattern of the current culture, and a null
            // date prints as a single space instead of failing.
            this.Datasp_lannevex_12_fecha.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Datasp_lannevex_12_fecha.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Datasp_lannevex_12_numero = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_12_numero.CanGrow = true;
            // The numero value box spans x 4.4 to 6.4. CanGrow above lets long numbers take extra
            // height.
            this.Datasp_lannevex_12_numero.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4D, 0D, 2D, 0.4D);
            this.Datasp_lannevex_12_numero.Name = "Datasp_lannevex_12_numero";
            this.Datasp_lannevex_12_numero.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Datasp_lannevex_12_numero__GetValue);
            // Marked SystemVariables like the other expression-driven cells. The displayed value
            // comes from Datasp_lannevex_12_numero__GetValue.
            this.Datasp_lannevex_12_numero.Type = Stimulsoft.Report.Components.StiSystemTextType.SystemVariables;
            this.Datasp_lannevex_12_numero.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Datasp_lannevex_12_numero.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Datasp_lannevex_12_numero.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Datasp_lannevex_12_numero.Font = new System.Drawing.Font("Arial", 8f);
            this.Datasp_lannevex_12_numero.Guid = null;
            this.Datasp_lannevex_12_numero.Indicator = null;
            this.Datasp_lannevex_12_numero.Interaction = null;
            this.Datasp_lannevex_12_numero.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Datasp_lannevex_12_numero.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Datasp_lannevex_12_numero.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Datasp_lannevex_12_glosa_linea = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_12_glosa_linea.CanGrow = true;
            // glosa_linea values span x 6.6 to 11.8, leaving 0.2 before the cuenta column at 12.
            this.Datasp_lannevex_12_glosa_linea.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(6.6D, 0D, 5.2D, 0.4D);
            this.Datasp_lannevex_12_glosa_linea.Name = "Datasp_lannevex_12_glosa_linea";
            this.Datasp_lannevex_12_glosa_linea.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Datasp_lannevex_12_glosa_linea__GetValue);
            this.Datasp_lannevex_12_glosa_linea.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Datasp_lannevex_12_glosa_linea.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Datasp_lannevex_12_glosa_linea.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Datasp_lannevex_12_glosa_linea.Font = new System.Drawing.Font("Arial", 8f);
            this.Datasp_lannevex_12_glosa_linea.Guid = null;
            this.Datasp_lannevex_12_glosa_linea.Indicator = null;
            this.Datasp_lannevex_12_glosa_linea.Interaction = null;
            this.Datasp_lannevex_12_glosa_linea.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Datasp_lannevex_12_glosa_linea.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Datasp_lannevex_12_glosa_linea.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Datasp_lannevex_12_cuenta = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_12_cuenta.CanGrow = true;
            // The cuenta value box spans x 12 to 14.6, identical to its heading, so right
            // alignment puts both flush at 14.6.
            this.Datasp_lannevex_12_cuenta.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12D, 0D, 2.6D, 0.4D);
            this.Datasp_lannevex_12_cuenta.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Datasp_lannevex_12_cuenta.Name = "Datasp_lannevex_12_cuenta";
            this.Datasp_lannevex_12_cuenta.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Datasp_lannevex_12_cuenta__GetValue);
            this.Datasp_lannevex_12_cuenta.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Datasp_lannevex_12_cuenta.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Datasp_lannevex_12_cuenta.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Datasp_lannevex_12_cuenta.Font = new System.Drawing.Font("Arial", 8f);
            this.Datasp_lannevex_12_cuenta.Guid = null;
            this.Datasp_lannevex_12_cuenta.Indicator = null;
            this.Datasp_lannevex_12_cuenta.Interaction = null;
            this.Datasp_lannevex_12_cuenta.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Datasp_lannevex_12_cuenta.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Datasp_lannevex_12_cuenta.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Datasp_lannevex_12_debe = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_12_debe.CanGrow = true;
            this.Datasp_lannevex_12_debe.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15.2D, 0D, 2.2D, 0.4D);
            // Right alignment keeps digits of different lengths lined up at their units place on x
            // 17.4.
            this.Datasp_lannevex_12_debe.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Datasp_lannevex_12_debe.Name = "Datasp_lannevex_12_debe";
            this.Datasp_lannevex_12_debe.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Datasp_lannevex_12_debe__GetValue);
            this.Datasp_lannevex_12_debe.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Datasp_lannevex_12_debe.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Datasp_lannevex_12_debe.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Datasp_lannevex_12_debe.Font = new System.Drawing.Font("Arial", 8f);
            this.Datasp_lannevex_12_debe.Guid = null;
            this.Datasp_lannevex_12_debe.Indicator = null;
            this.Datasp_lannevex_12_debe.Interaction = null;
            this.Datasp_lannevex_12_debe.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Datasp_lannevex_12_debe.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // This uses the same number format as the group total Text216. For example, a row debe
            // of 250000 prints "250.000", and a footer total of 1250000 prints "1.250.000" in the
            // same style.
            this.Datasp_lannevex_12_debe.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Datasp_lannevex_12_debe.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Datasp_lannevex_12_haber = new Stimulsoft.Report.Components.StiText();
            this.Datasp_lannevex_12_haber.CanGrow = true;
            // The haber values occupy x 0.6 to 1.8, inside the heading span 0.2 to 2.4.
            this.Datasp_lannevex_12_haber.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6D, 0D, 1.2D, 0.4D);
            this.Datasp_lannevex_12_haber.Name = "Datasp_lannevex_12_haber";
            this.Datasp_lannevex_12_haber.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Datasp_lannevex_12_haber__GetValue);
            // Typed SystemVariables like numero. The printed text comes from
            // Datasp_lannevex_12_haber__GetValue.
            this.Datasp_lannevex_12_haber.Type = Stimulsoft.Report.Components.StiSystemTextType.SystemVariables;
            this.Datasp_lannevex_12_haber.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Datasp_lannevex_12_haber.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Datasp_lannevex_12_haber.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Datasp_lannevex_12_haber.Font = new System.Drawing.Font("Arial", 8f);
            this.Datasp_lannevex_12_haber.Guid = null;
            this.Datasp_lannevex_12_haber.Indicator = null;
            this.Datasp_lannevex_12_haber.Interaction = null;
            this.Datasp_lannevex_12_haber.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Datasp_lannevex_12_haber.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Datasp_lannevex_12_haber.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // No relation or master band is set, so the band walks its own data source directly
            // rather than acting as the detail of another band.
            this.Datasp_lannevex_12.DataRelationName = null;
            this.Datasp_lannevex_12.Guid = null;
            this.Datasp_lannevex_12.Interaction = null;
            this.Datasp_lannevex_12.MasterComponent = null;
            #endregion StiDataBand Datasp_lannevex_12

            #region StiGroupFooterBand GroupFooterBand13
            // GroupFooterBand13 sits at y 12.2, just below the data band. The footers are built in
            // the order 13, 12, 11, the reverse of the header numbers, so the innermost grouping
            // closes first.
            GroupFooterBand13 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            this.GroupFooterBand13.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 12.2D, 19D, 0.8D);
            this.GroupFooterBand13.Guid = null;

            // Text216 prints the group's amount total at the end of each group.
            Text216 = new Stimulsoft.Report.Components.StiText();
            this.Text216.CanGrow = true;
            // The box spans x 14.8 to 17.4 (14.8 + 2.6). It ends where the debe column ends, so
            // the total lines up under the row amounts.
            this.Text216.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(14.8D, 0.2D, 2.6D, 0.4D);
            this.Text216.Guid = "a01a7b5875e7428cad4e3f7f84284cac";
            // The total is produced by Text216__GetValue and then shown through the number format
            // set below.
            this.Text216.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text216__GetValue);
            this.Text216.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text216.Name = "Text216";
            // This cell is typed None, unlike the DataColumn and SystemVariables cells, but it
            // still gets its text from the handler above.
            this.Text216.Type = Stimulsoft.Report.Components.StiSystemTextType.None;
            this.Text216.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text216.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text216.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text216.Font = new System.Drawing.Font("Arial", 8f);
            this.Text216.Indicator = null;
            this.Text216.Interaction = null;
            this.Text216.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text216.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text216.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text216.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text217 = new Stimulsoft.Report.Components.StiText();
            // Text217 spans x 8.2 to 17.4 (8.2 + 9.2) on the same 0.2 to 0.6 line as Text216. It
            // overlaps the total's box.
            this.Text217.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(8.2D, 0.2D, 9.2D, 0.4D);
            this.Text217.Guid = "55b0ce30f9e84123895ab4fe92aa36d2";
            this.Text217.Name = "Text217";
            this.Text217.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text217__GetValue);
            this.Text217.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text217.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            // Only the top side is drawn. Because the box runs from 8.2 to 17.4, the rule covers
            // both this label and the total Text216 beneath it. Text217 is left-aligned and
            // Text216 right-aligned, so the label reads from the left while the figure sits flush
            // right under the same line.
            this.Text217.Border = new Stimulsoft.Base.Drawing.StiBorder(((Stimulsoft.Base.Drawing.StiBorderSides)(Stimulsoft.Base.Drawing.StiBorderSides.Top)), System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text217.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text217.Font = new System.Drawing.Font("Arial", 8f, System.Drawing.FontStyle.Bold);
            this.Text217.Indicator = null;
            this.Text217.Interaction = null;
            this.Text217.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text217.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Word wrap is on for this bold label. With no CanGrow, wrapped lines must fit in its
            // 0.4 height.
            this.Text217.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            // The footer's border and brush are set after its children, following the same pattern
            // as the other bands.
            this.GroupFooterBand13.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupFooterBand13.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.GroupFooterBand13.Interaction = null;
            this.GroupFooterBand13.Name = "GroupFooterBand13";
            #endregion StiGroupFooterBand GroupFooterBand13

            #region StiGroupFooterBand GroupFooterBand12
            GroupFooterBand12 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // GroupFooterBand12 is only 0.2 tall and receives just border and brush settings here,
            // so it prints as a small blank gap.
            this.GroupFooterBand12.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 13.8D, 19D, 0.2D);
            this.GroupFooterBand12.Guid = null;
            this.GroupFooterBand12.Interaction = null;
            this.GroupFooterBand12.Name = "GroupFooterBand12";
            this.GroupFooterBand12.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupFooterBand12.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion StiGroupFooterBand GroupFooterBand12

            #region StiGroupFooterBand GroupFooterBand11
            GroupFooterBand11 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // GroupFooterBand11 is also a 0.2-tall gap band, at y 14.8 below GroupFooterBand12.
            this.GroupFooterBand11.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 14.8D, 19D, 0.2D);
            this.GroupFooterBand11.Guid = null;
            this.GroupFooterBand11.Interaction = null;
            this.GroupFooterBand11.Name = "GroupFooterBand11";
            // NewPageAfter forces a page break after this footer, so each group closed by it ends
            // its page and the next one starts on a fresh page.
            this.GroupFooterBand11.NewPageAfter = true;
            this.GroupFooterBand11.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupFooterBand11.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion StiGroupFooterBand GroupFooterBand11

            #region Page
            // The Detalle page object must already exist, as with GroupHeaderBand12, or this first
            // property set throws.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.ExcelSheetValue = null;
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Interaction = null;
            // Margins of 1 on every side. On a 21-wide sheet that leaves 21 - 1 - 1 = 19, the
            // width every band in this method uses.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Margins = new Stimulsoft.Report.Components.StiMargins(1D, 1D, 1D, 1D);
            // The watermark object is created with a 100-point font and no image, so only text can
            // show.
            Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Watermark.Font = new System.Drawing.Font("Arial", 100f);
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Watermark.Image = null;
            // Color.FromArgb(50, 0, 0, 0) is black with alpha 50 of 255, about 20% opacity, so
            // watermark text prints faint behind the content.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Watermark.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.FromArgb(50, 0, 0, 0));

            // A second page object starts here. The bands created after it reuse the Detalle
            // page's y layout: group headers ending at 7.4, a column header at 9 and a data band
            // at 10.6.
            Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen = new Stimulsoft.Report.Components.StiPage();
            // The page's BeforePrint handler runs before the page is rendered, ahead of any of its
            // bands.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.BeforePrint += new System.EventHandler(Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Conditions);

            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Guid = "3fc0cf529b67450fb4c6e46d7f4dcc5d";
            // The Name keeps spaces and a hyphen, while the field identifier replaces them with
            // underscores. Code that looks pages up by name must use this string.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Name = "Formulario de rendición de fondo fijo por unidad de gestión - Resumen";
            // Height 29.7 is greater than width 21, so the sheet is portrait.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.PageHeight = 29.7D;
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.PageWidth = 21D;
            // The page border has width 2, but sides is None, so nothing is drawn.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 2D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            #endregion Page

            #region StiPageHeaderBand PageHeaderBand10
            PageHeaderBand10 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            // The page header is 3 tall at y 0.4. Its rows are at 0.2, 0.6, 1.4 to 2.2 for the
            // title, and 2.2 for the subtitle, which ends at 2.6.
            this.PageHeaderBand10.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 0.4D, 19D, 3D);
            this.PageHeaderBand10.Guid = "9011b43ffcbd43c0b02505b261b5a96d";
            this.PageHeaderBand10.Name = "PageHeaderBand10";
            this.PageHeaderBand10.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.PageHeaderBand10.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);

            Text218 = new Stimulsoft.Report.Components.StiText();
            // Text218 spans x 0.2 to 7.6 on the first header row and is formatted as a short date.
            this.Text218.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2D, 0.2D, 7.4D, 0.4D);
            this.Text218.Guid = "cd47b5617fbb4ae2a5492cde5ae53cad";
            this.Text218.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text218__GetValue);
            this.Text218.Name = "Text218";
            this.Text218.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            // These header cells carry a brownish border color, but with sides None the color is
            // never drawn.
            this.Text218.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text218.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text218.Font = new System.Drawing.Font("Arial", 8f, System.Drawing.FontStyle.Bold);
            this.Text218.Indicator = null;
            this.Text218.Interaction = null;
            this.Text218.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text218.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text218.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text218.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text219 = new Stimulsoft.Report.Components.StiText();
            // Text219 sits on the second row at y 0.6, directly under Text218's left edge.
            this.Text219.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2D, 0.6D, 3.6D, 0.4D);
            this.Text219.Guid = "7a8c4e64db65433dab0621601427cf3d";
            this.Text219.Name = "Text219";
            this.Text219.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text219__GetValue);
            this.Text219.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text219.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text219.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text219.Font = new System.Drawing.Font("Arial", 8f, System.Drawing.FontStyle.Bold);
            this.Text219.Indicator = null;
            this.Text219.Interaction = null;
            this.Text219.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text219.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text219.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text220 = new Stimulsoft.Report.Components.StiText();
            // The title spans x 0.2 to 18.8. Its center is at 9.5, half of the 19-wide band, so
            // centered text is centered on the page content.
            this.Text220.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2D, 1.4D, 18.6D, 0.8D);
            this.Text220.Guid = "91d29886cd8f4d499d0a28a323ba1bc6";
            this.Text220.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text220__GetValue);
            this.Text220.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Center;
            this.Text220.Name = "Text220";
            this.Text220.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text220.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text220.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text220.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // 14-point bold underlined makes this the largest text on the page.
            this.Text220.Font = new System.Drawing.Font("Arial", 14f, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline);
            this.Text220.Indicator = null;
            this.Text220.Interaction = null;
            this.Text220.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text220.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text220.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text221 = new Stimulsoft.Report.Components.StiText();
            // Text221 spans x 5.8 to 12.8 directly under the title, which ends at y 2.2, and its
            // text is centered in that box.
            this.Text221.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(5.8D, 2.2D, 7D, 0.4D);
            this.Text221.Guid = "f24834e86bc04e8f9a06f8fab98339d3";
            this.Text221.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text221__GetValue);
            this.Text221.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Center;
            this.Text221.Name = "Text221";
            this.Text221.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text221.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text221.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text221.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text221.Indicator = null;
            this.Text221.Interaction = null;
            this.Text221.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text221.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text221.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text222 = new Stimulsoft.Report.Components.StiText();
            // Text222 spans x 15.8 to 18.8 on the first row and is formatted as a short date.
            this.Text222.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15.8D, 0.2D, 3D, 0.4D);
            this.Text222.Guid = "b796a5ea7b484ae3899c8c5b7ee0deec";
            this.Text222.Name = "Text222";
            this.Text222.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text222__GetValue);
            this.Text222.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text222.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text222.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text222.Font = new System.Drawing.Font("Arial", 8f);
            this.Text222.Indicator = null;
            this.Text222.Interaction = null;
            this.Text222.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text222.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // A null date prints as a single space, as with the other date cells.
            this.Text222.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text222.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text223 = new Stimulsoft.Report.Components.StiText();
            // Text223 repeats Text222's box one row lower, at y 0.6.
            this.Text223.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15.8D, 0.6D, 3D, 0.4D);
            this.Text223.Guid = "85f0ee40d49c4baab734c1b1c76ea004";
            this.Text223.Name = "Text223";
            this.Text223.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text223__GetValue);
            this.Text223.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text223.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text223.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text223.Font = new System.Drawing.Font("Arial", 8f);
            this.Text223.Indicator = null;
            this.Text223.Interaction = null;
            this.Text223.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text223.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text223.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text223.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text224 = new Stimulsoft.Report.Components.StiText();
            // Text224 spans x 16.8 to 18.6 and overlaps Text222's box (15.8 to 18.8) on the same
            // row. Text222 is left-aligned and this cell right-aligned, so short values sit at
            // opposite ends of the shared area.
            this.Text224.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(16.8D, 0.2D, 1.8D, 0.4D);
            this.Text224.Guid = "3f17c9f903664736b8e2ca7a443e6b06";
            this.Text224.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text224__GetValue);
            this.Text224.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text224.Name = "Text224";
            this.Text224.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text224.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text224.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text224.Font = new System.Drawing.Font("Arial", 8f);
            this.Text224.Indicator = null;
            this.Text224.Interaction = null;
            this.Text224.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text224.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text224.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text224.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text225 = new Stimulsoft.Report.Components.StiText();
            // Text225 overlaps Text223 in the same way, one row lower.
            this.Text225.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(16.8D, 0.6D, 1.8D, 0.4D);
            this.Text225.Guid = "e26f10e79d0f44b18896e0433dda3f31";
            this.Text225.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text225__GetValue);
            this.Text225.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text225.Name = "Text225";
            this.Text225.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text225.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.FromArgb(255, 193, 152, 89), 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text225.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text225.Font = new System.Drawing.Font("Arial", 8f);
            this.Text225.Indicator = null;
            this.Text225.Interaction = null;
            this.Text225.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text225.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // "T" is the culture's long time pattern, which includes seconds.
            this.Text225.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiTimeFormatService("T");
            this.Text225.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // Interaction on the page header is cleared after its children, matching the other
            // bands.
            this.PageHeaderBand10.Interaction = null;
            #endregion StiPageHeaderBand PageHeaderBand10

            #region StiGroupHeaderBand GroupHeaderBand14
            GroupHeaderBand14 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            // GroupHeaderBand14 at y 4.2 is the first of three group headers on the Resumen page.
            // GroupHeaderBand15 follows at 5.8 and GroupHeaderBand16 at 7.4.
            this.GroupHeaderBand14.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 4.2D, 19D, 0.8D);
            this.GroupHeaderBand14.Guid = null;
            // The value this handler returns is the key for this group level. Rows with equal keys
            // are gathered under one printing of the header.
            this.GroupHeaderBand14.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(GroupHeaderBand14__GetValue);
            this.GroupHeaderBand14.Interaction = null;
            this.GroupHeaderBand14.Name = "GroupHeaderBand14";
            this.GroupHeaderBand14.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupHeaderBand14.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);

            Text226 = new Stimulsoft.Report.Components.StiText();
            // Text226 spans x 0.4 to 4.2 and Text227 continues from 4.6 to 16 on the same line.
            this.Text226.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.4D, 0.2D, 3.8D, 0.4D);
            this.Text226.Guid = "8d8f265ab6544edba47b1d12149f2578";
            this.Text226.Name = "Text226";
            this.Text226.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text226__GetValue);
            this.Text226.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text226.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text226.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text226.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text226.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text226.Indicator = null;
            this.Text226.Interaction = null;
            this.Text226.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text226.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text226.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text227 = new Stimulsoft.Report.Components.StiText();
            this.Text227.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.6D, 0.2D, 11.4D, 0.4D);
            this.Text227.Guid = "677367f0c8464be6935f7e1fad3a78eb";
            this.Text227.Name = "Text227";
            this.Text227.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text227__GetValue);
            this.Text227.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text227.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text227.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text227.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text227.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text227.Indicator = null;
            this.Text227.Interaction = null;
            this.Text227.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text227.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text227.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion StiGroupHeaderBand GroupHeaderBand14

            #region StiGroupHeaderBand GroupHeaderBand15
            GroupHeaderBand15 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            // GroupHeaderBand15 is the second level on the Resumen page, at y 5.8.
            this.GroupHeaderBand15.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 5.8D, 19D, 0.8D);
            this.GroupHeaderBand15.Guid = null;
            // This handler supplies the key for the second group level, evaluated within each
            // group of GroupHeaderBand14.
            this.GroupHeaderBand15.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(GroupHeaderBand15__GetValue);
            this.GroupHeaderBand15.Interaction = null;
            this.GroupHeaderBand15.Name = "GroupHeaderBand15";
            this.GroupHeaderBand15.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupHeaderBand15.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);

            Text228 = new Stimulsoft.Report.Components.StiText();
            // Text228 spans x 0.4 to 2.4 with word wrap on. Text229 follows from 2.6 to 14.
            this.Text228.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.4D, 0.2D, 2D, 0.4D);
            this.Text228.Guid = "2c9c14e89e474140b618e649778dafac";
            this.Text228.Name = "Text228";
            this.Text228.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text228__GetValue);
            this.Text228.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text228.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text228.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text228.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text228.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text228.Indicator = null;
            this.Text228.Interaction = null;
            this.Text228.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text228.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text228.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text229 = new Stimulsoft.Report.Components.StiText();
            // This box (2.6, 0.2, 11.4, 0.4) is identical to Text212 on the Detalle page, so the
            // two pages' group lines print in the same place.
            this.Text229.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(2.6D, 0.2D, 11.4D, 0.4D);
            this.Text229.Guid = "3602ddabb60545aca272c769b95af69f";
            this.Text229.Name = "Text229";
            this.Text229.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text229__GetValue);
            this.Text229.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text229.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text229.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text229.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text229.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text229.Indicator = null;
            this.Text229.Interaction = null;
            this.Text229.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text229.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text229.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion StiGroupHeaderBand GroupHeaderBand15

            #region StiGroupHeaderBand GroupHeaderBand16
            GroupHeaderBand16 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            // GroupHeaderBand16 is the third level, at y 7.4, the same position as
            // GroupHeaderBand13 on the Detalle page.
            this.GroupHeaderBand16.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 7.4D, 19D, 0.8D);
            this.GroupHeaderBand16.Guid = null;
            this.GroupHeaderBand16.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(GroupHeaderBand16__GetValue);
            this.GroupHeaderBand16.Interaction = null;
            this.GroupHeaderBand16.Name = "GroupHeaderBand16";
            this.GroupHeaderBand16.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupHeaderBand16.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // This is the only group header here with a BeforePrint handler. It runs each time the
            // band is about to print, before its cells are rendered.
            this.GroupHeaderBand16.BeforePrint += new System.EventHandler(GroupHeaderBand16_BeforePrint);

            Text230 = new Stimulsoft.Report.Components.StiText();
            // Text230, Text231 and Text232 reuse the boxes of Text213, Text214 and Text215: x 0.4
            // to 3.4, 3.6 to 5.8 and 6 to 16.
            this.Text230.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.4D, 0.2D, 3D, 0.4D);
            this.Text230.Guid = "dea9694aac054892876e3a5cab61b1c5";
            this.Text230.Name = "Text230";
            this.Text230.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text230__GetValue);
            this.Text230.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text230.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text230.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text230.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text230.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text230.Indicator = null;
            this.Text230.Interaction = null;
            this.Text230.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text230.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text230.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text231 = new Stimulsoft.Report.Components.StiText();
            this.Text231.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(3.6D, 0.2D, 2.2D, 0.4D);
            this.Text231.Guid = "4d09b8b957d541c9952a18b2259fbb10";
            this.Text231.Name = "Text231";
            this.Text231.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text231__GetValue);
            this.Text231.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text231.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text231.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text231.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text231.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text231.Indicator = null;
            this.Text231.Interaction = null;
            this.Text231.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text231.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // The same number format as the other amount cells, so a key value of 4500 prints
            // "4.500".
            this.Text231.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text231.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text232 = new Stimulsoft.Report.Components.StiText();
            this.Text232.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(6D, 0.2D, 10D, 0.4D);
            this.Text232.Guid = "a76e7830105e413fa68bf427073a9deb";
            this.Text232.Name = "Text232";
            this.Text232.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text232__GetValue);
            // Typed DataColumn, where the matching Text215 is SystemVariables. Output still comes
            // from Text232__GetValue.
            this.Text232.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text232.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text232.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text232.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text232.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text232.Indicator = null;
            this.Text232.Interaction = null;
            this.Text232.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text232.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text232.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion StiGroupHeaderBand GroupHeaderBand16

            #region StiHeaderBand HeaderBand7
            HeaderBand7 = new Stimulsoft.Report.Components.StiHeaderBand();
            // HeaderBand7 at y 9 holds the Resumen page's column headings above DataBand4.
            this.HeaderBand7.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 9D, 19D, 0.8D);
            this.HeaderBand7.Guid = null;
            this.HeaderBand7.Interaction = null;
            this.HeaderBand7.Name = "HeaderBand7";
            this.HeaderBand7.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.HeaderBand7.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);

            Text233 = new Stimulsoft.Report.Components.StiText();
            // The headings follow each other without gaps: Text233 0.2 to 2.4, Text234 2.4 to 4.4,
            // Text247 4.4 to 5.2, Text235 5.2 to 10.2, Text249 10.2 to 12, Text236 12 to 14.2,
            // Text237 14.2 to 16.4, Text238 16.4 to 18.8. Their bottom borders therefore join into
            // one rule from 0.2 to 18.8.
            this.Text233.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2D, 0D, 2.2D, 0.6D);
            this.Text233.Guid = null;
            this.Text233.Name = "Text233";
            this.Text233.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text233__GetValue);
            this.Text233.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text233.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text233.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text233.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text233.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text233.Indicator = null;
            this.Text233.Interaction = null;
            this.Text233.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text233.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text233.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text234 = new Stimulsoft.Report.Components.StiText();
            // Text234 spans x 2.4 to 4.4, the same span as the data cell Text240.
            this.Text234.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(2.4D, 0D, 2D, 0.6D);
            this.Text234.Guid = null;
            this.Text234.Name = "Text234";
            this.Text234.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text234__GetValue);
            this.Text234.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text234.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text234.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text234.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text234.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text234.Indicator = null;
            this.Text234.Interaction = null;
            this.Text234.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text234.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text234.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text235 = new Stimulsoft.Report.Components.StiText();
            // Text235 spans x 5.2 to 10.2, the same span as the data cell Text241.
            this.Text235.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(5.2D, 0D, 5D, 0.6D);
            this.Text235.Guid = null;
            this.Text235.Name = "Text235";
            this.Text235.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text235__GetValue);
            this.Text235.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text235.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text235.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text235.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text235.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text235.Indicator = null;
            this.Text235.Interaction = null;
            this.Text235.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text235.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text235.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text236 = new Stimulsoft.Report.Components.StiText();
            // Text236 spans x 12 to 14.2 and is right-aligned, the same box as the data cell
            // Text242.
            this.Text236.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12D, 0D, 2.2D, 0.6D);
            this.Text236.Guid = null;
            this.Text236.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text236.Name = "Text236";
            this.Text236.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text236__GetValue);
            this.Text236.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text236.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text236.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text236.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text236.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text236.Indicator = null;
            this.Text236.Interaction = null;
            this.Text236.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text236.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text236.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text237 = new Stimulsoft.Report.Components.StiText();
            // Text237 spans x 14.2 to 16.4, the same span as Text243 in the data band.
            this.Text237.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(14.2D, 0D, 2.2D, 0.6D);
            this.Text237.Guid = null;
            this.Text237.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text237.Name = "Text237";
            this.Text237.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text237__GetValue);
            this.Text237.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text237.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text237.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text237.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text237.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text237.Indicator = null;
            this.Text237.Interaction = null;
            this.Text237.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text237.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text237.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text238 = new Stimulsoft.Report.Components.StiText();
            // Text238 is the rightmost heading, spanning x 16.4 to 18.8, and ends where the page
            // title ends.
            this.Text238.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(16.4D, 0D, 2.4D, 0.6D);
            this.Text238.Guid = null;
            this.Text238.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text238.Name = "Text238";
            this.Text238.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text238__GetValue);
            this.Text238.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text238.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text238.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text238.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text238.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text238.Indicator = null;
            this.Text238.Interaction = null;
            this.Text238.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text238.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text238.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text247 = new Stimulsoft.Report.Components.StiText();
            // Text247 is a narrow 0.8-wide centered heading that fills the gap between Text234,
            // which ends at 4.4, and Text235, which starts at 5.2.
            this.Text247.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4D, 0D, 0.8D, 0.6D);
            this.Text247.Guid = "8a2c04e14da84aa68b062f66fc8ff6ed";
            this.Text247.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Center;
            this.Text247.Name = "Text247";
            this.Text247.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text247__GetValue);
            this.Text247.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text247.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text247.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text247.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text247.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text247.Indicator = null;
            this.Text247.Interaction = null;
            this.Text247.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text247.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text247.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text249 = new Stimulsoft.Report.Components.StiText();
            // Text249 fills x 10.2 to 12, between Text235 and Text236, and keeps the heading rule
            // continuous.
            this.Text249.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(10.2D, 0D, 1.8D, 0.6D);
            this.Text249.Guid = "b7825aa16966426ea3cf7f08fcbeb87d";
            this.Text249.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text249.Name = "Text249";
            this.Text249.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text249__GetValue);
            this.Text249.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text249.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text249.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Bottom, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text249.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text249.Font = new System.Drawing.Font("Arial", 9f, System.Drawing.FontStyle.Bold);
            this.Text249.Indicator = null;
            this.Text249.Interaction = null;
            this.Text249.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text249.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text249.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion StiHeaderBand HeaderBand7

            #region StiDataBand DataBand4
            // DataBand4 prints the Resumen page's rows. Its cells line up under HeaderBand7's
            // headings.
            DataBand4 = new Stimulsoft.Report.Components.StiDataBand();
            // As on the Detalle page, CanShrink lets a row print shorter than 0.8 when its cells
            // need less height.
            this.DataBand4.CanShrink = true;
            this.DataBand4.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0D, 10.6D, 19D, 0.8D);
            // BeforePrint on a data band runs before each row is rendered, so DataBand4_Conditions
            // can act on every record.
            this.DataBand4.BeforePrint += new System.EventHandler(DataBand4_Conditions);
            // This band reads "sp_lannevex_13", a different data source from the detail page's
            // "sp_lannevex_12".
            this.DataBand4.DataSourceName = "sp_lannevex_13";
            this.DataBand4.Name = "DataBand4";
            // Rows are ordered by fecha ascending, then numero ascending. Rows (fecha 2nd, numero
            // 7), (1st, 9), (1st, 4) print as (1st, 4), (1st, 9), (2nd, 7).
            this.DataBand4.Sort = new string[] {
            "ASC",
            "fecha",
            "ASC",
            "numero"};
            this.DataBand4.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.DataBand4.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.DataBand4.BusinessObjectGuid = null;

            Text239 = new Stimulsoft.Report.Components.StiText();
            this.Text239.CanGrow = true;
            // Text239 spans x 0.2 to 2.0, under the Text233 heading, which spans 0.2 to 2.4.
            this.Text239.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2D, 0D, 1.8D, 0.4D);
            this.Text239.Guid = null;
            this.Text239.Name = "Text239";
            this.Text239.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text239__GetValue);
            this.Text239.Type = Stimulsoft.Report.Components.StiSystemTextType.SystemVariables;
            this.Text239.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text239.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text239.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text239.Font = new System.Drawing.Font("Arial", 8f);
            this.Text239.Indicator = null;
            this.Text239.Interaction = null;
            this.Text239.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text239.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Short-date "d" format with a space for null, like the other date cells.
            this.Text239.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            this.Text239.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text240 = new Stimulsoft.Report.Components.StiText();
            this.Text240.CanGrow = true;
            // Text240 spans x 2.4 to 4.4, exactly under Text234.
            this.Text240.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(2.4D, 0D, 2D, 0.4D);
            this.Text240.Guid = null;
            this.Text240.Name = "Text240";
            this.Text240.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text240__GetValue);
            this.Text240.Type = Stimulsoft.Report.Components.StiSystemTextType.SystemVariables;
            this.Text240.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text240.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text240.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text240.Font = new System.Drawing.Font("Arial", 8f);
            this.Text240.Indicator = null;
            this.Text240.Interaction = null;
            this.Text240.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text240.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text240.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text241 = new Stimulsoft.Report.Components.StiText();
            this.Text241.CanGrow = true;
            // Text241 spans x 5.2 to 10.2, exactly under Text235.
            this.Text241.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(5.2D, 0D, 5D, 0.4D);
            this.Text241.Guid = null;
            this.Text241.Name = "Text241";
            this.Text241.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text241__GetValue);
            this.Text241.Type = Stimulsoft.Report.Components.StiSystemTextType.SystemVariables;
            this.Text241.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text241.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text241.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text241.Font = new System.Drawing.Font("Arial", 8f);
            this.Text241.Indicator = null;
            this.Text241.Interaction = null;
            this.Text241.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text241.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text241.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text242 = new Stimulsoft.Report.Components.StiText();
            this.Text242.CanGrow = true;
            // Text242 spans x 12 to 14.2 and is right-aligned, exactly under Text236.
            this.Text242.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12D, 0D, 2.2D, 0.4D);
            this.Text242.Guid = null;
            this.Text242.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text242.Name = "Text242";
            this.Text242.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(Text242__GetValue);
            this.Text242.Type = Stimulsoft.Report.Components.StiSystemTextType.SystemVariables;
            this.Text242.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text242.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1D, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4D, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text242.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text242.Font = new System.Drawing.Font("Arial", 8f);
            this.Text242.Indicator = null;
            this.Text242.Interaction = null;
            this.Text242.Margins = new Stimulsoft.Report.Components.StiMargins(0D, 0D, 0D, 0D);
            this.Text242.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Same amount format as every other figure in this method, so 98765 prints "98.765".
            this.Text242.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text242.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);

            Text243 = new Stimulsoft.Report.Components.StiText();
            this.Text243.CanGrow = true;
            // Text243's box spans x 14.2 to 16.4, matching the Text237 heading above it.
            this.Text243.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(14.2D, 0D, 2.2D, 0.4D);
            #endregion StiDataBand DataBand4
            // Setup continues in InitializeComponent7. Components created in this method are
            // already assigned when it runs, so it can rely on them.
            this.InitializeComponent7();
        }
    }
}
