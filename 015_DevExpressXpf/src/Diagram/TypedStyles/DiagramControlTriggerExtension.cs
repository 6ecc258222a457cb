/*
 * Maps the dependency properties of DiagramControl onto typed CLR properties of a trigger
 * extension, so markup and code can name them directly. Every getter calls the inherited
 * GetValue<T> with the matching static DiagramControl field and typeof(DiagramControl), and every
 * setter passes that same field and the value to the inherited SetValue. The class keeps no state
 * of its own, and the properties do not depend on each other or on any call order. Whatever
 * storage, conversion or validation applies lives behind GetValue and SetValue in the base type,
 * not here. The attributes only describe the members: DXTypedStyleDescriptionAttribute records the
 * owner type and the property name, and the System.ComponentModel attributes control how designers
 * and IntelliSense list them.
 */
namespace DevExpress.Xpf.Diagram.TypedStyles {
	/// <summary>
	/// Builds on ControlTriggerExtension, whose GetValue&lt;T&gt;(property, ownerType) and
	/// SetValue(property, value) do all the work. This class adds only typed wrappers, one per
	/// DiagramControl dependency property field, and declares no fields, constructors or overrides
	/// of its own.
	/// </summary>
	public class DiagramControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// Browsable(false) keeps ActiveTool out of design-time property grids, but code and XAML
		/// can still use it. It shares the DiagramTool type with the specific tool wrappers below,
		/// yet it maps to its own ActiveToolProperty field, so assigning it writes none of theirs.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ActiveTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool ActiveTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.ActiveToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ActiveToolProperty, value); } }
		/// <summary>
		/// Obsolete with its error flag set to false turns any use into a compiler warning, not an
		/// error. Browsable(false) and EditorBrowsableState.Never also hide it from designers and
		/// IntelliSense. It writes AllowDiagramPropertiesProperty, not
		/// AllowPropertiesPanelProperty, and this wrapper copies nothing between the two.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "AllowDiagramProperties"), System.Obsolete("Use the AllowPropertiesPanel property instead.", false), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public bool AllowDiagramProperties { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.AllowDiagramPropertiesProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.AllowDiagramPropertiesProperty, value); } }
		/// <summary>
		/// Has no Category attribute, so a property grid lists it under its default group. As with
		/// every wrapper here, the attribute's name string, the C# property name and the field name
		/// are kept in step by hand, and renaming one does not change the others.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "AllowEmptySelection")]
		public bool AllowEmptySelection { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.AllowEmptySelectionProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.AllowEmptySelectionProperty, value); } }
		/// <summary>
		/// This is the replacement that the Obsolete message above points to. It has no Browsable
		/// or EditorBrowsable restriction, so designers and IntelliSense list it, while its
		/// predecessor stays hidden.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "AllowPropertiesPanel")]
		public bool AllowPropertiesPanel { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.AllowPropertiesPanelProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.AllowPropertiesPanelProperty, value); } }
		/// <summary>
		/// DataTemplate is a reference type, so null is a value the setter can pass on. The
		/// "Diagram Paint" category groups it with the page and print background templates and
		/// selectors below.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "BackgroundTemplate"), System.ComponentModel.Category("Diagram Paint")]
		public System.Windows.DataTemplate BackgroundTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Diagram.DiagramControl.BackgroundTemplateProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.BackgroundTemplateProperty, value); } }
		/// <summary>
		/// A single double, unlike the Thickness-typed FitToDrawingMargin, PageMargin and
		/// ScrollMargin, which hold four per-side values. The setter does no range check of its
		/// own; it passes negative or NaN values to SetValue as they are.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "BringIntoViewMargin")]
		public double BringIntoViewMargin { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.BringIntoViewMarginProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.BringIntoViewMarginProperty, value); } }
		/// <summary>
		/// Listed in the "Options" category with ShowGrid, ShowPageBreaks and ShowRulers. C# allows
		/// any integer to be cast to an enum, and the setter does not check Enum.IsDefined, so an
		/// undefined value still reaches SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "CanvasSizeMode"), System.ComponentModel.Category("Options")]
		public DevExpress.Diagram.Core.CanvasSizeMode CanvasSizeMode { get { return GetValue<DevExpress.Diagram.Core.CanvasSizeMode>(DevExpress.Xpf.Diagram.DiagramControl.CanvasSizeModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.CanvasSizeModeProperty, value); } }
		/// <summary>
		/// The first of three circular-layout settings: spacing, order and start angle. Each has
		/// its own field, so changing one leaves the other two as they were in this wrapper.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutNodesSpacing"), System.ComponentModel.Category("Layout")]
		public double CircularLayoutNodesSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutNodesSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutNodesSpacingProperty, value); } }
		/// <summary>
		/// Enum from the Diagram.Core.Layout namespace, in the "Layout" category. Reading it calls
		/// GetValue with the enum type as T, so the value comes back typed and needs no cast at the
		/// call site.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutOrder"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.CircularLayoutOrder CircularLayoutOrder { get { return GetValue<DevExpress.Diagram.Core.Layout.CircularLayoutOrder>(DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutOrderProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutOrderProperty, value); } }
		/// <summary>
		/// The wrapper does no unit conversion or normalization. For example, 450 reaches SetValue
		/// as 450 and is not reduced to 90; any wrap-around is left to whatever reads the field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "CircularLayoutStartAngle"), System.ComponentModel.Category("Layout")]
		public double CircularLayoutStartAngle { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutStartAngleProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.CircularLayoutStartAngleProperty, value); } }
		/// <summary>
		/// One of several DiagramTool-typed wrappers (ConnectorTool, EllipseTool, HexagonTool,
		/// PanTool, RectangleTool, RightTriangleTool, PointerTool). Each is hidden from property
		/// grids and bound to a distinct field, so swapping one tool instance does not affect
		/// another.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ConnectorTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool ConnectorTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.ConnectorToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ConnectorToolProperty, value); } }
		/// <summary>
		/// The template and its selector on the next wrapper are separate fields. Setting one
		/// through this class neither clears nor replaces the other; both can hold values at the
		/// same time.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "DiagramPageBackgroundTemplate"), System.ComponentModel.Category("Diagram Paint")]
		public System.Windows.DataTemplate DiagramPageBackgroundTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateProperty, value); } }
		/// <summary>
		/// A DataTemplateSelector paired with the DiagramPageBackgroundTemplate wrapper above, in
		/// the same "Diagram Paint" category. Null is a valid value for the setter to pass on.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "DiagramPageBackgroundTemplateSelector"), System.ComponentModel.Category("Diagram Paint")]
		public System.Windows.Controls.DataTemplateSelector DiagramPageBackgroundTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateSelectorProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.DiagramPageBackgroundTemplateSelectorProperty, value); } }
		/// <summary>
		/// Typed as object, so any value compiles and GetValue&lt;object&gt; narrows nothing.
		/// Callers must cast or type-test the result themselves, and a wrong type shows up only
		/// where the value is later used.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "DocumentSource"), System.ComponentModel.Browsable(false)]
		public object DocumentSource { get { return GetValue<object>(DevExpress.Xpf.Diagram.DiagramControl.DocumentSourceProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.DocumentSourceProperty, value); } }
		/// <summary>
		/// Another hidden DiagramTool wrapper, bound to EllipseToolProperty. Reading it gives back
		/// whatever tool instance is stored there, which may be shared with other references the
		/// caller holds.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "EllipseTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool EllipseTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.EllipseToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.EllipseToolProperty, value); } }
		/// <summary>
		/// A bool that sits beside ResizingMode further down. The two are stored in separate
		/// fields, and neither wrapper reads or adjusts the other when it is set.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "EnableProportionalResizing")]
		public bool EnableProportionalResizing { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.EnableProportionalResizingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.EnableProportionalResizingProperty, value); } }
		/// <summary>
		/// Together with ExportScale, one of the two wrappers in the "Export" category. The two are
		/// independent doubles, and this class never multiplies or combines them; each setter
		/// passes its own number unchanged.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ExportDPI"), System.ComponentModel.Category("Export")]
		public double ExportDPI { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.ExportDPIProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ExportDPIProperty, value); } }
		/// <summary>
		/// Its own double field, independent of ExportDPI. A value such as 0 or a negative number
		/// is passed to SetValue without any check here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ExportScale"), System.ComponentModel.Category("Export")]
		public double ExportScale { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.ExportScaleProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ExportScaleProperty, value); } }
		/// <summary>
		/// A string passed through as is. The wrapper does not parse or validate the filter
		/// pattern, and null or an empty string reaches SetValue unchanged.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "FileDialogFilter")]
		public string FileDialogFilter { get { return GetValue<string>(DevExpress.Xpf.Diagram.DiagramControl.FileDialogFilterProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.FileDialogFilterProperty, value); } }
		/// <summary>
		/// System.Windows.Thickness holds four doubles: Left, Top, Right and Bottom. For example,
		/// new Thickness(10) sets all four to 10, and new Thickness(10, 20, 10, 20) sets left and
		/// right to 10 and top and bottom to 20.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "FitToDrawingMargin")]
		public System.Windows.Thickness FitToDrawingMargin { get { return GetValue<System.Windows.Thickness>(DevExpress.Xpf.Diagram.DiagramControl.FitToDrawingMarginProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.FitToDrawingMarginProperty, value); } }
		/// <summary>
		/// One of two separate glue distances; the other, GlueToItemDistance, follows. The two
		/// doubles live in different fields, and nothing here orders them or makes one depend on
		/// the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "GlueToConnectionPointDistance")]
		public double GlueToConnectionPointDistance { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.GlueToConnectionPointDistanceProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.GlueToConnectionPointDistanceProperty, value); } }
		/// <summary>
		/// A double stored apart from GlueToConnectionPointDistance, with no category attribute.
		/// The setter does not compare it with SnapToItemsDistance or any other distance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "GlueToItemDistance")]
		public double GlueToItemDistance { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.GlueToItemDistanceProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.GlueToItemDistanceProperty, value); } }
		/// <summary>
		/// Nullable Size, so null is a distinct stored value and not the same as new Size(0, 0).
		/// Callers of the getter should check HasValue before reading Width or Height, since .Value
		/// throws InvalidOperationException when the result is null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "GridSize")]
		public System.Windows.Size? GridSize { get { return GetValue<System.Windows.Size?>(DevExpress.Xpf.Diagram.DiagramControl.GridSizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.GridSizeProperty, value); } }
		/// <summary>
		/// Hidden DiagramTool wrapper bound to HexagonToolProperty. Like the other tool wrappers,
		/// it is typed as the base DiagramTool, so any DiagramTool subtype can be assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "HexagonTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool HexagonTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.HexagonToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.HexagonToolProperty, value); } }
		/// <summary>
		/// A bool kept apart from PageSize and PaperKind. Setting it through this wrapper does not
		/// swap PageSize's width and height; it writes only LandscapeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "Landscape"), System.ComponentModel.Category("Layout")]
		public bool Landscape { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.LandscapeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.LandscapeProperty, value); } }
		/// <summary>
		/// The first of three line-jump settings: placement, size and style. Each is an independent
		/// field in the "Layout" category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "LineJumpPlacement"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.LineJumpPlacement LineJumpPlacement { get { return GetValue<DevExpress.Diagram.Core.LineJumpPlacement>(DevExpress.Xpf.Diagram.DiagramControl.LineJumpPlacementProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.LineJumpPlacementProperty, value); } }
		/// <summary>
		/// System.Windows.Size rejects negative dimensions: its constructor and its Width and
		/// Height setters throw ArgumentException for negative values. So an invalid size fails
		/// when it is built, before it ever reaches this setter.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "LineJumpSize"), System.ComponentModel.Category("Layout")]
		public System.Windows.Size LineJumpSize { get { return GetValue<System.Windows.Size>(DevExpress.Xpf.Diagram.DiagramControl.LineJumpSizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.LineJumpSizeProperty, value); } }
		/// <summary>
		/// The property is named LineJumpStyle, but its type is LineJumpDescription. The attribute
		/// string and the field both use the LineJumpStyle name, so the type name has no part in
		/// the lookup.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "LineJumpStyle"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.LineJumpDescription LineJumpStyle { get { return GetValue<DevExpress.Diagram.Core.LineJumpDescription>(DevExpress.Xpf.Diagram.DiagramControl.LineJumpStyleProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.LineJumpStyleProperty, value); } }
		/// <summary>
		/// One of three zoom wrappers, with MinZoomFactor and ZoomFactor. Each setter forwards its
		/// own value, and this class never checks that MinZoomFactor ≤ ZoomFactor ≤ MaxZoomFactor.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MaxZoomFactor")]
		public double MaxZoomFactor { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.MaxZoomFactorProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MaxZoomFactorProperty, value); } }
		/// <summary>
		/// Enum from Diagram.Core with no category attribute. The wrapper only forwards the value;
		/// it converts none of the length-typed doubles in this class into the chosen unit.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MeasureUnit")]
		public DevExpress.Diagram.Core.MeasureUnit MeasureUnit { get { return GetValue<DevExpress.Diagram.Core.MeasureUnit>(DevExpress.Xpf.Diagram.DiagramControl.MeasureUnitProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MeasureUnitProperty, value); } }
		/// <summary>
		/// Starts the mind-map tree group, whose eleven settings run to SubTreeSelector. It uses
		/// the same TreeConnectorsRouting enum as the tip-over and tree layouts, but its own field,
		/// so each layout family keeps a separate routing choice.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutConnectorsRouting"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.TreeConnectorsRouting MindMapTreeLayoutConnectorsRouting { get { return GetValue<DevExpress.Diagram.Core.Layout.TreeConnectorsRouting>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutConnectorsRoutingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutConnectorsRoutingProperty, value); } }
		/// <summary>
		/// One of three Alignment-typed mind-map settings: hierarchy, node and subtree alignment.
		/// Each is stored in its own field even though they share the enum type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutHierarchyAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment MindMapTreeLayoutHierarchyAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchyAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchyAlignmentProperty, value); } }
		/// <summary>
		/// A double spacing for the mind-map hierarchy, stored apart from the node and root
		/// spacings below. This class never adds or scales the three together.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutHierarchySpacing"), System.ComponentModel.Category("Layout")]
		public double MindMapTreeLayoutHierarchySpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchySpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutHierarchySpacingProperty, value); } }
		/// <summary>
		/// Node alignment for the mind-map layout. It is kept separate from
		/// MindMapTreeLayoutHierarchyAlignment and MindMapTreeLayoutSubTreeAlignment despite the
		/// shared type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutNodeAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment MindMapTreeLayoutNodeAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeAlignmentProperty, value); } }
		/// <summary>
		/// Per-node spacing, independent of hierarchy and root spacing. As with all double wrappers
		/// here, no minimum is enforced before SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutNodeSpacing"), System.ComponentModel.Category("Layout")]
		public double MindMapTreeLayoutNodeSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutNodeSpacingProperty, value); } }
		/// <summary>
		/// Uses WPF's System.Windows.Controls.Orientation (Horizontal or Vertical), not a
		/// Diagram.Core enum. It is the only orientation setting among the layout wrappers.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutOrientation"), System.ComponentModel.Category("Layout")]
		public System.Windows.Controls.Orientation MindMapTreeLayoutOrientation { get { return GetValue<System.Windows.Controls.Orientation>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutOrientationProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutOrientationProperty, value); } }
		/// <summary>
		/// Root spacing, the third independent mind-map spacing double. Setting it leaves the
		/// hierarchy and node spacing fields as they are.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutRootSpacing"), System.ComponentModel.Category("Layout")]
		public double MindMapTreeLayoutRootSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutRootSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutRootSpacingProperty, value); } }
		/// <summary>
		/// SplitToConnectedComponentsMode is shared with TipOverTreeLayoutSplitMode and
		/// TreeLayoutSplitMode. Each maps to its own field, so the three layouts can hold different
		/// split choices.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSplitMode"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode MindMapTreeLayoutSplitMode { get { return GetValue<DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSplitModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSplitModeProperty, value); } }
		/// <summary>
		/// Subtree alignment, distinct from the hierarchy and node alignments, which share the
		/// Alignment enum. Setting it writes only MindMapTreeLayoutSubTreeAlignmentProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment MindMapTreeLayoutSubTreeAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeAlignmentProperty, value); } }
		/// <summary>
		/// Uses the SubTreeDefaultSplitMode enum, a different type from the
		/// SplitToConnectedComponentsMode used by MindMapTreeLayoutSplitMode. The two are not
		/// interchangeable even though both deal with splitting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeDefaultSplitMode"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.SubTreeDefaultSplitMode MindMapTreeLayoutSubTreeDefaultSplitMode { get { return GetValue<DevExpress.Diagram.Core.Layout.SubTreeDefaultSplitMode>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeDefaultSplitModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeDefaultSplitModeProperty, value); } }
		/// <summary>
		/// Typed as the IMindMapSubTreeSelector interface, so any implementation, or null, can be
		/// assigned. GetValue returns the stored instance through that interface type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MindMapTreeLayoutSubTreeSelector"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.IMindMapSubTreeSelector MindMapTreeLayoutSubTreeSelector { get { return GetValue<DevExpress.Diagram.Core.Layout.IMindMapSubTreeSelector>(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeSelectorProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MindMapTreeLayoutSubTreeSelectorProperty, value); } }
		/// <summary>
		/// A double with no category attribute, and the setter checks no sign. A negative value is
		/// passed to SetValue unchanged.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MinDragDistance")]
		public double MinDragDistance { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.MinDragDistanceProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MinDragDistanceProperty, value); } }
		/// <summary>
		/// Lower zoom bound wrapper. Nothing here stops it being set above MaxZoomFactor, because
		/// each zoom setter writes its own field alone.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "MinZoomFactor")]
		public double MinZoomFactor { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.MinZoomFactorProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.MinZoomFactorProperty, value); } }
		/// <summary>
		/// A Thickness with four per-side values. It is independent of PageSize, so this class
		/// neither shrinks nor grows the page when the margin changes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PageMargin")]
		public System.Windows.Thickness PageMargin { get { return GetValue<System.Windows.Thickness>(DevExpress.Xpf.Diagram.DiagramControl.PageMarginProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PageMarginProperty, value); } }
		/// <summary>
		/// A Size whose Width and Height are non-negative doubles, enforced by the Size type
		/// itself. It is stored apart from PaperKind and Landscape, and the wrapper does not derive
		/// one from the others.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PageSize"), System.ComponentModel.Category("Layout")]
		public System.Windows.Size PageSize { get { return GetValue<System.Windows.Size>(DevExpress.Xpf.Diagram.DiagramControl.PageSizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PageSizeProperty, value); } }
		/// <summary>
		/// Hidden DiagramTool wrapper bound to PanToolProperty. Assigning it does not make it the
		/// active tool, because ActiveTool is a separate field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PanTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool PanTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.PanToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PanToolProperty, value); } }
		/// <summary>
		/// Uses System.Drawing.Printing.PaperKind, so referencing this member needs the
		/// System.Drawing assembly. It is set independently of PageSize, and this wrapper does not
		/// look up or apply paper dimensions.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PaperKind"), System.ComponentModel.Category("Layout")]
		public System.Drawing.Printing.PaperKind PaperKind { get { return GetValue<System.Drawing.Printing.PaperKind>(DevExpress.Xpf.Diagram.DiagramControl.PaperKindProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PaperKindProperty, value); } }
		/// <summary>
		/// Enum wrapper with no category. Its value is stored apart from PointerTool, so changing
		/// the drag mode here does not replace the pointer tool instance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PointerToolDragMode")]
		public DevExpress.Diagram.Core.PointerToolDragMode PointerToolDragMode { get { return GetValue<DevExpress.Diagram.Core.PointerToolDragMode>(DevExpress.Xpf.Diagram.DiagramControl.PointerToolDragModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PointerToolDragModeProperty, value); } }
		/// <summary>
		/// The print-page counterpart of DiagramPageBackgroundTemplate, kept in a separate field.
		/// Setting one leaves the on-screen page template as it is.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PrintPageBackgroundTemplate"), System.ComponentModel.Category("Diagram Paint")]
		public System.Windows.DataTemplate PrintPageBackgroundTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateProperty, value); } }
		/// <summary>
		/// Selector paired with PrintPageBackgroundTemplate. The template and the selector are
		/// independent fields, and this class does not clear either one when the other is set.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PrintPageBackgroundTemplateSelector"), System.ComponentModel.Category("Diagram Paint")]
		public System.Windows.Controls.DataTemplateSelector PrintPageBackgroundTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateSelectorProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PrintPageBackgroundTemplateSelectorProperty, value); } }
		/// <summary>
		/// An enum kept apart from the bool AllowPropertiesPanel and the obsolete
		/// AllowDiagramProperties. The three fields are written separately, and nothing here keeps
		/// them consistent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PropertiesPanelVisibility")]
		public DevExpress.Diagram.Core.PropertiesPanelVisibility PropertiesPanelVisibility { get { return GetValue<DevExpress.Diagram.Core.PropertiesPanelVisibility>(DevExpress.Xpf.Diagram.DiagramControl.PropertiesPanelVisibilityProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PropertiesPanelVisibilityProperty, value); } }
		/// <summary>
		/// Hidden DiagramTool wrapper bound to RectangleToolProperty. Like the other shape tools,
		/// it takes any DiagramTool instance or null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "RectangleTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool RectangleTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.RectangleToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.RectangleToolProperty, value); } }
		/// <summary>
		/// An enum that sits beside the bool EnableProportionalResizing above. Each writes only its
		/// own field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ResizingMode")]
		public DevExpress.Diagram.Core.ResizingMode ResizingMode { get { return GetValue<DevExpress.Diagram.Core.ResizingMode>(DevExpress.Xpf.Diagram.DiagramControl.ResizingModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ResizingModeProperty, value); } }
		/// <summary>
		/// Hidden DiagramTool wrapper bound to RightTriangleToolProperty. It is independent of the
		/// other shape tools even though they share the type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "RightTriangleTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool RightTriangleTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.RightTriangleToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.RightTriangleToolProperty, value); } }
		/// <summary>
		/// A Thickness like PageMargin and FitToDrawingMargin, but in its own field. For example,
		/// new Thickness(0, 50, 0, 50) gives 50 on the top and bottom and 0 on the sides.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ScrollMargin")]
		public System.Windows.Thickness ScrollMargin { get { return GetValue<System.Windows.Thickness>(DevExpress.Xpf.Diagram.DiagramControl.ScrollMarginProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ScrollMarginProperty, value); } }
		/// <summary>
		/// The only wrapper in the "Behavior" category. An enum forwarded without an Enum.IsDefined
		/// check.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ScrollMode"), System.ComponentModel.Category("Behavior")]
		public DevExpress.Diagram.Core.DiagramScrollMode ScrollMode { get { return GetValue<DevExpress.Diagram.Core.DiagramScrollMode>(DevExpress.Xpf.Diagram.DiagramControl.ScrollModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ScrollModeProperty, value); } }
		/// <summary>
		/// Typed as StencilCollection, a different type from the DiagramStencilCollection of
		/// Stencils below. A value from one cannot be assigned to the other without conversion.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SelectedStencils")]
		public DevExpress.Diagram.Core.StencilCollection SelectedStencils { get { return GetValue<DevExpress.Diagram.Core.StencilCollection>(DevExpress.Xpf.Diagram.DiagramControl.SelectedStencilsProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SelectedStencilsProperty, value); } }
		/// <summary>
		/// A bool with no category, written only to SelectPartiallyCoveredItemsProperty. It is
		/// independent of AllowEmptySelection.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SelectPartiallyCoveredItems")]
		public bool SelectPartiallyCoveredItems { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.SelectPartiallyCoveredItemsProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SelectPartiallyCoveredItemsProperty, value); } }
		/// <summary>
		/// Visibility flag in the "Options" category, stored apart from GridSize and SnapToGrid.
		/// Turning it off here changes neither of them.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ShowGrid"), System.ComponentModel.Category("Options")]
		public bool ShowGrid { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.ShowGridProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ShowGridProperty, value); } }
		/// <summary>
		/// "Options" bool stored apart from PageSize and PaperKind. It writes only
		/// ShowPageBreaksProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ShowPageBreaks"), System.ComponentModel.Category("Options")]
		public bool ShowPageBreaks { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.ShowPageBreaksProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ShowPageBreaksProperty, value); } }
		/// <summary>
		/// A bool with no category attribute, so it appears under a property grid's default group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ShowQuickShapes")]
		public bool ShowQuickShapes { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.ShowQuickShapesProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ShowQuickShapesProperty, value); } }
		/// <summary>
		/// The last of the four "Options" wrappers with CanvasSizeMode, ShowGrid and
		/// ShowPageBreaks. It writes only ShowRulersProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ShowRulers"), System.ComponentModel.Category("Options")]
		public bool ShowRulers { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.ShowRulersProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ShowRulersProperty, value); } }
		/// <summary>
		/// Hidden through Browsable(false) and EditorBrowsableState.Never, but not marked Obsolete.
		/// Code that uses it compiles without a warning, yet IntelliSense in other assemblies does
		/// not offer it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ShowSelectionRectangle"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public bool ShowSelectionRectangle { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.ShowSelectionRectangleProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ShowSelectionRectangleProperty, value); } }
		/// <summary>
		/// A bool stored apart from GridSize, ShowGrid and SnapToItems. The wrapper does not turn
		/// on ShowGrid or set a GridSize when snapping is turned on.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SnapToGrid")]
		public bool SnapToGrid { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.SnapToGridProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SnapToGridProperty, value); } }
		/// <summary>
		/// A bool whose distance lives in SnapToItemsDistance below. The two are written
		/// separately, so turning snapping on leaves the distance as it was.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SnapToItems")]
		public bool SnapToItems { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsProperty, value); } }
		/// <summary>
		/// A double paired with SnapToItems, with no range check in the setter. It is separate from
		/// the glue distances above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SnapToItemsDistance")]
		public double SnapToItemsDistance { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsDistanceProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SnapToItemsDistanceProperty, value); } }
		/// <summary>
		/// Hidden from property grids and typed as DiagramStencilCollection. Compare
		/// SelectedStencils, which uses StencilCollection and its own field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "Stencils"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramStencilCollection Stencils { get { return GetValue<DevExpress.Diagram.Core.DiagramStencilCollection>(DevExpress.Xpf.Diagram.DiagramControl.StencilsProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.StencilsProperty, value); } }
		/// <summary>
		/// Starts the six Sugiyama settings. Two of them (columns and layers alignment) use the
		/// shared Alignment enum, each in its own field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutColumnsAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment SugiyamaLayoutColumnsAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnsAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnsAlignmentProperty, value); } }
		/// <summary>
		/// A double for column spacing, independent of SugiyamaLayoutLayerSpacing. The two are not
		/// combined or compared here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutColumnSpacing"), System.ComponentModel.Category("Layout")]
		public double SugiyamaLayoutColumnSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutColumnSpacingProperty, value); } }
		/// <summary>
		/// Uses SugiyamaConnectorsRouting, a different enum from the TreeConnectorsRouting used by
		/// the three tree-style layouts, so the values are not interchangeable.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutConnectorsRouting"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.SugiyamaConnectorsRouting SugiyamaLayoutConnectorsRouting { get { return GetValue<DevExpress.Diagram.Core.Layout.SugiyamaConnectorsRouting>(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutConnectorsRoutingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutConnectorsRoutingProperty, value); } }
		/// <summary>
		/// Uses the same LayoutDirection enum as TreeLayoutDirection, but its own field. The
		/// Sugiyama and tree layouts can therefore hold different directions.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutDirection"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.LayoutDirection SugiyamaLayoutDirection { get { return GetValue<DevExpress.Diagram.Core.Layout.LayoutDirection>(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutDirectionProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutDirectionProperty, value); } }
		/// <summary>
		/// Layer alignment, stored apart from SugiyamaLayoutColumnsAlignment despite the shared
		/// Alignment type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutLayersAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment SugiyamaLayoutLayersAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayersAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayersAlignmentProperty, value); } }
		/// <summary>
		/// Layer spacing double, the counterpart of SugiyamaLayoutColumnSpacing. No minimum is
		/// enforced before SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SugiyamaLayoutLayerSpacing"), System.ComponentModel.Category("Layout")]
		public double SugiyamaLayoutLayerSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayerSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SugiyamaLayoutLayerSpacingProperty, value); } }
		/// <summary>
		/// The only wrapper in the "Appearance" category. DiagramTheme is taken from Diagram.Core,
		/// and null is passed through if assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "Theme"), System.ComponentModel.Category("Appearance")]
		public DevExpress.Diagram.Core.DiagramTheme Theme { get { return GetValue<DevExpress.Diagram.Core.DiagramTheme>(DevExpress.Xpf.Diagram.DiagramControl.ThemeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ThemeProperty, value); } }
		/// <summary>
		/// Starts the eight tip-over tree settings. Routing shares TreeConnectorsRouting with the
		/// mind-map and tree layouts but is stored in its own field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutConnectorsRouting"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.TreeConnectorsRouting TipOverTreeLayoutConnectorsRouting { get { return GetValue<DevExpress.Diagram.Core.Layout.TreeConnectorsRouting>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutConnectorsRoutingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutConnectorsRoutingProperty, value); } }
		/// <summary>
		/// Uses the TipOverDirection enum, not LayoutDirection. It cannot be assigned from
		/// TreeLayoutDirection or SugiyamaLayoutDirection without a cast.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutDirection"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.TipOverDirection TipOverTreeLayoutDirection { get { return GetValue<DevExpress.Diagram.Core.Layout.TipOverDirection>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutDirectionProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutDirectionProperty, value); } }
		/// <summary>
		/// Horizontal alignment for tip-over, paired with TipOverTreeLayoutVerticalAlignment below.
		/// Both use Alignment and live in separate fields.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutHorizontalAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment TipOverTreeLayoutHorizontalAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutHorizontalAlignmentProperty, value); } }
		/// <summary>
		/// A double offset whose interpretation is chosen by TipOverTreeLayoutOffsetMode. The
		/// wrapper stores the two separately and does not apply one to the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutOffset"), System.ComponentModel.Category("Layout")]
		public double TipOverTreeLayoutOffset { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetProperty, value); } }
		/// <summary>
		/// Enum paired with TipOverTreeLayoutOffset. Changing the mode here does not rescale or
		/// reset the stored offset.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutOffsetMode"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.TipOverOffsetMode TipOverTreeLayoutOffsetMode { get { return GetValue<DevExpress.Diagram.Core.Layout.TipOverOffsetMode>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutOffsetModeProperty, value); } }
		/// <summary>
		/// The third user of SplitToConnectedComponentsMode, after MindMapTreeLayoutSplitMode;
		/// TreeLayoutSplitMode follows. It is written to its own field only.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutSplitMode"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode TipOverTreeLayoutSplitMode { get { return GetValue<DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutSplitModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutSplitModeProperty, value); } }
		/// <summary>
		/// Vertical counterpart of TipOverTreeLayoutHorizontalAlignment, stored separately from it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutVerticalAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment TipOverTreeLayoutVerticalAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalAlignmentProperty, value); } }
		/// <summary>
		/// Vertical spacing for tip-over, separate from TreeLayoutVerticalSpacing further down,
		/// even though the names match apart from the prefix.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TipOverTreeLayoutVerticalSpacing"), System.ComponentModel.Category("Layout")]
		public double TipOverTreeLayoutVerticalSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TipOverTreeLayoutVerticalSpacingProperty, value); } }
		/// <summary>
		/// An enum with no category, kept apart from PropertiesPanelVisibility. Each visibility
		/// setting writes only its own field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ToolboxVisibility")]
		public DevExpress.Diagram.Core.ToolboxVisibility ToolboxVisibility { get { return GetValue<DevExpress.Diagram.Core.ToolboxVisibility>(DevExpress.Xpf.Diagram.DiagramControl.ToolboxVisibilityProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ToolboxVisibilityProperty, value); } }
		/// <summary>
		/// Starts the nine tree layout settings. Three of them (alignment, breadth and depth
		/// alignment) use Alignment, each in a separate field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment TreeLayoutAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutAlignmentProperty, value); } }
		/// <summary>
		/// Breadth alignment, independent of TreeLayoutAlignment and TreeLayoutDepthAlignment.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutBreadthAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment TreeLayoutBreadthAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutBreadthAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutBreadthAlignmentProperty, value); } }
		/// <summary>
		/// TreeConnectorsRouting, shared by type with the mind-map and tip-over routings but stored
		/// in TreeLayoutConnectorsRoutingProperty only.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutConnectorsRouting"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.TreeConnectorsRouting TreeLayoutConnectorsRouting { get { return GetValue<DevExpress.Diagram.Core.Layout.TreeConnectorsRouting>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutConnectorsRoutingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutConnectorsRoutingProperty, value); } }
		/// <summary>
		/// Depth alignment, the third Alignment-typed tree setting. Setting it changes neither
		/// breadth nor overall alignment.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutDepthAlignment"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Alignment TreeLayoutDepthAlignment { get { return GetValue<DevExpress.Diagram.Core.Alignment>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDepthAlignmentProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDepthAlignmentProperty, value); } }
		/// <summary>
		/// LayoutDirection, the same enum as SugiyamaLayoutDirection, in a different field.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutDirection"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.LayoutDirection TreeLayoutDirection { get { return GetValue<DevExpress.Diagram.Core.Layout.LayoutDirection>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDirectionProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutDirectionProperty, value); } }
		/// <summary>
		/// Horizontal spacing double, paired with TreeLayoutVerticalSpacing. The two are not linked
		/// here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutHorizontalSpacing"), System.ComponentModel.Category("Layout")]
		public double TreeLayoutHorizontalSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutHorizontalSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutHorizontalSpacingProperty, value); } }
		/// <summary>
		/// A bool stored in its own field. The wrapper does not change any spacing value when it is
		/// set.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutIsCompact"), System.ComponentModel.Category("Layout")]
		public bool TreeLayoutIsCompact { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutIsCompactProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutIsCompactProperty, value); } }
		/// <summary>
		/// The last SplitToConnectedComponentsMode user, stored separately from the mind-map and
		/// tip-over split modes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutSplitMode"), System.ComponentModel.Category("Layout")]
		public DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode TreeLayoutSplitMode { get { return GetValue<DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutSplitModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutSplitModeProperty, value); } }
		/// <summary>
		/// Vertical spacing double, independent of TreeLayoutHorizontalSpacing and
		/// TipOverTreeLayoutVerticalSpacing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "TreeLayoutVerticalSpacing"), System.ComponentModel.Category("Layout")]
		public double TreeLayoutVerticalSpacing { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutVerticalSpacingProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TreeLayoutVerticalSpacingProperty, value); } }
		/// <summary>
		/// Hidden from property grids, unlike MinZoomFactor and MaxZoomFactor. The setter passes
		/// the value with no clamp to those bounds.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "ZoomFactor"), System.ComponentModel.Browsable(false)]
		public double ZoomFactor { get { return GetValue<double>(DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.ZoomFactorProperty, value); } }
		/// <summary>
		/// Typed as DiagramControl itself and bound to DiagramControl.DiagramProperty, so the value
		/// read is a DiagramControl reference and may be null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "Diagram")]
		public DevExpress.Xpf.Diagram.DiagramControl Diagram { get { return GetValue<DevExpress.Xpf.Diagram.DiagramControl>(DevExpress.Xpf.Diagram.DiagramControl.DiagramProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.DiagramProperty, value); } }
		/// <summary>
		/// Returns a DiagramDrawingContext from the Xpf.Diagram namespace through the same GetValue
		/// path. It has no category or visibility attributes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "DrawingContext")]
		public DevExpress.Xpf.Diagram.DiagramDrawingContext DrawingContext { get { return GetValue<DevExpress.Xpf.Diagram.DiagramDrawingContext>(DevExpress.Xpf.Diagram.DiagramControl.DrawingContextProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.DrawingContextProperty, value); } }
		/// <summary>
		/// A bool hidden from property grids. Like every wrapper here, it has both a getter and a
		/// setter that forward to the base methods.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "CanRedo"), System.ComponentModel.Browsable(false)]
		public bool CanRedo { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.CanRedoProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.CanRedoProperty, value); } }
		/// <summary>
		/// The undo counterpart of CanRedo, stored in its own field. The wrapper does not derive
		/// one from the other or from HasChanges.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "CanUndo"), System.ComponentModel.Browsable(false)]
		public bool CanUndo { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.CanUndoProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.CanUndoProperty, value); } }
		/// <summary>
		/// A hidden bool in HasChangesProperty. This class does not compute it from CanUndo or
		/// CanRedo.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "HasChanges"), System.ComponentModel.Browsable(false)]
		public bool HasChanges { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.HasChangesProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.HasChangesProperty, value); } }
		/// <summary>
		/// A hidden bool paired in naming with IsImageToolsVisible. The two are independent fields.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "IsContainerToolsVisible"), System.ComponentModel.Browsable(false)]
		public bool IsContainerToolsVisible { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.IsContainerToolsVisibleProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.IsContainerToolsVisibleProperty, value); } }
		/// <summary>
		/// A hidden bool written only to IsImageToolsVisibleProperty. It has no effect here on
		/// IsContainerToolsVisible.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "IsImageToolsVisible"), System.ComponentModel.Browsable(false)]
		public bool IsImageToolsVisible { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.IsImageToolsVisibleProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.IsImageToolsVisibleProperty, value); } }
		/// <summary>
		/// A hidden bool in IsTextEditModeProperty. It is not tied to ActiveTool or any other
		/// wrapper in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "IsTextEditMode"), System.ComponentModel.Browsable(false)]
		public bool IsTextEditMode { get { return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramControl.IsTextEditModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.IsTextEditModeProperty, value); } }
		/// <summary>
		/// A ReadOnlyCollection prevents adding or removing items through the returned object, but
		/// the property itself can still be assigned a whole new collection.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "LastShapeStyles"), System.ComponentModel.Browsable(false)]
		public System.Collections.ObjectModel.ReadOnlyCollection<DevExpress.Diagram.Core.DiagramItemStyleId> LastShapeStyles { get { return GetValue<System.Collections.ObjectModel.ReadOnlyCollection<DevExpress.Diagram.Core.DiagramItemStyleId>>(DevExpress.Xpf.Diagram.DiagramControl.LastShapeStylesProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.LastShapeStylesProperty, value); } }
		/// <summary>
		/// Hidden DiagramTool wrapper for the pointer tool. PointerToolDragMode is configured
		/// separately, and ActiveTool is not changed when this is set.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PointerTool"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.DiagramTool PointerTool { get { return GetValue<DevExpress.Diagram.Core.DiagramTool>(DevExpress.Xpf.Diagram.DiagramControl.PointerToolProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PointerToolProperty, value); } }
		/// <summary>
		/// Typed as DiagramItem from Xpf.Diagram. Reading it returns the stored item or null, with
		/// no lookup into SelectionModel in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "PrimarySelection"), System.ComponentModel.Browsable(false)]
		public DevExpress.Xpf.Diagram.DiagramItem PrimarySelection { get { return GetValue<DevExpress.Xpf.Diagram.DiagramItem>(DevExpress.Xpf.Diagram.DiagramControl.PrimarySelectionProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.PrimarySelectionProperty, value); } }
		/// <summary>
		/// Shares the SelectionToolsModel&lt;IDiagramItem&gt; type with SelectionToolsModel below,
		/// but maps to RootToolsModelProperty, so the two hold separate instances.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "RootToolsModel"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.SelectionToolsModel<DevExpress.Diagram.Core.IDiagramItem> RootToolsModel { get { return GetValue<DevExpress.Diagram.Core.SelectionToolsModel<DevExpress.Diagram.Core.IDiagramItem>>(DevExpress.Xpf.Diagram.DiagramControl.RootToolsModelProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.RootToolsModelProperty, value); } }
		/// <summary>
		/// SelectionModel&lt;IDiagramItem&gt;, stored independently of PrimarySelection. Assigning
		/// one does not update the other here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SelectionModel"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.SelectionModel<DevExpress.Diagram.Core.IDiagramItem> SelectionModel { get { return GetValue<DevExpress.Diagram.Core.SelectionModel<DevExpress.Diagram.Core.IDiagramItem>>(DevExpress.Xpf.Diagram.DiagramControl.SelectionModelProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SelectionModelProperty, value); } }
		/// <summary>
		/// The same generic type as RootToolsModel, but its own field. Assigning one never assigns
		/// the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "SelectionToolsModel"), System.ComponentModel.Browsable(false)]
		public DevExpress.Diagram.Core.SelectionToolsModel<DevExpress.Diagram.Core.IDiagramItem> SelectionToolsModel { get { return GetValue<DevExpress.Diagram.Core.SelectionToolsModel<DevExpress.Diagram.Core.IDiagramItem>>(DevExpress.Xpf.Diagram.DiagramControl.SelectionToolsModelProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.SelectionToolsModelProperty, value); } }
		/// <summary>
		/// A hidden string passed through as is, including null, with no trimming or validation
		/// before SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Diagram.DiagramControl), "Title"), System.ComponentModel.Browsable(false)]
		public string Title { get { return GetValue<string>(DevExpress.Xpf.Diagram.DiagramControl.TitleProperty, typeof(DevExpress.Xpf.Diagram.DiagramControl)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramControl.TitleProperty, value); } }
	}
}
