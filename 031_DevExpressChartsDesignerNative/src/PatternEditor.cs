/*
 * Holds the per-placeholder and per-format-group data for a pattern editor. PlaceholderInfo
 * records where one placeholder sits in a pattern string and splits off its format part.
 * DisplayFormatGroup builds the list of format strings offered for one group type and gives the
 * group's localized name for display. Both are value types with no shared state; the localized
 * label properties read the localizer on each access and do not depend on the instance.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Charts;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Bars;
using System.Globalization;

namespace DevExpress.Charts.Designer.Native {
    #region PlaceholdersInformation
    /// <summary>
    /// Positions are character offsets into the pattern text. End is exclusive, computed once as
    /// start plus length.
    /// </summary>
    struct PlaceholderInfo {
        int placeholderStart;
        int placeholderLength;
        int placeholderEnd;
        string placeholder;
        string placeholderWithFormat;
        string format;

        public int PlaceholderStart { get { return placeholderStart; } }
        public int PlaceholderLength { get { return placeholderLength; } }
        public int PlaceholderEnd { get { return placeholderEnd; } }
        public string Placeholder { get { return placeholder; } }
        public string PlaceholderWithFormat { get { return placeholderWithFormat; } }
        public string Format { get { return format; } }

        /// <summary>
        /// These caption properties return localized text for the editor window's labels and
        /// buttons and use no field of the struct.
        /// </summary>
        public string WindowTitle { get { return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_WindowTitle); } }
        public string PlaceholdersLabelText { get { return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_PlaceholdersLabelText); } }
        public string PatternLabelText { get { return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_PatternLabelText); } }
        public string FormatLabelText { get { return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatLabelText); } }
        public string OkButtonText { get { return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_OkButtonText); } }
        public string CancelButtonText { get { return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_CancelButtonText); } }

        public PlaceholderInfo(int placeholderStart, int placeholderLength, string placeholder, string placeholderWithFormat)
        {
            this.placeholderStart = placeholderStart;
            this.placeholderLength = placeholderLength;
            this.placeholder = placeholder;
            this.placeholderWithFormat = placeholderWithFormat;
            // Example: start 5 and length 6 give end 11, the index just after the placeholder.
            this.placeholderEnd = placeholderStart + placeholderLength;

            // Format is the text after the first colon, or empty when there is no colon. For
            // example, "V:F2" gives "F2", "A:B:C" gives "B:C", and "V" gives an empty string.
            this.format = string.Empty;
            int i = placeholderWithFormat.IndexOf(':');
            if (i >= 0)
                this.format = placeholderWithFormat.Substring(i + 1);
        }
    }

    struct DisplayFormatGroup {
        readonly DisplayFormatGroupType type;
        readonly List<string> formatStrings;

        public DisplayFormatGroupType Type { get { return type; } }
        public List<string> FormatStrings { get { return formatStrings; } }

        /// <summary>
        /// For the DateTime type the list has three parts in order: custom date-time formats, then
        /// the source items, then every pattern of the current culture. Other types get only the
        /// source items. Duplicates are kept because entries are appended without checks.
        /// </summary>
        public DisplayFormatGroup(DisplayFormatGroupType type, IEnumerable<DisplayFormatItem> formatGroupSource) {
            this.type = type;
            this.formatStrings = new List<string>();

            if (type == DisplayFormatGroupType.DateTime) 
                formatStrings.AddRange(PatternUtils.GetCustomDateTimeFormats());
            
            foreach (DisplayFormatItem item in formatGroupSource)
                formatStrings.Add(item.Value);
            
            if (type == DisplayFormatGroupType.DateTime) 
                formatStrings.AddRange(CultureInfo.CurrentCulture.DateTimeFormat.GetAllDateTimePatterns());
        }

        /// <summary>
        /// The localized group name is what a combo box shows for this group. A type value with no
        /// case here throws instead of showing a blank entry.
        /// </summary>
        public override string ToString() {
            switch (type) {
                case DisplayFormatGroupType.Currency:
                    return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatComboBox_Currency);
                case DisplayFormatGroupType.Custom:
                    return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatComboBox_Custom);
                case DisplayFormatGroupType.DateTime:
                    return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatComboBox_DateTime);
                case DisplayFormatGroupType.General:
                    return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatComboBox_Default);
                case DisplayFormatGroupType.Number:
                    return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatComboBox_Number);
                case DisplayFormatGroupType.Percent:
                    return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatComboBox_Percent);
                case DisplayFormatGroupType.Special:
                    return ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_FormatComboBox_Special);
                default:
                    throw new NotImplementedException("Unknown DisplayFormatGroupType: " + type);
            }
        }
    }
    #endregion PlaceholdersInformation
}
