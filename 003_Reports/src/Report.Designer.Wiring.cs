/*
 * Finishes setting up several cells and bands of the fixed-fund summary page, then ties the whole
 * report together. Every page gets its report and its watermark, every band and cell gets its Page
 * and Parent, and the render handlers and the aggregate list are attached. Text243, DataBand4 and
 * all the pages are used here without being created, so the parts that create them must run first,
 * and InitializeComponent8 runs last from the final statement. At render time, BeginRender,
 * Rendering and EndRender handlers on 17 group header and data bands reset, feed and close the 30
 * accumulators listed in AggregateFunctions, which the Totals cells read. The method also fills
 * the component lists of the second page and the start of the third.
 */
namespace Reports
{
    using System;
    using System.Drawing;
    using System.Drawing.Printing;
    using Stimulsoft.Base;
    using Stimulsoft.Base.Drawing;
    using Stimulsoft.Base.Localization;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Dialogs;
    using Stimulsoft.Report.Export;
    using Stimulsoft.Report.Components;
    using System.Windows.Forms;
    using System.ComponentModel;
    using Stimulsoft.Report.Events;
    using Stimulsoft.Report.Design;
    using Stimulsoft.Report.Chart;
    using Stimulsoft.Base.Serializing;
    using Stimulsoft.Report.Engine;
    using Stimulsoft.Report.Components.TextFormats;
    using Stimulsoft.Report.Dictionary;
    using System.Collections.Generic;
    
    /// <summary>
    /// Summary description for Report.
    /// </summary>
    public partial class Report : Stimulsoft.Report.StiReport
    {
        #region StiReport Designer generated code - do not modify
        #region Components

        /// <summary>
        /// Second-to-last part of the designer setup. It finishes the fixed-fund summary page's
        /// text cells and bands, then wires every component to its page and parent band, hooks the
        /// render events, and registers the aggregates. It ends by handing off to
        /// InitializeComponent8, so the part that calls this one must run first and this one must
        /// run before InitializeComponent8.
        /// </summary>
        public void InitializeComponent7()
        {
            // 
            // Text243
            // 
            this.Text243.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            // Text243 is configured here but constructed earlier, unlike Text244 and the cells
            // after it, which are created with new in this method. The Name matches the field name
            // and is what the engine and designer show for this cell.
            this.Text243.Name = "Text243";
            // The cell's text comes from the generated Text243__GetValue handler. Changing the
            // column it reads means editing that handler, not this property block.
            this.Text243.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text243__GetValue);
            // DataColumn marks the cell as showing a single field. Together with right alignment
            // and the number format below, it acts as an amount column in each DataBand4 row.
            this.Text243.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            // Vertical centering keeps the text in the middle of the 0.4 row height, so the cells
            // of a row read on one line.
            this.Text243.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            // The border has no sides, so its 1-point width and black colour are not drawn. Among
            // the cells set up in this method, only Text246 draws a side.
            this.Text243.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text243.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // Regular Arial 8 is the body font for the detail cells. Text250 and the footer label
            // Text246 use the bold variant so summarising figures stand out.
            this.Text243.Font = new System.Drawing.Font("Arial", 8F);
            // Null Guid, Indicator and Interaction mean the cell has no designer identifier, no
            // data indicator and no interactive behaviour such as drill-down or click sorting.
            this.Text243.Guid = null;
            this.Text243.Indicator = null;
            this.Text243.Interaction = null;
            // Zero margins let right-aligned figures end exactly at the cell's right edge, so the
            // figures in a column share one right edge.
            this.Text243.Margins = new Stimulsoft.Report.Components.StiMargins(0, 0, 0, 0);
            // Black text on the transparent brush above, so the cell has no fill of its own.
            this.Text243.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // All amount cells on this page share one number format. That keeps the figures in
            // each column lined up and grouped the same way from row to row, so a change here
            // should be copied to its sibling cells.
            this.Text243.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            // The options are: no right-to-left, no line limit, word wrap off, rotation 0, no
            // hotkey prefix and no trimming. With wrap off, a value too wide for the cell is not
            // broken onto a second line.
            this.Text243.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // 
            // Text244
            // 
            this.Text244 = new Stimulsoft.Report.Components.StiText();
            // CanGrow lets the cell get taller than its 0.4 height when its content needs more
            // room, instead of cutting the content off.
            this.Text244.CanGrow = true;
            // The cell starts at 16.4 and is 2.4 wide, so its right edge is at 18.8. That stays
            // inside the 19-wide band, so it can be widened by at most 0.2 without spilling past
            // the band.
            this.Text244.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(16.4, 0D, 2.4D, 0.4D);
            // Right alignment lines up the amounts in this column on their last digit.
            this.Text244.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text244.Name = "Text244";
            this.Text244.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text244__GetValue);
            // This is an Expression cell, not a DataColumn one. Its GetValue handler computes a
            // value instead of copying a single field.
            this.Text244.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            // Centered vertically like the other DataBand4 cells, so all cells in a row share a
            // midline.
            this.Text244.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text244.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text244.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text244.Font = new System.Drawing.Font("Arial", 8F);
            // Text244 has no Guid, unlike Text248, Text246, Text245 and Text251, which carry
            // designer identifiers.
            this.Text244.Guid = null;
            this.Text244.Indicator = null;
            this.Text244.Interaction = null;
            this.Text244.Margins = new Stimulsoft.Report.Components.StiMargins(0, 0, 0, 0);
            this.Text244.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Same number format as Text243: 2500000 prints as "2.500.000" and no decimal places
            // are shown, so the two amount columns read the same way.
            this.Text244.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text244.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // 
            // Text248
            // 
            this.Text248 = new Stimulsoft.Report.Components.StiText();
            // Text248 may also grow in height. At only 0.8 wide, it holds a short value.
            this.Text248.CanGrow = true;
            // The cell spans 4.4 to 5.2. Moving it or widening it must keep it clear of the cells
            // on either side in DataBand4.
            this.Text248.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 0D, 0.8D, 0.4D);
            // The designer uses this Guid to identify the component. If two components share a
            // Guid, the designer can confuse them.
            this.Text248.Guid = "e5f8343d56fd49a9b2fe5fdf6a2b1a29";
            // A narrow cell is centred horizontally, so a short value sits in the middle of the
            // 0.8 width rather than against one edge.
            this.Text248.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Center;
            this.Text248.Name = "Text248";
            this.Text248.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text248__GetValue);
            // DataColumn, like Text243, but no TextFormat is set, so the field's value prints as
            // the handler supplies it.
            this.Text248.Type = Stimulsoft.Report.Components.StiSystemTextType.DataColumn;
            this.Text248.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text248.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text248.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text248.Font = new System.Drawing.Font("Arial", 8F);
            this.Text248.Indicator = null;
            this.Text248.Interaction = null;
            this.Text248.Margins = new Stimulsoft.Report.Components.StiMargins(0, 0, 0, 0);
            this.Text248.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            this.Text248.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // 
            // Text250
            // 
            this.Text250 = new Stimulsoft.Report.Components.StiText();
            // The cell spans 10.2 to 12.0, which ends exactly where the totals column (Text245)
            // starts in the footer. The footer total therefore sits just to the right of this
            // column.
            this.Text250.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(10.2, 0D, 1.8D, 0.4D);
            // HideZeros leaves the cell blank when its value is zero.
            this.Text250.HideZeros = true;
            // Right-aligned like the other amount columns of DataBand4.
            this.Text250.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text250.Name = "Text250";
            // With duplicates set to Hide, a value equal to the one in the row above is not
            // printed again. Combined with HideZeros, both repeated values and zero values show as
            // empty cells.
            this.Text250.ProcessingDuplicates = Stimulsoft.Report.Components.StiProcessingDuplicatesType.Hide;
            // Text250__GetValue supplies the value that the zero check and the duplicate check
            // both act on.
            this.Text250.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text250__GetValue);
            // Expression type, so the value that ProcessingDuplicates compares with the previous
            // row's is the handler's computed result, not a raw field.
            this.Text250.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            this.Text250.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text250.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // Bold Arial 8 makes this computed column stand out from the regular-weight cells in
            // the same row.
            this.Text250.Font = new System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Bold);
            this.Text250.Guid = null;
            this.Text250.Indicator = null;
            this.Text250.Interaction = null;
            this.Text250.Margins = new Stimulsoft.Report.Components.StiMargins(0, 0, 0, 0);
            this.Text250.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Same number format as the other amounts. With HideZeros set, a zero prints as an
            // empty cell instead of "0", while 2500 prints as "2.500".
            this.Text250.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text250.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // 
            // DataBand4
            // 
            this.DataBand4.DataRelationName = null;
            this.DataBand4.Guid = null;
            this.DataBand4.Interaction = null;
            // With MasterComponent null, DataBand4 is not a detail band of any other band, so it
            // walks its whole data source rather than only the rows under a master row.
            this.DataBand4.MasterComponent = null;
            // DataBand4_BeforePrint runs once for each data row before the row is laid out.
            // Per-row visibility or value tweaks belong there.
            this.DataBand4.BeforePrint += new System.EventHandler(this.DataBand4_BeforePrint);
            // 
            // GroupFooterBand16
            // 
            this.GroupFooterBand16 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // This footer starts at 12.2 and is 0.8 high. Its text cells sit at offset 0.2 and are
            // 0.4 high, leaving a 0.2 gap above and below the totals line.
            this.GroupFooterBand16.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 12.2D, 19D, 0.8D);
            // GroupFooterBand16 is the footer that carries the label Text246 and the totals
            // Text245 and Text251, as the Parent links further down confirm.
            this.GroupFooterBand16.Name = "GroupFooterBand16";
            // The footer band has no border sides of its own. The visible rule comes from
            // Text246's top border.
            this.GroupFooterBand16.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            // Transparent background, so the page and watermark show through the footer.
            this.GroupFooterBand16.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // 
            // Text246
            // 
            this.Text246 = new Stimulsoft.Report.Components.StiText();
            // The label runs from 6.4 to 11.6, leaving a 0.4 gap before the first total at 12.
            // Widening it by more than 0.4 would make it overlap Text245.
            this.Text246.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(6.4, 0.2D, 5.2D, 0.4D);
            this.Text246.Guid = "55b0ce30f9e84123895ab4fe92aa36d2";
            this.Text246.Name = "Text246";
            // The label text comes from Text246__GetValue. As an Expression cell, it can combine
            // literal text with field values.
            this.Text246.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text246__GetValue);
            this.Text246.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            this.Text246.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            // Only the top border is drawn. This puts a rule above the totals label that separates
            // it from the detail rows.
            this.Text246.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.Top, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text246.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // Bold, matching Text250, to mark the line as a total line.
            this.Text246.Font = new System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Bold);
            this.Text246.Indicator = null;
            this.Text246.Interaction = null;
            this.Text246.Margins = new Stimulsoft.Report.Components.StiMargins(0, 0, 0, 0);
            this.Text246.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // The third option turns word wrap on, so a long group label breaks onto a second line
            // instead of being cut off. The footer has 0.2 of spare height below the cell.
            this.Text246.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, true, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // 
            // Text245
            // 
            this.Text245 = new Stimulsoft.Report.Components.StiText();
            // CanGrow lets a large total make the cell taller rather than be cut off.
            this.Text245.CanGrow = true;
            // The cell runs from 12 to 14.2, which is exactly where Text251 begins. Widening
            // either total cell makes the two overlap.
            this.Text245.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12, 0.2D, 2.2D, 0.4D);
            this.Text245.Guid = "a01a7b5875e7428cad4e3f7f84284cac";
            this.Text245.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text245.Name = "Text245";
            this.Text245.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text245__GetValue);
            // A Totals cell gets its value from the aggregate registered in AggregateFunctions,
            // Text245_Sum. If that aggregate is removed from the array, the total is no longer
            // computed.
            this.Text245.Type = Stimulsoft.Report.Components.StiSystemTextType.Totals;
            // Centered vertically in its 0.4 height, inside the 0.8-high footer.
            this.Text245.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text245.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text245.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            // Regular weight, unlike the bold label Text246 to its left.
            this.Text245.Font = new System.Drawing.Font("Arial", 8F);
            this.Text245.Indicator = null;
            this.Text245.Interaction = null;
            this.Text245.Margins = new Stimulsoft.Report.Components.StiMargins(0, 0, 0, 0);
            this.Text245.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Same format as the detail amounts, so a total of 12345678 prints as "12.345.678",
            // styled like the rows above it.
            this.Text245.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text245.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // 
            // Text251
            // 
            this.Text251 = new Stimulsoft.Report.Components.StiText();
            // Text251 may grow in height like Text245.
            this.Text251.CanGrow = true;
            // The cell runs from 14.2 to 16.4, which ends where Text244's column starts in
            // DataBand4.
            this.Text251.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(14.2, 0.2D, 2.2D, 0.4D);
            this.Text251.Guid = "d934badcd9d3421b9f7a8022443c40f8";
            this.Text251.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            this.Text251.Name = "Text251";
            this.Text251.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text251__GetValue);
            // Totals type, paired with Text251_Sum in AggregateFunctions just as Text245 is paired
            // with Text245_Sum.
            this.Text251.Type = Stimulsoft.Report.Components.StiSystemTextType.Totals;
            this.Text251.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            this.Text251.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.Text251.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.Text251.Font = new System.Drawing.Font("Arial", 8F);
            this.Text251.Indicator = null;
            this.Text251.Interaction = null;
            this.Text251.Margins = new Stimulsoft.Report.Components.StiMargins(0, 0, 0, 0);
            this.Text251.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black);
            // Same grouped format with no decimals. Keep it in step with Text245 so the two totals
            // look alike.
            this.Text251.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            this.Text251.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0F, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            // The footer band itself has no Guid and no interaction.
            this.GroupFooterBand16.Guid = null;
            this.GroupFooterBand16.Interaction = null;
            // 
            // GroupFooterBand15
            // 
            this.GroupFooterBand15 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // This footer is only 0.2 high and has no cells of its own. It closes its group with a
            // small gap.
            this.GroupFooterBand15.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 13.8D, 19D, 0.2D);
            this.GroupFooterBand15.Name = "GroupFooterBand15";
            this.GroupFooterBand15.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            // Borderless and transparent, so this band draws nothing visible.
            this.GroupFooterBand15.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.GroupFooterBand15.Guid = null;
            this.GroupFooterBand15.Interaction = null;
            // 
            // GroupFooterBand14
            // 
            this.GroupFooterBand14 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // Also 0.2 high with no cells, so this band's visible effect is the page break set
            // below, not any content.
            this.GroupFooterBand14.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 14.8D, 19D, 0.2D);
            this.GroupFooterBand14.Name = "GroupFooterBand14";
            // NewPageAfter starts a new page after each group closed by this footer, so every
            // group in this grouping level begins on its own page.
            this.GroupFooterBand14.NewPageAfter = true;
            this.GroupFooterBand14.Border = new Stimulsoft.Base.Drawing.StiBorder(Stimulsoft.Base.Drawing.StiBorderSides.None, System.Drawing.Color.Black, 1, Stimulsoft.Base.Drawing.StiPenStyle.Solid, false, 4, new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Black), false);
            this.GroupFooterBand14.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.Transparent);
            this.GroupFooterBand14.Guid = null;
            this.GroupFooterBand14.Interaction = null;
            // 
            // Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen
            // 
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.ExcelSheetValue = null;
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Interaction = null;
            // Page margins of 1 on every side. Together with the band width of 19, this fits a
            // page with an overall width of 21.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Margins = new Stimulsoft.Report.Components.StiMargins(1, 1, 1, 1);
            // A new watermark object. It is attached to its page with the other page links further
            // down.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            // Arial at 100 points, large enough to spread across the page behind the content.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Watermark.Font = new System.Drawing.Font("Arial", 100F);
            // No image, so the watermark is text only.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Watermark.Image = null;
            // The watermark text is black with alpha 50 out of 255, about 20% opacity, so it shows
            // faintly behind the content.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Watermark.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.FromArgb(((System.Byte)(50)), ((System.Byte)(0)), ((System.Byte)(0)), ((System.Byte)(0))));
            // A new StiPrinterSettings object with its default values. Nothing else is set on it
            // in this method.
            this.Report_PrinterSettings = new Stimulsoft.Report.Print.StiPrinterSettings();
            // The report uses its own printer settings object. Anything set on
            // Report_PrinterSettings applies to printing the whole report.
            this.PrinterSettings = this.Report_PrinterSettings;
            // Every page must point back to this report, and every component must name both its
            // Page and its Parent band. Rendering looks components up through these links, so a
            // component that is missing one is not laid out correctly.
            this.Resumen_rendición_de_cuentas_consolidado.Report = this;
            // Each page gets its own watermark object. The one for page 1 was created in
            // InitializeComponent2.
            this.Resumen_rendición_de_cuentas_consolidado.Watermark = this.Resumen_rendición_de_cuentas_consolidado_Watermark;
            // Bands are parented directly to the page, and text cells are parented to their band.
            // Moving a cell to another band means changing both its Parent here and the Components
            // array it is added to further down.
            this.PageHeaderBand1.Page = this.Resumen_rendición_de_cuentas_consolidado;
            // Bands name the page as both Page and Parent. Only cells inside bands have a Parent
            // that differs from their Page.
            this.PageHeaderBand1.Parent = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text1.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text1.Parent = this.PageHeaderBand1;
            this.Text2.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text2.Parent = this.PageHeaderBand1;
            this.Text4.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text4.Parent = this.PageHeaderBand1;
            this.Text22.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text22.Parent = this.PageHeaderBand1;
            this.Text23.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text23.Parent = this.PageHeaderBand1;
            this.Text27.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text27.Parent = this.PageHeaderBand1;
            this.Text6.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text6.Parent = this.PageHeaderBand1;
            this.Text29.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text29.Parent = this.PageHeaderBand1;
            this.Text3.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text3.Parent = this.PageHeaderBand1;
            this.Text7.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text7.Parent = this.PageHeaderBand1;
            // GroupHeaderBand1 has no cells of its own. Its part is the group condition and the
            // three render handlers hooked further down.
            this.GroupHeaderBand1.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.GroupHeaderBand1.Parent = this.Resumen_rendición_de_cuentas_consolidado;
            // The column header band and its four title cells, in the same order as the band's
            // component list in InitializeComponent2.
            this.Headersp_lannevex_1.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Headersp_lannevex_1.Parent = this.Resumen_rendición_de_cuentas_consolidado;
            this.Headersp_lannevex_1_cuenta.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Headersp_lannevex_1_cuenta.Parent = this.Headersp_lannevex_1;
            this.Headersp_lannevex_1_descripcion.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Headersp_lannevex_1_descripcion.Parent = this.Headersp_lannevex_1;
            this.Headersp_lannevex_1_saldo.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Headersp_lannevex_1_saldo.Parent = this.Headersp_lannevex_1;
            this.Text5.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text5.Parent = this.Headersp_lannevex_1;
            // The data band that reads sp_lannevex_1. Its four cells are parented to it, so they
            // print once per record.
            this.Datasp_lannevex_1.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Datasp_lannevex_1.Parent = this.Resumen_rendición_de_cuentas_consolidado;
            this.Datasp_lannevex_1_cuenta.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Datasp_lannevex_1_cuenta.Parent = this.Datasp_lannevex_1;
            this.Datasp_lannevex_1_descripcion.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Datasp_lannevex_1_descripcion.Parent = this.Datasp_lannevex_1;
            this.Datasp_lannevex_1_saldo.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Datasp_lannevex_1_saldo.Parent = this.Datasp_lannevex_1;
            this.Text8.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text8.Parent = this.Datasp_lannevex_1;
            // Page 1's group footer holds Text9 and Text10, the cells whose text
            // GroupHeaderBand1__EndRender sets.
            this.GroupFooterBand1.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.GroupFooterBand1.Parent = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text9.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text9.Parent = this.GroupFooterBand1;
            this.Text10.Page = this.Resumen_rendición_de_cuentas_consolidado;
            this.Text10.Parent = this.GroupFooterBand1;
            // Page 2 has eight page-header cells, a group header with no cells, a three-cell
            // column header, a four-cell data band, a three-cell group footer and a three-cell
            // report summary. The component lists near the end of this method repeat that
            // structure.
            this.Balance_consolidado_del_mes.Report = this;
            this.Balance_consolidado_del_mes.Watermark = this.Balance_consolidado_del_mes_Watermark;
            this.PageHeaderBand2.Page = this.Balance_consolidado_del_mes;
            this.PageHeaderBand2.Parent = this.Balance_consolidado_del_mes;
            this.Text13.Page = this.Balance_consolidado_del_mes;
            this.Text13.Parent = this.PageHeaderBand2;
            this.Text14.Page = this.Balance_consolidado_del_mes;
            this.Text14.Parent = this.PageHeaderBand2;
            this.Text61.Page = this.Balance_consolidado_del_mes;
            this.Text61.Parent = this.PageHeaderBand2;
            this.Text62.Page = this.Balance_consolidado_del_mes;
            this.Text62.Parent = this.PageHeaderBand2;
            this.Text63.Page = this.Balance_consolidado_del_mes;
            this.Text63.Parent = this.PageHeaderBand2;
            this.Text64.Page = this.Balance_consolidado_del_mes;
            this.Text64.Parent = this.PageHeaderBand2;
            this.Text11.Page = this.Balance_consolidado_del_mes;
            this.Text11.Parent = this.PageHeaderBand2;
            this.Text12.Page = this.Balance_consolidado_del_mes;
            this.Text12.Parent = this.PageHeaderBand2;
            // GroupHeaderBand2 carries no cells. Like GroupHeaderBand1, it has its own
            // BeginRender, Rendering and EndRender handlers below.
            this.GroupHeaderBand2.Page = this.Balance_consolidado_del_mes;
            this.GroupHeaderBand2.Parent = this.Balance_consolidado_del_mes;
            this.Headersp_lannevex_2.Page = this.Balance_consolidado_del_mes;
            this.Headersp_lannevex_2.Parent = this.Balance_consolidado_del_mes;
            this.Headersp_lannevex_2_cuenta.Page = this.Balance_consolidado_del_mes;
            this.Headersp_lannevex_2_cuenta.Parent = this.Headersp_lannevex_2;
            this.Headersp_lannevex_2_descripcion.Page = this.Balance_consolidado_del_mes;
            this.Headersp_lannevex_2_descripcion.Parent = this.Headersp_lannevex_2;
            this.Headersp_lannevex_2_haber.Page = this.Balance_consolidado_del_mes;
            this.Headersp_lannevex_2_haber.Parent = this.Headersp_lannevex_2;
            // Datasp_lannevex_2 has its own BeginRender, EndRender and Rendering handlers in
            // addition to those of its group header.
            this.Datasp_lannevex_2.Page = this.Balance_consolidado_del_mes;
            this.Datasp_lannevex_2.Parent = this.Balance_consolidado_del_mes;
            this.Datasp_lannevex_2_cuenta.Page = this.Balance_consolidado_del_mes;
            this.Datasp_lannevex_2_cuenta.Parent = this.Datasp_lannevex_2;
            this.Datasp_lannevex_2_descripcion.Page = this.Balance_consolidado_del_mes;
            this.Datasp_lannevex_2_descripcion.Parent = this.Datasp_lannevex_2;
            this.Datasp_lannevex_2_saldo.Page = this.Balance_consolidado_del_mes;
            this.Datasp_lannevex_2_saldo.Parent = this.Datasp_lannevex_2;
            this.Text17.Page = this.Balance_consolidado_del_mes;
            this.Text17.Parent = this.Datasp_lannevex_2;
            // GroupFooterBand2 holds Text20 and the two cells Text15 and Text16, whose aggregates
            // Text15_Sum and Text16_Sum are registered below.
            this.GroupFooterBand2.Page = this.Balance_consolidado_del_mes;
            this.GroupFooterBand2.Parent = this.Balance_consolidado_del_mes;
            this.Text20.Page = this.Balance_consolidado_del_mes;
            this.Text20.Parent = this.GroupFooterBand2;
            this.Text15.Page = this.Balance_consolidado_del_mes;
            this.Text15.Parent = this.GroupFooterBand2;
            this.Text16.Page = this.Balance_consolidado_del_mes;
            this.Text16.Parent = this.GroupFooterBand2;
            // ReportSummaryBand1 prints once, after all of the page's data. It holds Text118 plus
            // Text21 and Text24, whose aggregates Text21_Sum and Text24_Sum are registered.
            this.ReportSummaryBand1.Page = this.Balance_consolidado_del_mes;
            this.ReportSummaryBand1.Parent = this.Balance_consolidado_del_mes;
            this.Text118.Page = this.Balance_consolidado_del_mes;
            this.Text118.Parent = this.ReportSummaryBand1;
            this.Text21.Page = this.Balance_consolidado_del_mes;
            this.Text21.Parent = this.ReportSummaryBand1;
            this.Text24.Page = this.Balance_consolidado_del_mes;
            this.Text24.Parent = this.ReportSummaryBand1;
            // Page 3 has two group levels: GroupHeaderBand4 with the single cell Text60, and
            // GroupHeaderBand3 with none. These are followed by a three-title header, a four-cell
            // data band, two group footers and a summary band.
            this.Balance_por_unidad_de_gestión_del_mes.Report = this;
            this.Balance_por_unidad_de_gestión_del_mes.Watermark = this.Balance_por_unidad_de_gestión_del_mes_Watermark;
            this.PageHeaderBand3.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.PageHeaderBand3.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text34.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text34.Parent = this.PageHeaderBand3;
            this.Text35.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text35.Parent = this.PageHeaderBand3;
            this.Text37.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text37.Parent = this.PageHeaderBand3;
            this.Text49.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text49.Parent = this.PageHeaderBand3;
            this.Text54.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text54.Parent = this.PageHeaderBand3;
            this.Text59.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text59.Parent = this.PageHeaderBand3;
            this.Text32.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text32.Parent = this.PageHeaderBand3;
            this.Text33.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text33.Parent = this.PageHeaderBand3;
            this.GroupHeaderBand4.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.GroupHeaderBand4.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text60.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text60.Parent = this.GroupHeaderBand4;
            this.GroupHeaderBand3.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.GroupHeaderBand3.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            // HeaderBand1's three title cells. Its component list is cleared at the end of this
            // method and refilled in InitializeComponent8, so these Parent links and that list
            // must agree.
            this.HeaderBand1.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.HeaderBand1.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text36.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text36.Parent = this.HeaderBand1;
            this.Text18.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text18.Parent = this.HeaderBand1;
            this.Text19.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text19.Parent = this.HeaderBand1;
            this.Datasp_lannevex_3.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Datasp_lannevex_3.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            // Text44, Text45, Text48 and Text253 are the data cells of page 3, one set per record
            // of Datasp_lannevex_3.
            this.Text44.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text44.Parent = this.Datasp_lannevex_3;
            this.Text45.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text45.Parent = this.Datasp_lannevex_3;
            this.Text48.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text48.Parent = this.Datasp_lannevex_3;
            this.Text253.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text253.Parent = this.Datasp_lannevex_3;
            // GroupFooterBand3 holds Text51 plus Text52 and Text53, and GroupFooterBand4 below
            // holds Text120 plus Text30 and Text31. Each footer has a pair of registered
            // aggregates.
            this.GroupFooterBand3.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.GroupFooterBand3.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text51.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text51.Parent = this.GroupFooterBand3;
            this.Text52.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text52.Parent = this.GroupFooterBand3;
            this.Text53.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text53.Parent = this.GroupFooterBand3;
            this.GroupFooterBand4.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.GroupFooterBand4.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text120.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text120.Parent = this.GroupFooterBand4;
            this.Text30.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text30.Parent = this.GroupFooterBand4;
            this.Text31.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text31.Parent = this.GroupFooterBand4;
            // ReportSummaryBand3 carries Text25, Text26 and Text28. Text26_Sum and Text28_Sum are
            // registered for the last two.
            this.ReportSummaryBand3.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.ReportSummaryBand3.Parent = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text25.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text25.Parent = this.ReportSummaryBand3;
            this.Text26.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text26.Parent = this.ReportSummaryBand3;
            this.Text28.Page = this.Balance_por_unidad_de_gestión_del_mes;
            this.Text28.Parent = this.ReportSummaryBand3;
            // Page 4 repeats page 2's single group level, with HeaderBand2 as its column header,
            // Datasp_lannevex_4 as its data band and ReportSummaryBand2 at the end.
            this.Estado_de_Resultado_consolidado_del_mes.Report = this;
            this.Estado_de_Resultado_consolidado_del_mes.Watermark = this.Estado_de_Resultado_consolidado_del_mes_Watermark;
            this.PageHeaderBand4.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.PageHeaderBand4.Parent = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text67.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text67.Parent = this.PageHeaderBand4;
            this.Text68.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text68.Parent = this.PageHeaderBand4;
            this.Text69.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text69.Parent = this.PageHeaderBand4;
            this.Text70.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text70.Parent = this.PageHeaderBand4;
            this.Text71.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text71.Parent = this.PageHeaderBand4;
            this.Text72.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text72.Parent = this.PageHeaderBand4;
            this.Text65.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text65.Parent = this.PageHeaderBand4;
            this.Text66.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text66.Parent = this.PageHeaderBand4;
            this.GroupHeaderBand5.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.GroupHeaderBand5.Parent = this.Estado_de_Resultado_consolidado_del_mes;
            this.HeaderBand2.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.HeaderBand2.Parent = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text73.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text73.Parent = this.HeaderBand2;
            this.Text38.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text38.Parent = this.HeaderBand2;
            this.Text39.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text39.Parent = this.HeaderBand2;
            // Datasp_lannevex_4's four cells. The band also has its own render handlers, hooked
            // below.
            this.Datasp_lannevex_4.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Datasp_lannevex_4.Parent = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text81.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text81.Parent = this.Datasp_lannevex_4;
            this.Text82.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text82.Parent = this.Datasp_lannevex_4;
            this.Text83.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text83.Parent = this.Datasp_lannevex_4;
            this.Text86.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text86.Parent = this.Datasp_lannevex_4;
            // Footer cells Text41 and Text40 and summary cells Text43 and Text46 each have a
            // matching aggregate in the list below. Text88 and Text42 have none.
            this.GroupFooterBand5.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.GroupFooterBand5.Parent = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text88.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text88.Parent = this.GroupFooterBand5;
            this.Text41.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text41.Parent = this.GroupFooterBand5;
            this.Text40.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text40.Parent = this.GroupFooterBand5;
            this.ReportSummaryBand2.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.ReportSummaryBand2.Parent = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text42.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text42.Parent = this.ReportSummaryBand2;
            this.Text43.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text43.Parent = this.ReportSummaryBand2;
            this.Text46.Page = this.Estado_de_Resultado_consolidado_del_mes;
            this.Text46.Parent = this.ReportSummaryBand2;
            // Page 5 repeats page 3's two-level layout: GroupHeaderBand7 with the cell Text115,
            // then GroupHeaderBand6, HeaderBand3, Datasp_lannevex_5, GroupFooterBand6,
            // GroupFooterBand7 and ReportSummaryBand4.
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Report = this;
            this.Estado_de_Resultado_por_unidad_de_gestión_del_mes.Watermark = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes_Watermark;
            this.PageHeaderBand5.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.PageHeaderBand5.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text80.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text80.Parent = this.PageHeaderBand5;
            this.Text85.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text85.Parent = this.PageHeaderBand5;
            this.Text87.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text87.Parent = this.PageHeaderBand5;
            this.Text96.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text96.Parent = this.PageHeaderBand5;
            this.Text97.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text97.Parent = this.PageHeaderBand5;
            this.Text98.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text98.Parent = this.PageHeaderBand5;
            this.Text255.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text255.Parent = this.PageHeaderBand5;
            this.Text256.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text256.Parent = this.PageHeaderBand5;
            this.GroupHeaderBand7.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.GroupHeaderBand7.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text115.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text115.Parent = this.GroupHeaderBand7;
            this.GroupHeaderBand6.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.GroupHeaderBand6.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.HeaderBand3.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.HeaderBand3.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text99.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text99.Parent = this.HeaderBand3;
            this.Text58.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text58.Parent = this.HeaderBand3;
            this.Text74.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text74.Parent = this.HeaderBand3;
            // Datasp_lannevex_5's four data cells. Like the other Datasp_lannevex bands, it gets
            // its own render handlers.
            this.Datasp_lannevex_5.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Datasp_lannevex_5.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text104.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text104.Parent = this.Datasp_lannevex_5;
            this.Text105.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text105.Parent = this.Datasp_lannevex_5;
            this.Text75.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text75.Parent = this.Datasp_lannevex_5;
            this.Text76.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text76.Parent = this.Datasp_lannevex_5;
            // Footer cells Text56, Text57, Text50 and Text55 all appear in AggregateFunctions.
            // Text109 and Text47 have no aggregate there.
            this.GroupFooterBand6.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.GroupFooterBand6.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text109.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text109.Parent = this.GroupFooterBand6;
            this.Text56.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text56.Parent = this.GroupFooterBand6;
            this.Text57.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text57.Parent = this.GroupFooterBand6;
            this.GroupFooterBand7.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.GroupFooterBand7.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text47.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text47.Parent = this.GroupFooterBand7;
            this.Text50.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text50.Parent = this.GroupFooterBand7;
            this.Text55.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text55.Parent = this.GroupFooterBand7;
            // ReportSummaryBand4 carries Text78, Text84 and Text89. Text84_Sum and Text89_Sum are
            // registered for the last two.
            this.ReportSummaryBand4.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.ReportSummaryBand4.Parent = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text78.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text78.Parent = this.ReportSummaryBand4;
            this.Text84.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text84.Parent = this.ReportSummaryBand4;
            this.Text89.Page = this.Estado_de_Resultado_por_unidad_de_gestión_del_mes;
            this.Text89.Parent = this.ReportSummaryBand4;
            // Page 6, the income listing, has thirteen page-header cells, GroupHeaderBand8 with no
            // cells, a five-title header, DataBand1 with five cells, and GroupFooterBand8 with
            // Text145 and Text147. Text147 has a registered aggregate.
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Report = this;
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Watermark = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Watermark;
            this.PageHeaderBand6.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.PageHeaderBand6.Parent = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text128.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text128.Parent = this.PageHeaderBand6;
            this.Text155.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text155.Parent = this.PageHeaderBand6;
            this.Text157.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text157.Parent = this.PageHeaderBand6;
            this.Text159.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text159.Parent = this.PageHeaderBand6;
            this.Text160.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text160.Parent = this.PageHeaderBand6;
            this.Text161.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text161.Parent = this.PageHeaderBand6;
            this.Text162.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text162.Parent = this.PageHeaderBand6;
            this.Text163.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text163.Parent = this.PageHeaderBand6;
            this.Text134.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text134.Parent = this.PageHeaderBand6;
            this.Text174.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text174.Parent = this.PageHeaderBand6;
            this.Text175.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text175.Parent = this.PageHeaderBand6;
            this.Text77.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text77.Parent = this.PageHeaderBand6;
            this.Text79.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text79.Parent = this.PageHeaderBand6;
            this.GroupHeaderBand8.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.GroupHeaderBand8.Parent = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.HeaderBand4.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.HeaderBand4.Parent = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text135.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text135.Parent = this.HeaderBand4;
            this.Text136.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text136.Parent = this.HeaderBand4;
            this.Text137.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text137.Parent = this.HeaderBand4;
            this.Text138.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text138.Parent = this.HeaderBand4;
            this.Text139.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text139.Parent = this.HeaderBand4;
            // DataBand1 holds five cells, as many as HeaderBand4 has titles.
            this.DataBand1.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.DataBand1.Parent = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text140.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text140.Parent = this.DataBand1;
            this.Text141.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text141.Parent = this.DataBand1;
            this.Text142.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text142.Parent = this.DataBand1;
            this.Text143.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text143.Parent = this.DataBand1;
            this.Text144.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text144.Parent = this.DataBand1;
            this.GroupFooterBand8.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.GroupFooterBand8.Parent = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text145.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text145.Parent = this.GroupFooterBand8;
            this.Text147.Page = this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            this.Text147.Parent = this.GroupFooterBand8;
            // Page 7, the expense listing, has the same layout as page 6: thirteen header cells,
            // five titles, five data cells and a two-cell footer. Text171_Sum is registered for
            // Text171.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Report = this;
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Watermark = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión_Watermark;
            this.PageHeaderBand7.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.PageHeaderBand7.Parent = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text126.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text126.Parent = this.PageHeaderBand7;
            this.Text127.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text127.Parent = this.PageHeaderBand7;
            this.Text130.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text130.Parent = this.PageHeaderBand7;
            this.Text132.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text132.Parent = this.PageHeaderBand7;
            this.Text133.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text133.Parent = this.PageHeaderBand7;
            this.Text146.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text146.Parent = this.PageHeaderBand7;
            this.Text148.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text148.Parent = this.PageHeaderBand7;
            this.Text149.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text149.Parent = this.PageHeaderBand7;
            this.Text150.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text150.Parent = this.PageHeaderBand7;
            this.Text172.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text172.Parent = this.PageHeaderBand7;
            this.Text173.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text173.Parent = this.PageHeaderBand7;
            this.Text129.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text129.Parent = this.PageHeaderBand7;
            this.Text131.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text131.Parent = this.PageHeaderBand7;
            this.GroupHeaderBand9.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.GroupHeaderBand9.Parent = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.HeaderBand5.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.HeaderBand5.Parent = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text151.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text151.Parent = this.HeaderBand5;
            this.Text152.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text152.Parent = this.HeaderBand5;
            this.Text153.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text153.Parent = this.HeaderBand5;
            this.Text154.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text154.Parent = this.HeaderBand5;
            this.Text164.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text164.Parent = this.HeaderBand5;
            this.DataBand2.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.DataBand2.Parent = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text165.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text165.Parent = this.DataBand2;
            this.Text166.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text166.Parent = this.DataBand2;
            this.Text167.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text167.Parent = this.DataBand2;
            this.Text168.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text168.Parent = this.DataBand2;
            this.Text169.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text169.Parent = this.DataBand2;
            this.GroupFooterBand9.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.GroupFooterBand9.Parent = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text170.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text170.Parent = this.GroupFooterBand9;
            this.Text171.Page = this.Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Text171.Parent = this.GroupFooterBand9;
            // Page 8, the transfer listing, again uses that layout, with Text200_Sum registered
            // for its footer cell Text200.
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Report = this;
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Watermark = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión_Watermark;
            this.PageHeaderBand8.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.PageHeaderBand8.Parent = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text176.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text176.Parent = this.PageHeaderBand8;
            this.Text177.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text177.Parent = this.PageHeaderBand8;
            this.Text178.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text178.Parent = this.PageHeaderBand8;
            this.Text179.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text179.Parent = this.PageHeaderBand8;
            this.Text180.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text180.Parent = this.PageHeaderBand8;
            this.Text181.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text181.Parent = this.PageHeaderBand8;
            this.Text182.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text182.Parent = this.PageHeaderBand8;
            this.Text183.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text183.Parent = this.PageHeaderBand8;
            this.Text184.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text184.Parent = this.PageHeaderBand8;
            this.Text185.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text185.Parent = this.PageHeaderBand8;
            this.Text186.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text186.Parent = this.PageHeaderBand8;
            this.Text187.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text187.Parent = this.PageHeaderBand8;
            this.Text188.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text188.Parent = this.PageHeaderBand8;
            this.GroupHeaderBand10.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.GroupHeaderBand10.Parent = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.HeaderBand6.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.HeaderBand6.Parent = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text189.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text189.Parent = this.HeaderBand6;
            this.Text190.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text190.Parent = this.HeaderBand6;
            this.Text191.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text191.Parent = this.HeaderBand6;
            this.Text192.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text192.Parent = this.HeaderBand6;
            this.Text193.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text193.Parent = this.HeaderBand6;
            this.DataBand3.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.DataBand3.Parent = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text194.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text194.Parent = this.DataBand3;
            this.Text195.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text195.Parent = this.DataBand3;
            this.Text196.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text196.Parent = this.DataBand3;
            this.Text197.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text197.Parent = this.DataBand3;
            this.Text198.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text198.Parent = this.DataBand3;
            this.GroupFooterBand10.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.GroupFooterBand10.Parent = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text199.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text199.Parent = this.GroupFooterBand10;
            this.Text200.Page = this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            this.Text200.Parent = this.GroupFooterBand10;
            // Page 9 has three page-header cells, GroupHeaderBand17 with no cells, a four-title
            // header, DataBand5 with four cells, and GroupFooterBand17 with Text273, Text274 and
            // Text257. Only Text273 and Text274 have registered aggregates.
            this.Centralización_de_Remuneraciones_Consolidado.Report = this;
            this.Centralización_de_Remuneraciones_Consolidado.Watermark = this.Centralización_de_Remuneraciones_Consolidado_Watermark;
            this.PageHeaderBand11.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.PageHeaderBand11.Parent = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text156.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text156.Parent = this.PageHeaderBand11;
            this.Text158.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text158.Parent = this.PageHeaderBand11;
            this.Text258.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text258.Parent = this.PageHeaderBand11;
            this.GroupHeaderBand17.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.GroupHeaderBand17.Parent = this.Centralización_de_Remuneraciones_Consolidado;
            this.HeaderBand8.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.HeaderBand8.Parent = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text265.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text265.Parent = this.HeaderBand8;
            this.Text266.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text266.Parent = this.HeaderBand8;
            this.Text267.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text267.Parent = this.HeaderBand8;
            this.Text268.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text268.Parent = this.HeaderBand8;
            this.DataBand5.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.DataBand5.Parent = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text269.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text269.Parent = this.DataBand5;
            this.Text270.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text270.Parent = this.DataBand5;
            this.Text271.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text271.Parent = this.DataBand5;
            this.Text272.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text272.Parent = this.DataBand5;
            this.GroupFooterBand17.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.GroupFooterBand17.Parent = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text273.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text273.Parent = this.GroupFooterBand17;
            this.Text274.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text274.Parent = this.GroupFooterBand17;
            this.Text257.Page = this.Centralización_de_Remuneraciones_Consolidado;
            this.Text257.Parent = this.GroupFooterBand17;
            // Page 10, the fixed-fund detail, nests three group levels, GroupHeaderBand11, 12 and
            // 13, each with two or three cells, above a six-column header and data band.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Report = this;
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle.Watermark = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle_Watermark;
            this.PageHeaderBand9.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.PageHeaderBand9.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text203.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text203.Parent = this.PageHeaderBand9;
            this.Text204.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text204.Parent = this.PageHeaderBand9;
            this.Text205.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text205.Parent = this.PageHeaderBand9;
            this.Text206.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text206.Parent = this.PageHeaderBand9;
            this.Text207.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text207.Parent = this.PageHeaderBand9;
            this.Text208.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text208.Parent = this.PageHeaderBand9;
            this.Text201.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text201.Parent = this.PageHeaderBand9;
            this.Text202.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text202.Parent = this.PageHeaderBand9;
            // GroupHeaderBand11 holds Text209 and Text210. Of the three levels on this page, only
            // GroupHeaderBand13 gets render handlers.
            this.GroupHeaderBand11.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.GroupHeaderBand11.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text209.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text209.Parent = this.GroupHeaderBand11;
            this.Text210.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text210.Parent = this.GroupHeaderBand11;
            this.GroupHeaderBand12.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.GroupHeaderBand12.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text211.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text211.Parent = this.GroupHeaderBand12;
            this.Text212.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text212.Parent = this.GroupHeaderBand12;
            this.GroupHeaderBand13.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.GroupHeaderBand13.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text213.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text213.Parent = this.GroupHeaderBand13;
            this.Text214.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text214.Parent = this.GroupHeaderBand13;
            this.Text215.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text215.Parent = this.GroupHeaderBand13;
            this.Headersp_lannevex_12.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Headersp_lannevex_12.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            // Titles and data cells share suffixes (fecha, numero, glosa_linea, cuenta, debe,
            // haber). Each title is parented to Headersp_lannevex_12 and each value to
            // Datasp_lannevex_12.
            this.Headersp_lannevex_12_fecha.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Headersp_lannevex_12_fecha.Parent = this.Headersp_lannevex_12;
            this.Headersp_lannevex_12_numero.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Headersp_lannevex_12_numero.Parent = this.Headersp_lannevex_12;
            this.Headersp_lannevex_12_glosa_linea.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Headersp_lannevex_12_glosa_linea.Parent = this.Headersp_lannevex_12;
            this.Headersp_lannevex_12_cuenta.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Headersp_lannevex_12_cuenta.Parent = this.Headersp_lannevex_12;
            this.Headersp_lannevex_12_debe.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Headersp_lannevex_12_debe.Parent = this.Headersp_lannevex_12;
            this.Headersp_lannevex_12_haber.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Headersp_lannevex_12_haber.Parent = this.Headersp_lannevex_12;
            this.Datasp_lannevex_12.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12_fecha.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12_fecha.Parent = this.Datasp_lannevex_12;
            this.Datasp_lannevex_12_numero.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12_numero.Parent = this.Datasp_lannevex_12;
            this.Datasp_lannevex_12_glosa_linea.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12_glosa_linea.Parent = this.Datasp_lannevex_12;
            this.Datasp_lannevex_12_cuenta.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12_cuenta.Parent = this.Datasp_lannevex_12;
            this.Datasp_lannevex_12_debe.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12_debe.Parent = this.Datasp_lannevex_12;
            this.Datasp_lannevex_12_haber.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Datasp_lannevex_12_haber.Parent = this.Datasp_lannevex_12;
            // Only GroupFooterBand13 carries cells, Text216 and Text217, with Text216_Sum
            // registered. GroupFooterBand12 and GroupFooterBand11 get a Page and a Parent but no
            // cells here.
            this.GroupFooterBand13.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.GroupFooterBand13.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text216.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text216.Parent = this.GroupFooterBand13;
            this.Text217.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.Text217.Parent = this.GroupFooterBand13;
            this.GroupFooterBand12.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.GroupFooterBand12.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.GroupFooterBand11.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            this.GroupFooterBand11.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Detalle;
            // Page 11, the fixed-fund summary. Its cells and footers were configured at the start
            // of this method.
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Report = this;
            this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen.Watermark = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Watermark;
            this.PageHeaderBand10.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.PageHeaderBand10.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text218.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text218.Parent = this.PageHeaderBand10;
            this.Text219.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text219.Parent = this.PageHeaderBand10;
            this.Text220.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text220.Parent = this.PageHeaderBand10;
            this.Text221.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text221.Parent = this.PageHeaderBand10;
            this.Text222.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text222.Parent = this.PageHeaderBand10;
            this.Text223.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text223.Parent = this.PageHeaderBand10;
            this.Text224.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text224.Parent = this.PageHeaderBand10;
            this.Text225.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text225.Parent = this.PageHeaderBand10;
            // Three group levels again: GroupHeaderBand14 and GroupHeaderBand15 with two cells
            // each, and GroupHeaderBand16 with three.
            this.GroupHeaderBand14.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.GroupHeaderBand14.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text226.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text226.Parent = this.GroupHeaderBand14;
            this.Text227.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text227.Parent = this.GroupHeaderBand14;
            this.GroupHeaderBand15.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.GroupHeaderBand15.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text228.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text228.Parent = this.GroupHeaderBand15;
            this.Text229.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text229.Parent = this.GroupHeaderBand15;
            this.GroupHeaderBand16.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.GroupHeaderBand16.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text230.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text230.Parent = this.GroupHeaderBand16;
            this.Text231.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text231.Parent = this.GroupHeaderBand16;
            this.Text232.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text232.Parent = this.GroupHeaderBand16;
            // HeaderBand7 holds eight titles, the same count as DataBand4's eight cells Text239 to
            // Text244, Text248 and Text250.
            this.HeaderBand7.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.HeaderBand7.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text233.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text233.Parent = this.HeaderBand7;
            this.Text234.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text234.Parent = this.HeaderBand7;
            this.Text235.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text235.Parent = this.HeaderBand7;
            this.Text236.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text236.Parent = this.HeaderBand7;
            this.Text237.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text237.Parent = this.HeaderBand7;
            this.Text238.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text238.Parent = this.HeaderBand7;
            this.Text247.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text247.Parent = this.HeaderBand7;
            this.Text249.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text249.Parent = this.HeaderBand7;
            // DataBand4 and the cells configured above are linked here. Its BeforePrint handler
            // was attached earlier in this method.
            this.DataBand4.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.DataBand4.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text239.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text239.Parent = this.DataBand4;
            this.Text240.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text240.Parent = this.DataBand4;
            this.Text241.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text241.Parent = this.DataBand4;
            this.Text242.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text242.Parent = this.DataBand4;
            this.Text243.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text243.Parent = this.DataBand4;
            this.Text244.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text244.Parent = this.DataBand4;
            this.Text248.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text248.Parent = this.DataBand4;
            this.Text250.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text250.Parent = this.DataBand4;
            // The footer whose layout was set above, holding the label Text246 and the totals
            // Text245 and Text251.
            this.GroupFooterBand16.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.GroupFooterBand16.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text246.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text246.Parent = this.GroupFooterBand16;
            this.Text245.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text245.Parent = this.GroupFooterBand16;
            this.Text251.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.Text251.Parent = this.GroupFooterBand16;
            // GroupFooterBand15 and GroupFooterBand14 have no cells. GroupFooterBand14 still
            // forces a page break after each of its groups through NewPageAfter.
            this.GroupFooterBand15.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.GroupFooterBand15.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.GroupFooterBand14.Page = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            this.GroupFooterBand14.Parent = this.Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen;
            // BeginRender and EndRender bracket the rendering of each listed group header or data
            // band. The paired handlers can set up state for a group and then tear it down, so
            // each band's BeginRender handler must keep a matching EndRender handler.
            this.GroupHeaderBand1.BeginRender += new System.EventHandler(this.GroupHeaderBand1__BeginRender);
            // The first entry, GroupHeaderBand1__BeginRender, resets Text9_Sum1 and Text10_Sum1
            // and blanks Text9 and Text10 before that group's Rendering passes.
            this.GroupHeaderBand2.BeginRender += new System.EventHandler(this.GroupHeaderBand2__BeginRender);
            // The data bands Datasp_lannevex_2 to Datasp_lannevex_5 also get handlers, so on pages
            // 2 to 5 work is done in data band events as well as in group header events.
            this.Datasp_lannevex_2.BeginRender += new System.EventHandler(this.Datasp_lannevex_2__BeginRender);
            this.GroupHeaderBand3.BeginRender += new System.EventHandler(this.GroupHeaderBand3__BeginRender);
            this.GroupHeaderBand4.BeginRender += new System.EventHandler(this.GroupHeaderBand4__BeginRender);
            this.Datasp_lannevex_3.BeginRender += new System.EventHandler(this.Datasp_lannevex_3__BeginRender);
            this.GroupHeaderBand5.BeginRender += new System.EventHandler(this.GroupHeaderBand5__BeginRender);
            this.Datasp_lannevex_4.BeginRender += new System.EventHandler(this.Datasp_lannevex_4__BeginRender);
            this.GroupHeaderBand6.BeginRender += new System.EventHandler(this.GroupHeaderBand6__BeginRender);
            this.GroupHeaderBand7.BeginRender += new System.EventHandler(this.GroupHeaderBand7__BeginRender);
            this.Datasp_lannevex_5.BeginRender += new System.EventHandler(this.Datasp_lannevex_5__BeginRender);
            this.GroupHeaderBand8.BeginRender += new System.EventHandler(this.GroupHeaderBand8__BeginRender);
            this.GroupHeaderBand9.BeginRender += new System.EventHandler(this.GroupHeaderBand9__BeginRender);
            this.GroupHeaderBand10.BeginRender += new System.EventHandler(this.GroupHeaderBand10__BeginRender);
            // GroupHeaderBand17, GroupHeaderBand13 and GroupHeaderBand16 are the only group
            // headers of pages 9 to 11 with handlers. GroupHeaderBand11, 12, 14 and 15 get none.
            this.GroupHeaderBand17.BeginRender += new System.EventHandler(this.GroupHeaderBand17__BeginRender);
            this.GroupHeaderBand13.BeginRender += new System.EventHandler(this.GroupHeaderBand13__BeginRender);
            this.GroupHeaderBand16.BeginRender += new System.EventHandler(this.GroupHeaderBand16__BeginRender);
            // GroupHeaderBand1__EndRender sets the closing texts of Text9 and Text10. Without this
            // hookup they would keep the empty strings set in BeginRender.
            this.GroupHeaderBand1.EndRender += new System.EventHandler(this.GroupHeaderBand1__EndRender);
            this.GroupHeaderBand2.EndRender += new System.EventHandler(this.GroupHeaderBand2__EndRender);
            this.Datasp_lannevex_2.EndRender += new System.EventHandler(this.Datasp_lannevex_2__EndRender);
            this.GroupHeaderBand3.EndRender += new System.EventHandler(this.GroupHeaderBand3__EndRender);
            this.GroupHeaderBand4.EndRender += new System.EventHandler(this.GroupHeaderBand4__EndRender);
            this.Datasp_lannevex_3.EndRender += new System.EventHandler(this.Datasp_lannevex_3__EndRender);
            this.GroupHeaderBand5.EndRender += new System.EventHandler(this.GroupHeaderBand5__EndRender);
            this.Datasp_lannevex_4.EndRender += new System.EventHandler(this.Datasp_lannevex_4__EndRender);
            this.GroupHeaderBand6.EndRender += new System.EventHandler(this.GroupHeaderBand6__EndRender);
            this.GroupHeaderBand7.EndRender += new System.EventHandler(this.GroupHeaderBand7__EndRender);
            this.Datasp_lannevex_5.EndRender += new System.EventHandler(this.Datasp_lannevex_5__EndRender);
            this.GroupHeaderBand8.EndRender += new System.EventHandler(this.GroupHeaderBand8__EndRender);
            this.GroupHeaderBand9.EndRender += new System.EventHandler(this.GroupHeaderBand9__EndRender);
            this.GroupHeaderBand10.EndRender += new System.EventHandler(this.GroupHeaderBand10__EndRender);
            this.GroupHeaderBand17.EndRender += new System.EventHandler(this.GroupHeaderBand17__EndRender);
            this.GroupHeaderBand13.EndRender += new System.EventHandler(this.GroupHeaderBand13__EndRender);
            this.GroupHeaderBand16.EndRender += new System.EventHandler(this.GroupHeaderBand16__EndRender);
            // Rendering fires for each pass of the band, between BeginRender and EndRender.
            this.GroupHeaderBand1.Rendering += new System.EventHandler(this.GroupHeaderBand1__Rendering);
            // The preceding entry, GroupHeaderBand1__Rendering, feeds Text9_Sum1 and Text10_Sum1.
            // The Rendering list has 16 entries against 17 for BeginRender and EndRender, and
            // GroupHeaderBand7 is the band without one.
            this.GroupHeaderBand2.Rendering += new System.EventHandler(this.GroupHeaderBand2__Rendering);
            this.Datasp_lannevex_2.Rendering += new System.EventHandler(this.Datasp_lannevex_2__Rendering);
            this.GroupHeaderBand3.Rendering += new System.EventHandler(this.GroupHeaderBand3__Rendering);
            this.GroupHeaderBand4.Rendering += new System.EventHandler(this.GroupHeaderBand4__Rendering);
            this.Datasp_lannevex_3.Rendering += new System.EventHandler(this.Datasp_lannevex_3__Rendering);
            this.GroupHeaderBand5.Rendering += new System.EventHandler(this.GroupHeaderBand5__Rendering);
            this.Datasp_lannevex_4.Rendering += new System.EventHandler(this.Datasp_lannevex_4__Rendering);
            this.Datasp_lannevex_5.Rendering += new System.EventHandler(this.Datasp_lannevex_5__Rendering);
            this.GroupHeaderBand6.Rendering += new System.EventHandler(this.GroupHeaderBand6__Rendering);
            this.GroupHeaderBand8.Rendering += new System.EventHandler(this.GroupHeaderBand8__Rendering);
            this.GroupHeaderBand9.Rendering += new System.EventHandler(this.GroupHeaderBand9__Rendering);
            this.GroupHeaderBand10.Rendering += new System.EventHandler(this.GroupHeaderBand10__Rendering);
            this.GroupHeaderBand17.Rendering += new System.EventHandler(this.GroupHeaderBand17__Rendering);
            this.GroupHeaderBand13.Rendering += new System.EventHandler(this.GroupHeaderBand13__Rendering);
            this.GroupHeaderBand16.Rendering += new System.EventHandler(this.GroupHeaderBand16__Rendering);
            // Registers every aggregate that the Totals cells use. An aggregate left out of this
            // array is never accumulated, and its cell shows no sum.
            this.AggregateFunctions = new object[] {
                    this.Text9_Sum1,
                    this.Text10_Sum1,
                    this.Text15_Sum,
                    this.Text16_Sum,
                    this.Text21_Sum,
                    this.Text24_Sum,
                    this.Text52_Sum,
                    this.Text53_Sum,
                    this.Text30_Sum,
                    this.Text31_Sum,
                    this.Text26_Sum,
                    this.Text28_Sum,
                    this.Text41_Sum,
                    this.Text40_Sum,
                    this.Text43_Sum,
                    this.Text46_Sum,
                    this.Text50_Sum,
                    this.Text56_Sum,
                    this.Text55_Sum,
                    this.Text84_Sum,
                    this.Text89_Sum,
                    this.Text57_Sum,
                    this.Text147_Sum,
                    this.Text171_Sum,
                    this.Text200_Sum,
                    this.Text273_Sum,
                    this.Text274_Sum,
                    this.Text216_Sum,
                    this.Text245_Sum,
                    this.Text251_Sum};
            // Each band's child list is cleared before the new list is added. This keeps a
            // component from being added twice if initialization runs again on the same objects.
            this.PageHeaderBand2.Components.Clear();
            // Page 2's header gets eight cells, the same ones parented to PageHeaderBand2 earlier.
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
            // Headersp_lannevex_2 gets three titles (cuenta, descripcion, haber), and the data
            // band below gets four cells.
            this.Headersp_lannevex_2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Headersp_lannevex_2_cuenta,
                    this.Headersp_lannevex_2_descripcion,
                    this.Headersp_lannevex_2_haber});
            this.Datasp_lannevex_2.Components.Clear();
            // Datasp_lannevex_2 holds cuenta, descripcion, saldo and Text17, each parented to this
            // band earlier.
            this.Datasp_lannevex_2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Datasp_lannevex_2_cuenta,
                    this.Datasp_lannevex_2_descripcion,
                    this.Datasp_lannevex_2_saldo,
                    this.Text17});
            this.GroupFooterBand2.Components.Clear();
            // Text20 comes first, then Text15 and Text16, whose figures come from Text15_Sum and
            // Text16_Sum.
            this.GroupFooterBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text20,
                    this.Text15,
                    this.Text16});
            this.ReportSummaryBand1.Components.Clear();
            // The summary band's cells: Text118, then Text21 and Text24 with their registered
            // aggregates.
            this.ReportSummaryBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text118,
                    this.Text21,
                    this.Text24});
            this.Balance_consolidado_del_mes.Components.Clear();
            // Page 2's bands in render order. ReportSummaryBand1 is last, so it prints after every
            // group.
            this.Balance_consolidado_del_mes.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.PageHeaderBand2,
                    this.GroupHeaderBand2,
                    this.Headersp_lannevex_2,
                    this.Datasp_lannevex_2,
                    this.GroupFooterBand2,
                    this.ReportSummaryBand1});
            this.PageHeaderBand3.Components.Clear();
            // Page 3's page header gets the eight cells parented to PageHeaderBand3 earlier.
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
            // Text60 is the only cell in GroupHeaderBand4.
            this.GroupHeaderBand4.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
                    this.Text60});
            // HeaderBand1 is emptied here, and InitializeComponent8 adds its three titles back, so
            // between these two statements the band holds no cells.
            this.HeaderBand1.Components.Clear();
            // The remaining component lists and wiring continue in InitializeComponent8. It must
            // run after the assignments above, because it works on components that are created and
            // parented here.
            this.InitializeComponent8();
        }

        #endregion
        #endregion StiReport Designer generated code - do not modify
    }
}
