/*
 * Trigger extension for the standard WPF GridSplitter, built on ThumbTriggerExtension, that
 * exposes six GridSplitter dependency properties as typed accessors. Each getter calls GetValue
 * with the GridSplitter property key and typeof(GridSplitter) as owner. Each setter forwards the
 * value to SetValue under the same key, with no checks in between. MarginThumbTriggerExtension
 * derives from this class, so its triggers get these six setters as well.
 */
namespace System.Windows.Controls.TypedStyles {
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives.TypedStyles;
	using System.Windows.Controls.TypedStyles.Native;
	using System.ComponentModel;

	public class GridSplitterTriggerExtension : ThumbTriggerExtension {
		/// <summary>
		/// The double is handed to SetValue as is; nothing here rejects zero, negative or NaN
		/// values.
		/// </summary>
		[Description("Gets or sets the minimum distance that a user must drag a mouse to resize rows or columns with a \"System.Windows.Controls.GridSplitter\"  control. ")]
		public double DragIncrement {
			get { return this.GetValue<double>(GridSplitter.DragIncrementProperty, typeof(GridSplitter)); }
			set { SetValue(GridSplitter.DragIncrementProperty, value); }
		}
		[Description("Gets or sets the distance that each press of an arrow key moves a \"System.Windows.Controls.GridSplitter\"  control. ")]
		public double KeyboardIncrement {
			get { return this.GetValue<double>(GridSplitter.KeyboardIncrementProperty, typeof(GridSplitter)); }
			set { SetValue(GridSplitter.KeyboardIncrementProperty, value); }
		}
		/// <summary>
		/// Takes a Style object rather than a markup extension, so a nested style is set here as a
		/// plain value.
		/// </summary>
		[Description("Gets or sets the style that customizes the appearance, effects, or other style characteristics for the \"System.Windows.Controls.GridSplitter\"  control preview indicator that is displayed when the \"System.Windows.Controls.GridSplitter.ShowsPreview\"  property is set to true. ")]
		public Style PreviewStyle {
			get { return this.GetValue<Style>(GridSplitter.PreviewStyleProperty, typeof(GridSplitter)); }
			set { SetValue(GridSplitter.PreviewStyleProperty, value); }
		}
		/// <summary>
		/// ResizeBehavior and ResizeDirection together decide which rows or columns a drag changes.
		/// For example, Columns with PreviousAndNext resizes the column on each side of the
		/// splitter.
		/// </summary>
		[Description("Gets or sets which columns or rows are resized relative to the column or row for which the \"System.Windows.Controls.GridSplitter\"  control is defined. ")]
		public GridResizeBehavior ResizeBehavior {
			get { return this.GetValue<GridResizeBehavior>(GridSplitter.ResizeBehaviorProperty, typeof(GridSplitter)); }
			set { SetValue(GridSplitter.ResizeBehaviorProperty, value); }
		}
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.GridSplitter\"  control resizes rows or columns.  ")]
		public GridResizeDirection ResizeDirection {
			get { return this.GetValue<GridResizeDirection>(GridSplitter.ResizeDirectionProperty, typeof(GridSplitter)); }
			set { SetValue(GridSplitter.ResizeDirectionProperty, value); }
		}
		/// <summary>
		/// This flag and PreviewStyle above work as a pair, since the preview style only shows
		/// while the flag is true.
		/// </summary>
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.GridSplitter\"  control updates the column or row size as the user drags the control. ")]
		public bool ShowsPreview {
			get { return this.GetValue<bool>(GridSplitter.ShowsPreviewProperty, typeof(GridSplitter)); }
			set { SetValue(GridSplitter.ShowsPreviewProperty, value); }
		}
	}
}
