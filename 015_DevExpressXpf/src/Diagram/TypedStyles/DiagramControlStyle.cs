#pragma warning disable 1591

namespace DevExpress.Xpf.Diagram.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Automation.Peers;
	using System.Windows.Automation;
	using System.Windows.Media;
	using System.Windows.Media.Effects;
	using System.Windows.Diagnostics;
	using System.Windows.Controls.Primitives;
	using DevExpress.Diagram.Core;
	using System.Windows.Controls;
	using System.Drawing.Printing;
	using DevExpress.Diagram.Core.Layout.Native;
	using System.Windows.Markup;
	using System.ComponentModel;
	using DevExpress.Diagram.Core.Native;
	using DevExpress.Diagram.Core.Shapes;
	using DevExpress.Diagram.Core.Shapes.Basic;
	using DevExpress.Diagram.Core.Shapes.Native;
	using DevExpress.Diagram.Core.Themes;
	using DevExpress.Diagram.Core.Layout;

	
	/// <summary>
	/// Derives from the typed ControlStyle base, which does all storage; this class declares no
	/// fields, so it keeps no state of its own and every member is a thin forward into the base,
	/// keyed by a DiagramControl dependency property or routed event.
	/// </summary>
	public class DiagramControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Reports DiagramControl as the type this style applies to. It is the same type each
		/// getter below passes to GetValue, so the two must be kept in step if the target type ever
		/// changes.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(global::DevExpress.Xpf.Diagram.DiagramControl);
		}
		
		/// <summary>
		/// BrowsableAttribute(false) keeps ActiveTool out of property grids while it stays usable
		/// from code and markup. Its type is DiagramTool, shared by the other tool properties in
		/// this class, so any of those tool objects can be assigned here.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ActiveTool")]
		public DevExpress.Diagram.Core.DiagramTool ActiveTool {
			// The generic argument fixes the result type to DiagramTool; the key is
			// ActiveToolProperty, and the second argument names DiagramControl as the type that
			// declares it.
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTool>(global::DevExpress.Xpf.Diagram.DiagramControl.ActiveToolProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			// The incoming DiagramTool goes to SetValue under ActiveToolProperty; no check or
			// conversion happens in this class.
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ActiveToolProperty, value); }
		}
		
		/// <summary>
		/// Holds a markup extension, for example a Binding or a resource reference, both of which
		/// derive from MarkupExtension, as the source for the same ActiveToolProperty key that
		/// ActiveTool uses.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ActiveTool")]
		public MarkupExtension ActiveTool_Source {
			// GetSource_ takes only the key; unlike GetValue it has no type argument, because
			// every source is returned as a MarkupExtension.
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ActiveToolProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ActiveToolProperty, value); }
		}
		
		/// <summary>
		/// ObsoleteAttribute with false makes each use a compiler warning rather than an error, and
		/// EditorBrowsableState.Never hides the member from code completion. The message names
		/// AllowPropertiesPanel, which is stored under its own key, AllowPropertiesPanelProperty,
		/// so values set here and there are held apart.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never)]
		[ObsoleteAttribute("Use the AllowPropertiesPanel property instead.", false)]
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "AllowDiagramProperties")]
		public bool AllowDiagramProperties {
			// Reads a bool under AllowDiagramPropertiesProperty; since bool is a value type the
			// result can never be null.
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.AllowDiagramPropertiesProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.AllowDiagramPropertiesProperty, value); }
		}
		
		/// <summary>
		/// The _Source twin repeats all four attributes of its value property, so both members are
		/// hidden and warned about together while still pointing at AllowDiagramPropertiesProperty.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never)]
		[ObsoleteAttribute("Use the AllowPropertiesPanel property instead.", false)]
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "AllowDiagramProperties")]
		public MarkupExtension AllowDiagramProperties_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.AllowDiagramPropertiesProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.AllowDiagramPropertiesProperty, value); }
		}
		
		/// <summary>
		/// A bool option with no category or visibility attributes, so it shows in property grids
		/// under the default grouping. Assigning true passes true to SetValue under
		/// AllowEmptySelectionProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "AllowEmptySelection")]
		public bool AllowEmptySelection {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.AllowEmptySelectionProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.AllowEmptySelectionProperty, value); }
		}
		
		/// <summary>
		/// Source twin for AllowEmptySelection; a markup extension stored here targets the same key
		/// as the bool value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "AllowEmptySelection")]
		public MarkupExtension AllowEmptySelection_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.AllowEmptySelectionProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.AllowEmptySelectionProperty, value); }
		}
		
		/// <summary>
		/// The property named by the Obsolete message on AllowDiagramProperties. It has its own key
		/// and carries no hiding attributes, so it stays visible in editors and property grids.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "AllowPropertiesPanel")]
		public bool AllowPropertiesPanel {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.AllowPropertiesPanelProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.AllowPropertiesPanelProperty, value); }
		}
		
		/// <summary>
		/// Source twin for AllowPropertiesPanel, keyed on AllowPropertiesPanelProperty and not on
		/// the obsolete property's key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "AllowPropertiesPanel")]
		public MarkupExtension AllowPropertiesPanel_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.AllowPropertiesPanelProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.AllowPropertiesPanelProperty, value); }
		}
		
		/// <summary>
		/// CategoryAttribute("Diagram Paint") groups this with the page and print background
		/// templates below in property grids that honor categories. The value is a DataTemplate, a
		/// reference type, so null can be assigned.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "BackgroundTemplate")]
		public DataTemplate BackgroundTemplate {
			get { return this.GetValue<DataTemplate>(global::DevExpress.Xpf.Diagram.DiagramControl.BackgroundTemplateProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.BackgroundTemplateProperty, value); }
		}
		
		/// <summary>
		/// Source twin for BackgroundTemplate; it carries the same category so the value and its
		/// source appear side by side.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "BackgroundTemplate")]
		public MarkupExtension BackgroundTemplate_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.BackgroundTemplateProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.BackgroundTemplateProperty, value); }
		}
		
		/// <summary>
		/// A double margin with no category attribute. Any double, negative or NaN included, is
		/// passed straight to SetValue, as this class does no range checks.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "BringIntoViewMargin")]
		public double BringIntoViewMargin {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.BringIntoViewMarginProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.BringIntoViewMarginProperty, value); }
		}
		
		/// <summary>
		/// Source twin for BringIntoViewMargin, sharing BringIntoViewMarginProperty as its key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "BringIntoViewMargin")]
		public MarkupExtension BringIntoViewMargin_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.BringIntoViewMarginProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.BringIntoViewMarginProperty, value); }
		}
		
		/// <summary>
		/// An enum-typed option in the Options category. Its attributes are listed in the reverse
		/// order of its twin's, which has no effect because attribute order carries no meaning in
		/// C#.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CanvasSizeMode")]
		[CategoryAttribute("Options")]
		public CanvasSizeMode CanvasSizeMode {
			get { return this.GetValue<CanvasSizeMode>(global::DevExpress.Xpf.Diagram.DiagramControl.CanvasSizeModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.CanvasSizeModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for CanvasSizeMode, keyed on CanvasSizeModeProperty.
		/// </summary>
		[CategoryAttribute("Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CanvasSizeMode")]
		public MarkupExtension CanvasSizeMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.CanvasSizeModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.CanvasSizeModeProperty, value); }
		}
		
		/// <summary>
		/// First of three circular layout settings in the Layout category: spacing, order and start
		/// angle each have their own key, so setting one leaves the others untouched.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutNodesSpacing")]
		public double CircularLayoutNodesSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutNodesSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutNodesSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for CircularLayoutNodesSpacing; the Layout category matches its value
		/// property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutNodesSpacing")]
		[CategoryAttribute("Layout")]
		public MarkupExtension CircularLayoutNodesSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutNodesSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutNodesSpacingProperty, value); }
		}
		
		/// <summary>
		/// Typed by the CircularLayoutOrder enum, whose name matches the property name; inside the
		/// property the type name refers to the enum and not to the property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutOrder")]
		[CategoryAttribute("Layout")]
		public CircularLayoutOrder CircularLayoutOrder {
			get { return this.GetValue<CircularLayoutOrder>(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutOrderProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutOrderProperty, value); }
		}
		
		/// <summary>
		/// Source twin for CircularLayoutOrder, keyed on CircularLayoutOrderProperty.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutOrder")]
		public MarkupExtension CircularLayoutOrder_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutOrderProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutOrderProperty, value); }
		}
		
		/// <summary>
		/// A double read and written as is; this class applies no unit conversion or normalisation,
		/// so 370 is stored as 370, not wrapped to 10.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutStartAngle")]
		[CategoryAttribute("Layout")]
		public double CircularLayoutStartAngle {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutStartAngleProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutStartAngleProperty, value); }
		}
		
		/// <summary>
		/// Source twin for CircularLayoutStartAngle.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutStartAngle")]
		public MarkupExtension CircularLayoutStartAngle_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutStartAngleProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutStartAngleProperty, value); }
		}
		
		/// <summary>
		/// Another tool slot typed DiagramTool and hidden from property grids like ActiveTool. It
		/// has its own key, so assigning ConnectorTool does not change ActiveTool at this level.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ConnectorTool")]
		public DevExpress.Diagram.Core.DiagramTool ConnectorTool {
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTool>(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectorToolProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectorToolProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ConnectorTool, also hidden from property grids.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ConnectorTool")]
		public MarkupExtension ConnectorTool_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectorToolProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectorToolProperty, value); }
		}
		
		/// <summary>
		/// A DataTemplate for the page background in the Diagram Paint group. It and
		/// DiagramPageBackgroundTemplateSelector are separate keys, so a style may set either or
		/// both.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DiagramPageBackgroundTemplate")]
		public DataTemplate DiagramPageBackgroundTemplate {
			get { return this.GetValue<DataTemplate>(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateProperty, value); }
		}
		
		/// <summary>
		/// Source twin for DiagramPageBackgroundTemplate.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DiagramPageBackgroundTemplate")]
		public MarkupExtension DiagramPageBackgroundTemplate_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateProperty, value); }
		}
		
		/// <summary>
		/// A DataTemplateSelector paired with the template above; it is stored under
		/// DiagramPageBackgroundTemplateSelectorProperty, a key distinct from the template's.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DiagramPageBackgroundTemplateSelector")]
		public DataTemplateSelector DiagramPageBackgroundTemplateSelector {
			get { return this.GetValue<DataTemplateSelector>(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateSelectorProperty, value); }
		}
		
		/// <summary>
		/// Source twin for DiagramPageBackgroundTemplateSelector.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DiagramPageBackgroundTemplateSelector")]
		public MarkupExtension DiagramPageBackgroundTemplateSelector_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateSelectorProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateSelectorProperty, value); }
		}
		
		/// <summary>
		/// Typed object, so any value, a string, a stream or null, compiles here; the getter calls
		/// GetValue&lt;object&gt;, which places no constraint on the stored value. Hidden from
		/// property grids.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DocumentSource")]
		public object DocumentSource {
			get { return this.GetValue<object>(global::DevExpress.Xpf.Diagram.DiagramControl.DocumentSourceProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.DocumentSourceProperty, value); }
		}
		
		/// <summary>
		/// Source twin for DocumentSource, hidden like its value property.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DocumentSource")]
		public MarkupExtension DocumentSource_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.DocumentSourceProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.DocumentSourceProperty, value); }
		}
		
		/// <summary>
		/// Tool slot hidden from property grids; EllipseTool, HexagonTool, RectangleTool and
		/// RightTriangleTool follow the same shape with separate keys.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "EllipseTool")]
		public DevExpress.Diagram.Core.DiagramTool EllipseTool {
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTool>(global::DevExpress.Xpf.Diagram.DiagramControl.EllipseToolProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.EllipseToolProperty, value); }
		}
		
		/// <summary>
		/// Source twin for EllipseTool.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "EllipseTool")]
		public MarkupExtension EllipseTool_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.EllipseToolProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.EllipseToolProperty, value); }
		}
		
		/// <summary>
		/// A bool flag with no category. Its key is EnableProportionalResizingProperty, distinct
		/// from ResizingModeProperty further down, so the two are set independently here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "EnableProportionalResizing")]
		public bool EnableProportionalResizing {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.EnableProportionalResizingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.EnableProportionalResizingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for EnableProportionalResizing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "EnableProportionalResizing")]
		public MarkupExtension EnableProportionalResizing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.EnableProportionalResizingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.EnableProportionalResizingProperty, value); }
		}
		
		/// <summary>
		/// First of two export settings in the Export category. The double goes to SetValue
		/// unchanged; for example 300 is stored as 300.0.
		/// </summary>
		[CategoryAttribute("Export")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ExportDPI")]
		public double ExportDPI {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.ExportDPIProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ExportDPIProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ExportDPI.
		/// </summary>
		[CategoryAttribute("Export")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ExportDPI")]
		public MarkupExtension ExportDPI_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ExportDPIProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ExportDPIProperty, value); }
		}
		
		/// <summary>
		/// Export scale as a double. It is stored apart from ExportDPI, so a style can set one and
		/// leave the other at the control's own value.
		/// </summary>
		[CategoryAttribute("Export")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ExportScale")]
		public double ExportScale {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.ExportScaleProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ExportScaleProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ExportScale.
		/// </summary>
		[CategoryAttribute("Export")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ExportScale")]
		public MarkupExtension ExportScale_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ExportScaleProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ExportScaleProperty, value); }
		}
		
		/// <summary>
		/// A string, so null and empty strings are both legal values here and pass straight to
		/// SetValue under FileDialogFilterProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "FileDialogFilter")]
		public string FileDialogFilter {
			get { return this.GetValue<string>(global::DevExpress.Xpf.Diagram.DiagramControl.FileDialogFilterProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.FileDialogFilterProperty, value); }
		}
		
		/// <summary>
		/// Source twin for FileDialogFilter.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "FileDialogFilter")]
		public MarkupExtension FileDialogFilter_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.FileDialogFilterProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.FileDialogFilterProperty, value); }
		}
		
		/// <summary>
		/// A WPF Thickness struct with four sides; new Thickness(10) sets all four to 10, while new
		/// Thickness(10, 0, 10, 0) sets only left and right.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "FitToDrawingMargin")]
		public Thickness FitToDrawingMargin {
			get { return this.GetValue<Thickness>(global::DevExpress.Xpf.Diagram.DiagramControl.FitToDrawingMarginProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.FitToDrawingMarginProperty, value); }
		}
		
		/// <summary>
		/// Source twin for FitToDrawingMargin.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "FitToDrawingMargin")]
		public MarkupExtension FitToDrawingMargin_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.FitToDrawingMarginProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.FitToDrawingMarginProperty, value); }
		}
		
		/// <summary>
		/// Distance as a double with no category; it is one of two glue distances, each with its
		/// own key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "GlueToConnectionPointDistance")]
		public double GlueToConnectionPointDistance {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToConnectionPointDistanceProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToConnectionPointDistanceProperty, value); }
		}
		
		/// <summary>
		/// Source twin for GlueToConnectionPointDistance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "GlueToConnectionPointDistance")]
		public MarkupExtension GlueToConnectionPointDistance_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToConnectionPointDistanceProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToConnectionPointDistanceProperty, value); }
		}
		
		/// <summary>
		/// The second glue distance, stored under GlueToItemDistanceProperty, apart from the
		/// connection point distance above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "GlueToItemDistance")]
		public double GlueToItemDistance {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToItemDistanceProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToItemDistanceProperty, value); }
		}
		
		/// <summary>
		/// Source twin for GlueToItemDistance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "GlueToItemDistance")]
		public MarkupExtension GlueToItemDistance_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToItemDistanceProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.GlueToItemDistanceProperty, value); }
		}
		
		/// <summary>
		/// Nullable&lt;Size&gt;, so unlike LineJumpSize and PageSize it can hold null. A caller
		/// reading it must check HasValue before using Value, or the read throws
		/// InvalidOperationException.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "GridSize")]
		public Nullable<Size> GridSize {
			// The type argument is Nullable<Size>, not Size, so a null stored under
			// GridSizeProperty is a valid result of this getter.
			get { return this.GetValue<Nullable<Size>>(global::DevExpress.Xpf.Diagram.DiagramControl.GridSizeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.GridSizeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for GridSize.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "GridSize")]
		public MarkupExtension GridSize_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.GridSizeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.GridSizeProperty, value); }
		}
		
		/// <summary>
		/// Tool slot hidden from property grids, keyed on HexagonToolProperty.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "HexagonTool")]
		public DevExpress.Diagram.Core.DiagramTool HexagonTool {
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTool>(global::DevExpress.Xpf.Diagram.DiagramControl.HexagonToolProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.HexagonToolProperty, value); }
		}
		
		/// <summary>
		/// Source twin for HexagonTool.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "HexagonTool")]
		public MarkupExtension HexagonTool_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.HexagonToolProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.HexagonToolProperty, value); }
		}
		
		/// <summary>
		/// A bool in the Layout category next to PaperKind and PageSize; it is stored under its own
		/// key, so setting it does not rewrite PageSize here.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Landscape")]
		public bool Landscape {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.LandscapeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.LandscapeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for Landscape.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Landscape")]
		public MarkupExtension Landscape_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.LandscapeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.LandscapeProperty, value); }
		}
		
		/// <summary>
		/// First of three line jump settings in the Layout category: placement, size and style are
		/// stored under separate keys.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "LineJumpPlacement")]
		public LineJumpPlacement LineJumpPlacement {
			get { return this.GetValue<LineJumpPlacement>(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpPlacementProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpPlacementProperty, value); }
		}
		
		/// <summary>
		/// Source twin for LineJumpPlacement.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "LineJumpPlacement")]
		public MarkupExtension LineJumpPlacement_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpPlacementProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpPlacementProperty, value); }
		}
		
		/// <summary>
		/// A plain Size with no null case, unlike GridSize; for example new Size(8, 4) passes width
		/// 8 and height 4 to SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "LineJumpSize")]
		[CategoryAttribute("Layout")]
		public Size LineJumpSize {
			get { return this.GetValue<Size>(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpSizeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpSizeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for LineJumpSize.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "LineJumpSize")]
		public MarkupExtension LineJumpSize_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpSizeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpSizeProperty, value); }
		}
		
		/// <summary>
		/// The property is named LineJumpStyle but its type is LineJumpDescription; the key follows
		/// the property name, LineJumpStyleProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "LineJumpStyle")]
		[CategoryAttribute("Layout")]
		public LineJumpDescription LineJumpStyle {
			get { return this.GetValue<LineJumpDescription>(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpStyleProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpStyleProperty, value); }
		}
		
		/// <summary>
		/// Source twin for LineJumpStyle.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "LineJumpStyle")]
		[CategoryAttribute("Layout")]
		public MarkupExtension LineJumpStyle_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpStyleProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.LineJumpStyleProperty, value); }
		}
		
		/// <summary>
		/// Upper zoom bound as a double. MinZoomFactor and ZoomFactor use separate keys, and this
		/// class makes no comparison between them, so each value reaches SetValue as given.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MaxZoomFactor")]
		public double MaxZoomFactor {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.MaxZoomFactorProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MaxZoomFactorProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MaxZoomFactor.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MaxZoomFactor")]
		public MarkupExtension MaxZoomFactor_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MaxZoomFactorProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MaxZoomFactorProperty, value); }
		}
		
		/// <summary>
		/// The type is written out as DevExpress.Diagram.Core.MeasureUnit and matches the property
		/// name; the key is MeasureUnitProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MeasureUnit")]
		public DevExpress.Diagram.Core.MeasureUnit MeasureUnit {
			get { return this.GetValue<DevExpress.Diagram.Core.MeasureUnit>(global::DevExpress.Xpf.Diagram.DiagramControl.MeasureUnitProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MeasureUnitProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MeasureUnit.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MeasureUnit")]
		public MarkupExtension MeasureUnit_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MeasureUnitProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MeasureUnitProperty, value); }
		}
		
		/// <summary>
		/// Start of the mind map tree layout group in the Layout category. Its connector routing
		/// uses TreeConnectorsRouting, the same enum as TipOverTreeLayoutConnectorsRouting and
		/// TreeLayoutConnectorsRouting, but each is stored under its own key.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutConnectorsRouting")]
		public TreeConnectorsRouting MindMapTreeLayoutConnectorsRouting {
			get { return this.GetValue<TreeConnectorsRouting>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutConnectorsRoutingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutConnectorsRouting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutConnectorsRouting")]
		[CategoryAttribute("Layout")]
		public MarkupExtension MindMapTreeLayoutConnectorsRouting_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutConnectorsRoutingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Hierarchy alignment uses DevExpress.Diagram.Core.Alignment, the same type as the node
		/// and subtree alignments that follow; the three are stored separately.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutHierarchyAlignment")]
		public DevExpress.Diagram.Core.Alignment MindMapTreeLayoutHierarchyAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchyAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchyAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutHierarchyAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutHierarchyAlignment")]
		public MarkupExtension MindMapTreeLayoutHierarchyAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchyAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchyAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Hierarchy spacing as a double, one of three mind map spacings next to node spacing and
		/// root spacing.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutHierarchySpacing")]
		public double MindMapTreeLayoutHierarchySpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchySpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchySpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutHierarchySpacing.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutHierarchySpacing")]
		public MarkupExtension MindMapTreeLayoutHierarchySpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchySpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchySpacingProperty, value); }
		}
		
		/// <summary>
		/// Node alignment, stored under MindMapTreeLayoutNodeAlignmentProperty.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutNodeAlignment")]
		public DevExpress.Diagram.Core.Alignment MindMapTreeLayoutNodeAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutNodeAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutNodeAlignment")]
		public MarkupExtension MindMapTreeLayoutNodeAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Node spacing as a double, stored apart from hierarchy and root spacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutNodeSpacing")]
		[CategoryAttribute("Layout")]
		public double MindMapTreeLayoutNodeSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutNodeSpacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutNodeSpacing")]
		[CategoryAttribute("Layout")]
		public MarkupExtension MindMapTreeLayoutNodeSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeSpacingProperty, value); }
		}
		
		/// <summary>
		/// Typed by Orientation, from the System.Windows.Controls namespace imported above, so its
		/// values are Horizontal and Vertical.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutOrientation")]
		[CategoryAttribute("Layout")]
		public Orientation MindMapTreeLayoutOrientation {
			get { return this.GetValue<Orientation>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutOrientationProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutOrientationProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutOrientation.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutOrientation")]
		public MarkupExtension MindMapTreeLayoutOrientation_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutOrientationProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutOrientationProperty, value); }
		}
		
		/// <summary>
		/// Root spacing as a double, the third of the mind map spacings.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutRootSpacing")]
		public double MindMapTreeLayoutRootSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutRootSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutRootSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutRootSpacing.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutRootSpacing")]
		public MarkupExtension MindMapTreeLayoutRootSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutRootSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutRootSpacingProperty, value); }
		}
		
		/// <summary>
		/// Typed by SplitToConnectedComponentsMode, the same enum as TipOverTreeLayoutSplitMode and
		/// TreeLayoutSplitMode, each with its own key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSplitMode")]
		[CategoryAttribute("Layout")]
		public SplitToConnectedComponentsMode MindMapTreeLayoutSplitMode {
			get { return this.GetValue<SplitToConnectedComponentsMode>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSplitModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutSplitMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSplitMode")]
		[CategoryAttribute("Layout")]
		public MarkupExtension MindMapTreeLayoutSplitMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSplitModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Subtree alignment, third Alignment value in the mind map group.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeAlignment")]
		public DevExpress.Diagram.Core.Alignment MindMapTreeLayoutSubTreeAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutSubTreeAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeAlignment")]
		public MarkupExtension MindMapTreeLayoutSubTreeAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Typed by SubTreeDefaultSplitMode, a different type from the
		/// SplitToConnectedComponentsMode used by MindMapTreeLayoutSplitMode.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeDefaultSplitMode")]
		public SubTreeDefaultSplitMode MindMapTreeLayoutSubTreeDefaultSplitMode {
			get { return this.GetValue<SubTreeDefaultSplitMode>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeDefaultSplitModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeDefaultSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutSubTreeDefaultSplitMode.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeDefaultSplitMode")]
		public MarkupExtension MindMapTreeLayoutSubTreeDefaultSplitMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeDefaultSplitModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeDefaultSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Typed by the IMindMapSubTreeSelector interface, so any implementing object, or null, can
		/// be assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeSelector")]
		[CategoryAttribute("Layout")]
		public IMindMapSubTreeSelector MindMapTreeLayoutSubTreeSelector {
			// Reading requests IMindMapSubTreeSelector as the generic argument, so the result is
			// returned as that interface type.
			get { return this.GetValue<IMindMapSubTreeSelector>(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeSelectorProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeSelectorProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MindMapTreeLayoutSubTreeSelector.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeSelector")]
		[CategoryAttribute("Layout")]
		public MarkupExtension MindMapTreeLayoutSubTreeSelector_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeSelectorProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeSelectorProperty, value); }
		}
		
		/// <summary>
		/// Drag threshold as a double with no category; it is stored apart from the glue and snap
		/// distances.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MinDragDistance")]
		public double MinDragDistance {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.MinDragDistanceProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MinDragDistanceProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MinDragDistance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MinDragDistance")]
		public MarkupExtension MinDragDistance_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MinDragDistanceProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MinDragDistanceProperty, value); }
		}
		
		/// <summary>
		/// Lower zoom bound, the counterpart of MaxZoomFactor; each bound is written independently.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MinZoomFactor")]
		public double MinZoomFactor {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.MinZoomFactorProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.MinZoomFactorProperty, value); }
		}
		
		/// <summary>
		/// Source twin for MinZoomFactor.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "MinZoomFactor")]
		public MarkupExtension MinZoomFactor_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.MinZoomFactorProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.MinZoomFactorProperty, value); }
		}
		
		/// <summary>
		/// Page margin as a Thickness with no category attribute, unlike PageSize just below, which
		/// is in Layout.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PageMargin")]
		public Thickness PageMargin {
			get { return this.GetValue<Thickness>(global::DevExpress.Xpf.Diagram.DiagramControl.PageMarginProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PageMarginProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PageMargin.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PageMargin")]
		public MarkupExtension PageMargin_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PageMarginProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PageMarginProperty, value); }
		}
		
		/// <summary>
		/// Page size as a non-nullable Size in the Layout category; it is stored apart from
		/// PaperKind and Landscape.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PageSize")]
		public Size PageSize {
			get { return this.GetValue<Size>(global::DevExpress.Xpf.Diagram.DiagramControl.PageSizeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PageSizeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PageSize.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PageSize")]
		public MarkupExtension PageSize_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PageSizeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PageSizeProperty, value); }
		}
		
		/// <summary>
		/// Tool slot for panning, hidden from property grids and keyed on PanToolProperty.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PanTool")]
		public DevExpress.Diagram.Core.DiagramTool PanTool {
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTool>(global::DevExpress.Xpf.Diagram.DiagramControl.PanToolProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PanToolProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PanTool.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PanTool")]
		public MarkupExtension PanTool_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PanToolProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PanToolProperty, value); }
		}
		
		/// <summary>
		/// Typed by PaperKind from System.Drawing.Printing, the printing enum of the base class
		/// library, unlike the WPF types used elsewhere in this class.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PaperKind")]
		public PaperKind PaperKind {
			get { return this.GetValue<PaperKind>(global::DevExpress.Xpf.Diagram.DiagramControl.PaperKindProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PaperKindProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PaperKind.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PaperKind")]
		public MarkupExtension PaperKind_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PaperKindProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PaperKindProperty, value); }
		}
		
		/// <summary>
		/// Typed by the PointerToolDragMode enum; the name and key match the type name.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PointerToolDragMode")]
		public PointerToolDragMode PointerToolDragMode {
			get { return this.GetValue<PointerToolDragMode>(global::DevExpress.Xpf.Diagram.DiagramControl.PointerToolDragModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PointerToolDragModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PointerToolDragMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PointerToolDragMode")]
		public MarkupExtension PointerToolDragMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PointerToolDragModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PointerToolDragModeProperty, value); }
		}
		
		/// <summary>
		/// Print page background DataTemplate in Diagram Paint, stored apart from
		/// DiagramPageBackgroundTemplate, so screen and print templates can differ.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PrintPageBackgroundTemplate")]
		public DataTemplate PrintPageBackgroundTemplate {
			get { return this.GetValue<DataTemplate>(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PrintPageBackgroundTemplate.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PrintPageBackgroundTemplate")]
		public MarkupExtension PrintPageBackgroundTemplate_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateProperty, value); }
		}
		
		/// <summary>
		/// Selector counterpart to the print template, stored under its own key like the page
		/// background pair.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PrintPageBackgroundTemplateSelector")]
		public DataTemplateSelector PrintPageBackgroundTemplateSelector {
			get { return this.GetValue<DataTemplateSelector>(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateSelectorProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PrintPageBackgroundTemplateSelector.
		/// </summary>
		[CategoryAttribute("Diagram Paint")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PrintPageBackgroundTemplateSelector")]
		public MarkupExtension PrintPageBackgroundTemplateSelector_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateSelectorProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateSelectorProperty, value); }
		}
		
		/// <summary>
		/// Typed by the PropertiesPanelVisibility enum; it has no link in this class to
		/// AllowPropertiesPanel, which is a separate bool key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PropertiesPanelVisibility")]
		public PropertiesPanelVisibility PropertiesPanelVisibility {
			get { return this.GetValue<PropertiesPanelVisibility>(global::DevExpress.Xpf.Diagram.DiagramControl.PropertiesPanelVisibilityProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.PropertiesPanelVisibilityProperty, value); }
		}
		
		/// <summary>
		/// Source twin for PropertiesPanelVisibility.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "PropertiesPanelVisibility")]
		public MarkupExtension PropertiesPanelVisibility_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.PropertiesPanelVisibilityProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.PropertiesPanelVisibilityProperty, value); }
		}
		
		/// <summary>
		/// Tool slot hidden from property grids, keyed on RectangleToolProperty.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "RectangleTool")]
		public DevExpress.Diagram.Core.DiagramTool RectangleTool {
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTool>(global::DevExpress.Xpf.Diagram.DiagramControl.RectangleToolProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.RectangleToolProperty, value); }
		}
		
		/// <summary>
		/// Source twin for RectangleTool.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "RectangleTool")]
		public MarkupExtension RectangleTool_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.RectangleToolProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.RectangleToolProperty, value); }
		}
		
		/// <summary>
		/// Typed by the ResizingMode enum, stored apart from EnableProportionalResizing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ResizingMode")]
		public ResizingMode ResizingMode {
			get { return this.GetValue<ResizingMode>(global::DevExpress.Xpf.Diagram.DiagramControl.ResizingModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ResizingModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ResizingMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ResizingMode")]
		public MarkupExtension ResizingMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ResizingModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ResizingModeProperty, value); }
		}
		
		/// <summary>
		/// Tool slot hidden from property grids, keyed on RightTriangleToolProperty.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "RightTriangleTool")]
		public DevExpress.Diagram.Core.DiagramTool RightTriangleTool {
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTool>(global::DevExpress.Xpf.Diagram.DiagramControl.RightTriangleToolProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.RightTriangleToolProperty, value); }
		}
		
		/// <summary>
		/// Source twin for RightTriangleTool.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "RightTriangleTool")]
		public MarkupExtension RightTriangleTool_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.RightTriangleToolProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.RightTriangleToolProperty, value); }
		}
		
		/// <summary>
		/// Scroll margin as a Thickness; like the other Thickness members each of its four sides is
		/// set as part of one struct value, not one side at a time.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ScrollMargin")]
		public Thickness ScrollMargin {
			get { return this.GetValue<Thickness>(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollMarginProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollMarginProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ScrollMargin.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ScrollMargin")]
		public MarkupExtension ScrollMargin_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollMarginProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollMarginProperty, value); }
		}
		
		/// <summary>
		/// The only value property here in the Behavior category; typed by DiagramScrollMode.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ScrollMode")]
		public DiagramScrollMode ScrollMode {
			get { return this.GetValue<DiagramScrollMode>(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ScrollMode, also in Behavior.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ScrollMode")]
		public MarkupExtension ScrollMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ScrollModeProperty, value); }
		}
		
		/// <summary>
		/// A StencilCollection under SelectedStencilsProperty; assigning replaces the stored
		/// collection reference and does not merge items in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SelectedStencils")]
		public StencilCollection SelectedStencils {
			get { return this.GetValue<StencilCollection>(global::DevExpress.Xpf.Diagram.DiagramControl.SelectedStencilsProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SelectedStencilsProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SelectedStencils.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SelectedStencils")]
		public MarkupExtension SelectedStencils_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SelectedStencilsProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SelectedStencilsProperty, value); }
		}
		
		/// <summary>
		/// A bool with no category, stored under SelectPartiallyCoveredItemsProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SelectPartiallyCoveredItems")]
		public bool SelectPartiallyCoveredItems {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.SelectPartiallyCoveredItemsProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SelectPartiallyCoveredItemsProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SelectPartiallyCoveredItems.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SelectPartiallyCoveredItems")]
		public MarkupExtension SelectPartiallyCoveredItems_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SelectPartiallyCoveredItemsProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SelectPartiallyCoveredItemsProperty, value); }
		}
		
		/// <summary>
		/// One of three Options bools, with ShowPageBreaks and ShowRulers; ShowQuickShapes has no
		/// category.
		/// </summary>
		[CategoryAttribute("Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowGrid")]
		public bool ShowGrid {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.ShowGridProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ShowGridProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ShowGrid.
		/// </summary>
		[CategoryAttribute("Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowGrid")]
		public MarkupExtension ShowGrid_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ShowGridProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ShowGridProperty, value); }
		}
		
		/// <summary>
		/// Options bool stored under ShowPageBreaksProperty.
		/// </summary>
		[CategoryAttribute("Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowPageBreaks")]
		public bool ShowPageBreaks {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.ShowPageBreaksProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ShowPageBreaksProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ShowPageBreaks.
		/// </summary>
		[CategoryAttribute("Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowPageBreaks")]
		public MarkupExtension ShowPageBreaks_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ShowPageBreaksProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ShowPageBreaksProperty, value); }
		}
		
		/// <summary>
		/// A bool with no category attribute, unlike the neighbouring Show members in Options.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowQuickShapes")]
		public bool ShowQuickShapes {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.ShowQuickShapesProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ShowQuickShapesProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ShowQuickShapes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowQuickShapes")]
		public MarkupExtension ShowQuickShapes_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ShowQuickShapesProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ShowQuickShapesProperty, value); }
		}
		
		/// <summary>
		/// Options bool stored under ShowRulersProperty.
		/// </summary>
		[CategoryAttribute("Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowRulers")]
		public bool ShowRulers {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.ShowRulersProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ShowRulersProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ShowRulers.
		/// </summary>
		[CategoryAttribute("Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowRulers")]
		public MarkupExtension ShowRulers_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ShowRulersProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ShowRulersProperty, value); }
		}
		
		/// <summary>
		/// Hidden both from property grids and from code completion, but unlike
		/// AllowDiagramProperties it has no Obsolete attribute, so using it raises no warning.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never)]
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowSelectionRectangle")]
		public bool ShowSelectionRectangle {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.ShowSelectionRectangleProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ShowSelectionRectangleProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ShowSelectionRectangle, with the same two hiding attributes.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never)]
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowSelectionRectangle")]
		public MarkupExtension ShowSelectionRectangle_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ShowSelectionRectangleProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ShowSelectionRectangleProperty, value); }
		}
		
		/// <summary>
		/// Grid snapping flag; it is stored apart from GridSize and ShowGrid, so the three are set
		/// independently here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SnapToGrid")]
		public bool SnapToGrid {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToGridProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToGridProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SnapToGrid.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SnapToGrid")]
		public MarkupExtension SnapToGrid_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToGridProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToGridProperty, value); }
		}
		
		/// <summary>
		/// Item snapping flag, paired with SnapToItemsDistance under a separate key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SnapToItems")]
		public bool SnapToItems {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SnapToItems.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SnapToItems")]
		public MarkupExtension SnapToItems_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsProperty, value); }
		}
		
		/// <summary>
		/// Snap distance as a double; it is set here whether or not SnapToItems is true.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SnapToItemsDistance")]
		public double SnapToItemsDistance {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsDistanceProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsDistanceProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SnapToItemsDistance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SnapToItemsDistance")]
		public MarkupExtension SnapToItemsDistance_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsDistanceProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsDistanceProperty, value); }
		}
		
		/// <summary>
		/// Typed DiagramStencilCollection, a different type from the StencilCollection of
		/// SelectedStencils; it is hidden from property grids.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Stencils")]
		public DiagramStencilCollection Stencils {
			get { return this.GetValue<DiagramStencilCollection>(global::DevExpress.Xpf.Diagram.DiagramControl.StencilsProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.StencilsProperty, value); }
		}
		
		/// <summary>
		/// Source twin for Stencils.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Stencils")]
		public MarkupExtension Stencils_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.StencilsProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.StencilsProperty, value); }
		}
		
		/// <summary>
		/// Start of the Sugiyama layout group. Columns alignment and layers alignment both use
		/// DevExpress.Diagram.Core.Alignment but are separate keys.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutColumnsAlignment")]
		[CategoryAttribute("Layout")]
		public DevExpress.Diagram.Core.Alignment SugiyamaLayoutColumnsAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnsAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnsAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SugiyamaLayoutColumnsAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutColumnsAlignment")]
		public MarkupExtension SugiyamaLayoutColumnsAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnsAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnsAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Column spacing as a double, stored apart from layer spacing.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutColumnSpacing")]
		public double SugiyamaLayoutColumnSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SugiyamaLayoutColumnSpacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutColumnSpacing")]
		[CategoryAttribute("Layout")]
		public MarkupExtension SugiyamaLayoutColumnSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnSpacingProperty, value); }
		}
		
		/// <summary>
		/// Typed by SugiyamaConnectorsRouting, a different enum from the TreeConnectorsRouting used
		/// by the tree layouts.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutConnectorsRouting")]
		public SugiyamaConnectorsRouting SugiyamaLayoutConnectorsRouting {
			get { return this.GetValue<SugiyamaConnectorsRouting>(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutConnectorsRoutingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SugiyamaLayoutConnectorsRouting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutConnectorsRouting")]
		[CategoryAttribute("Layout")]
		public MarkupExtension SugiyamaLayoutConnectorsRouting_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutConnectorsRoutingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Typed by LayoutDirection, the same enum as TreeLayoutDirection, with a separate key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutDirection")]
		[CategoryAttribute("Layout")]
		public LayoutDirection SugiyamaLayoutDirection {
			get { return this.GetValue<LayoutDirection>(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutDirectionProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutDirectionProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SugiyamaLayoutDirection.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutDirection")]
		public MarkupExtension SugiyamaLayoutDirection_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutDirectionProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutDirectionProperty, value); }
		}
		
		/// <summary>
		/// Layers alignment, the second Alignment value of the Sugiyama group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutLayersAlignment")]
		[CategoryAttribute("Layout")]
		public DevExpress.Diagram.Core.Alignment SugiyamaLayoutLayersAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayersAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayersAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SugiyamaLayoutLayersAlignment.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutLayersAlignment")]
		[CategoryAttribute("Layout")]
		public MarkupExtension SugiyamaLayoutLayersAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayersAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayersAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Layer spacing as a double, the counterpart of SugiyamaLayoutColumnSpacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutLayerSpacing")]
		[CategoryAttribute("Layout")]
		public double SugiyamaLayoutLayerSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayerSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayerSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for SugiyamaLayoutLayerSpacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutLayerSpacing")]
		[CategoryAttribute("Layout")]
		public MarkupExtension SugiyamaLayoutLayerSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayerSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayerSpacingProperty, value); }
		}
		
		/// <summary>
		/// The only member in the Appearance category; typed DevExpress.Diagram.Core.DiagramTheme,
		/// a reference type, so null can be assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Theme")]
		[CategoryAttribute("Appearance")]
		public DevExpress.Diagram.Core.DiagramTheme Theme {
			get { return this.GetValue<DevExpress.Diagram.Core.DiagramTheme>(global::DevExpress.Xpf.Diagram.DiagramControl.ThemeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ThemeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for Theme.
		/// </summary>
		[CategoryAttribute("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Theme")]
		public MarkupExtension Theme_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ThemeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ThemeProperty, value); }
		}
		
		/// <summary>
		/// Start of the tip-over tree layout group; its routing uses TreeConnectorsRouting like the
		/// other tree layouts, but under its own key.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutConnectorsRouting")]
		public TreeConnectorsRouting TipOverTreeLayoutConnectorsRouting {
			get { return this.GetValue<TreeConnectorsRouting>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutConnectorsRoutingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutConnectorsRouting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutConnectorsRouting")]
		[CategoryAttribute("Layout")]
		public MarkupExtension TipOverTreeLayoutConnectorsRouting_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutConnectorsRoutingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Typed by TipOverDirection, not by the LayoutDirection used by the Sugiyama and tree
		/// layouts.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutDirection")]
		[CategoryAttribute("Layout")]
		public TipOverDirection TipOverTreeLayoutDirection {
			get { return this.GetValue<TipOverDirection>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutDirectionProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutDirectionProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutDirection.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutDirection")]
		public MarkupExtension TipOverTreeLayoutDirection_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutDirectionProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutDirectionProperty, value); }
		}
		
		/// <summary>
		/// Horizontal alignment; the vertical alignment further down is a separate Alignment key.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutHorizontalAlignment")]
		public DevExpress.Diagram.Core.Alignment TipOverTreeLayoutHorizontalAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutHorizontalAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutHorizontalAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutHorizontalAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutHorizontalAlignment")]
		public MarkupExtension TipOverTreeLayoutHorizontalAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutHorizontalAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutHorizontalAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Offset as a double, read together with TipOverTreeLayoutOffsetMode by name only; this
		/// class stores them apart.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutOffset")]
		public double TipOverTreeLayoutOffset {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutOffset.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutOffset")]
		public MarkupExtension TipOverTreeLayoutOffset_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetProperty, value); }
		}
		
		/// <summary>
		/// Typed by TipOverOffsetMode, stored under TipOverTreeLayoutOffsetModeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutOffsetMode")]
		[CategoryAttribute("Layout")]
		public TipOverOffsetMode TipOverTreeLayoutOffsetMode {
			get { return this.GetValue<TipOverOffsetMode>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutOffsetMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutOffsetMode")]
		[CategoryAttribute("Layout")]
		public MarkupExtension TipOverTreeLayoutOffsetMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetModeProperty, value); }
		}
		
		/// <summary>
		/// Split mode for this layout, the same SplitToConnectedComponentsMode type as the other
		/// tree layouts.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutSplitMode")]
		[CategoryAttribute("Layout")]
		public SplitToConnectedComponentsMode TipOverTreeLayoutSplitMode {
			get { return this.GetValue<SplitToConnectedComponentsMode>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutSplitModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutSplitMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutSplitMode")]
		[CategoryAttribute("Layout")]
		public MarkupExtension TipOverTreeLayoutSplitMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutSplitModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Vertical alignment, the counterpart of TipOverTreeLayoutHorizontalAlignment.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutVerticalAlignment")]
		[CategoryAttribute("Layout")]
		public DevExpress.Diagram.Core.Alignment TipOverTreeLayoutVerticalAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutVerticalAlignment.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutVerticalAlignment")]
		[CategoryAttribute("Layout")]
		public MarkupExtension TipOverTreeLayoutVerticalAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Vertical spacing as a double; it is the only spacing value in the tip-over group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutVerticalSpacing")]
		[CategoryAttribute("Layout")]
		public double TipOverTreeLayoutVerticalSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TipOverTreeLayoutVerticalSpacing.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutVerticalSpacing")]
		public MarkupExtension TipOverTreeLayoutVerticalSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalSpacingProperty, value); }
		}
		
		/// <summary>
		/// Typed by the ToolboxVisibility enum, with no category attribute.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ToolboxVisibility")]
		public ToolboxVisibility ToolboxVisibility {
			get { return this.GetValue<ToolboxVisibility>(global::DevExpress.Xpf.Diagram.DiagramControl.ToolboxVisibilityProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ToolboxVisibilityProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ToolboxVisibility.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ToolboxVisibility")]
		public MarkupExtension ToolboxVisibility_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ToolboxVisibilityProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ToolboxVisibilityProperty, value); }
		}
		
		/// <summary>
		/// Start of the plain tree layout group. TreeLayoutAlignment, TreeLayoutBreadthAlignment
		/// and TreeLayoutDepthAlignment are three separate Alignment keys.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutAlignment")]
		public DevExpress.Diagram.Core.Alignment TreeLayoutAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutAlignment")]
		public MarkupExtension TreeLayoutAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Breadth alignment, stored under TreeLayoutBreadthAlignmentProperty.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutBreadthAlignment")]
		public DevExpress.Diagram.Core.Alignment TreeLayoutBreadthAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutBreadthAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutBreadthAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutBreadthAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutBreadthAlignment")]
		public MarkupExtension TreeLayoutBreadthAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutBreadthAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutBreadthAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Connector routing for this layout, a TreeConnectorsRouting value under its own key.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutConnectorsRouting")]
		public TreeConnectorsRouting TreeLayoutConnectorsRouting {
			get { return this.GetValue<TreeConnectorsRouting>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutConnectorsRoutingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutConnectorsRouting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutConnectorsRouting")]
		[CategoryAttribute("Layout")]
		public MarkupExtension TreeLayoutConnectorsRouting_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutConnectorsRoutingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutConnectorsRoutingProperty, value); }
		}
		
		/// <summary>
		/// Depth alignment, the third Alignment of the tree group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutDepthAlignment")]
		[CategoryAttribute("Layout")]
		public DevExpress.Diagram.Core.Alignment TreeLayoutDepthAlignment {
			get { return this.GetValue<DevExpress.Diagram.Core.Alignment>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDepthAlignmentProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDepthAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutDepthAlignment.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutDepthAlignment")]
		public MarkupExtension TreeLayoutDepthAlignment_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDepthAlignmentProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDepthAlignmentProperty, value); }
		}
		
		/// <summary>
		/// Direction as a LayoutDirection, sharing the enum but not the key with
		/// SugiyamaLayoutDirection.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutDirection")]
		public LayoutDirection TreeLayoutDirection {
			get { return this.GetValue<LayoutDirection>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDirectionProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDirectionProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutDirection.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutDirection")]
		public MarkupExtension TreeLayoutDirection_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDirectionProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDirectionProperty, value); }
		}
		
		/// <summary>
		/// Horizontal spacing as a double, paired with TreeLayoutVerticalSpacing under a separate
		/// key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutHorizontalSpacing")]
		[CategoryAttribute("Layout")]
		public double TreeLayoutHorizontalSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutHorizontalSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutHorizontalSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutHorizontalSpacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutHorizontalSpacing")]
		[CategoryAttribute("Layout")]
		public MarkupExtension TreeLayoutHorizontalSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutHorizontalSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutHorizontalSpacingProperty, value); }
		}
		
		/// <summary>
		/// A bool layout flag, stored under TreeLayoutIsCompactProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutIsCompact")]
		[CategoryAttribute("Layout")]
		public bool TreeLayoutIsCompact {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutIsCompactProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutIsCompactProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutIsCompact.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutIsCompact")]
		public MarkupExtension TreeLayoutIsCompact_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutIsCompactProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutIsCompactProperty, value); }
		}
		
		/// <summary>
		/// Split mode for the plain tree layout, the last of three SplitToConnectedComponentsMode
		/// keys.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutSplitMode")]
		[CategoryAttribute("Layout")]
		public SplitToConnectedComponentsMode TreeLayoutSplitMode {
			get { return this.GetValue<SplitToConnectedComponentsMode>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutSplitModeProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutSplitMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutSplitMode")]
		[CategoryAttribute("Layout")]
		public MarkupExtension TreeLayoutSplitMode_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutSplitModeProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutSplitModeProperty, value); }
		}
		
		/// <summary>
		/// Vertical spacing as a double, the counterpart of TreeLayoutHorizontalSpacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutVerticalSpacing")]
		[CategoryAttribute("Layout")]
		public double TreeLayoutVerticalSpacing {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutVerticalSpacingProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutVerticalSpacingProperty, value); }
		}
		
		/// <summary>
		/// Source twin for TreeLayoutVerticalSpacing.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutVerticalSpacing")]
		public MarkupExtension TreeLayoutVerticalSpacing_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutVerticalSpacingProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutVerticalSpacingProperty, value); }
		}
		
		/// <summary>
		/// Current zoom as a double, hidden from property grids unlike MinZoomFactor and
		/// MaxZoomFactor. This setter does not clamp it between those two bounds; the value goes to
		/// SetValue as given.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ZoomFactor")]
		public double ZoomFactor {
			get { return this.GetValue<double>(global::DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorProperty, value); }
		}
		
		/// <summary>
		/// Source twin for ZoomFactor, also hidden.
		/// </summary>
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ZoomFactor")]
		public MarkupExtension ZoomFactor_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorProperty, value); }
		}
		
		/// <summary>
		/// A property of type DiagramControl declared on DiagramControl itself, keyed on
		/// DiagramControl.DiagramProperty, so the stored value is a control reference, not an
		/// option value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Diagram")]
		public global::DevExpress.Xpf.Diagram.DiagramControl Diagram {
			// The generic argument is the control type, so this getter returns a DiagramControl
			// reference read under DiagramProperty.
			get { return this.GetValue<global::DevExpress.Xpf.Diagram.DiagramControl>(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramProperty, value); }
		}
		
		/// <summary>
		/// Source twin for Diagram.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "Diagram")]
		public MarkupExtension Diagram_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.DiagramProperty, value); }
		}
		
		/// <summary>
		/// Typed DiagramDrawingContext and keyed on DiagramControl.DrawingContextProperty; like
		/// Diagram it has no category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DrawingContext")]
		public global::DevExpress.Xpf.Diagram.DiagramDrawingContext DrawingContext {
			get { return this.GetValue<global::DevExpress.Xpf.Diagram.DiagramDrawingContext>(global::DevExpress.Xpf.Diagram.DiagramControl.DrawingContextProperty, typeof(global::DevExpress.Xpf.Diagram.DiagramControl)); }
			set { SetValue(global::DevExpress.Xpf.Diagram.DiagramControl.DrawingContextProperty, value); }
		}
		
		/// <summary>
		/// Source twin for DrawingContext.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DrawingContext")]
		public MarkupExtension DrawingContext_Source {
			get { return GetSource_(global::DevExpress.Xpf.Diagram.DiagramControl.DrawingContextProperty); }
			set { SetSource(global::DevExpress.Xpf.Diagram.DiagramControl.DrawingContextProperty, value); }
		}
		
		/// <summary>
		/// First of the routed event forwards. The add accessor passes the delegate to AddHandler
		/// with AddingNewItemEvent, and remove passes it to RemoveHandler with the same field, so
		/// both accessors of each event must keep using one key.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "AddingNewItem")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramAddingNewItemEventArgs> AddingNewItem {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.AddingNewItemEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.AddingNewItemEvent, value); }
		}
		
		/// <summary>
		/// Forward for BeforeItemsMoving; it uses a different key from ItemsMoving below, so a
		/// handler on one does not receive the other.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "BeforeItemsMoving")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramBeforeItemsMovingEventArgs> BeforeItemsMoving {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.BeforeItemsMovingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.BeforeItemsMovingEvent, value); }
		}
		
		/// <summary>
		/// Forward for BeforeItemsResizing, separate from the ItemsResizing key.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "BeforeItemsResizing")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramBeforeItemsResizingEventArgs> BeforeItemsResizing {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.BeforeItemsResizingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.BeforeItemsResizingEvent, value); }
		}
		
		/// <summary>
		/// Forward for BeforeItemsRotating, separate from the ItemsRotating key.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "BeforeItemsRotating")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramBeforeItemsRotatingEventArgs> BeforeItemsRotating {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.BeforeItemsRotatingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.BeforeItemsRotatingEvent, value); }
		}
		
		/// <summary>
		/// Forward for CanvasBoundsChanged, one of the Diagram Document events.
		/// </summary>
		[CategoryAttribute("Diagram Document")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CanvasBoundsChanged")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCanvasBoundsChangedEventArgs> CanvasBoundsChanged {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CanvasBoundsChangedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CanvasBoundsChangedEvent, value); }
		}
		
		/// <summary>
		/// Forward for ClosedEditor; ShowingEditor further down has its own key.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ClosedEditor")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramClosedEditorEventArgs> ClosedEditor {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ClosedEditorEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ClosedEditorEvent, value); }
		}
		
		/// <summary>
		/// Forward for ConnectionChanged; ConnectionChanging just below is a distinct key, so each
		/// needs its own subscription.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ConnectionChanged")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramConnectionChangedEventArgs> ConnectionChanged {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectionChangedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectionChangedEvent, value); }
		}
		
		/// <summary>
		/// Forward for ConnectionChanging, stored under ConnectionChangingEvent.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ConnectionChanging")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramConnectionChangingEventArgs> ConnectionChanging {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectionChangingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ConnectionChangingEvent, value); }
		}
		
		/// <summary>
		/// First of the Behavior events; it forwards CustomCursor with its own args type,
		/// DiagramCustomCursorEventArgs.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomCursor")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomCursorEventArgs> CustomCursor {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomCursorEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomCursorEvent, value); }
		}
		
		/// <summary>
		/// Forward for CustomItemDrag; the three CustomItem events that follow each use a separate
		/// key.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomItemDrag")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomItemDragEventArgs> CustomItemDrag {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemDragEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemDragEvent, value); }
		}
		
		/// <summary>
		/// Forward for CustomItemDragResult.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomItemDragResult")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomItemDragResultEventArgs> CustomItemDragResult {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemDragResultEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemDragResultEvent, value); }
		}
		
		/// <summary>
		/// Forward for CustomItemGiveFeedback.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomItemGiveFeedback")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomItemGiveFeedbackEventArgs> CustomItemGiveFeedback {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemGiveFeedbackEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemGiveFeedbackEvent, value); }
		}
		
		/// <summary>
		/// Forward for CustomItemQueryContinueDrag.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomItemQueryContinueDrag")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomItemQueryContinueDragEventArgs> CustomItemQueryContinueDrag {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemQueryContinueDragEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomItemQueryContinueDragEvent, value); }
		}
		
		/// <summary>
		/// Forward for CustomLoadDocument, paired by name with CustomSaveDocument but stored under
		/// a separate key.
		/// </summary>
		[CategoryAttribute("Diagram Document")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomLoadDocument")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomLoadDocumentEventArgs> CustomLoadDocument {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomLoadDocumentEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomLoadDocumentEvent, value); }
		}
		
		/// <summary>
		/// Forward for CustomLoadImage, in Diagram Items rather than Diagram Document.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomLoadImage")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomLoadImageEventArgs> CustomLoadImage {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomLoadImageEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomLoadImageEvent, value); }
		}
		
		/// <summary>
		/// Forward for CustomSaveDocument.
		/// </summary>
		[CategoryAttribute("Diagram Document")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "CustomSaveDocument")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramCustomSaveDocumentEventArgs> CustomSaveDocument {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomSaveDocumentEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.CustomSaveDocumentEvent, value); }
		}
		
		/// <summary>
		/// Hidden from property grids and code completion, but it is not marked Obsolete and still
		/// forwards to DeletingItemsEvent, a key distinct from ItemsDeletingEvent below.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never)]
		[CategoryAttribute("Diagram Items")]
		[BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DeletingItems")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramDeletingItemsEventArgs> DeletingItems {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.DeletingItemsEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.DeletingItemsEvent, value); }
		}
		
		/// <summary>
		/// Forward for DocumentLoaded, in Diagram Document.
		/// </summary>
		[CategoryAttribute("Diagram Document")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "DocumentLoaded")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramDocumentLoadedEventArgs> DocumentLoaded {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.DocumentLoadedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.DocumentLoadedEvent, value); }
		}
		
		/// <summary>
		/// Forward for ExceptionMessage in Behavior, keyed on ExceptionMessageEvent.
		/// </summary>
		[CategoryAttribute("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ExceptionMessage")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramExceptionMessageEventArgs> ExceptionMessage {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ExceptionMessageEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ExceptionMessageEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemBoundsChanged.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemBoundsChanged")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemBoundsChangedEventArgs> ItemBoundsChanged {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemBoundsChangedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemBoundsChangedEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemContentChanged.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemContentChanged")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemContentChangedEventArgs> ItemContentChanged {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemContentChangedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemContentChangedEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemCreating; ItemInitializing is a separate key.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemCreating")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemCreatingEventArgs> ItemCreating {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemCreatingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemCreatingEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemDrawing; QueryItemDrawAction is a separate key.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemDrawing")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemDrawingEventArgs> ItemDrawing {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemDrawingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemDrawingEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemInitializing.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemInitializing")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemInitializingEventArgs> ItemInitializing {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemInitializingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemInitializingEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemsChanged.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemsChanged")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemsChangedEventArgs> ItemsChanged {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsChangedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsChangedEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemsDeleting, the visible counterpart to the hidden DeletingItems.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemsDeleting")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemsDeletingEventArgs> ItemsDeleting {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsDeletingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsDeletingEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemsMoving.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemsMoving")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemsMovingEventArgs> ItemsMoving {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsMovingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsMovingEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemsPasting.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemsPasting")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemsPastingEventArgs> ItemsPasting {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsPastingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsPastingEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemsResizing.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemsResizing")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemsResizingEventArgs> ItemsResizing {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsResizingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsResizingEvent, value); }
		}
		
		/// <summary>
		/// Forward for ItemsRotating.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ItemsRotating")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramItemsRotatingEventArgs> ItemsRotating {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsRotatingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ItemsRotatingEvent, value); }
		}
		
		/// <summary>
		/// Forward for QueryConnectionPoints, the first of the Query events, each with its own args
		/// type and key.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "QueryConnectionPoints")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramQueryConnectionPointsEventArgs> QueryConnectionPoints {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryConnectionPointsEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryConnectionPointsEvent, value); }
		}
		
		/// <summary>
		/// Forward for QueryItemDrawAction.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "QueryItemDrawAction")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramQueryItemDrawActionEventArgs> QueryItemDrawAction {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemDrawActionEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemDrawActionEvent, value); }
		}
		
		/// <summary>
		/// Forward for QueryItemEditAction.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "QueryItemEditAction")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramQueryItemEditActionEventArgs> QueryItemEditAction {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemEditActionEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemEditActionEvent, value); }
		}
		
		/// <summary>
		/// Forward for QueryItemsAction.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "QueryItemsAction")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramQueryItemsActionEventArgs> QueryItemsAction {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemsActionEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemsActionEvent, value); }
		}
		
		/// <summary>
		/// Forward for QueryItemSnapping; it is an event key and has no link in this class to the
		/// SnapToItems or SnapToGrid values.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "QueryItemSnapping")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramQueryItemSnappingEventArgs> QueryItemSnapping {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemSnappingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.QueryItemSnappingEvent, value); }
		}
		
		/// <summary>
		/// Forward for RelayoutItemsCompleted, the only event in the Layout category.
		/// </summary>
		[CategoryAttribute("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "RelayoutItemsCompleted")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramRelayoutItemsCompletedEventArgs> RelayoutItemsCompleted {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.RelayoutItemsCompletedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.RelayoutItemsCompletedEvent, value); }
		}
		
		/// <summary>
		/// Forward for SelectionChanged, one of two Diagram Property Changed events along with
		/// ZoomFactorChanged.
		/// </summary>
		[CategoryAttribute("Diagram Property Changed")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SelectionChanged")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramSelectionChangedEventArgs> SelectionChanged {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SelectionChangedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SelectionChangedEvent, value); }
		}
		
		/// <summary>
		/// Forward for ShowingEditor.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowingEditor")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramShowingEditorEventArgs> ShowingEditor {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingEditorEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingEditorEvent, value); }
		}
		
		/// <summary>
		/// Forward for ShowingOpenDialog; ShowingOpenImageDialog and ShowingSaveDialog use their
		/// own keys.
		/// </summary>
		[CategoryAttribute("Diagram Document")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowingOpenDialog")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramShowingOpenDialogEventArgs> ShowingOpenDialog {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingOpenDialogEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingOpenDialogEvent, value); }
		}
		
		/// <summary>
		/// Forward for ShowingOpenImageDialog, in Diagram Items.
		/// </summary>
		[CategoryAttribute("Diagram Items")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowingOpenImageDialog")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramShowingOpenImageDialogEventArgs> ShowingOpenImageDialog {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingOpenImageDialogEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingOpenImageDialogEvent, value); }
		}
		
		/// <summary>
		/// Forward for ShowingSaveDialog.
		/// </summary>
		[CategoryAttribute("Diagram Document")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ShowingSaveDialog")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramShowingSaveDialogEventArgs> ShowingSaveDialog {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingSaveDialogEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ShowingSaveDialogEvent, value); }
		}
		
		/// <summary>
		/// First of four Expand &amp; Collapse events: SubordinatesHidden, SubordinatesHiding,
		/// SubordinatesShowing and SubordinatesShown are four separate keys, so the before and
		/// after events each need their own handler.
		/// </summary>
		[CategoryAttribute("Expand & Collapse")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SubordinatesHidden")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramSubordinatesHiddenEventArgs> SubordinatesHidden {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesHiddenEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesHiddenEvent, value); }
		}
		
		/// <summary>
		/// Forward for SubordinatesHiding.
		/// </summary>
		[CategoryAttribute("Expand & Collapse")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SubordinatesHiding")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramSubordinatesHidingEventArgs> SubordinatesHiding {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesHidingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesHidingEvent, value); }
		}
		
		/// <summary>
		/// Forward for SubordinatesShowing.
		/// </summary>
		[CategoryAttribute("Expand & Collapse")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SubordinatesShowing")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramSubordinatesShowingEventArgs> SubordinatesShowing {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesShowingEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesShowingEvent, value); }
		}
		
		/// <summary>
		/// Forward for SubordinatesShown.
		/// </summary>
		[CategoryAttribute("Expand & Collapse")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "SubordinatesShown")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramSubordinatesShownEventArgs> SubordinatesShown {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesShownEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.SubordinatesShownEvent, value); }
		}
		
		/// <summary>
		/// Forward for ZoomFactorChanged, the event named for the ZoomFactor value property but
		/// stored under its own routed event key, ZoomFactorChangedEvent.
		/// </summary>
		[CategoryAttribute("Diagram Property Changed")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Diagram.DiagramControl), "ZoomFactorChanged")]
		public event EventHandler<DevExpress.Xpf.Diagram.DiagramZoomFactorChangedEventArgs> ZoomFactorChanged {
			add { AddHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorChangedEvent, value); }
			remove { RemoveHandler(global::DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorChangedEvent, value); }
		}
	}
}
