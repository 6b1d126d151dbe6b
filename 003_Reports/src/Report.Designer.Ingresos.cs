/*
 * Lays out and fills the income listing. Rows of sp_lannevex_6 are grouped by their uni_negocio
 * value. Each group gets a heading row, one detail row per record, and a footer with the unit
 * label and its total of monto. InitializeComponent3 builds the bands and texts and places them by
 * X so each heading sits over its column. It then attaches one GetValue handler per text; at
 * render time these handlers read the record that the report's sp_lannevex_6 field currently
 * points at. The footer total takes a separate path: Text147 first yields a sum expression and
 * keeps its printed copy, GroupHeaderBand8__BeginRender resets Text147_Sum as each group starts,
 * and GroupHeaderBand8__EndRender hands that printed copy Text147_GetValue_End, which formats the
 * accumulated sum.
 */
namespace Reports
{
    using System;
    using System.Drawing;
    using Stimulsoft.Base.Drawing;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Components;

    public partial class Report : Stimulsoft.Report.StiReport
    {
        /// <summary>
        /// The body of page 6, Listado de Ingresos del mes por unidad de gestión, the same in both layouts of the pack (003 and
        /// its earlier revision 002, which links this file): the group by business unit, the column header, the rows of
        /// sp_lannevex_6 and the unit total, with their texts, formats, handlers and the texts each band holds.
        /// </summary>
        private void InitializeComponent3()
        {
            #region Init GroupHeaderBand8;
            // The group condition comes from GroupHeaderBand8__GetValue. A new group, and with it
            // a new page, starts whenever that value changes between consecutive rows.
            this.GroupHeaderBand8 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            // CanShrink lets the band collapse when its content needs less than the 1 unit of
            // design height.
            this.GroupHeaderBand8.CanShrink = true;
            // RectangleD takes left, top, width and height. Every band here is 19 wide at left 0,
            // so all bands share the same edges. The X positions of texts in different bands can
            // therefore be compared directly when lining up headings, values and totals.
            this.GroupHeaderBand8.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 5.4, 19, 1);
            this.GroupHeaderBand8.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand8__GetValue);
            this.GroupHeaderBand8.Name = "GroupHeaderBand8";
            // No sides are drawn, so the pen width, colour and shadow arguments have no visible
            // effect. In this file, only the footer texts Text145 and Text147 turn sides on.
            this.GroupHeaderBand8.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            this.GroupHeaderBand8.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            this.GroupHeaderBand8.Guid = null;
            this.GroupHeaderBand8.Interaction = null;
            #endregion;

            #region Init HeaderBand4;
            this.HeaderBand4 = new Stimulsoft.Report.Components.StiHeaderBand();
            // Column headings sit in this band. Their X positions (0.8, 3.4, 5.6, 12.6, 15.2)
            // match the detail texts in DataBand1, so moving one column means moving its heading
            // as well.
            HeaderBand4.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 7.2, 19, 0.8);
            HeaderBand4.Name = "HeaderBand4";
            HeaderBand4.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            HeaderBand4.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init Text135;
            // This heading sits over Text140 (cuenta). Both start at X 12.6; the heading is 2 wide
            // and reaches 14.6, while the values are 1.8 wide and end at 14.4.
            this.Text135 = new Stimulsoft.Report.Components.StiText();
            Text135.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12.6, 0.2, 2, 0.4);
            Text135.Name = "Text135";
            Text135.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text135__GetValue);
            // Expression type, with a handler that returns a fixed literal. The heading text lives
            // in Text135__GetValue, so that is where to edit it.
            Text135.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text135.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text135.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text135.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            // Headings are 10 pt bold and underlined, against 8 pt regular in the detail rows. The
            // last two arguments are GDI character set 0 and no vertical font.
            Text135.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text135.Guid = null;
            Text135.Indicator = null;
            Text135.Interaction = null;
            // Zero margins put the text exactly at the rectangle's edges. That is what keeps a
            // left-aligned heading flush with the left edge of its column, and a right-aligned one
            // flush with the right edge.
            Text135.Margins = new StiMargins(0, 0, 0, 0);
            Text135.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // Angle 0 keeps the text horizontal. HotkeyPrefix.None prints an ampersand as itself
            // rather than as a shortcut marker, and StringTrimming.None adds no ellipsis when the
            // text does not fit.
            Text135.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text136;
            this.Text136 = new Stimulsoft.Report.Components.StiText();
            // This heading sits over Text142 (numero), with the same X 3.4 and the same width 1.8.
            // The right-aligned heading and the right-aligned numbers therefore end together at
            // 5.2.
            Text136.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(3.4, 0.2, 1.8, 0.4);
            // The heading is right-aligned to line up with the right-aligned numbers in Text142
            // underneath.
            Text136.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text136.Name = "Text136";
            Text136.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text136__GetValue);
            Text136.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text136.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text136.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text136.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text136.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text136.Guid = null;
            Text136.Indicator = null;
            Text136.Interaction = null;
            Text136.Margins = new StiMargins(0, 0, 0, 0);
            Text136.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text136.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text137;
            this.Text137 = new Stimulsoft.Report.Components.StiText();
            // This heading sits over Text141 (glosa_linea). The heading spans 5.6 to 11.2, while
            // the values run on to 12.2, so the column is wider than its heading.
            Text137.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(5.6, 0.2, 5.6, 0.4);
            Text137.Name = "Text137";
            Text137.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text137__GetValue);
            Text137.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text137.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text137.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text137.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text137.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text137.Guid = null;
            Text137.Indicator = null;
            Text137.Interaction = null;
            Text137.Margins = new StiMargins(0, 0, 0, 0);
            Text137.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text137.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text138;
            this.Text138 = new Stimulsoft.Report.Components.StiText();
            // Spans 15.2 to 17.4, the same span as Text143 below, so the heading's right edge
            // lines up with the amounts.
            Text138.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15.2, 0.2, 2.2, 0.4);
            Text138.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text138.Name = "Text138";
            Text138.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text138__GetValue);
            Text138.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text138.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text138.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text138.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text138.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text138.Guid = null;
            Text138.Indicator = null;
            Text138.Interaction = null;
            Text138.Margins = new StiMargins(0, 0, 0, 0);
            Text138.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text138.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text139;
            this.Text139 = new Stimulsoft.Report.Components.StiText();
            // This heading sits over Text144 (fecha), and both start at 0.8. The heading is 2 wide
            // and the dates are 2.2 wide, ending at 3.0, just short of the number column at 3.4.
            Text139.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.8, 0.2, 2, 0.4);
            Text139.Guid = "b4df6764da7a45c78433809fe6221236";
            Text139.Name = "Text139";
            Text139.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text139__GetValue);
            Text139.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text139.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text139.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text139.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text139.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text139.Indicator = null;
            Text139.Interaction = null;
            Text139.Margins = new StiMargins(0, 0, 0, 0);
            Text139.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text139.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init HeaderBand4;
            // These are set only after the heading texts are built. Nothing in between reads them,
            // so splitting this band's set-up into two regions does not change the result.
            HeaderBand4.Guid = null;
            HeaderBand4.Interaction = null;
            #endregion;

            #region Init DataBand1;
            this.DataBand1 = new Stimulsoft.Report.Components.StiDataBand();
            // Each detail row may shrink below its 0.8 design height when the texts in it are
            // short.
            this.DataBand1.CanShrink = true;
            // The 0.8 is the design height of a row, before CanShrink and the texts' CanGrow
            // adjust it. The texts inside sit at Y 0 with height 0.4.
            this.DataBand1.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 8.8, 19, 0.8);
            // The band walks the rows of the source named sp_lannevex_6, while the handlers read
            // the report field sp_lannevex_6 directly. Both must refer to the same source, or the
            // printed values would not follow the band's current row.
            this.DataBand1.DataSourceName = "sp_lannevex_6";
            this.DataBand1.Name = "DataBand1";
            // Sort entries come in direction/column pairs. The order is unit ascending, then tipo
            // descending, then date and number ascending. Unit has to come first so each unit's
            // rows are contiguous for the group header; otherwise one unit would split into
            // several groups and pages.
            this.DataBand1.Sort = new string[] {
        "ASC",
        "uni_negocio",
        "DESC",
        "tipo",
        "ASC",
        "fecha",
        "ASC",
        "numero"};
            this.DataBand1.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            this.DataBand1.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            this.DataBand1.BusinessObjectGuid = null;
            #endregion;

            #region Init Text140;
            this.Text140 = new Stimulsoft.Report.Components.StiText();
            // CanGrow lets a long value wrap and push the row taller instead of being clipped.
            // Every text in this row does the same, so the row stays aligned.
            Text140.CanGrow = true;
            // The CUENTA column runs from 12.6 to 14.4, leaving 0.8 before the amount column at
            // 15.2.
            Text140.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12.6, 0, 1.8, 0.4);
            Text140.Name = "Text140";
            Text140.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text140__GetValue);
            // The DataColumn type marks this text as showing a column value, but the value itself
            // still comes from Text140__GetValue.
            Text140.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            Text140.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text140.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text140.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            // The detail texts use the two-argument Font constructor, so they print as regular 8
            // pt Arial, smaller than the 10 pt bold headings.
            Text140.Font = new System.Drawing.Font("Arial", 8);
            Text140.Guid = null;
            Text140.Indicator = null;
            Text140.Interaction = null;
            Text140.Margins = new StiMargins(0, 0, 0, 0);
            Text140.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text140.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text141;
            this.Text141 = new Stimulsoft.Report.Components.StiText();
            Text141.CanGrow = true;
            // The description column runs from 5.6 to 12.2, the widest of the five, leaving 0.4
            // before CUENTA at 12.6.
            Text141.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(5.6, 0, 6.6, 0.4);
            Text141.Name = "Text141";
            Text141.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text141__GetValue);
            Text141.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            Text141.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text141.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text141.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text141.Font = new System.Drawing.Font("Arial", 8);
            Text141.Guid = null;
            Text141.Indicator = null;
            Text141.Interaction = null;
            Text141.Margins = new StiMargins(0, 0, 0, 0);
            Text141.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text141.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text142;
            this.Text142 = new Stimulsoft.Report.Components.StiText();
            Text142.CanGrow = true;
            // The numero column runs from 3.4 to 5.2 and is right-aligned like its heading, so
            // numbers of different lengths end at the same edge.
            Text142.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(3.4, 0, 1.8, 0.4);
            Text142.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text142.Name = "Text142";
            Text142.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text142__GetValue);
            Text142.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            Text142.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text142.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text142.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text142.Font = new System.Drawing.Font("Arial", 8);
            Text142.Guid = null;
            Text142.Indicator = null;
            Text142.Interaction = null;
            Text142.Margins = new StiMargins(0, 0, 0, 0);
            Text142.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // Number format arguments: comma as the decimal separator, no decimals, dot as the
            // thousands separator in groups of 3. For example, 1234567.4 prints as "1.234.567".
            // The same format is used in Text143, Text147 and the expense page, so the totals read
            // like the detail rows.
            Text142.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            Text142.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text143;
            this.Text143 = new Stimulsoft.Report.Components.StiText();
            Text143.CanGrow = true;
            // The amount column runs from 15.2 to 17.4. The footer total Text147 ends at the same
            // 17.4 (15 + 2.4), so each unit's total lines up under its amounts.
            Text143.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15.2, 0, 2.2, 0.4);
            Text143.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text143.Name = "Text143";
            Text143.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text143__GetValue);
            Text143.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            Text143.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text143.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text143.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text143.Font = new System.Drawing.Font("Arial", 8);
            Text143.Guid = null;
            Text143.Indicator = null;
            Text143.Interaction = null;
            Text143.Margins = new StiMargins(0, 0, 0, 0);
            Text143.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text143.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            Text143.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text144;
            this.Text144 = new Stimulsoft.Report.Components.StiText();
            Text144.CanGrow = true;
            // The date column runs from 0.8 to 3.0, then leaves 0.4 of space before the numero
            // column at 3.4.
            Text144.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.8, 0, 2.2, 0.4);
            Text144.Guid = "0bb921b4c945404f8e13c7f3a5e809dc";
            Text144.Name = "Text144";
            // A null date in this row shows the literal text "Empty" instead of a blank cell.
            Text144.NullValue = "Empty";
            // Text144__GetValue repeats the null check itself and returns "Empty" before any
            // formatting, so the date format is never handed a null.
            Text144.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text144__GetValue);
            Text144.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            Text144.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text144.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text144.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text144.Font = new System.Drawing.Font("Arial", 8);
            Text144.Indicator = null;
            Text144.Interaction = null;
            Text144.Margins = new StiMargins(0, 0, 0, 0);
            Text144.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // Short-date format of the current culture, the same as the filter captions in the
            // page header.
            Text144.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text144.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init DataBand1;
            // With no master component and no relation, DataBand1 iterates every row of
            // sp_lannevex_6 on its own. The split into units comes only from GroupHeaderBand8
            // together with the sort.
            this.DataBand1.DataRelationName = null;
            this.DataBand1.Guid = null;
            this.DataBand1.Interaction = null;
            this.DataBand1.MasterComponent = null;
            #endregion;

            #region Init GroupFooterBand8;
            this.GroupFooterBand8 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // The footer band has a design height of 0.8. Its two texts sit at Y 0.2 with height
            // 0.4, leaving space above and below the framed total line.
            this.GroupFooterBand8.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 10.4, 19, 0.8);
            this.GroupFooterBand8.Name = "GroupFooterBand8";
            // NewPageAfter ends the page after each group's total, so every management unit starts
            // on a fresh page.
            this.GroupFooterBand8.NewPageAfter = true;
            this.GroupFooterBand8.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            this.GroupFooterBand8.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init Text145;
            this.Text145 = new Stimulsoft.Report.Components.StiText();
            Text145.CanGrow = true;
            // The label runs from 8.2 to 14.4 and is right-aligned. The unit name therefore ends
            // 0.6 left of the total, which starts at 15.
            Text145.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(8.2, 0.2, 6.2, 0.4);
            Text145.Guid = "5d5d20a48e414489bb7e435c41666c13";
            Text145.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text145.Name = "Text145";
            Text145.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text145__GetValue);
            // Expression type; Text145__GetValue builds the text from a literal and the current
            // row's unit.
            Text145.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text145.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            // Top and bottom rules frame the total line and set it apart from the detail rows
            // above.
            Text145.Border = new StiBorder(StiBorderSides.Top | StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text145.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            // Bold 8 pt: the same size as the detail rows, set apart only by weight and by the top
            // and bottom rules.
            Text145.Font = new System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text145.Indicator = null;
            Text145.Interaction = null;
            Text145.Margins = new StiMargins(0, 0, 0, 0);
            Text145.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text145.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text147;
            this.Text147 = new Stimulsoft.Report.Components.StiText();
            Text147.CanGrow = true;
            // The total runs from 15 to 17.4. It starts 0.2 left of the amount column but shares
            // its right edge, which gives larger sums more room.
            Text147.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15, 0.2, 2.4, 0.4);
            Text147.Guid = "ce32e8dd4081428bb381353c50171e72";
            Text147.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text147.Name = "Text147";
            Text147.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text147__GetValue);
            // Type None: the text is neither a fixed expression nor a column. Its first value is
            // the sum expression from Text147__GetValue, and its final text arrives through
            // SetText when the group ends.
            Text147.Type = Stimulsoft.Report.Components.StiSystemTextType.None;
            Text147.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text147.Border = new StiBorder(StiBorderSides.Top | StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text147.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text147.Font = new System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text147.Indicator = null;
            Text147.Interaction = null;
            Text147.Margins = new StiMargins(0, 0, 0, 0);
            Text147.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // The group total uses the same no-decimals, dot-grouped format as the detail amounts.
            // Changing one without the other makes the sums look inconsistent.
            Text147.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            Text147.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init GroupFooterBand8;
            this.GroupFooterBand8.Guid = null;
            this.GroupFooterBand8.Interaction = null;
            #endregion;

            // Clearing before AddRange means each band holds exactly the listed texts, and none of
            // them twice if this method runs again on the same bands.
            this.HeaderBand4.Components.Clear();
            this.HeaderBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text135,
            this.Text136,
            this.Text137,
            this.Text138,
            this.Text139});
            // One row per movement line. The listings of income, expenses and transfers each use
            // five detail cells, matching their five column headers.
            this.DataBand1.Components.Clear();
            this.DataBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text140,
            this.Text141,
            this.Text142,
            this.Text143,
            this.Text144});
            // The listing footer has only two texts. These pages have no report summary band, so
            // totals appear per group only and never as a grand total.
            this.GroupFooterBand8.Components.Clear();
            this.GroupFooterBand8.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text145,
            this.Text147});
        }

        /// <summary>
        /// The group key is the current row's uni_negocio. With the sort putting units in order,
        /// rows A, A, B form two groups: A with two rows and B with one. The same rows unsorted as
        /// A, B, A would give three groups.
        /// </summary>
        public void GroupHeaderBand8__GetValue(object sender, Stimulsoft.Report.Events.StiValueEventArgs e)
        {
            e.Value = this.sp_lannevex_6.uni_negocio;
        }

        /// <summary>
        /// The five headings are fixed literals, each placed at the X of its detail column: FECHA
        /// 0.8, N° COMP. 3.4, DESCRIPCION 5.6, CUENTA 12.6, MONTO 15.2. A heading edited here keeps
        /// its place.
        /// </summary>
        public void Text135__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Text136__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "N° COMP.";
        }

        public void Text137__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "DESCRIPCION";
        }

        public void Text138__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "MONTO";
        }

        public void Text139__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "FECHA";
        }

        /// <summary>
        /// Reads cuenta from whichever row sp_lannevex_6 points at as DataBand1 advances; every
        /// detail handler below reads its column the same way.
        /// </summary>
        public void Text140__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_6.cuenta, true);
        }

        public void Text141__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = ToString(sender, this.sp_lannevex_6.glosa_linea, true);
        }

        /// <summary>
        /// Formats numero with Text142's no-decimal, dot-grouped number format, so a numero of
        /// 12345 prints as "12.345". The format object is called here in the handler, so replacing
        /// Text142.TextFormat changes this output.
        /// </summary>
        public void Text142__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text142.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_6.numero));
        }

        /// <summary>
        /// Formats monto the same way, so 1500000 prints as "1.500.000". Text147's sum expression
        /// names this same monto column.
        /// </summary>
        public void Text143__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = Text143.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_6.monto));
        }

        /// <summary>
        /// A null date returns "Empty" at once. Otherwise fecha goes through CheckExcelValue and
        /// then Text144's "d" format, the short date of the current culture.
        /// </summary>
        public void Text144__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            // The column is named by the string "sp_lannevex_6.fecha". Renaming the source or the
            // column without updating this string breaks the null check, even though the typed
            // read below still compiles.
            if (StiNullValuesHelper.IsNull(this, "sp_lannevex_6.fecha"))
            {
                e.Value = "Empty";
                return;
            }
            e.Value = Text144.TextFormat.Format(CheckExcelValue(sender, this.sp_lannevex_6.fecha));
        }

        /// <summary>
        /// The footer label is the literal with five trailing spaces, followed by the unit. For a
        /// unit value 03 it prints "TOTAL UNIDAD DE GESTION     03". Any row of a group carries
        /// that group's unit, since equal uni_negocio is what defines the group.
        /// </summary>
        public void Text145__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "TOTAL UNIDAD DE GESTION     " + ToString(sender, this.sp_lannevex_6.uni_negocio, true);
        }

        /// <summary>
        /// Returns an expression text, not a number: the marker #%# followed by
        /// Sum(GroupHeaderBand8, sp_lannevex_6.monto), a per-group sum of monto. StoreToPrinted
        /// keeps the printed copy of Text147, so GroupHeaderBand8__EndRender can give it its final
        /// text after the whole group is read.
        /// </summary>
        public void Text147__GetValue(object sender, Stimulsoft.Report.Events.StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(GroupHeaderBand8,sp_lannevex_6.monto)}";
            e.StoreToPrinted = true;
        }

        /// <summary>
        /// Builds the final text of the total: it takes Text147_Sum's current value, converts it to
        /// decimal and formats it like the detail amounts. For example, amounts 1500 and 2250 in
        /// one unit give 3750, printed "3.750".
        /// </summary>
        public string Text147_GetValue_End(Stimulsoft.Report.Components.StiComponent sender)
        {
            return Text147.TextFormat.Format(CheckExcelValue(sender, (decimal)ChangeType(this.Text147_Sum.GetValue(), typeof(decimal), true)));
        }

        /// <summary>
        /// Runs as each group starts. Init resets Text147_Sum; without it the total would run on
        /// across units, so a unit summing 100 followed by one summing 50 would show 150 for the
        /// second.
        /// </summary>
        public void GroupHeaderBand8__BeginRender(object sender, EventArgs e)
        {

            Text147_Sum.Init();
            // Clearing the text ensures nothing from the previous unit's total is left in Text147
            // before its new value is set.
            Text147.TextValue = "";
        }

        /// <summary>
        /// Runs as the group ends and hands Text147_GetValue_End to Text147. The printed total is
        /// therefore computed from Text147_Sum only after all of the unit's rows have been read.
        /// </summary>
        public void GroupHeaderBand8__EndRender(object sender, EventArgs e)
        {
            Text147.SetText(new StiGetValue(Text147_GetValue_End));
        }
    }
}
