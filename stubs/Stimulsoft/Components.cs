// Stand-in for the Stimulsoft report library (a plain engine, not the real product).
// Report components: pages, bands, texts and the line primitive, with the events and properties the reports use.
using System;
using System.Collections.Generic;
using System.Drawing;
using Stimulsoft.Base.Drawing;
using Stimulsoft.Report.Components.TextFormats;
using Stimulsoft.Report.Events;

namespace Stimulsoft.Report.Components
{
    /// <summary>Gives the final text of one printed copy of a text (see <see cref="StiText.SetText"/>).</summary>
    public delegate string StiGetValue(StiComponent sender);

    public interface IStiBrush { StiBrush Brush { get; set; } }
    public interface IStiBorder { StiBorder Border { get; set; } }
    public interface IStiTextBrush { StiBrush TextBrush { get; set; } }

    [Flags] public enum StiConditionPermissions { None = 0, Font = 1, TextColor = 2, BackColor = 4, Borders = 8, All = 15 }
    public enum StiSystemTextType { None, Expression, DataColumn, SystemVariables, Totals }
    public enum StiProcessingDuplicatesType { None, Merge, Hide, RemoveText }

    public static class StiConditionHelper
    {
        public static void ApplyFont(object sender, Font font, StiConditionPermissions permissions)
        {
            if (sender is StiText text && (permissions & StiConditionPermissions.Font) != 0) text.Font = font;
        }
    }

    public class StiMargins
    {
        public StiMargins(double left, double right, double top, double bottom) { Left = left; Right = right; Top = top; Bottom = bottom; }
        public double Left { get; set; }
        public double Right { get; set; }
        public double Top { get; set; }
        public double Bottom { get; set; }
    }

    public class StiInteraction { }

    public class StiWatermark
    {
        public string Text { get; set; }
        public Font Font { get; set; }
        public Image Image { get; set; }
        public StiBrush TextBrush { get; set; }
    }

    public class StiComponentsCollection : List<StiComponent> { }

    /// <summary>Base of every component. Enabled = false (set by a BeforePrint handler) skips the component for that one print.</summary>
    public class StiComponent : IStiBrush, IStiBorder
    {
        public string Name { get; set; }
        public string Guid { get; set; }
        public bool Enabled { get; set; } = true;
        public StiPage Page { get; set; }
        public StiContainer Parent { get; set; }
        public StiInteraction Interaction { get; set; }
        public RectangleD ClientRectangle { get; set; }
        public bool CanGrow { get; set; }
        public bool CanShrink { get; set; }
        public StiBrush Brush { get; set; } = new StiSolidBrush(Color.Transparent);
        public StiBorder Border { get; set; } = new StiBorder();

        public event EventHandler BeforePrint;
        public event EventHandler BeginRender;
        public event EventHandler Rendering;
        public event EventHandler EndRender;
        public event StiValueEventHandler GetTag;
        public event StiValueEventHandler GetToolTip;

        internal bool? DesignEnabled;
        internal void ResetEnabled() { if (DesignEnabled != null) Enabled = DesignEnabled.Value; }
        internal void OnBeforePrint() => BeforePrint?.Invoke(this, EventArgs.Empty);
        internal void OnBeginRender() => BeginRender?.Invoke(this, EventArgs.Empty);
        internal void OnRendering() => Rendering?.Invoke(this, EventArgs.Empty);
        internal void OnEndRender() => EndRender?.Invoke(this, EventArgs.Empty);
        internal object OnGetTag() { var e = new StiValueEventArgs(); GetTag?.Invoke(this, e); return e.Value; }
        internal object OnGetToolTip() { var e = new StiValueEventArgs(); GetToolTip?.Invoke(this, e); return e.Value; }
        public override string ToString() => Name ?? GetType().Name;
    }

    public class StiContainer : StiComponent
    {
        public StiComponentsCollection Components { get; } = new StiComponentsCollection();
    }

    public class StiPage : StiContainer
    {
        public StiReport Report { get; set; }
        public StiMargins Margins { get; set; }
        public StiWatermark Watermark { get; set; }
        public double PageHeight { get; set; }
        public double PageWidth { get; set; }
        public string ExcelSheetValue { get; set; }
    }

    public class StiPagesCollection : List<StiPage> { }

    public abstract class StiBand : StiContainer
    {
        /// <summary>After this band prints, the next content on the same design page starts a new rendered page.</summary>
        public bool NewPageAfter { get; set; }
    }

    public class StiPageHeaderBand : StiBand { }
    public class StiPageFooterBand : StiBand { }
    public class StiHeaderBand : StiBand { }
    public class StiFooterBand : StiBand { }
    public class StiGroupFooterBand : StiBand { }
    public class StiReportSummaryBand : StiBand { }

    public class StiGroupHeaderBand : StiBand
    {
        /// <summary>The group condition: a new group starts where this value changes from the previous row.</summary>
        public event StiValueEventHandler GetValue;
        internal object OnGetValue() { var e = new StiValueEventArgs(); GetValue?.Invoke(this, e); return e.Value; }
    }

    public class StiDataBand : StiBand
    {
        public string DataSourceName { get; set; }
        /// <summary>Direction/column pairs, e.g. {"ASC","uni_negocio","DESC","tipo"}; empty = source order.</summary>
        public string[] Sort { get; set; } = new string[0];
        public string DataRelationName { get; set; }
        public StiComponent MasterComponent { get; set; }
        public string BusinessObjectGuid { get; set; }
    }

    public class StiHorizontalLinePrimitive : StiComponent
    {
        public StiCap StartCap { get; set; }
        public StiCap EndCap { get; set; }
    }

    public class StiText : StiComponent, IStiTextBrush
    {
        public string TextValue { get; set; }
        public StiFormatService TextFormat { get; set; } = new StiGeneralFormatService();
        public StiBrush TextBrush { get; set; } = new StiSolidBrush(Color.Black);
        public Font Font { get; set; }
        public StiMargins Margins { get; set; }
        public StiTextHorAlignment HorAlignment { get; set; }
        public StiVertAlignment VertAlignment { get; set; }
        public StiTextOptions TextOptions { get; set; }
        public object Indicator { get; set; }
        public string NullValue { get; set; }
        public bool HideZeros { get; set; }
        public StiProcessingDuplicatesType ProcessingDuplicates { get; set; }
        public StiSystemTextType Type { get; set; }

        public event StiGetValueEventHandler GetValue;
        public event StiGetExcelValueEventHandler GetExcelValue;

        internal bool HasGetValue => GetValue != null;
        internal StiGetValueEventArgs OnGetValue() { var e = new StiGetValueEventArgs(); GetValue?.Invoke(this, e); return e; }
        internal string OnGetExcelValue() { var e = new StiGetExcelValueEventArgs(); GetExcelValue?.Invoke(this, e); return e.Value; }

        internal readonly List<StiRenderedText> Pending = new List<StiRenderedText>();
        internal StiGetValue Deferred;
        internal string LastPrinted;

        /// <summary>
        /// Fills every printed copy still holding its StoreToPrinted placeholder, in print order, each with the report's page
        /// context set to that copy's page. With no such copy yet, the getter fills the next copy printed on this design page
        /// (a summary printed after the data band's EndRender).
        /// </summary>
        public void SetText(StiGetValue getter)
        {
            if (Pending.Count == 0) { Deferred = getter; return; }
            var copies = Pending.ToArray();
            Pending.Clear();
            foreach (var copy in copies) copy.Page.Report.Resolve(copy, getter);
        }
    }
}
