/*
 * Adds to the partial PivotGridControlStyle class, a ControlStyle, accessors for a run of
 * PivotGridControl dependency properties: print options, print brushes, row field and row tree
 * layout, scrolling, selection, and header and total visibility. Most properties come as a pair of
 * members on one dependency property key. The typed member reads through GetValue<T>, passing
 * PivotGridControl as the owner type, and writes through SetValue. The _Source member passes a
 * MarkupExtension to SetSource and reads it back through GetSource_. No member keeps state of its
 * own, so both members of a pair work on the same key, and each carries a description attribute
 * naming PivotGridControl and the property, plus a Category attribute for grouping.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.PivotGrid.Printing;
using DevExpress.Xpf.PivotGrid;
namespace DevExpress.Xpf.PivotGrid.TypedStyles{
	public partial class PivotGridControlStyle : ControlStyle {

		#region PrintHeadersOnEveryPage
		/// <summary>
		/// The PrintHeadersOnEveryPage region declares only the MarkupExtension accessor. Reading
		/// goes through GetSource_ and writing through SetSource, both keyed by
		/// PrintHeadersOnEveryPageProperty, so this region gives no typed Boolean getter or setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintHeadersOnEveryPage")]
		[System.ComponentModel.Category("Print Options")]
		public MarkupExtension PrintHeadersOnEveryPage_Source { get { return GetSource_(PivotGridControl.PrintHeadersOnEveryPageProperty); } set { SetSource(PivotGridControl.PrintHeadersOnEveryPageProperty, value); } }
		#endregion
		#region PrintHorzLines
		/// <summary>
		/// This is the typed Boolean half of the PrintHorzLines pair. The getter calls
		/// GetValue&lt;Boolean&gt; with PivotGridControl as owner type, and the setter forwards the
		/// value unchanged to SetValue. It uses the same key, PrintHorzLinesProperty, as
		/// PrintHorzLines_Source below.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintHorzLines")]
		[System.ComponentModel.Category("Print Options")]
				public Boolean PrintHorzLines { get { return this.GetValue<Boolean>(PivotGridControl.PrintHorzLinesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintHorzLinesProperty, value); } }
		/// <summary>
		/// Category comes before the description attribute here, unlike the member above. C# gives
		/// attribute order no meaning, so this swap changes nothing about how the two members are
		/// described.
		/// </summary>
		[System.ComponentModel.Category("Print Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintHorzLines")]
		public MarkupExtension PrintHorzLines_Source { get { return GetSource_(PivotGridControl.PrintHorzLinesProperty); } set { SetSource(PivotGridControl.PrintHorzLinesProperty, value); } }
		#endregion
		#region PrintInsertPageBreaks
		/// <summary>
		/// PrintInsertPageBreaks follows the same typed pattern as PrintHorzLines, keyed by
		/// PrintInsertPageBreaksProperty. The setter performs no validation of its own before
		/// calling SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintInsertPageBreaks")]
		[System.ComponentModel.Category("Print Options")]
				public Boolean PrintInsertPageBreaks { get { return this.GetValue<Boolean>(PivotGridControl.PrintInsertPageBreaksProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintInsertPageBreaksProperty, value); } }
		/// <summary>
		/// This is the MarkupExtension half of PrintInsertPageBreaks. If the dependency property
		/// key is renamed, both this member and the typed one above must change together, or the
		/// pair stops addressing one property.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintInsertPageBreaks")]
		[System.ComponentModel.Category("Print Options")]
		public MarkupExtension PrintInsertPageBreaks_Source { get { return GetSource_(PivotGridControl.PrintInsertPageBreaksProperty); } set { SetSource(PivotGridControl.PrintInsertPageBreaksProperty, value); } }
		#endregion
		#region PrintLayoutMode
		/// <summary>
		/// The property and its enum type share the name PrintLayoutMode, which C# allows. In the
		/// type argument of GetValue&lt;PrintLayoutMode&gt;, name lookup considers only types, so
		/// it resolves to the enum and not to this property.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintLayoutMode")]
		[System.ComponentModel.Category("Print Options")]
				public PrintLayoutMode PrintLayoutMode { get { return this.GetValue<PrintLayoutMode>(PivotGridControl.PrintLayoutModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintLayoutModeProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for PrintLayoutMode lets the value be supplied by a markup
		/// extension instead of a literal enum member. It goes through SetSource and GetSource_
		/// with PrintLayoutModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintLayoutMode")]
		[System.ComponentModel.Category("Print Options")]
		public MarkupExtension PrintLayoutMode_Source { get { return GetSource_(PivotGridControl.PrintLayoutModeProperty); } set { SetSource(PivotGridControl.PrintLayoutModeProperty, value); } }
		#endregion
		#region PrintRowHeaders
		/// <summary>
		/// PrintRowHeaders is a typed Boolean print option. Like every typed getter in this file,
		/// it names PivotGridControl as the owner type in its GetValue call.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintRowHeaders")]
		[System.ComponentModel.Category("Print Options")]
				public Boolean PrintRowHeaders { get { return this.GetValue<Boolean>(PivotGridControl.PrintRowHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintRowHeadersProperty, value); } }
		/// <summary>
		/// This is the source form of PrintRowHeaders, paired with the typed member above through
		/// PrintRowHeadersProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintRowHeaders")]
		[System.ComponentModel.Category("Print Options")]
		public MarkupExtension PrintRowHeaders_Source { get { return GetSource_(PivotGridControl.PrintRowHeadersProperty); } set { SetSource(PivotGridControl.PrintRowHeadersProperty, value); } }
		#endregion
		#region PrintUnusedFilterFields
		/// <summary>
		/// PrintUnusedFilterFields is a typed Boolean under Print Options. Its GetValue and
		/// SetValue calls use PrintUnusedFilterFieldsProperty as the key.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintUnusedFilterFields")]
		[System.ComponentModel.Category("Print Options")]
				public Boolean PrintUnusedFilterFields { get { return this.GetValue<Boolean>(PivotGridControl.PrintUnusedFilterFieldsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintUnusedFilterFieldsProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for PrintUnusedFilterFields mirrors the typed one. The
		/// description string "PrintUnusedFilterFields" must match the property name used in the
		/// typed member's attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintUnusedFilterFields")]
		[System.ComponentModel.Category("Print Options")]
		public MarkupExtension PrintUnusedFilterFields_Source { get { return GetSource_(PivotGridControl.PrintUnusedFilterFieldsProperty); } set { SetSource(PivotGridControl.PrintUnusedFilterFieldsProperty, value); } }
		#endregion
		#region PrintValueBackground
		/// <summary>
		/// PrintValueBackground is a Brush from System.Windows.Media, filed under the Brushes
		/// category rather than Print Options, which groups it with the other brush entries in this
		/// file.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueBackground")]
		[System.ComponentModel.Category("Brushes")]
				public Brush PrintValueBackground { get { return this.GetValue<Brush>(PivotGridControl.PrintValueBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueBackgroundProperty, value); } }
		/// <summary>
		/// This is the source form of PrintValueBackground, keyed by PrintValueBackgroundProperty.
		/// Category and description attributes are again in swapped order, which has no effect.
		/// </summary>
		[System.ComponentModel.Category("Brushes")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueBackground")]
		public MarkupExtension PrintValueBackground_Source { get { return GetSource_(PivotGridControl.PrintValueBackgroundProperty); } set { SetSource(PivotGridControl.PrintValueBackgroundProperty, value); } }
		#endregion
		#region PrintValueForeground
		/// <summary>
		/// PrintValueForeground is a Brush. It has the same shape as PrintValueBackground, but its
		/// key is PrintValueForegroundProperty, so the two brushes are read and written
		/// independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueForeground")]
		[System.ComponentModel.Category("Brushes")]
				public Brush PrintValueForeground { get { return this.GetValue<Brush>(PivotGridControl.PrintValueForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueForegroundProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for PrintValueForeground goes through SetSource and
		/// GetSource_ with PrintValueForegroundProperty.
		/// </summary>
		[System.ComponentModel.Category("Brushes")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueForeground")]
		public MarkupExtension PrintValueForeground_Source { get { return GetSource_(PivotGridControl.PrintValueForegroundProperty); } set { SetSource(PivotGridControl.PrintValueForegroundProperty, value); } }
		#endregion
		#region PrintValueTotalBackground
		/// <summary>
		/// PrintValueTotalBackground is a Brush and is separate from PrintValueBackground. Setting
		/// one key leaves the other untouched, since each member passes only its own dependency
		/// property to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueTotalBackground")]
		[System.ComponentModel.Category("Brushes")]
				public Brush PrintValueTotalBackground { get { return this.GetValue<Brush>(PivotGridControl.PrintValueTotalBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueTotalBackgroundProperty, value); } }
		/// <summary>
		/// This is the source form of PrintValueTotalBackground, paired with the typed member
		/// above.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueTotalBackground")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension PrintValueTotalBackground_Source { get { return GetSource_(PivotGridControl.PrintValueTotalBackgroundProperty); } set { SetSource(PivotGridControl.PrintValueTotalBackgroundProperty, value); } }
		#endregion
		#region PrintValueTotalForeground
		/// <summary>
		/// PrintValueTotalForeground is a Brush, completing the four print brushes: background and
		/// foreground, each with a plain and a total variant, every one under its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueTotalForeground")]
		[System.ComponentModel.Category("Brushes")]
				public Brush PrintValueTotalForeground { get { return this.GetValue<Brush>(PivotGridControl.PrintValueTotalForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueTotalForegroundProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for PrintValueTotalForeground is keyed by
		/// PrintValueTotalForegroundProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueTotalForeground")]
		[System.ComponentModel.Category("Brushes")]
		public MarkupExtension PrintValueTotalForeground_Source { get { return GetSource_(PivotGridControl.PrintValueTotalForegroundProperty); } set { SetSource(PivotGridControl.PrintValueTotalForegroundProperty, value); } }
		#endregion
		#region PrintVertLines
		/// <summary>
		/// PrintVertLines is a typed Boolean. It pairs by name with PrintHorzLines, but the two use
		/// distinct keys and do not affect each other here.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintVertLines")]
		[System.ComponentModel.Category("Print Options")]
				public Boolean PrintVertLines { get { return this.GetValue<Boolean>(PivotGridControl.PrintVertLinesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintVertLinesProperty, value); } }
		/// <summary>
		/// This is the source form of PrintVertLines. Here the Category attribute is listed first,
		/// which makes no difference.
		/// </summary>
		[System.ComponentModel.Category("Print Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrintVertLines")]
		public MarkupExtension PrintVertLines_Source { get { return GetSource_(PivotGridControl.PrintVertLinesProperty); } set { SetSource(PivotGridControl.PrintVertLinesProperty, value); } }
		#endregion
		#region ResizingIndicatorTemplate
		/// <summary>
		/// ResizingIndicatorTemplate is a ControlTemplate. The type is written as
		/// System.Windows.Controls.ControlTemplate because the using list imports
		/// System.Windows.Controls.TypedStyles but not System.Windows.Controls itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ResizingIndicatorTemplate")]
		[System.ComponentModel.Category("Templates")]
				public System.Windows.Controls.ControlTemplate ResizingIndicatorTemplate { get { return this.GetValue<System.Windows.Controls.ControlTemplate>(PivotGridControl.ResizingIndicatorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ResizingIndicatorTemplateProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for ResizingIndicatorTemplate sits under the Templates
		/// category together with ScrollViewerTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ResizingIndicatorTemplate")]
		[System.ComponentModel.Category("Templates")]
		public MarkupExtension ResizingIndicatorTemplate_Source { get { return GetSource_(PivotGridControl.ResizingIndicatorTemplateProperty); } set { SetSource(PivotGridControl.ResizingIndicatorTemplateProperty, value); } }
		#endregion
		#region RowFieldValuesAlignment
		/// <summary>
		/// RowFieldValuesAlignment uses the VerticalAlignment enum from the imported System.Windows
		/// namespace, so it accepts only that enum's members: Top, Center, Bottom and Stretch.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowFieldValuesAlignment")]
		[System.ComponentModel.Category("View Options")]
				public VerticalAlignment RowFieldValuesAlignment { get { return this.GetValue<VerticalAlignment>(PivotGridControl.RowFieldValuesAlignmentProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowFieldValuesAlignmentProperty, value); } }
		/// <summary>
		/// This is the source form of RowFieldValuesAlignment, keyed by
		/// RowFieldValuesAlignmentProperty.
		/// </summary>
		[System.ComponentModel.Category("View Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowFieldValuesAlignment")]
		public MarkupExtension RowFieldValuesAlignment_Source { get { return GetSource_(PivotGridControl.RowFieldValuesAlignmentProperty); } set { SetSource(PivotGridControl.RowFieldValuesAlignmentProperty, value); } }
		#endregion
		#region RowTotalsHeightFactor
		/// <summary>
		/// RowTotalsHeightFactor is a Double. The setter passes any double, including zero,
		/// negatives or NaN, straight to SetValue; no range is enforced in this member.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTotalsHeightFactor")]
		[System.ComponentModel.Category("View Options")]
				public Double RowTotalsHeightFactor { get { return this.GetValue<Double>(PivotGridControl.RowTotalsHeightFactorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTotalsHeightFactorProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for RowTotalsHeightFactor works on the same key as the
		/// typed Double member above.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTotalsHeightFactor")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension RowTotalsHeightFactor_Source { get { return GetSource_(PivotGridControl.RowTotalsHeightFactorProperty); } set { SetSource(PivotGridControl.RowTotalsHeightFactorProperty, value); } }
		#endregion
		#region RowTotalsLocation
		/// <summary>
		/// RowTotalsLocation uses the FieldRowTotalsLocation enum type, read through
		/// GetValue&lt;FieldRowTotalsLocation&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTotalsLocation")]
		[System.ComponentModel.Category("View Options")]
				public FieldRowTotalsLocation RowTotalsLocation { get { return this.GetValue<FieldRowTotalsLocation>(PivotGridControl.RowTotalsLocationProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTotalsLocationProperty, value); } }
		/// <summary>
		/// This is the source form of RowTotalsLocation, under View Options like the typed member.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTotalsLocation")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension RowTotalsLocation_Source { get { return GetSource_(PivotGridControl.RowTotalsLocationProperty); } set { SetSource(PivotGridControl.RowTotalsLocationProperty, value); } }
		#endregion
		#region RowTreeHeight
		/// <summary>
		/// RowTreeHeight is an Int32, while RowTreeMinHeight below is a Double. Code that copies
		/// one into the other needs a conversion, and going from double to int requires an explicit
		/// cast that drops the fraction.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeHeight")]
		[System.ComponentModel.Category("View Options")]
				public Int32 RowTreeHeight { get { return this.GetValue<Int32>(PivotGridControl.RowTreeHeightProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeHeightProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for RowTreeHeight is keyed by RowTreeHeightProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeHeight")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension RowTreeHeight_Source { get { return GetSource_(PivotGridControl.RowTreeHeightProperty); } set { SetSource(PivotGridControl.RowTreeHeightProperty, value); } }
		#endregion
		#region RowTreeMinHeight
		/// <summary>
		/// RowTreeMinHeight is a Double. Nothing in this setter compares it against RowTreeHeight,
		/// so the style can hold a minimum above the height.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeMinHeight")]
		[System.ComponentModel.Category("View Options")]
				public Double RowTreeMinHeight { get { return this.GetValue<Double>(PivotGridControl.RowTreeMinHeightProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeMinHeightProperty, value); } }
		/// <summary>
		/// This is the source form of RowTreeMinHeight, paired through RowTreeMinHeightProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeMinHeight")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension RowTreeMinHeight_Source { get { return GetSource_(PivotGridControl.RowTreeMinHeightProperty); } set { SetSource(PivotGridControl.RowTreeMinHeightProperty, value); } }
		#endregion
		#region RowTreeMinWidth
		/// <summary>
		/// RowTreeMinWidth is a Double, the width counterpart of RowTreeMinHeight, with the same
		/// unchecked pass to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeMinWidth")]
		[System.ComponentModel.Category("View Options")]
				public Double RowTreeMinWidth { get { return this.GetValue<Double>(PivotGridControl.RowTreeMinWidthProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeMinWidthProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for RowTreeMinWidth uses the RowTreeMinWidthProperty key.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeMinWidth")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension RowTreeMinWidth_Source { get { return GetSource_(PivotGridControl.RowTreeMinWidthProperty); } set { SetSource(PivotGridControl.RowTreeMinWidthProperty, value); } }
		#endregion
		#region RowTreeOffset
		/// <summary>
		/// RowTreeOffset is an Int32 and shares the integer type of RowTreeHeight and RowTreeWidth.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeOffset")]
		[System.ComponentModel.Category("View Options")]
				public Int32 RowTreeOffset { get { return this.GetValue<Int32>(PivotGridControl.RowTreeOffsetProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeOffsetProperty, value); } }
		/// <summary>
		/// This is the source form of RowTreeOffset, keyed by RowTreeOffsetProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeOffset")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension RowTreeOffset_Source { get { return GetSource_(PivotGridControl.RowTreeOffsetProperty); } set { SetSource(PivotGridControl.RowTreeOffsetProperty, value); } }
		#endregion
		#region RowTreeWidth
		/// <summary>
		/// RowTreeWidth is an Int32. Like RowTreeHeight, it differs in type from its Double
		/// minimum, RowTreeMinWidth.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeWidth")]
		[System.ComponentModel.Category("View Options")]
				public Int32 RowTreeWidth { get { return this.GetValue<Int32>(PivotGridControl.RowTreeWidthProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeWidthProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for RowTreeWidth closes the row tree group, all of which
		/// is filed under View Options.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeWidth")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension RowTreeWidth_Source { get { return GetSource_(PivotGridControl.RowTreeWidthProperty); } set { SetSource(PivotGridControl.RowTreeWidthProperty, value); } }
		#endregion
		#region ScrollingMode
		/// <summary>
		/// The property and its enum type are both named ScrollingMode, filed under Layout. As with
		/// PrintLayoutMode, the generic argument resolves to the enum type.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ScrollingMode")]
		[System.ComponentModel.Category("Layout")]
				public ScrollingMode ScrollingMode { get { return this.GetValue<ScrollingMode>(PivotGridControl.ScrollingModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ScrollingModeProperty, value); } }
		/// <summary>
		/// This is the source form of ScrollingMode, keyed by ScrollingModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ScrollingMode")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension ScrollingMode_Source { get { return GetSource_(PivotGridControl.ScrollingModeProperty); } set { SetSource(PivotGridControl.ScrollingModeProperty, value); } }
		#endregion
		#region ScrollViewerTemplate
		/// <summary>
		/// ScrollViewerTemplate is a ControlTemplate, fully qualified for the same reason as
		/// ResizingIndicatorTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ScrollViewerTemplate")]
		[System.ComponentModel.Category("Templates")]
				public System.Windows.Controls.ControlTemplate ScrollViewerTemplate { get { return this.GetValue<System.Windows.Controls.ControlTemplate>(PivotGridControl.ScrollViewerTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ScrollViewerTemplateProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for ScrollViewerTemplate is filed under Templates.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ScrollViewerTemplate")]
		[System.ComponentModel.Category("Templates")]
		public MarkupExtension ScrollViewerTemplate_Source { get { return GetSource_(PivotGridControl.ScrollViewerTemplateProperty); } set { SetSource(PivotGridControl.ScrollViewerTemplateProperty, value); } }
		#endregion
		#region Selection
		/// <summary>
		/// Selection is typed as System.Drawing.Rectangle, an integer X, Y, Width and Height
		/// struct, and not WPF's double-based Rect. It is fully qualified because System.Drawing is
		/// not imported; for example, new System.Drawing.Rectangle(1, 2, 3, 4) has Right 4 and
		/// Bottom 6.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "Selection")]
		[System.ComponentModel.Category("Layout")]
				public System.Drawing.Rectangle Selection { get { return this.GetValue<System.Drawing.Rectangle>(PivotGridControl.SelectionProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SelectionProperty, value); } }
		/// <summary>
		/// This is the source form of Selection, which lets the rectangle come from a markup
		/// extension rather than a literal struct value.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "Selection")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension Selection_Source { get { return GetSource_(PivotGridControl.SelectionProperty); } set { SetSource(PivotGridControl.SelectionProperty, value); } }
		#endregion
		#region SelectMode
		/// <summary>
		/// The property and its enum type share the name SelectMode, under Behavior Options, and
		/// the generic argument of GetValue resolves to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "SelectMode")]
		[System.ComponentModel.Category("Behavior Options")]
				public SelectMode SelectMode { get { return this.GetValue<SelectMode>(PivotGridControl.SelectModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SelectModeProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for SelectMode is keyed by SelectModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "SelectMode")]
		[System.ComponentModel.Category("Behavior Options")]
		public MarkupExtension SelectMode_Source { get { return GetSource_(PivotGridControl.SelectModeProperty); } set { SetSource(PivotGridControl.SelectModeProperty, value); } }
		#endregion
		#region ShowBorder
		/// <summary>
		/// ShowBorder is a typed Boolean and the only member in this file filed under Appearance.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowBorder")]
		[System.ComponentModel.Category("Appearance")]
				public Boolean ShowBorder { get { return this.GetValue<Boolean>(PivotGridControl.ShowBorderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowBorderProperty, value); } }
		/// <summary>
		/// This is the source form of ShowBorder, which also sits under Appearance so the pair
		/// stays grouped together.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowBorder")]
		[System.ComponentModel.Category("Appearance")]
		public MarkupExtension ShowBorder_Source { get { return GetSource_(PivotGridControl.ShowBorderProperty); } set { SetSource(PivotGridControl.ShowBorderProperty, value); } }
		#endregion
		#region ShowColumnGrandTotalHeader
		/// <summary>
		/// ShowColumnGrandTotalHeader is a typed Boolean. It begins a run of View Options
		/// visibility switches, each with its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnGrandTotalHeader")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowColumnGrandTotalHeader { get { return this.GetValue<Boolean>(PivotGridControl.ShowColumnGrandTotalHeaderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnGrandTotalHeaderProperty, value); } }
		/// <summary>
		/// This is the source form of ShowColumnGrandTotalHeader.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnGrandTotalHeader")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension ShowColumnGrandTotalHeader_Source { get { return GetSource_(PivotGridControl.ShowColumnGrandTotalHeaderProperty); } set { SetSource(PivotGridControl.ShowColumnGrandTotalHeaderProperty, value); } }
		#endregion
		#region ShowColumnGrandTotals
		/// <summary>
		/// ShowColumnGrandTotals is a separate key from ShowColumnGrandTotalHeader, so setting one
		/// Boolean leaves the other as it was.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnGrandTotals")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowColumnGrandTotals { get { return this.GetValue<Boolean>(PivotGridControl.ShowColumnGrandTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnGrandTotalsProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for ShowColumnGrandTotals has its attributes in swapped
		/// order, which has no effect.
		/// </summary>
		[System.ComponentModel.Category("View Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnGrandTotals")]
		public MarkupExtension ShowColumnGrandTotals_Source { get { return GetSource_(PivotGridControl.ShowColumnGrandTotalsProperty); } set { SetSource(PivotGridControl.ShowColumnGrandTotalsProperty, value); } }
		#endregion
		#region ShowColumnHeaders
		/// <summary>
		/// ShowColumnHeaders is a typed Boolean keyed by ShowColumnHeadersProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnHeaders")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowColumnHeaders { get { return this.GetValue<Boolean>(PivotGridControl.ShowColumnHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnHeadersProperty, value); } }
		/// <summary>
		/// This is the source form of ShowColumnHeaders.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnHeaders")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension ShowColumnHeaders_Source { get { return GetSource_(PivotGridControl.ShowColumnHeadersProperty); } set { SetSource(PivotGridControl.ShowColumnHeadersProperty, value); } }
		#endregion
		#region ShowColumnTotals
		/// <summary>
		/// ShowColumnTotals is a typed Boolean, distinct from both grand total switches above.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnTotals")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowColumnTotals { get { return this.GetValue<Boolean>(PivotGridControl.ShowColumnTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnTotalsProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for ShowColumnTotals is keyed by ShowColumnTotalsProperty.
		/// </summary>
		[System.ComponentModel.Category("View Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnTotals")]
		public MarkupExtension ShowColumnTotals_Source { get { return GetSource_(PivotGridControl.ShowColumnTotalsProperty); } set { SetSource(PivotGridControl.ShowColumnTotalsProperty, value); } }
		#endregion
		#region ShowCustomTotalsForSingleValues
		/// <summary>
		/// ShowCustomTotalsForSingleValues is a typed Boolean. It follows the same GetValue and
		/// SetValue pattern as the other View Options switches.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowCustomTotalsForSingleValues")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowCustomTotalsForSingleValues { get { return this.GetValue<Boolean>(PivotGridControl.ShowCustomTotalsForSingleValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowCustomTotalsForSingleValuesProperty, value); } }
		/// <summary>
		/// This is the source form of ShowCustomTotalsForSingleValues.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowCustomTotalsForSingleValues")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension ShowCustomTotalsForSingleValues_Source { get { return GetSource_(PivotGridControl.ShowCustomTotalsForSingleValuesProperty); } set { SetSource(PivotGridControl.ShowCustomTotalsForSingleValuesProperty, value); } }
		#endregion
		#region ShowDataHeaders
		/// <summary>
		/// ShowDataHeaders is a typed Boolean keyed by ShowDataHeadersProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowDataHeaders")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowDataHeaders { get { return this.GetValue<Boolean>(PivotGridControl.ShowDataHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowDataHeadersProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for ShowDataHeaders lists Category first, which makes no
		/// difference.
		/// </summary>
		[System.ComponentModel.Category("View Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowDataHeaders")]
		public MarkupExtension ShowDataHeaders_Source { get { return GetSource_(PivotGridControl.ShowDataHeadersProperty); } set { SetSource(PivotGridControl.ShowDataHeadersProperty, value); } }
		#endregion
		#region ShowFilterHeaders
		/// <summary>
		/// ShowFilterHeaders is a typed Boolean and independent of PrintUnusedFilterFields, since
		/// the two use different keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowFilterHeaders")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowFilterHeaders { get { return this.GetValue<Boolean>(PivotGridControl.ShowFilterHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowFilterHeadersProperty, value); } }
		/// <summary>
		/// This is the source form of ShowFilterHeaders.
		/// </summary>
		[System.ComponentModel.Category("View Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowFilterHeaders")]
		public MarkupExtension ShowFilterHeaders_Source { get { return GetSource_(PivotGridControl.ShowFilterHeadersProperty); } set { SetSource(PivotGridControl.ShowFilterHeadersProperty, value); } }
		#endregion
		#region ShowGrandTotalsForSingleValues
		/// <summary>
		/// ShowGrandTotalsForSingleValues is a typed Boolean, separate from
		/// ShowCustomTotalsForSingleValues.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowGrandTotalsForSingleValues")]
		[System.ComponentModel.Category("View Options")]
				public Boolean ShowGrandTotalsForSingleValues { get { return this.GetValue<Boolean>(PivotGridControl.ShowGrandTotalsForSingleValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowGrandTotalsForSingleValuesProperty, value); } }
		/// <summary>
		/// This MarkupExtension accessor for ShowGrandTotalsForSingleValues is keyed by
		/// ShowGrandTotalsForSingleValuesProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowGrandTotalsForSingleValues")]
		[System.ComponentModel.Category("View Options")]
		public MarkupExtension ShowGrandTotalsForSingleValues_Source { get { return GetSource_(PivotGridControl.ShowGrandTotalsForSingleValuesProperty); } set { SetSource(PivotGridControl.ShowGrandTotalsForSingleValuesProperty, value); } }
		#endregion
		#region ShowLoadingPanel
		/// <summary>
		/// ShowLoadingPanel is a typed Boolean filed under Behavior Options alongside SelectMode
		/// rather than with the View Options switches.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowLoadingPanel")]
		[System.ComponentModel.Category("Behavior Options")]
				public Boolean ShowLoadingPanel { get { return this.GetValue<Boolean>(PivotGridControl.ShowLoadingPanelProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowLoadingPanelProperty, value); } }
		/// <summary>
		/// This source form of ShowLoadingPanel is the last pair in this part of the class, keyed
		/// by ShowLoadingPanelProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShowLoadingPanel")]
		[System.ComponentModel.Category("Behavior Options")]
		public MarkupExtension ShowLoadingPanel_Source { get { return GetSource_(PivotGridControl.ShowLoadingPanelProperty); } set { SetSource(PivotGridControl.ShowLoadingPanelProperty, value); } }
		#endregion
	}
}
