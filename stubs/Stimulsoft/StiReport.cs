// Stand-in for the Stimulsoft report library (a plain engine, not the real product).
// The report: design objects, the functions the report code calls, Render() (plain engine), Show() (plain viewer) and loading.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Windows.Forms;
using Stimulsoft.Report.Components;
using Stimulsoft.Report.Dictionary;
using Stimulsoft.Report.Print;

namespace Stimulsoft.Report.Print
{
    /// <summary>
    /// An empty class in this stub, so PrinterSettings carries no print choices, unlike
    /// Stimulsoft's class of this name, which holds the report's printer settings.
    /// </summary>
    public class StiPrinterSettings { }
}

namespace Stimulsoft.Report
{
    public static class StiNullValuesHelper
    {
        /// <summary>True when "source.column" of the report's data source is null/DBNull in the current row (or missing).</summary>
        public static bool IsNull(StiReport report, string dataColumn)
        {
            int dot = dataColumn.IndexOf('.');
            var source = dot < 0 ? null : report.DataSources[dataColumn.Substring(0, dot)];
            return source == null || source[dataColumn.Substring(dot + 1)] == null;
        }
    }

    public class StiReport
    {
        public StiReport() { Dictionary.DataSources = DataSources; }

        public string ReportName { get; set; }
        public StiPagesCollection Pages { get; } = new StiPagesCollection();
        public StiDataSourcesCollection DataSources { get; } = new StiDataSourcesCollection();
        public StiDictionary Dictionary { get; } = new StiDictionary();
        public object[] AggregateFunctions { get; set; }
        public StiPrinterSettings PrinterSettings { get; set; }
        public event EventHandler BeginRender;
        public event EventHandler EndRender;

        /// <summary>The pages of the last Render(), in order.</summary>
        public List<StiRenderedPage> RenderedPages { get; } = new List<StiRenderedPage>();
        public bool IsRendered { get; private set; }

        // ---- functions called by the report code ----
        public string ToString(object value) => ToText(value);
        public string ToString(object sender, object value, bool convertNulls) => ToText(value);
        public object CheckExcelValue(object sender, object value) => value;
        public static object IIF(bool condition, object truePart, object falsePart) => condition ? truePart : falsePart;
        public DateTime Today => DateTime.Today;
        public DateTime Time => DateTime.Now;
        /// <summary>Number of the page in context (the page printing, or the page of the copy SetText is filling).</summary>
        public int PageNumber => ContextPage?.PageNumber ?? 0;
        public int TotalPageCount => RenderedPages.Count;
        public string PageNofM => $"Page {PageNumber} of {TotalPageCount}";

        internal static string ToText(object value) => value == null || value is DBNull ? "" : Convert.ToString(value, CultureInfo.CurrentCulture);

        /// <summary>Converts a value to the type (null, DBNull and blank text give the type's default; "" for string).</summary>
        public static object ChangeType(object value, Type type, bool convertNulls)
        {
            var target = Nullable.GetUnderlyingType(type) ?? type;
            if (value == null || value is DBNull || (value is string blank && target != typeof(string) && string.IsNullOrWhiteSpace(blank)))
                return type == typeof(string) ? "" : type.IsValueType ? Activator.CreateInstance(type) : null;
            if (type.IsInstanceOfType(value)) return value;
            if (target == typeof(string)) return ToText(value);
            if (target.IsEnum) return value is string name ? Enum.Parse(target, name, true) : Enum.ToObject(target, value);
            return Convert.ChangeType(value, target, CultureInfo.CurrentCulture);
        }

        // ---- what the add-on calls ----

        /// <summary>Gets or sets the report's public field or property of that name (exact case first), converting the value to its type.</summary>
        public object this[string name]
        {
            get { var m = Variable(name); return m is FieldInfo f ? f.GetValue(this) : ((PropertyInfo)m).GetValue(this); }
            set
            {
                var m = Variable(name);
                if (m is FieldInfo f) f.SetValue(this, ChangeType(value, f.FieldType, true));
                else ((PropertyInfo)m).SetValue(this, ChangeType(value, ((PropertyInfo)m).PropertyType, true));
            }
        }

        private MemberInfo Variable(string name)
        {
            var members = GetType().GetMembers(BindingFlags.Public | BindingFlags.Instance)
                .Where(m => m is FieldInfo || (m is PropertyInfo p && p.GetIndexParameters().Length == 0 && p.CanRead)).ToList();
            return members.FirstOrDefault(m => m.Name == name)
                ?? members.FirstOrDefault(m => string.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase))
                ?? throw new ArgumentException($"The report has no variable '{name}'.", nameof(name));
        }

        /// <summary>Loads the assembly from that path and creates its first public report class.</summary>
        public static StiReport GetReportFromAssembly(string assemblyFile)
        {
            var assembly = Assembly.LoadFrom(assemblyFile);
            var type = assembly.GetExportedTypes().FirstOrDefault(t => typeof(StiReport).IsAssignableFrom(t) && !t.IsAbstract)
                ?? throw new InvalidOperationException($"The assembly '{assemblyFile}' holds no report class.");
            try { return (StiReport)Activator.CreateInstance(type); }
            catch (TargetInvocationException ex) when (ex.InnerException != null) { ExceptionDispatchInfo.Capture(ex.InnerException).Throw(); throw; }
        }

        /// <summary>
        /// Fills every data source (its Connecting handler sets the command; it runs as command text on the database registered
        /// under the source's connection name), then prints the enabled pages into <see cref="RenderedPages"/> and raises EndRender.
        /// </summary>
        public void Render()
        {
            // Unlike Stimulsoft, which places bands by their size and starts a new page whenever
            // one fills, this stub lays nothing out. It adds one rendered page per enabled design
            // page, plus one whenever a band with NewPageAfter is followed by another printed
            // band, so PageNumber and TotalPageCount count only those pages.
            RenderedPages.Clear();
            IsRendered = false;
            ContextPage = null;
            var components = AllComponents().ToList();
            foreach (var component in components)
            {
                component.DesignEnabled = component.Enabled;   // the design value each print starts from
                if (component is StiText text) { text.Pending.Clear(); text.Deferred = null; text.LastPrinted = null; }
            }
            try
            {
                BeginRender?.Invoke(this, EventArgs.Empty);
                foreach (var source in DataSources)
                {
                    source.OnConnecting();
                    var database = Dictionary.Databases[source.NameInSource]
                        ?? throw new InvalidOperationException($"Data source '{source.Name}' uses the connection '{source.NameInSource}', which is not registered in the report's Dictionary.Databases.");
                    source.Fill(database);
                }
                var engine = new PlainEngine(this);
                foreach (var page in Pages) engine.RenderPage(page);
                ContextPage = RenderedPages.LastOrDefault();
                IsRendered = true;
                EndRender?.Invoke(this, EventArgs.Empty);
            }
            finally
            {
                foreach (var component in components) { component.Enabled = component.DesignEnabled ?? component.Enabled; component.DesignEnabled = null; }
            }
        }

        /// <summary>Renders if needed and opens a plain window listing each rendered page's lines.</summary>
        public void Show()
        {
            // Unlike Stimulsoft's Show, which opens its preview window with the drawn pages, this
            // stub lists each page's ToText in a read-only text box. The window is opened with
            // Form.Show, so the call returns without waiting for the window to close.
            if (!IsRendered) Render();
            var form = new Form { Text = string.IsNullOrEmpty(ReportName) ? "Report" : ReportName, Width = 1000, Height = 700 };
            var box = new TextBox
            {
                Multiline = true, ReadOnly = true, WordWrap = false, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill,
                Font = new Font(FontFamily.GenericMonospace, 9),
                Text = string.Join("", RenderedPages.Select(p => p.ToText())).Replace("\r\n", "\n").Replace("\n", "\r\n"),
            };
            form.Controls.Add(box);
            form.Shown += (s, e) => box.Select(0, 0);
            form.Show();
        }

        // ---- engine plumbing ----
        internal StiRenderedPage ContextPage;

        internal void Resolve(StiRenderedText copy, StiGetValue getter)
        {
            var saved = ContextPage;
            ContextPage = copy.Page;
            try { copy.TextValue = getter(copy.Component); }
            finally { ContextPage = saved; }
        }

        private IEnumerable<StiComponent> AllComponents()
        {
            var stack = new Stack<StiComponent>(Pages.Cast<StiComponent>());
            while (stack.Count > 0)
            {
                var component = stack.Pop();
                if (component == null) continue;
                yield return component;
                if (component is StiContainer container) foreach (var child in container.Components) stack.Push(child);
            }
        }
    }

    /// <summary>Walks one design page's bands: page header, header, group headers, data rows, group footers, footer, summary, page footer.</summary>
    internal sealed class PlainEngine
    {
        private readonly StiReport report;
        private StiPage design;
        private StiRenderedPage page;
        private List<StiBand> pageHeaders, pageFooters;
        private bool pendingBreak;

        public PlainEngine(StiReport report) { this.report = report; }

        public void RenderPage(StiPage designPage)
        {
            designPage.ResetEnabled();
            designPage.OnBeforePrint();
            if (!designPage.Enabled) return;
            design = designPage;
            var bands = designPage.Components.OfType<StiBand>().ToList();
            pageHeaders = bands.Where(b => b is StiPageHeaderBand).ToList();
            pageFooters = bands.Where(b => b is StiPageFooterBand).ToList();
            var summaries = bands.Where(b => b is StiReportSummaryBand).ToList();
            var body = bands.Except(pageHeaders).Except(pageFooters).Except(summaries).ToList();
            foreach (var text in bands.SelectMany(b => b.Components).OfType<StiText>()) text.Deferred = null;
            pendingBreak = false;
            StartPage();

            var headers = new List<StiBand>();
            for (int i = 0; i < body.Count; i++)
            {
                var band = body[i];
                if (band is StiHeaderBand || band is StiGroupHeaderBand) { headers.Add(band); continue; }
                if (band is StiDataBand data)
                {
                    var footers = new List<StiBand>();
                    while (i + 1 < body.Count && (body[i + 1] is StiGroupFooterBand || body[i + 1] is StiFooterBand)) footers.Add(body[++i]);
                    RenderBlock(headers, data, footers);
                    headers.Clear();
                    continue;
                }
                headers.ForEach(h => PrintBand(h));
                headers.Clear();
                PrintBand(band);
            }
            headers.ForEach(h => PrintBand(h));
            summaries.ForEach(s => PrintBand(s));
            pendingBreak = false;
            EndPage();
        }

        private void StartPage()
        {
            page = new StiRenderedPage(report, design, report.RenderedPages.Count + 1);
            report.RenderedPages.Add(page);
            report.ContextPage = page;
            foreach (var text in design.Components.OfType<StiBand>().SelectMany(b => b.Components).OfType<StiText>()) text.LastPrinted = null;
            pageHeaders.ForEach(b => PrintBand(b));
        }

        private void EndPage() => pageFooters.ForEach(b => PrintBand(b));

        private void RenderBlock(List<StiBand> headers, StiDataBand data, List<StiBand> footers)
        {
            var source = report.DataSources[data.DataSourceName ?? ""];
            if (source == null) return;
            var rows = source.SortedRows(data.Sort);
            if (rows.Count == 0) return;
            source.SetOrder(rows);

            var groups = headers.OfType<StiGroupHeaderBand>().ToList();
            var groupFooters = footers.OfType<StiGroupFooterBand>().ToList();
            var footerOf = new StiBand[groups.Count];           // innermost header pairs with the first group footer
            for (int k = 0; k < groupFooters.Count && k < groups.Count; k++) footerOf[groups.Count - 1 - k] = groupFooters[k];
            var otherFooters = footers.Where(f => !(f is StiGroupFooterBand) || groupFooters.IndexOf((StiGroupFooterBand)f) >= groups.Count).ToList();

            int n = rows.Count, g = groups.Count;
            var keyed = new List<(DataRow Row, object[] Keys)>();
            for (int i = 0; i < n; i++)
            {
                source.Position = i;
                keyed.Add((rows[i], groups.Select(h => h.OnGetValue()).ToArray()));
            }
            // The groups sort the rows by their keys (ascending); the band's Sort orders the rows within a group.
            var byKeys = Comparer<object[]>.Create((a, b) => a.Zip(b, (x, y) => Comparer<object>.Default.Compare(x, y)).FirstOrDefault(c => c != 0));
            keyed = keyed.OrderBy(r => r.Keys, byKeys).ToList();
            source.SetOrder(keyed.Select(r => r.Row).ToList());
            var keys = new object[n, g];
            for (int i = 0; i < n; i++)
                for (int k = 0; k < g; k++) keys[i, k] = keyed[i].Keys[k];
            var starts = new bool[n + 1, g];
            for (int i = 0; i < n; i++)
                for (int k = 0; k < g; k++)
                    starts[i, k] = i == 0 || !Equals(keys[i, k], keys[i - 1, k]) || (k > 0 && starts[i, k - 1]);

            data.OnBeginRender();
            headers.Where(h => !(h is StiGroupHeaderBand)).ToList().ForEach(h => PrintBand(h));
            for (int i = 0; i < n; i++)
            {
                source.Position = i;
                for (int k = 0; k < g; k++)
                {
                    if (starts[i, k])
                    {
                        groups[k].OnBeginRender();
                        PrintBand(groups[k]);
                    }
                    groups[k].OnRendering();   // once for every data row of the group
                }
                PrintBand(data);
                data.OnRendering();
                for (int k = g - 1; k >= 0; k--)
                {
                    if (i < n - 1 && !starts[i + 1, k]) continue;
                    if (footerOf[k] != null) PrintBand(footerOf[k]);
                    groups[k].OnEndRender();
                }
            }
            otherFooters.ForEach(f => PrintBand(f));
            data.OnEndRender();
        }

        /// <summary>BeforePrint, then (if still enabled) one line with a printed copy of each enabled text.</summary>
        private bool PrintBand(StiBand band)
        {
            band.ResetEnabled();
            band.OnBeforePrint();
            if (!band.Enabled) return false;
            if (pendingBreak && !(band is StiPageHeaderBand) && !(band is StiPageFooterBand))
            {
                pendingBreak = false;
                EndPage();
                StartPage();
            }
            var line = new StiRenderedLine(band);
            foreach (var component in band.Components)
            {
                if (component is StiText text) PrintText(text, line);
                else if (component != null)
                {
                    component.ResetEnabled();
                    component.OnBeforePrint();
                    if (component.Enabled) line.HasPrimitive = true;
                }
            }
            page.Lines.Add(line);
            if (band.NewPageAfter) pendingBreak = true;
            return true;
        }

        private void PrintText(StiText text, StiRenderedLine line)
        {
            text.ResetEnabled();
            text.OnBeforePrint();
            if (!text.Enabled) return;
            var e = text.HasGetValue ? text.OnGetValue() : new Events.StiGetValueEventArgs { Value = text.TextValue };
            var copy = new StiRenderedText(text, e.Value, page) { Tag = text.OnGetTag(), ToolTip = text.OnGetToolTip() };
            if (e.StoreToPrinted)
            {
                if (text.Deferred == null) text.Pending.Add(copy);
                else { var getter = text.Deferred; text.Deferred = null; report.Resolve(copy, getter); }
            }
            else
            {
                if (text.HideZeros && IsZero(e.Value)) copy.TextValue = "";
                if (text.ProcessingDuplicates == StiProcessingDuplicatesType.Hide)
                {
                    if (e.Value == text.LastPrinted) copy.TextValue = "";
                    text.LastPrinted = e.Value;
                }
            }
            line.Texts.Add(copy);
            page.Texts.Add(copy);
        }

        private static bool IsZero(string value) =>
            !string.IsNullOrWhiteSpace(value) && value.Any(char.IsDigit) && value.All(c => c == '0' || !char.IsLetterOrDigit(c));
    }
}
