/*
 * Exposes SeriesLabel dependency properties as typed CLR properties on a trigger extension, so
 * markup can name them directly. Each property is a thin pair. The getter calls the inherited
 * GetValue<T> with the property identifier and the SeriesLabel type. The setter hands the same
 * identifier and the new value to SetValue. No fields are declared here, so whatever those calls
 * record is held through the inherited ChartTextElementTriggerExtension members.
 */
using System.Collections.ObjectModel;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Only SeriesLabel-specific wrappers are declared here; everything else the trigger can
	/// address comes from ChartTextElementTriggerExtension.
	/// </summary>
	public class SeriesLabelTriggerExtension : ChartTextElementTriggerExtension {
		/// <summary>
		/// The DXTypedStyleDescription attribute repeats the SeriesLabel member name by string, but
		/// the accessors themselves use only the identifier and the owner type, so renaming one
		/// does not update the other.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(SeriesLabel), "ConnectorThickness")]
		public int ConnectorThickness {
			// Getter and setter must name the same identifier; if they differed, a value written
			// through this member would not be the one read back.
			get { return GetValue<int>(SeriesLabel.ConnectorThicknessProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.ConnectorThicknessProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(SeriesLabel), "ConnectorVisible")]
		public bool ConnectorVisible {
			get { return GetValue<bool>(SeriesLabel.ConnectorVisibleProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.ConnectorVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SeriesLabel), "Indent")]
		[Category("Presentation")]
		public int Indent {
			get { return GetValue<int>(SeriesLabel.IndentProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.IndentProperty, value); }
		}
		/// <summary>
		/// Items is hidden from the property grid and from IntelliSense but stays public, so code
		/// and markup that already name it keep compiling.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(SeriesLabel), "Items")]
		public ObservableCollection<SeriesLabelItem> Items {
			get { return GetValue<ObservableCollection<SeriesLabelItem>>(SeriesLabel.ItemsProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.ItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SeriesLabel), "RenderMode")]
		[Category("Presentation")]
		public LabelRenderMode RenderMode {
			get { return GetValue<LabelRenderMode>(SeriesLabel.RenderModeProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.RenderModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SeriesLabel), "ResolveOverlappingMode")]
		[Category("Behavior")]
		public ResolveOverlappingMode ResolveOverlappingMode {
			get { return GetValue<ResolveOverlappingMode>(SeriesLabel.ResolveOverlappingModeProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.ResolveOverlappingModeProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(SeriesLabel), "TextOrientation")]
		public TextOrientation TextOrientation {
			get { return GetValue<TextOrientation>(SeriesLabel.TextOrientationProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.TextOrientationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SeriesLabel), "TextPattern")]
		[Category("Presentation")]
		public string TextPattern {
			get { return GetValue<string>(SeriesLabel.TextPatternProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.TextPatternProperty, value); }
		}
		/// <summary>
		/// Visible is marked obsolete with the error flag false, so using it compiles with a
		/// warning only. It is also hidden from designers and IntelliSense.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesLabel), "Visible")]
		[Browsable(false)]
		[System.Obsolete("The SeriesLabel.Visible property is obsolete now. Use the Series.LabelsVisibility property instead.", false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Category("Behavior")]
		public bool Visible {
			get { return GetValue<bool>(SeriesLabel.VisibleProperty, typeof(SeriesLabel)); }
			set { SetValue(DevExpress.Xpf.Charts.SeriesLabel.VisibleProperty, value); }
		}
	}
}
