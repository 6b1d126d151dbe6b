// Stand-in for the Stimulsoft report library (a plain engine, not the real product).
// Event arguments and handler types of the components' GetValue/GetTag/GetToolTip/GetExcelValue events.
using System;

namespace Stimulsoft.Report.Events
{
    /// <summary>A text's value for one print. StoreToPrinted keeps Value as a placeholder until SetText fills it.</summary>
    public class StiGetValueEventArgs : EventArgs
    {
        public string Value { get; set; }
        public bool StoreToPrinted { get; set; }
    }

    /// <summary>A value (group key, tag, tool tip).</summary>
    public class StiValueEventArgs : EventArgs
    {
        public object Value { get; set; }
    }

    /// <summary>The value a spreadsheet export would take instead of the text.</summary>
    public class StiGetExcelValueEventArgs : EventArgs
    {
        public string Value { get; set; }
    }

    public delegate void StiGetValueEventHandler(object sender, StiGetValueEventArgs e);
    public delegate void StiValueEventHandler(object sender, StiValueEventArgs e);
    public delegate void StiGetExcelValueEventHandler(object sender, StiGetExcelValueEventArgs e);
}
