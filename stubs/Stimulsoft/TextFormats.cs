// Stand-in for the Stimulsoft report library (a plain engine, not the real product).
// Text formats: turn a value into the printed text.
using System;
using System.Globalization;
using System.Text;

namespace Stimulsoft.Report.Components.TextFormats
{
    public abstract class StiFormatService
    {
        public abstract string Format(object value);
        internal static bool IsNull(object value) => value == null || value is DBNull;
    }

    /// <summary>Plain text: the value as text, "" for null.</summary>
    public class StiGeneralFormatService : StiFormatService
    {
        public override string Format(object value) => IsNull(value) ? "" : Convert.ToString(value, CultureInfo.CurrentCulture);
    }

    /// <summary>
    /// Numbers with fixed separators, e.g. (1, ",", 0, ".", 3, true, false, " ") prints 1234567.4 as "1.234.567" and -5 as "-5".
    /// Negative patterns: 0 "(n)", 1 "-n", 2 "- n", 3 "n-", 4 "n -". useLocalSetting takes the separators, digits and
    /// pattern from the current culture instead.
    /// </summary>
    public class StiNumberFormatService : StiFormatService
    {
        public StiNumberFormatService() : this(1, ".", 2, ",", 3, true, true, "") { }
        public StiNumberFormatService(int negativePattern, string decimalSeparator, int decimalDigits, string groupSeparator, int groupSize,
            bool useGroupSeparator, bool useLocalSetting, string nullDisplay)
        {
            NegativePattern = negativePattern; DecimalSeparator = decimalSeparator; DecimalDigits = decimalDigits; GroupSeparator = groupSeparator;
            GroupSize = groupSize; UseGroupSeparator = useGroupSeparator; UseLocalSetting = useLocalSetting; NullDisplay = nullDisplay;
        }
        public int NegativePattern { get; set; }
        public string DecimalSeparator { get; set; }
        public int DecimalDigits { get; set; }
        public string GroupSeparator { get; set; }
        public int GroupSize { get; set; }
        public bool UseGroupSeparator { get; set; }
        public bool UseLocalSetting { get; set; }
        public string NullDisplay { get; set; }

        public override string Format(object value)
        {
            if (IsNull(value)) return NullDisplay ?? "";
            decimal number;
            try
            {
                number = value is string s ? decimal.Parse(s, NumberStyles.Any, CultureInfo.CurrentCulture) : Convert.ToDecimal(value, CultureInfo.InvariantCulture);
            }
            catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is OverflowException)
            {
                return Convert.ToString(value, CultureInfo.CurrentCulture);
            }
            var nf = CultureInfo.CurrentCulture.NumberFormat;
            int digits = UseLocalSetting ? nf.NumberDecimalDigits : Math.Max(0, DecimalDigits);
            string decimalSep = UseLocalSetting ? nf.NumberDecimalSeparator : DecimalSeparator ?? ".";
            string groupSep = UseLocalSetting ? nf.NumberGroupSeparator : GroupSeparator ?? "";
            int groupSize = UseLocalSetting ? nf.NumberGroupSizes[0] : GroupSize;
            int pattern = UseLocalSetting ? nf.NumberNegativePattern : NegativePattern;

            number = Math.Round(number, digits, MidpointRounding.AwayFromZero);
            string[] parts = Math.Abs(number).ToString("F" + digits, CultureInfo.InvariantCulture).Split('.');
            var text = new StringBuilder(parts[0]);
            if (UseGroupSeparator && groupSize > 0)
                for (int i = parts[0].Length - groupSize; i > 0; i -= groupSize) text.Insert(i, groupSep);
            if (parts.Length > 1) text.Append(decimalSep).Append(parts[1]);
            string n = text.ToString();
            if (number >= 0) return n;
            switch (pattern)
            {
                case 0: return "(" + n + ")";
                case 2: return "- " + n;
                case 3: return n + "-";
                case 4: return n + " -";
                default: return "-" + n;
            }
        }
    }

    /// <summary>Dates with a .NET format string of the current culture ("d" = short date).</summary>
    public class StiDateFormatService : StiFormatService
    {
        public StiDateFormatService() : this("d", "") { }
        public StiDateFormatService(string stringFormat, string nullDisplay) { StringFormat = stringFormat; NullDisplay = nullDisplay; }
        public string StringFormat { get; set; }
        public string NullDisplay { get; set; }
        public override string Format(object value) => FormatDateTime(value, StringFormat, NullDisplay);

        internal static string FormatDateTime(object value, string format, string nullDisplay)
        {
            if (IsNull(value)) return nullDisplay ?? "";
            if (value is TimeSpan span) value = DateTime.Today + span;
            if (!(value is DateTime date))
            {
                if (!DateTime.TryParse(Convert.ToString(value, CultureInfo.CurrentCulture), CultureInfo.CurrentCulture, DateTimeStyles.None, out date))
                    return Convert.ToString(value, CultureInfo.CurrentCulture);
            }
            return date.ToString(string.IsNullOrEmpty(format) ? "G" : format, CultureInfo.CurrentCulture);
        }
    }

    /// <summary>Times with a .NET format string of the current culture ("T" = long time).</summary>
    public class StiTimeFormatService : StiFormatService
    {
        public StiTimeFormatService() : this("T") { }
        public StiTimeFormatService(string stringFormat) { StringFormat = stringFormat; }
        public string StringFormat { get; set; }
        public override string Format(object value) => StiDateFormatService.FormatDateTime(value, StringFormat, "");
    }
}
