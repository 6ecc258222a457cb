/*
 * Describes a column's settings as a strongly typed style whose target is BaseColumn. Each
 * BaseColumn dependency property appears here twice. The typed property reads its value with the
 * inherited GetValue<T> and writes it with SetValue. Its "_Source" twin, of type MarkupExtension,
 * reads with GetSource_ and writes with SetSource. Both members of a pair use the same static
 * property identifier from BaseColumn. The class keeps no state of its own, so every value lives
 * in the base style under those identifiers.
 */
using System;
using System.ComponentModel;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Printing;
using DevExpress.Utils;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.Xpf.Grid.Printing;
using System.Drawing;
using Microsoft.Win32;
using System.Windows.Markup;
namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Declares no fields. Every accessor below goes through members inherited from
	/// DXFrameworkContentElementStyle, keyed by a dependency-property identifier declared on
	/// BaseColumn.
	/// </summary>
	public class BaseColumnStyle : DXFrameworkContentElementStyle {
		/// <summary>
		/// Returns BaseColumn, which is also the owner type passed to every GetValue&lt;T&gt; call
		/// and to every DXTypedStyleDescription attribute below. The target type, the lookups and
		/// the descriptions therefore all name the same class.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(BaseColumn);
		}
		/// <summary>
		/// Browsable(false) keeps this pair out of property grids, so ActualVisibleIndex can be set
		/// only from code or markup. The description attribute ties it to the BaseColumn member
		/// named in the string.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "ActualVisibleIndex"), Browsable(false)]
		public int ActualVisibleIndex {
			// Reads with GetValue<T>, giving BaseColumn as the owner type, then casts the result
			// through object to int. Every typed getter in this class follows this pattern with
			// its own property type.
			get { return (int)(object)GetValue<int>(BaseColumn.ActualVisibleIndexProperty, typeof(BaseColumn)); }
			// Hands the value straight to SetValue under BaseColumn.ActualVisibleIndexProperty.
			// This class does no range check, so any int, including a negative one, reaches the
			// base style unchanged.
			set { SetValue(BaseColumn.ActualVisibleIndexProperty, value); }
		}
		/// <summary>
		/// Each "_Source" twin repeats the description and browsing attributes of its typed
		/// property, so the two forms are shown or hidden together.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "ActualVisibleIndex"), Browsable(false)]
		public MarkupExtension ActualVisibleIndex_Source {
			// Returns what GetSource_ holds for the same key the typed ActualVisibleIndex uses.
			// This path does not go through GetValue<T>.
			get { return GetSource_(BaseColumn.ActualVisibleIndexProperty); }
			// Accepts any MarkupExtension, for example a Binding or a StaticResource reference,
			// and passes it to SetSource under the same BaseColumn.ActualVisibleIndexProperty key
			// as the typed setter.
			set { SetSource(BaseColumn.ActualVisibleIndexProperty, value); }
		}
		/// <summary>
		/// Category("BestFit") groups this pair with BestFitWidth in a property grid. Category
		/// affects only design-time grouping, not the stored value.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowBestFit"), Category("BestFit")]
		public DefaultBoolean AllowBestFit {
			// Typed as DefaultBoolean rather than bool, so the style carries any member of that
			// enum, not only true or false. The cast through object keeps the member unchanged.
			get { return (DefaultBoolean)(object)GetValue<DefaultBoolean>(BaseColumn.AllowBestFitProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.AllowBestFitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowBestFit"), Category("BestFit")]
		public MarkupExtension AllowBestFit_Source {
			// Same key as AllowBestFit above. A markup extension set here targets
			// BaseColumn.AllowBestFitProperty through SetSource instead of SetValue.
			get { return GetSource_(BaseColumn.AllowBestFitProperty); }
			set { SetSource(BaseColumn.AllowBestFitProperty, value); }
		}
		/// <summary>
		/// AllowMoving, AllowResizing, Fixed, FixedWidth, HorizontalHeaderContentAlignment,
		/// MaxWidth, MinWidth, Visible and Width all carry Category("Layout"), so a property grid
		/// lists them together.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowMoving"), Category("Layout")]
		public DefaultBoolean AllowMoving {
			// Uses the same DefaultBoolean pattern as AllowBestFit.
			get { return (DefaultBoolean)(object)GetValue<DefaultBoolean>(BaseColumn.AllowMovingProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.AllowMovingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowMoving"), Category("Layout")]
		public MarkupExtension AllowMoving_Source {
			get { return GetSource_(BaseColumn.AllowMovingProperty); }
			set { SetSource(BaseColumn.AllowMovingProperty, value); }
		}
		/// <summary>
		/// AllowPrinting is the only pair in the "Appearance Print" category.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowPrinting"), Category("Appearance Print")]
		public bool AllowPrinting {
			// Unlike AllowMoving and AllowResizing, this flag is a plain bool, so it has only two
			// values.
			get { return (bool)(object)GetValue<bool>(BaseColumn.AllowPrintingProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.AllowPrintingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowPrinting"), Category("Appearance Print")]
		public MarkupExtension AllowPrinting_Source {
			get { return GetSource_(BaseColumn.AllowPrintingProperty); }
			set { SetSource(BaseColumn.AllowPrintingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowResizing"), Category("Layout")]
		public DefaultBoolean AllowResizing {
			// Uses the same DefaultBoolean read as AllowMoving, keyed by
			// BaseColumn.AllowResizingProperty.
			get { return (DefaultBoolean)(object)GetValue<DefaultBoolean>(BaseColumn.AllowResizingProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.AllowResizingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "AllowResizing"), Category("Layout")]
		public MarkupExtension AllowResizing_Source {
			get { return GetSource_(BaseColumn.AllowResizingProperty); }
			set { SetSource(BaseColumn.AllowResizingProperty, value); }
		}
		/// <summary>
		/// EditorBrowsable(Never) combined with Browsable(false) hides this pair from code
		/// completion as well as from property grids. The members stay public, so markup and code
		/// can still set them.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(BaseColumn), "AllowSearchHeaderHighlighting"), Browsable(false)]
		public bool AllowSearchHeaderHighlighting {
			get { return (bool)(object)GetValue<bool>(BaseColumn.AllowSearchHeaderHighlightingProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.AllowSearchHeaderHighlightingProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(BaseColumn), "AllowSearchHeaderHighlighting"), Browsable(false)]
		public MarkupExtension AllowSearchHeaderHighlighting_Source {
			get { return GetSource_(BaseColumn.AllowSearchHeaderHighlightingProperty); }
			set { SetSource(BaseColumn.AllowSearchHeaderHighlightingProperty, value); }
		}
		/// <summary>
		/// BestFitWidth is a double passed through unchanged. This class applies no check, so NaN,
		/// infinity or a negative number reaches SetValue as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "BestFitWidth"), Category("BestFit")]
		public double BestFitWidth {
			get { return (double)(object)GetValue<double>(BaseColumn.BestFitWidthProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.BestFitWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "BestFitWidth"), Category("BestFit")]
		public MarkupExtension BestFitWidth_Source {
			get { return GetSource_(BaseColumn.BestFitWidthProperty); }
			set { SetSource(BaseColumn.BestFitWidthProperty, value); }
		}
		/// <summary>
		/// First of the template-typed properties. As with every reference-typed pair here, null is
		/// passed to SetValue without substitution.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "CellToolTipTemplate"), Category("Appearance ")]
		public DataTemplate CellToolTipTemplate {
			// For reference types such as DataTemplate, casting a null object yields null rather
			// than throwing. An unset template therefore reads back as null.
			get { return (DataTemplate)(object)GetValue<DataTemplate>(BaseColumn.CellToolTipTemplateProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.CellToolTipTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "CellToolTipTemplate"), Category("Appearance ")]
		public MarkupExtension CellToolTipTemplate_Source {
			get { return GetSource_(BaseColumn.CellToolTipTemplateProperty); }
			set { SetSource(BaseColumn.CellToolTipTemplateProperty, value); }
		}
		/// <summary>
		/// ColumnPosition is hidden in the same two ways as AllowSearchHeaderHighlighting.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(BaseColumn), "ColumnPosition"), Browsable(false)]
		public ColumnPosition ColumnPosition {
			get { return (ColumnPosition)(object)GetValue<ColumnPosition>(BaseColumn.ColumnPositionProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.ColumnPositionProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(BaseColumn), "ColumnPosition"), Browsable(false)]
		public MarkupExtension ColumnPosition_Source {
			get { return GetSource_(BaseColumn.ColumnPositionProperty); }
			set { SetSource(BaseColumn.ColumnPositionProperty, value); }
		}
		/// <summary>
		/// Fixed holds a FixedStyle enum value. FixedWidth below is a separate bool under its own
		/// key, and this class does not link the two.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "Fixed"), Category("Layout")]
		public FixedStyle Fixed {
			get { return (FixedStyle)(object)GetValue<FixedStyle>(BaseColumn.FixedProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.FixedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "Fixed"), Category("Layout")]
		public MarkupExtension Fixed_Source {
			get { return GetSource_(BaseColumn.FixedProperty); }
			set { SetSource(BaseColumn.FixedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "FixedWidth"), Category("Layout")]
		public bool FixedWidth {
			get { return (bool)(object)GetValue<bool>(BaseColumn.FixedWidthProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.FixedWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "FixedWidth"), Category("Layout")]
		public MarkupExtension FixedWidth_Source {
			get { return GetSource_(BaseColumn.FixedWidthProperty); }
			set { SetSource(BaseColumn.FixedWidthProperty, value); }
		}
		/// <summary>
		/// HasBottomElement and HasTopElement combine Browsable(false) with EditorBrowsable(Never).
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "HasBottomElement"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public bool HasBottomElement {
			get { return (bool)(object)GetValue<bool>(BaseColumn.HasBottomElementProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HasBottomElementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HasBottomElement"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public MarkupExtension HasBottomElement_Source {
			get { return GetSource_(BaseColumn.HasBottomElementProperty); }
			set { SetSource(BaseColumn.HasBottomElementProperty, value); }
		}
		/// <summary>
		/// HasLeftSibling and HasRightSibling carry Browsable(false) but not
		/// EditorBrowsable(Never). Unlike HasTopElement and HasBottomElement, they are hidden only
		/// from property grids.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "HasLeftSibling"), Browsable(false)]
		public bool HasLeftSibling {
			get { return (bool)(object)GetValue<bool>(BaseColumn.HasLeftSiblingProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HasLeftSiblingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HasLeftSibling"), Browsable(false)]
		public MarkupExtension HasLeftSibling_Source {
			get { return GetSource_(BaseColumn.HasLeftSiblingProperty); }
			set { SetSource(BaseColumn.HasLeftSiblingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HasRightSibling"), Browsable(false)]
		public bool HasRightSibling {
			get { return (bool)(object)GetValue<bool>(BaseColumn.HasRightSiblingProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HasRightSiblingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HasRightSibling"), Browsable(false)]
		public MarkupExtension HasRightSibling_Source {
			get { return GetSource_(BaseColumn.HasRightSiblingProperty); }
			set { SetSource(BaseColumn.HasRightSiblingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HasTopElement"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public bool HasTopElement {
			get { return (bool)(object)GetValue<bool>(BaseColumn.HasTopElementProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HasTopElementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HasTopElement"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public MarkupExtension HasTopElement_Source {
			get { return GetSource_(BaseColumn.HasTopElementProperty); }
			set { SetSource(BaseColumn.HasTopElementProperty, value); }
		}
		/// <summary>
		/// Header is typed object, so any content, whether a string, an element or a data object,
		/// can be styled in. Category("Data") groups it with HeaderToolTip.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "Header"), Category("Data")]
		public object Header {
			// The cast to object is an identity conversion here, so the getter returns exactly
			// what GetValue<object> yields.
			get { return (object)GetValue<object>(BaseColumn.HeaderProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HeaderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "Header"), Category("Data")]
		public MarkupExtension Header_Source {
			get { return GetSource_(BaseColumn.HeaderProperty); }
			set { SetSource(BaseColumn.HeaderProperty, value); }
		}
		/// <summary>
		/// HeaderImageStyle and HeaderStyle each hold a WPF Style object. The setter stores that
		/// reference and does not copy it.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderImageStyle"), Category("Appearance ")]
		public Style HeaderImageStyle {
			get { return (Style)(object)GetValue<Style>(BaseColumn.HeaderImageStyleProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HeaderImageStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderImageStyle"), Category("Appearance ")]
		public MarkupExtension HeaderImageStyle_Source {
			get { return GetSource_(BaseColumn.HeaderImageStyleProperty); }
			set { SetSource(BaseColumn.HeaderImageStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderStyle"), Category("Appearance ")]
		public Style HeaderStyle {
			get { return (Style)(object)GetValue<Style>(BaseColumn.HeaderStyleProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HeaderStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderStyle"), Category("Appearance ")]
		public MarkupExtension HeaderStyle_Source {
			get { return GetSource_(BaseColumn.HeaderStyleProperty); }
			set { SetSource(BaseColumn.HeaderStyleProperty, value); }
		}
		/// <summary>
		/// HeaderTemplate and HeaderTemplateSelector below use separate keys. This class sets each
		/// one independently and does not choose between them.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderTemplate"), Category("Appearance ")]
		public DataTemplate HeaderTemplate {
			get { return (DataTemplate)(object)GetValue<DataTemplate>(BaseColumn.HeaderTemplateProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HeaderTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderTemplate"), Category("Appearance ")]
		public MarkupExtension HeaderTemplate_Source {
			get { return GetSource_(BaseColumn.HeaderTemplateProperty); }
			set { SetSource(BaseColumn.HeaderTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderTemplateSelector"), Category("Appearance ")]
		public DataTemplateSelector HeaderTemplateSelector {
			// The cast gives the selector as a DataTemplateSelector reference, or null if none is
			// set.
			get { return (DataTemplateSelector)(object)GetValue<DataTemplateSelector>(BaseColumn.HeaderTemplateSelectorProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HeaderTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderTemplateSelector"), Category("Appearance ")]
		public MarkupExtension HeaderTemplateSelector_Source {
			get { return GetSource_(BaseColumn.HeaderTemplateSelectorProperty); }
			set { SetSource(BaseColumn.HeaderTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Like Header, HeaderToolTip is typed object and accepts any tool-tip content.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderToolTip"), Category("Data")]
		public object HeaderToolTip {
			get { return (object)GetValue<object>(BaseColumn.HeaderToolTipProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HeaderToolTipProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderToolTip"), Category("Data")]
		public MarkupExtension HeaderToolTip_Source {
			get { return GetSource_(BaseColumn.HeaderToolTipProperty); }
			set { SetSource(BaseColumn.HeaderToolTipProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderToolTipTemplate"), Category("Appearance ")]
		public DataTemplate HeaderToolTipTemplate {
			// Uses the same DataTemplate read as CellToolTipTemplate, keyed by
			// BaseColumn.HeaderToolTipTemplateProperty.
			get { return (DataTemplate)(object)GetValue<DataTemplate>(BaseColumn.HeaderToolTipTemplateProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HeaderToolTipTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HeaderToolTipTemplate"), Category("Appearance ")]
		public MarkupExtension HeaderToolTipTemplate_Source {
			get { return GetSource_(BaseColumn.HeaderToolTipTemplateProperty); }
			set { SetSource(BaseColumn.HeaderToolTipTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HorizontalHeaderContentAlignment"), Category("Layout")]
		public HorizontalAlignment HorizontalHeaderContentAlignment {
			// Returns a WPF HorizontalAlignment enum value for the header content.
			get { return (HorizontalAlignment)(object)GetValue<HorizontalAlignment>(BaseColumn.HorizontalHeaderContentAlignmentProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.HorizontalHeaderContentAlignmentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "HorizontalHeaderContentAlignment"), Category("Layout")]
		public MarkupExtension HorizontalHeaderContentAlignment_Source {
			get { return GetSource_(BaseColumn.HorizontalHeaderContentAlignmentProperty); }
			set { SetSource(BaseColumn.HorizontalHeaderContentAlignmentProperty, value); }
		}
		/// <summary>
		/// Image is a WPF ImageSource. The related ImageAlignment below uses a System.Drawing enum,
		/// which is why that namespace is imported.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "Image"), Category("Appearance ")]
		public ImageSource Image {
			get { return (ImageSource)(object)GetValue<ImageSource>(BaseColumn.ImageProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.ImageProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "Image"), Category("Appearance ")]
		public MarkupExtension Image_Source {
			get { return GetSource_(BaseColumn.ImageProperty); }
			set { SetSource(BaseColumn.ImageProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "ImageAlignment"), Category("Appearance ")]
		public StringAlignment ImageAlignment {
			// StringAlignment comes from System.Drawing rather than from WPF. Values assigned here
			// must be members of that enum, not HorizontalAlignment.
			get { return (StringAlignment)(object)GetValue<StringAlignment>(BaseColumn.ImageAlignmentProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.ImageAlignmentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "ImageAlignment"), Category("Appearance ")]
		public MarkupExtension ImageAlignment_Source {
			get { return GetSource_(BaseColumn.ImageAlignmentProperty); }
			set { SetSource(BaseColumn.ImageAlignmentProperty, value); }
		}
		/// <summary>
		/// MaxWidth and MinWidth are independent doubles. Nothing in this class checks that
		/// MinWidth stays at or below MaxWidth.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "MaxWidth"), Category("Layout")]
		public double MaxWidth {
			get { return (double)(object)GetValue<double>(BaseColumn.MaxWidthProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.MaxWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "MaxWidth"), Category("Layout")]
		public MarkupExtension MaxWidth_Source {
			get { return GetSource_(BaseColumn.MaxWidthProperty); }
			set { SetSource(BaseColumn.MaxWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "MinWidth"), Category("Layout")]
		public double MinWidth {
			get { return (double)(object)GetValue<double>(BaseColumn.MinWidthProperty, typeof(BaseColumn)); }
			// Passes any double to SetValue under BaseColumn.MinWidthProperty without clamping.
			set { SetValue(BaseColumn.MinWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "MinWidth"), Category("Layout")]
		public MarkupExtension MinWidth_Source {
			get { return GetSource_(BaseColumn.MinWidthProperty); }
			set { SetSource(BaseColumn.MinWidthProperty, value); }
		}
		/// <summary>
		/// Visible is a bool flag. VisibleIndex below is an int kept under a separate key, and
		/// setting one here does not change the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "Visible"), Category("Layout")]
		public bool Visible {
			get { return (bool)(object)GetValue<bool>(BaseColumn.VisibleProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.VisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "Visible"), Category("Layout")]
		public MarkupExtension Visible_Source {
			get { return GetSource_(BaseColumn.VisibleProperty); }
			set { SetSource(BaseColumn.VisibleProperty, value); }
		}
		/// <summary>
		/// VisibleIndex and ActualVisibleIndex are distinct keys. Styling one does not write the
		/// other through this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "VisibleIndex"), Browsable(false)]
		public int VisibleIndex {
			get { return (int)(object)GetValue<int>(BaseColumn.VisibleIndexProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.VisibleIndexProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "VisibleIndex"), Browsable(false)]
		public MarkupExtension VisibleIndex_Source {
			get { return GetSource_(BaseColumn.VisibleIndexProperty); }
			set { SetSource(BaseColumn.VisibleIndexProperty, value); }
		}
		/// <summary>
		/// Width is a GridColumnWidth rather than a double, unlike MinWidth and MaxWidth.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "Width"), Category("Layout")]
		public GridColumnWidth Width {
			// The cast through object converts the stored value to GridColumnWidth before it is
			// returned.
			get { return (GridColumnWidth)(object)GetValue<GridColumnWidth>(BaseColumn.WidthProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.WidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "Width"), Category("Layout")]
		public MarkupExtension Width_Source {
			get { return GetSource_(BaseColumn.WidthProperty); }
			set { SetSource(BaseColumn.WidthProperty, value); }
		}
		/// <summary>
		/// ActualCollectionIndex is the last pair and is hidden from both property grids and code
		/// completion.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseColumn), "ActualCollectionIndex"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public int ActualCollectionIndex {
			get { return (int)(object)GetValue<int>(BaseColumn.ActualCollectionIndexProperty, typeof(BaseColumn)); }
			set { SetValue(BaseColumn.ActualCollectionIndexProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseColumn), "ActualCollectionIndex"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public MarkupExtension ActualCollectionIndex_Source {
			// Returns the markup extension stored for BaseColumn.ActualCollectionIndexProperty,
			// following the same GetSource_ pattern as every other "_Source" getter.
			get { return GetSource_(BaseColumn.ActualCollectionIndexProperty); }
			// Stores the extension through SetSource under the same key the typed
			// ActualCollectionIndex setter writes with SetValue.
			set { SetSource(BaseColumn.ActualCollectionIndexProperty, value); }
		}
	}
}
