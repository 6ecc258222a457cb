/*
 * Exposes four drawing-object behaviors of a spreadsheet options object (Source) as WPF dependency
 * properties: Move, Resize, ChangeZOrder and Rotate. Setting one runs its change callback, which
 * hands an assignment of the same member on Source to UpdateSourceProperty. UpdateSourceProperties
 * copies only non-default values to Source, while UpdateProperty and UpdateAllProperties read
 * values back from Source. The registered names must match the strings tested in UpdateProperty.
 */
using System.Windows;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Native;
using DevExpress.XtraSpreadsheet;
namespace DevExpress.Xpf.Spreadsheet
{
    public class SpreadsheetDrawingBehaviorOptions : SpreadsheetOptionsBase<DevExpress.XtraSpreadsheet.SpreadsheetDrawingBehaviorOptions>
    {
        /// <summary>
        /// All four properties default to DocumentCapability.Default. Each static callback routes
        /// the change to the instance handler, with the new value cast back to DocumentCapability.
        /// </summary>
        public static readonly DependencyProperty MoveProperty = DependencyProperty.Register("Move", typeof(DocumentCapability), typeof(SpreadsheetDrawingBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetDrawingBehaviorOptions)d).OnMoveChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty ResizeProperty = DependencyProperty.Register("Resize", typeof(DocumentCapability), typeof(SpreadsheetDrawingBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetDrawingBehaviorOptions)d).OnResizeChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty ChangeZOrderProperty = DependencyProperty.Register("ChangeZOrder", typeof(DocumentCapability), typeof(SpreadsheetDrawingBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetDrawingBehaviorOptions)d).OnChangeZOrderChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty RotateProperty = DependencyProperty.Register("Rotate", typeof(DocumentCapability), typeof(SpreadsheetDrawingBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetDrawingBehaviorOptions)d).OnRotateChanged((DocumentCapability)e.NewValue)));

        public DocumentCapability Move
        {
            get { return (DocumentCapability)GetValue(MoveProperty); }
            set { SetValue(MoveProperty, value); }
        }
        public DocumentCapability Resize
        {
            get { return (DocumentCapability)GetValue(ResizeProperty); }
            set { SetValue(ResizeProperty, value); }
        }
        public DocumentCapability ChangeZOrder
        {
            get { return (DocumentCapability)GetValue(ChangeZOrderProperty); }
            set { SetValue(ChangeZOrderProperty, value); }
        }
        public DocumentCapability Rotate
        {
            get { return (DocumentCapability)GetValue(RotateProperty); }
            set { SetValue(RotateProperty, value); }
        }

        /// <summary>
        /// Each handler passes UpdateSourceProperty a lambda that assigns one Source member, rather
        /// than writing Source itself; the captured value is the one the callback received.
        /// </summary>
        void OnMoveChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Move = value);
        }
        void OnResizeChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Resize = value);
        }
        void OnChangeZOrderChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.ChangeZOrder = value);
        }
        void OnRotateChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Rotate = value);
        }

        /// <summary>
        /// A property still equal to GetDefaultValue (registered as DocumentCapability.Default) is
        /// not copied, so Source keeps whatever it already had for it. With only Rotate changed,
        /// Source.Rotate is the single assignment made.
        /// </summary>
        protected override void UpdateSourceProperties()
        {
            if (this.Move != (DocumentCapability)GetDefaultValue(MoveProperty))
                Source.Move = this.Move;
            if (this.Resize != (DocumentCapability)GetDefaultValue(ResizeProperty))
                Source.Resize = this.Resize;
            if (this.ChangeZOrder != (DocumentCapability)GetDefaultValue(ChangeZOrderProperty))
                Source.ChangeZOrder = this.ChangeZOrder;
            if (this.Rotate != (DocumentCapability)GetDefaultValue(RotateProperty))
                Source.Rotate = this.Rotate;
        }
        /// <summary>
        /// Unrecognised names fall through without effect. SetCurrentValue updates the effective
        /// value without discarding a binding on the property, and the change callback still runs.
        /// </summary>
        protected override void UpdateProperty(string propertyName, object value)
        {
            if (propertyName == "Move")
                this.SetCurrentValue(MoveProperty, value);
            else if (propertyName == "Resize")
                this.SetCurrentValue(ResizeProperty, value);
            else if (propertyName == "ChangeZOrder")
                this.SetCurrentValue(ChangeZOrderProperty, value);
            else if (propertyName == "Rotate")
                this.SetCurrentValue(RotateProperty, value);
        }
        /// <summary>
        /// Pulls all four values from Source as local values, in the order listed. Any value that
        /// differs from the current one triggers its callback on the way in, which passes it back
        /// to UpdateSourceProperty.
        /// </summary>
        protected override void UpdateAllProperties()
        {
            this.Move = Source.Move;
            this.Resize = Source.Resize;
            this.ChangeZOrder = Source.ChangeZOrder;
            this.Rotate = Source.Rotate;
        }
    }
}
