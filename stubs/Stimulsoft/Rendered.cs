// Stand-in for the Stimulsoft report library (a plain engine, not the real product).
// The result of Render(): pages of printed band lines holding printed text copies; no layout.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Stimulsoft.Report.Components;

namespace Stimulsoft.Report
{
    /// <summary>One printed copy of a text component.</summary>
    public class StiRenderedText
    {
        internal StiRenderedText(StiText component, string text, StiRenderedPage page) { Component = component; TextValue = text; Page = page; }
        public StiText Component { get; }
        public string Name => Component.Name;
        /// <summary>The printed text (a StoreToPrinted placeholder until SetText fills it).</summary>
        public string TextValue { get; set; }
        public StiRenderedPage Page { get; }
        /// <summary>The component's GetTag and GetToolTip values for this print.</summary>
        public object Tag { get; internal set; }
        public object ToolTip { get; internal set; }
        public override string ToString() => TextValue ?? "";
    }

    /// <summary>One printed band instance.</summary>
    public class StiRenderedLine
    {
        internal StiRenderedLine(StiBand band) { Band = band; }
        public StiBand Band { get; }
        public string BandName => Band.Name;
        public List<StiRenderedText> Texts { get; } = new List<StiRenderedText>();
        /// <summary>True when the band holds a non-text component (a line primitive) and so prints as a rule.</summary>
        public bool HasPrimitive { get; internal set; }
        /// <summary>The texts' values, line breaks flattened, joined with " | "; a rule for a band with only a primitive.</summary>
        public string Text => Texts.Count == 0 && HasPrimitive ? new string('-', 60)
            : string.Join(" | ", Texts.Select(t => (t.TextValue ?? "").Trim().Replace("\r\n", " ").Replace('\n', ' ')));
        public override string ToString() => Text;
    }

    public class StiRenderedPage
    {
        internal StiRenderedPage(StiReport report, StiPage page, int number) { Report = report; DesignPage = page; PageNumber = number; }
        internal StiReport Report { get; }
        public StiPage DesignPage { get; }
        /// <summary>The design page's Name.</summary>
        public string Name => DesignPage.Name;
        /// <summary>1-based number in the whole report.</summary>
        public int PageNumber { get; }
        public List<StiRenderedLine> Lines { get; } = new List<StiRenderedLine>();
        /// <summary>Every printed text copy in print order.</summary>
        public List<StiRenderedText> Texts { get; } = new List<StiRenderedText>();
        /// <summary>The printed values of the component with that name, in print order.</summary>
        public List<string> GetTexts(string name) => Texts.Where(t => t.Name == name).Select(t => t.TextValue).ToList();
        /// <summary>The first printed value of the component with that name, or null.</summary>
        public string GetText(string name) => Texts.FirstOrDefault(t => t.Name == name)?.TextValue;
        /// <summary>The lines' texts (see <see cref="StiRenderedLine.Text"/>).</summary>
        public List<string> LineTexts => Lines.Select(l => l.Text).ToList();
        /// <summary>The page as the viewer lists it: a separator, then one line per printed band that shows something.</summary>
        public string ToText()
        {
            var text = new StringBuilder();
            text.AppendLine($"==== Page {PageNumber} of {Report.RenderedPages.Count}: {Name} ====");
            foreach (var line in Lines.Where(l => l.Texts.Count > 0 || l.HasPrimitive)) text.AppendLine(line.Text);
            return text.ToString();
        }
        public override string ToString() => ToText();
    }
}
