/*
 * Finishes the income page, builds the whole expense page, and starts the transfer page of a
 * multi-page report, all as fields of the partial Report class. Each component is created with
 * new, placed with a ClientRectangle in page units and styled, and each text gets a GetValue
 * handler that supplies its content when the report renders. Work is split across numbered
 * InitializeComponent methods that share these fields. Here InitializeComponent3 is called partway
 * through and InitializeComponent5 at the end, so what each one sets depends on that order. The
 * expense page's bands run from a 4.2-high page header down to a group footer at Y 10.4.
 */
#region == using;
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Printing;
using Stimulsoft.Base;
using Stimulsoft.Base.Drawing;
using Stimulsoft.Report;
using Stimulsoft.Report.Dialogs;
using Stimulsoft.Report.Painters;
using Stimulsoft.Report.Components;
using Stimulsoft.Report.Dictionary;
using Stimulsoft.Report.Units;
using Stimulsoft.Report.Print;
using Stimulsoft.Report.CrossTab;
using Stimulsoft.Base.Localization;
using System.Data;
#endregion;

namespace Reports
{
	public partial class Report : StiReport
	{
        /// <summary>
        /// Continues the component setup begun in an earlier InitializeComponent method and hands
        /// off to InitializeComponent5 at the end. Each page's bands are created here in
        /// top-to-bottom order: page header, group header, column header, data band and group
        /// footer.
        /// </summary>
        public void InitializeComponent4()
        {
			#region == Init Text79;
			// The border colour has no effect because the sides are None, so no edge is drawn.
			// Text126 and the other header captions below follow the same pattern.
			Text79.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
			// Text79 is never created with new here, so it must already exist when this method
			// starts, or every line in this region throws a NullReferenceException. A transparent
			// brush gives no background fill, so only the glyphs are drawn over whatever lies
			// beneath.
			Text79.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
			// The trailing arguments are the GDI+ Font details: the size is in points, character
			// set 0 and no vertical font. Nine-point bold is the size used by most caption and
			// value cells in the page headers.
			Text79.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
			// With null Indicator and Interaction the text has no data indicator and no drill-down
			// or click behaviour. The same pair of nulls recurs on almost every component below.
			Text79.Indicator = null;
			Text79.Interaction = null;
			// Zero inner margins put the glyphs right at the component's edges, so the
			// ClientRectangle alone decides where the text starts.
			Text79.Margins = new StiMargins(0, 0, 0, 0);
			Text79.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
			// The "d" pattern prints the short date of the current culture, so the caption's date
			// layout follows the machine's regional settings.
			Text79.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
			// The options turn off right-to-left, line limit and word wrap, use a zero angle and
			// no trimming. HotkeyPrefix.None makes an ampersand in the value print as a literal
			// character and not as an underline marker.
			Text79.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
			#endregion;

            #region Init PageHeaderBand6;
            // These closing properties of the income page header are set only after its child
            // texts have been configured. They touch only the band itself, so they do not depend
            // on the texts above.
            PageHeaderBand6.Guid = null;
            PageHeaderBand6.Interaction = null;
            #endregion;

            // InitializeComponent3 runs here, after Text79 and PageHeaderBand6 are finished and
            // before the income page gets its margins and watermark. Anything it sets on shared
            // fields can be overwritten by the assignments that follow it in this method.
            this.InitializeComponent3();

            #region Init Listado_de_Ingresos_del_mes_por_unidad_de_gestión;
            // The income page is left with no Excel sheet value and no interaction settings of its
            // own.
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.ExcelSheetValue = null;
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Interaction = null;
            // Margins of 1 on each side of a 21-unit-wide page leave the 19-unit width used by
            // every band on the page.
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión.Margins = new StiMargins(1, 1, 1, 1);
            // A new watermark object is created for the income page and stored in its own field.
            // Nothing visible is drawn unless text is given to it, and Image null means it carries
            // no picture.
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            // At 100 points the watermark lettering is far larger than any report text, which is
            // why its brush is kept nearly transparent.
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Watermark.Font = new System.Drawing.Font("Arial", 100F);
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Watermark.Image = null;
            // Alpha 50 of 255 makes the watermark text a faint grey over the content.
            this.Listado_de_Ingresos_del_mes_por_unidad_de_gestión_Watermark.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.FromArgb(((int)(((byte)(50)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(0))))));
            #endregion;

            #region Init Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            // Expense page. Its layout mirrors the income page above, with the same positions,
            // fonts and formats, so both print alike.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión = new Stimulsoft.Report.Components.StiPage();
            // The Name keeps spaces and the accented letter, while the field name uses
            // underscores. Code that looks the page up by name has to use this string exactly.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Guid = "d0d9ed77a503457883791156ae835c13";
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Name = "Listado de Gastos del mes por unidad de gestión";
            // A 21 x 29.7 page size with the 1-unit margins gives a 19-wide printable area,
            // matching the band widths.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.PageHeight = 29.7;
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.PageWidth = 21;
            // BeforePrint runs the page's Conditions handler before the page is rendered.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.BeforePrint += new System.EventHandler(this.Listado_de_Gastos_del_mes_por_unidad_de_gestión_Conditions);
            // The border size is 2, but with no sides selected nothing is drawn around the page.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Border = new StiBorder(StiBorderSides.None, Color.Black, 2, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            // A transparent page brush leaves the paper or preview background showing behind all
            // bands.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init PageHeaderBand7;
            // The page header band spans Y 0.4 to 4.6 (0.4 + 4.2) and the full 19-unit width. Its
            // child texts below use Y offsets measured from the band's top, from 0.2 for the title
            // down to 3.2 for the last filter row.
            this.PageHeaderBand7 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            PageHeaderBand7.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 0.4, 19, 4.2);
            PageHeaderBand7.Name = "PageHeaderBand7";
            PageHeaderBand7.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            PageHeaderBand7.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init Text126;
            this.Text126 = new Stimulsoft.Report.Components.StiText();
            // The title cell is inset 0.2 on the left and ends at 18.8 (0.2 + 18.6), leaving the
            // same 0.2 gap on the right of the 19-wide band. Its 0.8 height, from 0.2 to 1.0,
            // leaves room for the 11-point font before the first filter row at 1.4.
            Text126.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2, 0.2, 18.6, 0.8);
            Text126.Guid = "3b81ca8526aa4050a6ebeb468545758e";
            Text126.Name = "Text126";
            // Because the type is Expression, the printed title is whatever Text126__GetValue
            // returns each time the page header renders. No static text is set here.
            Text126.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text126__GetValue);
            Text126.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text126.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text126.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text126.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            // Bold and Underline are combined as flags, so the title carries both styles. The
            // column headers further down use the same pair at 10 points.
            Text126.Font = new System.Drawing.Font("Arial", 11, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text126.Indicator = null;
            Text126.Interaction = null;
            Text126.Margins = new StiMargins(0, 0, 0, 0);
            Text126.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text126.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text127;
            this.Text127 = new Stimulsoft.Report.Components.StiText();
            // This is the first label cell of the filter block: X 0.6 plus width 3.4 ends at
            // exactly 4.0, where the narrow separator cell begins. The labels below reuse X 0.6
            // and width 3.4 so the column stays straight.
            Text127.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6, 1.4, 3.4, 0.4);
            Text127.Guid = "259b3e54e3834799b8196233c33538f6";
            Text127.Name = "Text127";
            // The label's wording comes from Text127__GetValue. Only its place and look are fixed
            // here.
            Text127.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text127__GetValue);
            Text127.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text127.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text127.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            // This first label uses 10 points, while the other labels in the block (Text132,
            // Text133, Text150) use 9 points. Changing one size does not change the others.
            Text127.Font = new System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text127.Indicator = null;
            Text127.Interaction = null;
            Text127.Margins = new StiMargins(0, 0, 0, 0);
            Text127.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text127.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text130;
            this.Text130 = new Stimulsoft.Report.Components.StiText();
            // A narrow 0.4-wide cell between the label column (0.6 to 4.0) and the value column
            // (from 4.4). The same layout is repeated on each filter row at Y 1.4, 2.0, 2.6 and
            // 3.2.
            Text130.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4, 1.4, 0.4, 0.4);
            Text130.Guid = "d1eae6330d2a4b14935d3accd5c99b72";
            Text130.Name = "Text130";
            Text130.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text130__GetValue);
            Text130.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text130.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text130.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text130.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text130.Indicator = null;
            Text130.Interaction = null;
            Text130.Margins = new StiMargins(0, 0, 0, 0);
            Text130.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // The separator cells carry the same short-date format as Text79. The value printed
            // still comes from Text130__GetValue.
            Text130.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text130.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text132;
            this.Text132 = new Stimulsoft.Report.Components.StiText();
            // The second filter row sits at Y 2.0, which is 1.4 + 0.6. A 0.4-high row plus a 0.2
            // gap gives the 0.6 step used by every row in this block.
            Text132.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6, 2, 3.4, 0.4);
            Text132.Guid = "7a7bf3b4d29f45a78a612b75b788f35c";
            Text132.Name = "Text132";
            Text132.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text132__GetValue);
            Text132.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text132.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text132.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text132.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text132.Indicator = null;
            Text132.Interaction = null;
            Text132.Margins = new StiMargins(0, 0, 0, 0);
            Text132.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text132.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text133;
            this.Text133 = new Stimulsoft.Report.Components.StiText();
            // The third label row is at Y 2.6 (2.0 + 0.6). Unlike Text132, this label also has the
            // short-date format attached.
            Text133.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6, 2.6, 3.4, 0.4);
            Text133.Guid = "c00e23de82d140aba68dbcfb144022c8";
            Text133.Name = "Text133";
            Text133.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text133__GetValue);
            Text133.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text133.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text133.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text133.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text133.Indicator = null;
            Text133.Interaction = null;
            Text133.Margins = new StiMargins(0, 0, 0, 0);
            Text133.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text133.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text133.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text146;
            this.Text146 = new Stimulsoft.Report.Components.StiText();
            // The third row's value cell runs from 4.4 to 6.8, the narrowest value cell in the
            // header, sized for a short value such as a date.
            Text146.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 2.6, 2.4, 0.4);
            Text146.Guid = "66ee6006154d4a3889433ea275a53216";
            Text146.Name = "Text146";
            Text146.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text146__GetValue);
            Text146.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text146.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text146.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text146.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text146.Indicator = null;
            Text146.Interaction = null;
            Text146.Margins = new StiMargins(0, 0, 0, 0);
            Text146.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text146.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text146.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text148;
            this.Text148 = new Stimulsoft.Report.Components.StiText();
            // The separator for the second row has the same X 4 and width 0.4 as Text130. Only Y
            // moves, from 1.4 to 2.0.
            Text148.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4, 2, 0.4, 0.4);
            Text148.Guid = "f15f6c0dbc9442239951094fb98b145f";
            Text148.Name = "Text148";
            Text148.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text148__GetValue);
            Text148.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text148.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text148.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text148.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text148.Indicator = null;
            Text148.Interaction = null;
            Text148.Margins = new StiMargins(0, 0, 0, 0);
            Text148.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text148.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text148.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text149;
            this.Text149 = new Stimulsoft.Report.Components.StiText();
            // The separator for the third row sits at Y 2.6, keeping the 0.6 step between rows.
            Text149.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4, 2.6, 0.4, 0.4);
            Text149.Guid = "2fb232c8a00d4e5d966f4d7b8f662fd8";
            Text149.Name = "Text149";
            Text149.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text149__GetValue);
            Text149.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text149.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text149.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text149.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text149.Indicator = null;
            Text149.Interaction = null;
            Text149.Margins = new StiMargins(0, 0, 0, 0);
            Text149.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text149.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text149.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text150;
            this.Text150 = new Stimulsoft.Report.Components.StiText();
            // The fourth label row is at Y 3.2 and ends at 3.6, which still fits inside the
            // 4.2-high band with 0.6 to spare. This label is vertically centred and uses a plain
            // black border colour, while the rows above use the top default and the tan colour.
            Text150.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6, 3.2, 3.4, 0.4);
            Text150.Guid = "9cd954743817450db27a35fd4aa3bd4f";
            Text150.Name = "Text150";
            Text150.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text150__GetValue);
            Text150.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text150.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text150.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text150.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text150.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text150.Indicator = null;
            Text150.Interaction = null;
            Text150.Margins = new StiMargins(0, 0, 0, 0);
            Text150.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text150.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text172;
            this.Text172 = new Stimulsoft.Report.Components.StiText();
            // The last value cell runs from 4.4 to 15.8 (4.4 + 11.4), the widest in the block.
            // This leaves room for a long text value on the fourth row.
            Text172.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 3.2, 11.4, 0.4);
            Text172.Guid = "142bf7bf52a74a9b8219a186b375e388";
            Text172.Name = "Text172";
            Text172.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text172__GetValue);
            Text172.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text172.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text172.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text172.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text172.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text172.Indicator = null;
            Text172.Interaction = null;
            Text172.Margins = new StiMargins(0, 0, 0, 0);
            Text172.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text172.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text173;
            this.Text173 = new Stimulsoft.Report.Components.StiText();
            // The fourth row's separator completes the column at X 4 with rows at 1.4, 2.0, 2.6
            // and 3.2.
            Text173.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4, 3.2, 0.4, 0.4);
            Text173.Guid = "0855bcb4fe104e2b8c915f63c5d3019c";
            Text173.Name = "Text173";
            Text173.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text173__GetValue);
            Text173.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text173.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text173.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text173.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text173.Indicator = null;
            Text173.Interaction = null;
            Text173.Margins = new StiMargins(0, 0, 0, 0);
            Text173.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text173.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text173.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text129;
            this.Text129 = new Stimulsoft.Report.Components.StiText();
            // The first row's value cell runs from 4.4 to 10.8 (4.4 + 6.4). It starts right where
            // the 0.4-wide separator at X 4 ends.
            Text129.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 1.4, 6.4, 0.4);
            Text129.Guid = "01b73abafd0d474d912c4a9ac7173b27";
            Text129.Name = "Text129";
            Text129.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text129__GetValue);
            Text129.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text129.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text129.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text129.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text129.Indicator = null;
            Text129.Interaction = null;
            Text129.Margins = new StiMargins(0, 0, 0, 0);
            Text129.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text129.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text131;
            this.Text131 = new Stimulsoft.Report.Components.StiText();
            // The second row's value cell runs from 4.4 to 11.8, wider than the first row's by
            // 1.0. It carries the short-date format, unlike Text129.
            Text131.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 2, 7.4, 0.4);
            Text131.Guid = "a4a56d4486b04f068f9927348503ac59";
            Text131.Name = "Text131";
            Text131.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text131__GetValue);
            Text131.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text131.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text131.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text131.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text131.Indicator = null;
            Text131.Interaction = null;
            Text131.Margins = new StiMargins(0, 0, 0, 0);
            Text131.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text131.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text131.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init PageHeaderBand7;
            // The expense page header's closing properties follow all of its child texts. The
            // income header is handled the same way at the top of this method.
            PageHeaderBand7.Guid = null;
            PageHeaderBand7.Interaction = null;
            #endregion;

            #region Init GroupHeaderBand9;
            this.GroupHeaderBand9 = new Stimulsoft.Report.Components.StiGroupHeaderBand();
            // CanShrink lets the group header print shorter than its 1-unit design height when its
            // contents need less space.
            this.GroupHeaderBand9.CanShrink = true;
            // At Y 5.4 the group header sits below the page header's bottom edge of 4.6. The
            // engine still orders bands by their kind, and the Y values keep them in the same
            // sequence.
            this.GroupHeaderBand9.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 5.4, 19, 1);
            // The group condition comes from GroupHeaderBand9__GetValue. Because DataBand2 has no
            // sort of its own, rows must already arrive grouped, or one group will split across
            // several pages.
            this.GroupHeaderBand9.GetValue += new Stimulsoft.Report.Events.StiValueEventHandler(this.GroupHeaderBand9__GetValue);
            this.GroupHeaderBand9.Name = "GroupHeaderBand9";
            this.GroupHeaderBand9.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            this.GroupHeaderBand9.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            this.GroupHeaderBand9.Guid = null;
            this.GroupHeaderBand9.Interaction = null;
            #endregion;

            #region Init HeaderBand5;
            // The column header band is 0.8 high, and its texts sit at Y 0.2 with height 0.4. That
            // leaves 0.2 above and 0.2 below each caption.
            this.HeaderBand5 = new Stimulsoft.Report.Components.StiHeaderBand();
            HeaderBand5.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 7.2, 19, 0.8);
            HeaderBand5.Name = "HeaderBand5";
            HeaderBand5.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            HeaderBand5.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init Text151;
            this.Text151 = new Stimulsoft.Report.Components.StiText();
            // This caption starts at X 12.6, the same X as Text165 in the data row, so the heading
            // sits over its column.
            Text151.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12.6, 0.2, 2, 0.4);
            Text151.Name = "Text151";
            Text151.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text151__GetValue);
            Text151.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text151.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text151.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text151.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text151.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text151.Guid = null;
            Text151.Indicator = null;
            Text151.Interaction = null;
            Text151.Margins = new StiMargins(0, 0, 0, 0);
            Text151.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text151.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text152;
            this.Text152 = new Stimulsoft.Report.Components.StiText();
            // This caption spans 3.4 to 5.2 and is right-aligned, matching Text167 in the data row
            // exactly. The heading's right edge lines up with the right-aligned numbers under it.
            Text152.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(3.4, 0.2, 1.8, 0.4);
            Text152.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text152.Name = "Text152";
            Text152.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text152__GetValue);
            Text152.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text152.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text152.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text152.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text152.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text152.Guid = null;
            Text152.Indicator = null;
            Text152.Interaction = null;
            Text152.Margins = new StiMargins(0, 0, 0, 0);
            Text152.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text152.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text153;
            this.Text153 = new Stimulsoft.Report.Components.StiText();
            // This caption spans 5.6 to 11.2. The data cell under it (Text166) starts at the same
            // 5.6 and reaches 12.2, ending just before the next column at 12.6.
            Text153.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(5.6, 0.2, 5.6, 0.4);
            Text153.Name = "Text153";
            Text153.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text153__GetValue);
            Text153.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text153.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text153.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text153.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text153.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text153.Guid = null;
            Text153.Indicator = null;
            Text153.Interaction = null;
            Text153.Margins = new StiMargins(0, 0, 0, 0);
            Text153.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text153.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text154;
            this.Text154 = new Stimulsoft.Report.Components.StiText();
            // This caption spans 15.2 to 17.4 and is right-aligned. It matches Text168 in the data
            // row and the 17.4 right edge of the Text171 total.
            Text154.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15.2, 0.2, 2.2, 0.4);
            Text154.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text154.Name = "Text154";
            Text154.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text154__GetValue);
            Text154.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text154.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text154.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text154.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text154.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text154.Guid = null;
            Text154.Indicator = null;
            Text154.Interaction = null;
            Text154.Margins = new StiMargins(0, 0, 0, 0);
            Text154.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text154.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text164;
            this.Text164 = new Stimulsoft.Report.Components.StiText();
            // This leftmost caption starts at X 0.8, the same X as Text169 in the data row. That
            // row cell is 0.2 wider, 2.2 against 2.0.
            Text164.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.8, 0.2, 2, 0.4);
            Text164.Guid = "b4df6764da7a45c78433809fe6221236";
            Text164.Name = "Text164";
            Text164.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text164__GetValue);
            Text164.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text164.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text164.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text164.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text164.Font = new System.Drawing.Font("Arial", 10, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text164.Indicator = null;
            Text164.Interaction = null;
            Text164.Margins = new StiMargins(0, 0, 0, 0);
            Text164.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text164.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init HeaderBand5;
            // Closing properties of the column header band, set after its five captions.
            HeaderBand5.Guid = null;
            HeaderBand5.Interaction = null;
            #endregion;

            #region Init DataBand2;
            this.DataBand2 = new Stimulsoft.Report.Components.StiDataBand();
            // CanShrink lets each data row print shorter than its 0.8 design height when its texts
            // need less.
            this.DataBand2.CanShrink = true;
            // The data band sits below the column header, which ends at 8.0 (7.2 + 0.8). Its texts
            // start at Y 0 with height 0.4, so the design row is twice as tall as its cells.
            this.DataBand2.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 8.8, 19, 0.8);
            // Each row of the source named sp_lannevex_7 produces one printed copy of this band.
            // The GetValue handlers of the texts below read the current row's values.
            this.DataBand2.DataSourceName = "sp_lannevex_7";
            this.DataBand2.Name = "DataBand2";
            // An empty Sort keeps the rows in the order the sp_lannevex_7 source returns them. This
            // differs from DataBand1, which sorts by unit, tipo, date and number.
            this.DataBand2.Sort = new string[0];
            this.DataBand2.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            this.DataBand2.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            this.DataBand2.BusinessObjectGuid = null;
            #endregion;

            #region Init Text165;
            this.Text165 = new Stimulsoft.Report.Components.StiText();
            // CanGrow lets the cell grow taller than 0.4 when its value needs more room, and the
            // band grows with it.
            Text165.CanGrow = true;
            // This cell spans 12.6 to 14.4 under the Text151 caption.
            Text165.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(12.6, 0, 1.8, 0.4);
            Text165.Name = "Text165";
            Text165.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text165__GetValue);
            // Unlike the income rows, which bind columns directly, these texts are expression
            // texts whose value comes from their GetValue handler.
            Text165.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text165.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text165.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text165.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            // This two-argument Font constructor gives regular 8-point Arial, smaller than the
            // 10-point captions above the rows.
            Text165.Font = new System.Drawing.Font("Arial", 8);
            Text165.Guid = null;
            Text165.Indicator = null;
            Text165.Interaction = null;
            Text165.Margins = new StiMargins(0, 0, 0, 0);
            Text165.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text165.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text166;
            this.Text166 = new Stimulsoft.Report.Components.StiText();
            Text166.CanGrow = true;
            // This cell spans 5.6 to 12.2 under the Text153 caption. It has no TextFormat, so the
            // handler's value prints as it comes.
            Text166.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(5.6, 0, 6.6, 0.4);
            Text166.Name = "Text166";
            Text166.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text166__GetValue);
            Text166.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text166.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text166.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text166.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text166.Font = new System.Drawing.Font("Arial", 8);
            Text166.Guid = null;
            Text166.Indicator = null;
            Text166.Interaction = null;
            Text166.Margins = new StiMargins(0, 0, 0, 0);
            Text166.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text166.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text167;
            this.Text167 = new Stimulsoft.Report.Components.StiText();
            Text167.CanGrow = true;
            Text167.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(3.4, 0, 1.8, 0.4);
            // Right alignment keeps the digits of this amount column lined up on their last digit
            // from row to row.
            Text167.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text167.Name = "Text167";
            Text167.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text167__GetValue);
            Text167.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text167.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text167.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text167.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text167.Font = new System.Drawing.Font("Arial", 8);
            Text167.Guid = null;
            Text167.Indicator = null;
            Text167.Interaction = null;
            Text167.Margins = new StiMargins(0, 0, 0, 0);
            Text167.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // The arguments give negative pattern 1, a comma as the decimal separator, zero
            // decimal places, and a dot as the group separator in groups of three, with grouping
            // on. Local settings are not used, and a single space is shown for null. For example,
            // 1234567 prints as 1.234.567.
            Text167.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            Text167.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text168;
            this.Text168 = new Stimulsoft.Report.Components.StiText();
            Text168.CanGrow = true;
            Text168.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15.2, 0, 2.2, 0.4);
            Text168.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text168.Name = "Text168";
            Text168.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text168__GetValue);
            Text168.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text168.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text168.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text168.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text168.Font = new System.Drawing.Font("Arial", 8);
            Text168.Guid = null;
            Text168.Indicator = null;
            Text168.Interaction = null;
            Text168.Margins = new StiMargins(0, 0, 0, 0);
            Text168.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // The second amount column uses the identical number format, so its rows and the group
            // total in Text171 print with the same separators.
            Text168.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            Text168.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text169;
            this.Text169 = new Stimulsoft.Report.Components.StiText();
            Text169.CanGrow = true;
            // The date column starts at 0.8 and is 2.2 wide. Its value comes from
            // Text169__GetValue and is printed with the short-date format set below.
            Text169.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.8, 0, 2.2, 0.4);
            Text169.Guid = "0bb921b4c945404f8e13c7f3a5e809dc";
            Text169.Name = "Text169";
            // A null date prints the literal text "Empty", the same as the income page.
            Text169.NullValue = "Empty";
            Text169.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text169__GetValue);
            Text169.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text169.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text169.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text169.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text169.Font = new System.Drawing.Font("Arial", 8);
            Text169.Indicator = null;
            Text169.Interaction = null;
            Text169.Margins = new StiMargins(0, 0, 0, 0);
            Text169.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text169.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text169.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init DataBand2;
            // With no data relation and no master component, the band is not a detail of another
            // band. It runs over every row its source supplies.
            this.DataBand2.DataRelationName = null;
            this.DataBand2.Guid = null;
            this.DataBand2.Interaction = null;
            this.DataBand2.MasterComponent = null;
            #endregion;

            #region Init GroupFooterBand9;
            this.GroupFooterBand9 = new Stimulsoft.Report.Components.StiGroupFooterBand();
            // The group footer sits below the data band, which ends at 9.6 (8.8 + 0.8). It prints
            // once after the last row of each group.
            this.GroupFooterBand9.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 10.4, 19, 0.8);
            this.GroupFooterBand9.Name = "GroupFooterBand9";
            // Each expense group also ends its page after the total line.
            this.GroupFooterBand9.NewPageAfter = true;
            this.GroupFooterBand9.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            this.GroupFooterBand9.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init Text170;
            this.Text170 = new Stimulsoft.Report.Components.StiText();
            Text170.CanGrow = true;
            // The right-aligned total label spans 8.2 to 14.4. Its text ends just before the
            // amount total that begins at 15.
            Text170.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(8.2, 0.2, 6.2, 0.4);
            Text170.Guid = "5d5d20a48e414489bb7e435c41666c13";
            Text170.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text170.Name = "Text170";
            Text170.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text170__GetValue);
            Text170.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text170.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            // Only the Top and Bottom sides are drawn, giving a rule above and below the label.
            // This sets the total line apart from the data rows.
            Text170.Border = new StiBorder(StiBorderSides.Top | StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text170.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text170.Font = new System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text170.Indicator = null;
            Text170.Interaction = null;
            Text170.Margins = new StiMargins(0, 0, 0, 0);
            Text170.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text170.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text171;
            this.Text171 = new Stimulsoft.Report.Components.StiText();
            Text171.CanGrow = true;
            // The total spans 15 to 17.4. Its right edge matches Text168 (15.2 + 2.2 = 17.4), so
            // with right alignment the total's last digit sits under the rows' last digit.
            Text171.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(15, 0.2, 2.4, 0.4);
            Text171.Guid = "ce32e8dd4081428bb381353c50171e72";
            Text171.HorAlignment = Stimulsoft.Base.Drawing.StiTextHorAlignment.Right;
            Text171.Name = "Text171";
            Text171.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text171__GetValue);
            Text171.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text171.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text171.Border = new StiBorder(StiBorderSides.Top | StiBorderSides.Bottom, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text171.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text171.Font = new System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text171.Indicator = null;
            Text171.Interaction = null;
            Text171.Margins = new StiMargins(0, 0, 0, 0);
            Text171.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            // The total uses the same grouping and zero-decimal format as the row amounts, so a
            // sum such as 2500 prints as 2.500 in line with them.
            Text171.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiNumberFormatService(1, ",", 0, ".", 3, true, false, " ");
            Text171.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init GroupFooterBand9;
            // Closing properties of the expense group footer, set after its two texts.
            this.GroupFooterBand9.Guid = null;
            this.GroupFooterBand9.Interaction = null;
            #endregion;

            #region Init Listado_de_Gastos_del_mes_por_unidad_de_gestión;
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.ExcelSheetValue = null;
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Interaction = null;
            // The expense page ends with the same margins and watermark settings as the income
            // page, applied after all of its bands are configured.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión.Margins = new StiMargins(1, 1, 1, 1);
            // The expense page gets its own new watermark instance in a separate field, so
            // changing one page's watermark does not affect the other.
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión_Watermark.Font = new System.Drawing.Font("Arial", 100F);
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión_Watermark.Image = null;
            this.Listado_de_Gastos_del_mes_por_unidad_de_gestión_Watermark.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.FromArgb(((int)(((byte)(50)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(0))))));
            #endregion;

            #region Init Listado_de_Traspasos_del_mes_por_unidad_de_gestión;
            // Transfer page, laid out with the same page size, margins and header positions as the
            // income and expense pages.
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión = new Stimulsoft.Report.Components.StiPage();
            // The transfer page's display Name, like the other two, uses spaces and the accented
            // letter, unlike its field name.
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Guid = "ff6b8b9f611b418e8f64577e67c9d332";
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Name = "Listado de Traspasos del mes por unidad de gestión";
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.PageHeight = 29.7;
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.PageWidth = 21;
            // Before the transfer page renders, its own Conditions handler runs, separate from the
            // handler attached to the expense page.
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.BeforePrint += new System.EventHandler(this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión_Conditions);
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Border = new StiBorder(StiBorderSides.None, Color.Black, 2, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            this.Listado_de_Traspasos_del_mes_por_unidad_de_gestión.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init PageHeaderBand8;
            this.PageHeaderBand8 = new Stimulsoft.Report.Components.StiPageHeaderBand();
            // The transfer page header has the same rectangle as PageHeaderBand7, from Y 0.4 to
            // 4.6 across the full 19 units.
            PageHeaderBand8.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0, 0.4, 19, 4.2);
            PageHeaderBand8.Name = "PageHeaderBand8";
            PageHeaderBand8.Border = new StiBorder(StiBorderSides.None, Color.Black, 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            PageHeaderBand8.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            #endregion;

            #region Init Text176;
            this.Text176 = new Stimulsoft.Report.Components.StiText();
            // The transfer title repeats Text126's position and style: inset 0.2, 18.6 wide and
            // 0.8 high. Its wording comes from Text176__GetValue.
            Text176.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.2, 0.2, 18.6, 0.8);
            Text176.Guid = "3b81ca8526aa4050a6ebeb468545758e";
            Text176.Name = "Text176";
            Text176.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text176__GetValue);
            Text176.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text176.VertAlignment = Stimulsoft.Base.Drawing.StiVertAlignment.Center;
            Text176.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text176.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text176.Font = new System.Drawing.Font("Arial", 11, (System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline), System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text176.Indicator = null;
            Text176.Interaction = null;
            Text176.Margins = new StiMargins(0, 0, 0, 0);
            Text176.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text176.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text177;
            this.Text177 = new Stimulsoft.Report.Components.StiText();
            // Like Text127, this first filter label spans 0.6 to 4.0 at Y 1.4 and uses 10-point
            // bold.
            Text177.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6, 1.4, 3.4, 0.4);
            Text177.Guid = "259b3e54e3834799b8196233c33538f6";
            Text177.Name = "Text177";
            Text177.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text177__GetValue);
            Text177.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text177.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text177.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text177.Font = new System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text177.Indicator = null;
            Text177.Interaction = null;
            Text177.Margins = new StiMargins(0, 0, 0, 0);
            Text177.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text177.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text178;
            this.Text178 = new Stimulsoft.Report.Components.StiText();
            // This first value cell copies Text129's rectangle, running from 4.4 to 10.8 on the Y
            // 1.4 row.
            Text178.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 1.4, 6.4, 0.4);
            Text178.Guid = "a761a09b410242ecaff6899ebb7775b9";
            Text178.Name = "Text178";
            Text178.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text178__GetValue);
            Text178.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text178.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text178.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text178.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text178.Indicator = null;
            Text178.Interaction = null;
            Text178.Margins = new StiMargins(0, 0, 0, 0);
            Text178.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text178.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text179;
            this.Text179 = new Stimulsoft.Report.Components.StiText();
            // The first row's separator cell repeats Text130: 0.4 wide at X 4, with the short-date
            // format.
            Text179.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4, 1.4, 0.4, 0.4);
            Text179.Guid = "d1eae6330d2a4b14935d3accd5c99b72";
            Text179.Name = "Text179";
            Text179.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text179__GetValue);
            Text179.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text179.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text179.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text179.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text179.Indicator = null;
            Text179.Interaction = null;
            Text179.Margins = new StiMargins(0, 0, 0, 0);
            Text179.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text179.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text179.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text180;
            this.Text180 = new Stimulsoft.Report.Components.StiText();
            // This cell matches Text131, spanning 4.4 to 11.8 on the Y 2.0 row with the short-date
            // format.
            Text180.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 2, 7.4, 0.4);
            Text180.Guid = "b8d7e0bd316441e5836f6047da28ff7f";
            Text180.Name = "Text180";
            Text180.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text180__GetValue);
            Text180.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text180.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text180.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text180.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text180.Indicator = null;
            Text180.Interaction = null;
            Text180.Margins = new StiMargins(0, 0, 0, 0);
            Text180.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text180.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text180.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text181;
            this.Text181 = new Stimulsoft.Report.Components.StiText();
            // This second-row label matches Text132 at 0.6 to 4.0 and Y 2.0.
            Text181.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6, 2, 3.4, 0.4);
            Text181.Guid = "7a7bf3b4d29f45a78a612b75b788f35c";
            Text181.Name = "Text181";
            Text181.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text181__GetValue);
            Text181.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text181.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text181.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text181.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text181.Indicator = null;
            Text181.Interaction = null;
            Text181.Margins = new StiMargins(0, 0, 0, 0);
            Text181.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text181.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text182;
            this.Text182 = new Stimulsoft.Report.Components.StiText();
            // This third-row label matches Text133 at Y 2.6, including its short-date format.
            Text182.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(0.6, 2.6, 3.4, 0.4);
            Text182.Guid = "c00e23de82d140aba68dbcfb144022c8";
            Text182.Name = "Text182";
            Text182.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text182__GetValue);
            Text182.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            Text182.Border = new StiBorder(StiBorderSides.None, Color.FromArgb(255, 193, 152, 89), 1, StiPenStyle.Solid, false, 4, new StiSolidBrush(Color.Black), false);
            Text182.Brush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Transparent);
            Text182.Font = new System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)), false);
            Text182.Indicator = null;
            Text182.Interaction = null;
            Text182.Margins = new StiMargins(0, 0, 0, 0);
            Text182.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(Color.Black);
            Text182.TextFormat = new Stimulsoft.Report.Components.TextFormats.StiDateFormatService("d", " ");
            Text182.TextOptions = new Stimulsoft.Base.Drawing.StiTextOptions(false, false, false, 0, System.Drawing.Text.HotkeyPrefix.None, System.Drawing.StringTrimming.None);
            #endregion;

            #region Init Text183;
            this.Text183 = new Stimulsoft.Report.Components.StiText();
            // This cell takes Text146's rectangle, 4.4 to 6.8 on the Y 2.6 row. Only its place,
            // name, handler and type are set before the method ends.
            Text183.ClientRectangle = new Stimulsoft.Base.Drawing.RectangleD(4.4, 2.6, 2.4, 0.4);
            Text183.Guid = "66ee6006154d4a3889433ea275a53216";
            Text183.Name = "Text183";
            Text183.GetValue += new Stimulsoft.Report.Events.StiGetValueEventHandler(this.Text183__GetValue);
            Text183.Type = Stimulsoft.Report.Components.StiSystemTextType.Expression;
            #endregion;

            // The remaining components, including the rest of Text183, are set up in
            // InitializeComponent5. The call has to stay last so everything above exists before
            // that method runs.
            this.InitializeComponent5();
        }
	}
}
