/*
 * Wraps the selection settings of a spreadsheet options object (Source) as WPF dependency
 * properties with their own typed defaults: two booleans default to true, HideSelection defaults
 * to false, and there are two enum modes. Each property's change callback passes an assignment of
 * the matching Source member to UpdateSourceProperty. UpdateSourceProperties sends only values
 * that differ from their defaults, while UpdateProperty and UpdateAllProperties copy values from
 * Source into the properties. The wrapped options type is SpreadsheetSelectionOptions, although
 * this class's name adds "Behavior".
 */
using System.Windows;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Native;
using DevExpress.XtraSpreadsheet;
namespace DevExpress.Xpf.Spreadsheet
{
    public class SpreadsheetSelectionBehaviorOptions : SpreadsheetOptionsBase<DevExpress.XtraSpreadsheet.SpreadsheetSelectionOptions>
    {
        /// <summary>
        /// The defaults differ per property: true, true, ShowSelectionMode.Focus,
        /// MoveActiveCellModeOnEnterPress.Down and false. UpdateSourceProperties compares against
        /// GetDefaultValue for each property, so changing a default here can change which values
        /// get pushed to Source.
        /// </summary>
        public static readonly DependencyProperty AllowMultiSelectionProperty = DependencyProperty.Register("AllowMultiSelection", typeof(bool), typeof(SpreadsheetSelectionBehaviorOptions), new FrameworkPropertyMetadata(true, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetSelectionBehaviorOptions)d).OnAllowMultiSelectionChanged((bool)e.NewValue)));
        public static readonly DependencyProperty AllowExtendSelectionProperty = DependencyProperty.Register("AllowExtendSelection", typeof(bool), typeof(SpreadsheetSelectionBehaviorOptions), new FrameworkPropertyMetadata(true, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetSelectionBehaviorOptions)d).OnAllowExtendSelectionChanged((bool)e.NewValue)));
        public static readonly DependencyProperty ShowSelectionModeProperty = DependencyProperty.Register("ShowSelectionMode", typeof(ShowSelectionMode), typeof(SpreadsheetSelectionBehaviorOptions), new FrameworkPropertyMetadata(ShowSelectionMode.Focus, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetSelectionBehaviorOptions)d).OnShowSelectionModeChanged((ShowSelectionMode)e.NewValue)));
        public static readonly DependencyProperty MoveActiveCellModeProperty = DependencyProperty.Register("MoveActiveCellMode", typeof(MoveActiveCellModeOnEnterPress), typeof(SpreadsheetSelectionBehaviorOptions), new FrameworkPropertyMetadata(MoveActiveCellModeOnEnterPress.Down, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetSelectionBehaviorOptions)d).OnMoveActiveCellModeChanged((MoveActiveCellModeOnEnterPress)e.NewValue)));
        public static readonly DependencyProperty HideSelectionProperty = DependencyProperty.Register("HideSelection", typeof(bool), typeof(SpreadsheetSelectionBehaviorOptions), new FrameworkPropertyMetadata(false, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetSelectionBehaviorOptions)d).OnHideSelectionChanged((bool)e.NewValue)));

        public bool AllowMultiSelection
        {
            get { return (bool)GetValue(AllowMultiSelectionProperty); }
            set { SetValue(AllowMultiSelectionProperty, value); }
        }
        public bool AllowExtendSelection
        {
            get { return (bool)GetValue(AllowExtendSelectionProperty); }
            set { SetValue(AllowExtendSelectionProperty, value); }
        }
        public ShowSelectionMode ShowSelectionMode
        {
            get { return (ShowSelectionMode)GetValue(ShowSelectionModeProperty); }
            set { SetValue(ShowSelectionModeProperty, value); }
        }
        public MoveActiveCellModeOnEnterPress MoveActiveCellMode
        {
            get { return (MoveActiveCellModeOnEnterPress)GetValue(MoveActiveCellModeProperty); }
            set { SetValue(MoveActiveCellModeProperty, value); }
        }
        public bool HideSelection
        {
            get { return (bool)GetValue(HideSelectionProperty); }
            set { SetValue(HideSelectionProperty, value); }
        }

        /// <summary>
        /// All five handlers follow the same pattern: the new value is captured in a lambda, and
        /// that lambda, which performs the Source assignment, is handed to UpdateSourceProperty.
        /// </summary>
        void OnAllowMultiSelectionChanged(bool value)
        {
            UpdateSourceProperty(() => Source.AllowMultiSelection = value);
        }
        void OnAllowExtendSelectionChanged(bool value)
        {
            UpdateSourceProperty(() => Source.AllowExtendSelection = value);
        }
        void OnShowSelectionModeChanged(ShowSelectionMode value)
        {
            UpdateSourceProperty(() => Source.ShowSelectionMode = value);
        }
        void OnMoveActiveCellModeChanged(MoveActiveCellModeOnEnterPress value)
        {
            UpdateSourceProperty(() => Source.MoveActiveCellMode = value);
        }
        void OnHideSelectionChanged(bool value)
        {
            UpdateSourceProperty(() => Source.HideSelection = value);
        }

        /// <summary>
        /// Because each property is tested against its own default, the direction varies. With the
        /// registered defaults, AllowMultiSelection and AllowExtendSelection reach Source only when
        /// false, and HideSelection only when true. Example: with AllowMultiSelection = false and
        /// MoveActiveCellMode left at Down, Source.AllowMultiSelection is assigned and
        /// Source.MoveActiveCellMode is left untouched.
        /// </summary>
        protected override void UpdateSourceProperties()
        {
            if (this.AllowMultiSelection != (bool)GetDefaultValue(AllowMultiSelectionProperty))
                Source.AllowMultiSelection = this.AllowMultiSelection;
            if (this.AllowExtendSelection != (bool)GetDefaultValue(AllowExtendSelectionProperty))
                Source.AllowExtendSelection = this.AllowExtendSelection;
            if (this.ShowSelectionMode != (ShowSelectionMode)GetDefaultValue(ShowSelectionModeProperty))
                Source.ShowSelectionMode = this.ShowSelectionMode;
            if (this.MoveActiveCellMode != (MoveActiveCellModeOnEnterPress)GetDefaultValue(MoveActiveCellModeProperty))
                Source.MoveActiveCellMode = this.MoveActiveCellMode;
            if (this.HideSelection != (bool)GetDefaultValue(HideSelectionProperty))
                Source.HideSelection = this.HideSelection;
        }
        /// <summary>
        /// Property names are matched as exact, case-sensitive strings; an unknown name leaves
        /// every property unchanged. SetCurrentValue keeps any binding on the target property and
        /// still raises its change callback.
        /// </summary>
        protected override void UpdateProperty(string propertyName, object value)
        {
            if (propertyName == "AllowMultiSelection")
                this.SetCurrentValue(AllowMultiSelectionProperty, value);
            else if (propertyName == "AllowExtendSelection")
                this.SetCurrentValue(AllowExtendSelectionProperty, value);
            else if (propertyName == "ShowSelectionMode")
                this.SetCurrentValue(ShowSelectionModeProperty, value);
            else if (propertyName == "MoveActiveCellMode")
                this.SetCurrentValue(MoveActiveCellModeProperty, value);
            else if (propertyName == "HideSelection")
                this.SetCurrentValue(HideSelectionProperty, value);
        }
        /// <summary>
        /// Every Source member is copied in as a local value through the setters. Values that
        /// differ from the current ones fire their callbacks and so pass back through
        /// UpdateSourceProperty.
        /// </summary>
        protected override void UpdateAllProperties()
        {
            this.AllowMultiSelection = Source.AllowMultiSelection;
            this.AllowExtendSelection = Source.AllowExtendSelection;
            this.ShowSelectionMode = Source.ShowSelectionMode;
            this.MoveActiveCellMode = Source.MoveActiveCellMode;
            this.HideSelection = Source.HideSelection;
        }
    }
}
