/*
 * Gives TreeListView settings and events strongly typed members that a style object can carry, so
 * a style for that view can be written against ordinary CLR properties. Each setting comes as a
 * pair. The typed property's accessors hand the matching TreeListView dependency property
 * identifier to the inherited GetValue<T> and SetValue. A MarkupExtension property with a _Source
 * suffix hands the same identifier to GetSource_ and SetSource. Events pass TreeListView routed
 * event identifiers to AddHandler and RemoveHandler in the same way, and nothing here validates,
 * converts or caches a value.
 */
using System;
using System.ComponentModel;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Media;
using System.Collections;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Data;
using DevExpress.Xpf.Grid.TreeList;
using DevExpress.Xpf.Core.ConditionalFormatting;
using DevExpress.Utils;
using DevExpress.Export;
using DevExpress.Xpf.Grid.TreeList.Native;
using DevExpress.Xpf.Core;

namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Derives from GridDataViewBaseStyle. GetValue&lt;T&gt;, SetValue, GetSource_, SetSource,
	/// AddHandler and RemoveHandler are not declared in this class, so every accessor below relies
	/// on that base chain for storage and lookup. The class declares no fields of its own.
	/// </summary>
	public class TreeListViewStyle : GridDataViewBaseStyle {

		/// <summary>
		/// Reports TreeListView as the type this style applies to. Each getter below also passes
		/// typeof(TreeListView) to GetValue&lt;T&gt; as a separate literal, so changing the type
		/// returned here does not change what those getters look up.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TreeListView); }

		#region Implementation

		#region AllowAdvancedHorizontalNavigation
		/// <summary>
		/// Every typed setting carries the same attributes as its _Source twin.
		/// DXTypedStyleDescription names TreeListView and the member being mirrored, and Category
		/// places both members under one heading in property grids, here Options Bands. A Boolean
		/// cannot hold null, so this form only ever writes true or false.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowAdvancedHorizontalNavigation")]
		[Category("Options Bands")]
		public Boolean AllowAdvancedHorizontalNavigation {
			// The read names TreeListView twice: once through the static identifier and once as
			// the owner type passed to GetValue<Boolean>. Retargeting this line means editing
			// both, because they are written separately.
			get { return GetValue<Boolean>(TreeListView.AllowAdvancedHorizontalNavigationProperty, typeof(TreeListView)); }
			// Writes go through SetValue with the same identifier the getter reads. The value is
			// handed over as given, with no conversion or check in this class.
			set { SetValue(TreeListView.AllowAdvancedHorizontalNavigationProperty, value); }
		}
		/// <summary>
		/// The _Source twin addresses the same dependency property but accepts a MarkupExtension.
		/// XAML can therefore supply the value through a Binding, StaticResource or DynamicResource
		/// instead of a literal true or false.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowAdvancedHorizontalNavigation")]
		[Category("Options Bands")]
		public MarkupExtension AllowAdvancedHorizontalNavigation_Source {
			// GetSource_ receives only the identifier, without the owner type the typed getter
			// adds. Every _Source getter in this class follows that same form.
			get { return GetSource_(TreeListView.AllowAdvancedHorizontalNavigationProperty); }
			set { SetSource(TreeListView.AllowAdvancedHorizontalNavigationProperty, value); }
		}
		#endregion AllowAdvancedHorizontalNavigation

		#region AllowAdvancedVerticalNavigation
		/// <summary>
		/// Same shape as the horizontal pair above, keyed on its own identifier. The getter, the
		/// setter and both _Source accessors each spell the identifier out, so editing the block
		/// means changing it in all four places.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowAdvancedVerticalNavigation")]
		[Category("Options Bands")]
		public Boolean AllowAdvancedVerticalNavigation {
			get { return GetValue<Boolean>(TreeListView.AllowAdvancedVerticalNavigationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowAdvancedVerticalNavigationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowAdvancedVerticalNavigation")]
		[Category("Options Bands")]
		public MarkupExtension AllowAdvancedVerticalNavigation_Source {
			get { return GetSource_(TreeListView.AllowAdvancedVerticalNavigationProperty); }
			set { SetSource(TreeListView.AllowAdvancedVerticalNavigationProperty, value); }
		}
		#endregion AllowAdvancedVerticalNavigation

		#region AllowBandMoving
		/// <summary>
		/// The attribute's string is a plain literal that the compiler does not check against
		/// TreeListView's members. A rename on TreeListView would make the identifier reference
		/// below fail to compile, while this string would stay as written.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBandMoving")]
		[Category("Options Bands")]
		public Boolean AllowBandMoving {
			get { return GetValue<Boolean>(TreeListView.AllowBandMovingProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowBandMovingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBandMoving")]
		[Category("Options Bands")]
		public MarkupExtension AllowBandMoving_Source {
			get { return GetSource_(TreeListView.AllowBandMovingProperty); }
			set { SetSource(TreeListView.AllowBandMovingProperty, value); }
		}
		#endregion AllowBandMoving

		#region AllowBandMultiRow
		/// <summary>
		/// Forwards to AllowBandMultiRowProperty. As a plain Boolean it has no way to pass null,
		/// unlike the Nullable&lt;Boolean&gt; members further down.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBandMultiRow")]
		[Category("Options Bands")]
		public Boolean AllowBandMultiRow {
			get { return GetValue<Boolean>(TreeListView.AllowBandMultiRowProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowBandMultiRowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBandMultiRow")]
		[Category("Options Bands")]
		public MarkupExtension AllowBandMultiRow_Source {
			get { return GetSource_(TreeListView.AllowBandMultiRowProperty); }
			set { SetSource(TreeListView.AllowBandMultiRowProperty, value); }
		}
		#endregion AllowBandMultiRow

		#region AllowBandResizing
		/// <summary>
		/// Another Options Bands flag. Its four accessors differ from the neighbouring blocks only
		/// in the identifier they forward, so its effect comes entirely from how TreeListView
		/// treats AllowBandResizingProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBandResizing")]
		[Category("Options Bands")]
		public Boolean AllowBandResizing {
			get { return GetValue<Boolean>(TreeListView.AllowBandResizingProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowBandResizingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBandResizing")]
		[Category("Options Bands")]
		public MarkupExtension AllowBandResizing_Source {
			get { return GetSource_(TreeListView.AllowBandResizingProperty); }
			set { SetSource(TreeListView.AllowBandResizingProperty, value); }
		}
		#endregion AllowBandResizing

		#region AllowBestFit
		/// <summary>
		/// First member in the BestFit category. AllowBestFit, BestFitArea, BestFitMaxRowCount,
		/// BestFitMode and the CustomBestFit event all share that heading, so a designer grid lists
		/// them together.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBestFit")]
		[Category("BestFit")]
		public Boolean AllowBestFit {
			get { return GetValue<Boolean>(TreeListView.AllowBestFitProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowBestFitProperty, value); }
		}
		/// <summary>
		/// Bindable form of the same flag. The Category on this line matches the typed member's, so
		/// both appear under the same heading in a grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowBestFit")]
		[Category("BestFit")]
		public MarkupExtension AllowBestFit_Source {
			get { return GetSource_(TreeListView.AllowBestFitProperty); }
			set { SetSource(TreeListView.AllowBestFitProperty, value); }
		}
		#endregion AllowBestFit
		
		#region AllowCascadeUpdate
		/// <summary>
		/// Grouped under Options View. Like the other plain flags, it forwards the Boolean without
		/// inspecting it, so both true and false reach SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowCascadeUpdate")]
		[Category("Options View")]
		public Boolean AllowCascadeUpdate {
			get { return GetValue<Boolean>(TreeListView.AllowCascadeUpdateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowCascadeUpdateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowCascadeUpdate")]
		[Category("Options View")]
		public MarkupExtension AllowCascadeUpdate_Source {
			get { return GetSource_(TreeListView.AllowCascadeUpdateProperty); }
			set { SetSource(TreeListView.AllowCascadeUpdateProperty, value); }
		}
		#endregion AllowCascadeUpdate

		#region AllowChangeBandParent
		/// <summary>
		/// Options Bands flag forwarded to AllowChangeBandParentProperty. The column counterpart
		/// directly below uses a separate identifier, so a style can set either one without the
		/// other.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowChangeBandParent")]
		[Category("Options Bands")]
		public Boolean AllowChangeBandParent {
			get { return GetValue<Boolean>(TreeListView.AllowChangeBandParentProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowChangeBandParentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowChangeBandParent")]
		[Category("Options Bands")]
		public MarkupExtension AllowChangeBandParent_Source {
			get { return GetSource_(TreeListView.AllowChangeBandParentProperty); }
			set { SetSource(TreeListView.AllowChangeBandParentProperty, value); }
		}
		#endregion AllowChangeBandParent

		#region AllowChangeColumnParent
		/// <summary>
		/// Counterpart of the band flag above, keyed on AllowChangeColumnParentProperty. The two
		/// are distinct settings even though they share a category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowChangeColumnParent")]
		[Category("Options Bands")]
		public Boolean AllowChangeColumnParent {
			get { return GetValue<Boolean>(TreeListView.AllowChangeColumnParentProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowChangeColumnParentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowChangeColumnParent")]
		[Category("Options Bands")]
		public MarkupExtension AllowChangeColumnParent_Source {
			get { return GetSource_(TreeListView.AllowChangeColumnParentProperty); }
			set { SetSource(TreeListView.AllowChangeColumnParentProperty, value); }
		}
		#endregion AllowChangeColumnParent

		#region AllowChildNodeSourceUpdates
		/// <summary>
		/// Filed under Options Behavior. The getter's generic argument and the property's type
		/// agree on Boolean, so no cast is written in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowChildNodeSourceUpdates")]
		[Category("Options Behavior")]
		public Boolean AllowChildNodeSourceUpdates {
			get { return GetValue<Boolean>(TreeListView.AllowChildNodeSourceUpdatesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowChildNodeSourceUpdatesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowChildNodeSourceUpdates")]
		[Category("Options Behavior")]
		public MarkupExtension AllowChildNodeSourceUpdates_Source {
			get { return GetSource_(TreeListView.AllowChildNodeSourceUpdatesProperty); }
			set { SetSource(TreeListView.AllowChildNodeSourceUpdatesProperty, value); }
		}
		#endregion AllowChildNodeSourceUpdates

		#region AllowConditionalFormattingManager
		/// <summary>
		/// Conditional Formatting member. AllowConditionalFormattingMenu and
		/// AllowDataUpdateFormatConditionMenu below use their own identifiers, so setting this one
		/// through the style leaves those untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowConditionalFormattingManager")]
		[Category("Conditional Formatting")]
		public Boolean AllowConditionalFormattingManager {
			get { return GetValue<Boolean>(TreeListView.AllowConditionalFormattingManagerProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowConditionalFormattingManagerProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowConditionalFormattingManager")]
		[Category("Conditional Formatting")]
		public MarkupExtension AllowConditionalFormattingManager_Source {
			get { return GetSource_(TreeListView.AllowConditionalFormattingManagerProperty); }
			set { SetSource(TreeListView.AllowConditionalFormattingManagerProperty, value); }
		}
		#endregion AllowConditionalFormattingManager

		#region AllowConditionalFormattingMenu
		/// <summary>
		/// Forwards to AllowConditionalFormattingMenuProperty. The _Source form lets the flag
		/// follow a bound value rather than a constant.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowConditionalFormattingMenu")]
		[Category("Conditional Formatting")]
		public Boolean AllowConditionalFormattingMenu {
			get { return GetValue<Boolean>(TreeListView.AllowConditionalFormattingMenuProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowConditionalFormattingMenuProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowConditionalFormattingMenu")]
		[Category("Conditional Formatting")]
		public MarkupExtension AllowConditionalFormattingMenu_Source {
			get { return GetSource_(TreeListView.AllowConditionalFormattingMenuProperty); }
			set { SetSource(TreeListView.AllowConditionalFormattingMenuProperty, value); }
		}
		#endregion AllowConditionalFormattingMenu

		#region AllowDataUpdateFormatConditionMenu
		/// <summary>
		/// Third flag in the conditional formatting menu group, with its own identifier,
		/// AllowDataUpdateFormatConditionMenuProperty. Reads and writes never touch the two flags
		/// above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowDataUpdateFormatConditionMenu")]
		[Category("Conditional Formatting")]
		public Boolean AllowDataUpdateFormatConditionMenu {
			get { return GetValue<Boolean>(TreeListView.AllowDataUpdateFormatConditionMenuProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowDataUpdateFormatConditionMenuProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowDataUpdateFormatConditionMenu")]
		[Category("Conditional Formatting")]
		public MarkupExtension AllowDataUpdateFormatConditionMenu_Source {
			get { return GetSource_(TreeListView.AllowDataUpdateFormatConditionMenuProperty); }
			set { SetSource(TreeListView.AllowDataUpdateFormatConditionMenuProperty, value); }
		}
		#endregion AllowDataUpdateFormatConditionMenu
		
		#region AllowDefaultContentForHierarchicalDataTemplate
		/// <summary>
		/// Carries no Category attribute, unlike most of its neighbours. Property grids that group
		/// by CategoryAttribute therefore place it, and its _Source twin, under the default Misc
		/// category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowDefaultContentForHierarchicalDataTemplate")]
		public Boolean AllowDefaultContentForHierarchicalDataTemplate {
			get { return GetValue<Boolean>(TreeListView.AllowDefaultContentForHierarchicalDataTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowDefaultContentForHierarchicalDataTemplateProperty, value); }
		}
		/// <summary>
		/// The twin also lacks a Category, so the two stay together under the default heading.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowDefaultContentForHierarchicalDataTemplate")]
		public MarkupExtension AllowDefaultContentForHierarchicalDataTemplate_Source {
			get { return GetSource_(TreeListView.AllowDefaultContentForHierarchicalDataTemplateProperty); }
			set { SetSource(TreeListView.AllowDefaultContentForHierarchicalDataTemplateProperty, value); }
		}
		#endregion AllowDefaultContentForHierarchicalDataTemplate
		
		#region AllowFixedColumnMenu
		/// <summary>
		/// Options Behavior flag for AllowFixedColumnMenuProperty. As with every pair here, the
		/// typed member and the _Source member share one identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowFixedColumnMenu")]
		[Category("Options Behavior")]
		public Boolean AllowFixedColumnMenu {
			get { return GetValue<Boolean>(TreeListView.AllowFixedColumnMenuProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowFixedColumnMenuProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowFixedColumnMenu")]
		[Category("Options Behavior")]
		public MarkupExtension AllowFixedColumnMenu_Source {
			get { return GetSource_(TreeListView.AllowFixedColumnMenuProperty); }
			set { SetSource(TreeListView.AllowFixedColumnMenuProperty, value); }
		}
		#endregion AllowFixedColumnMenu

		#region AllowHorizontalScrollingVirtualization

		/// <summary>
		/// Options Behavior flag. Nothing in this class ties it to AllowPerPixelScrolling or
		/// AllowScrollAnimation, so a style may write any combination of the three.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowHorizontalScrollingVirtualization")]
		[Category("Options Behavior")]
		public Boolean AllowHorizontalScrollingVirtualization {
			get { return GetValue<Boolean>(TreeListView.AllowHorizontalScrollingVirtualizationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowHorizontalScrollingVirtualizationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowHorizontalScrollingVirtualization")]
		[Category("Options Behavior")]
		public MarkupExtension AllowHorizontalScrollingVirtualization_Source {
			get { return GetSource_(TreeListView.AllowHorizontalScrollingVirtualizationProperty); }
			set { SetSource(TreeListView.AllowHorizontalScrollingVirtualizationProperty, value); }
		}
		#endregion AllowHorizontalScrollingVirtualization
		
		#region AllowIndeterminateCheckState
		/// <summary>
		/// Options View flag forwarded to AllowIndeterminateCheckStateProperty. It sits alongside
		/// AllowRecursiveNodeChecking and ShowCheckboxes, and each of those uses its own
		/// identifier, so none implies another here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowIndeterminateCheckState")]
		[Category("Options View")]
		public Boolean AllowIndeterminateCheckState {
			get { return GetValue<Boolean>(TreeListView.AllowIndeterminateCheckStateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowIndeterminateCheckStateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowIndeterminateCheckState")]
		[Category("Options View")]
		public MarkupExtension AllowIndeterminateCheckState_Source {
			get { return GetSource_(TreeListView.AllowIndeterminateCheckStateProperty); }
			set { SetSource(TreeListView.AllowIndeterminateCheckStateProperty, value); }
		}
		#endregion AllowIndeterminateCheckState
		
		#region AllowNodeFooterSummaryCascadeUpdate
		/// <summary>
		/// Forwards to AllowNodeFooterSummaryCascadeUpdateProperty. This is separate from
		/// AllowCascadeUpdate above, which has its own identifier in the same Options View
		/// category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowNodeFooterSummaryCascadeUpdate")]
		[Category("Options View")]
		public Boolean AllowNodeFooterSummaryCascadeUpdate {
			get { return GetValue<Boolean>(TreeListView.AllowNodeFooterSummaryCascadeUpdateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowNodeFooterSummaryCascadeUpdateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowNodeFooterSummaryCascadeUpdate")]
		[Category("Options View")]
		public MarkupExtension AllowNodeFooterSummaryCascadeUpdate_Source {
			get { return GetSource_(TreeListView.AllowNodeFooterSummaryCascadeUpdateProperty); }
			set { SetSource(TreeListView.AllowNodeFooterSummaryCascadeUpdateProperty, value); }
		}
		#endregion AllowNodeFooterSummaryCascadeUpdate

		#region AllowPerPixelScrolling
		/// <summary>
		/// Options View flag. The getter asks for Boolean, so a _Source binding that produces
		/// another type must be converted before it can be read back through this member.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowPerPixelScrolling")]
		[Category("Options View")]
		public Boolean AllowPerPixelScrolling {
			get { return GetValue<Boolean>(TreeListView.AllowPerPixelScrollingProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowPerPixelScrollingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowPerPixelScrolling")]
		[Category("Options View")]
		public MarkupExtension AllowPerPixelScrolling_Source {
			get { return GetSource_(TreeListView.AllowPerPixelScrollingProperty); }
			set { SetSource(TreeListView.AllowPerPixelScrollingProperty, value); }
		}
		#endregion AllowPerPixelScrolling
		
		#region AllowPrintColumnHeaderImage
		/// <summary>
		/// First member filed under Options Print. The print-related Style and DataTemplate members
		/// further down use Appearance Print instead, so grids show two separate print headings.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowPrintColumnHeaderImage")]
		[Category("Options Print")]
		public Boolean AllowPrintColumnHeaderImage {
			get { return GetValue<Boolean>(TreeListView.AllowPrintColumnHeaderImageProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowPrintColumnHeaderImageProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowPrintColumnHeaderImage")]
		[Category("Options Print")]
		public MarkupExtension AllowPrintColumnHeaderImage_Source {
			get { return GetSource_(TreeListView.AllowPrintColumnHeaderImageProperty); }
			set { SetSource(TreeListView.AllowPrintColumnHeaderImageProperty, value); }
		}
		#endregion AllowPrintColumnHeaderImage

		#region AllowRecursiveNodeChecking
		/// <summary>
		/// Forwards to AllowRecursiveNodeCheckingProperty. No check-box logic runs here; the flag
		/// is only stored through SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowRecursiveNodeChecking")]
		[Category("Options View")]
		public Boolean AllowRecursiveNodeChecking {
			get { return GetValue<Boolean>(TreeListView.AllowRecursiveNodeCheckingProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowRecursiveNodeCheckingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowRecursiveNodeChecking")]
		[Category("Options View")]
		public MarkupExtension AllowRecursiveNodeChecking_Source {
			get { return GetSource_(TreeListView.AllowRecursiveNodeCheckingProperty); }
			set { SetSource(TreeListView.AllowRecursiveNodeCheckingProperty, value); }
		}
		#endregion AllowRecursiveNodeChecking
		
		#region AllowRecursiveNodeSummaryCalculation
		/// <summary>
		/// Options Behavior flag. Its name resembles AllowRecursiveNodeChecking, but it writes a
		/// different identifier, AllowRecursiveNodeSummaryCalculationProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowRecursiveNodeSummaryCalculation")]
		[Category("Options Behavior")]
		public Boolean AllowRecursiveNodeSummaryCalculation {
			get { return GetValue<Boolean>(TreeListView.AllowRecursiveNodeSummaryCalculationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowRecursiveNodeSummaryCalculationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowRecursiveNodeSummaryCalculation")]
		[Category("Options Behavior")]
		public MarkupExtension AllowRecursiveNodeSummaryCalculation_Source {
			get { return GetSource_(TreeListView.AllowRecursiveNodeSummaryCalculationProperty); }
			set { SetSource(TreeListView.AllowRecursiveNodeSummaryCalculationProperty, value); }
		}
		#endregion AllowRecursiveNodeSummaryCalculation

		#region AllowResizing
		/// <summary>
		/// Forwards to AllowResizingProperty. This is distinct from AllowBandResizing in the bands
		/// group, and both can appear in one style.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowResizing")]
		[Category("Options Behavior")]
		public Boolean AllowResizing {
			get { return GetValue<Boolean>(TreeListView.AllowResizingProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowResizingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowResizing")]
		[Category("Options Behavior")]
		public MarkupExtension AllowResizing_Source {
			get { return GetSource_(TreeListView.AllowResizingProperty); }
			set { SetSource(TreeListView.AllowResizingProperty, value); }
		}
		#endregion AllowResizing

		#region AllowScrollAnimation
		/// <summary>
		/// Options View flag. ScrollAnimationDuration and ScrollAnimationMode further down are
		/// separate identifiers, so setting this flag alone writes nothing about duration or mode.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowScrollAnimation")]
		[Category("Options View")]
		public Boolean AllowScrollAnimation {
			get { return GetValue<Boolean>(TreeListView.AllowScrollAnimationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowScrollAnimationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowScrollAnimation")]
		[Category("Options View")]
		public MarkupExtension AllowScrollAnimation_Source {
			get { return GetSource_(TreeListView.AllowScrollAnimationProperty); }
			set { SetSource(TreeListView.AllowScrollAnimationProperty, value); }
		}
		#endregion AllowScrollAnimation
		
		#region AllowScrollHeaders
		/// <summary>
		/// Options Behavior flag forwarded to AllowScrollHeadersProperty. It follows the same
		/// two-call pattern as every Boolean pair in the class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowScrollHeaders")]
		[Category("Options Behavior")]
		public Boolean AllowScrollHeaders {
			get { return GetValue<Boolean>(TreeListView.AllowScrollHeadersProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowScrollHeadersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowScrollHeaders")]
		[Category("Options Behavior")]
		public MarkupExtension AllowScrollHeaders_Source {
			get { return GetSource_(TreeListView.AllowScrollHeadersProperty); }
			set { SetSource(TreeListView.AllowScrollHeadersProperty, value); }
		}
		#endregion AllowScrollHeaders
		
		#region AllowSortingBySingleColumnOnly
		/// <summary>
		/// Typed Nullable&lt;Boolean&gt;, so the style can carry true, false or null. GetValue is
		/// asked for Nullable&lt;Boolean&gt;, and null passes through the setter like any other
		/// value. What null means is decided by TreeListView, not by this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowSortingBySingleColumnOnly")]
		[Category("Options Behavior")]
		public Nullable<Boolean> AllowSortingBySingleColumnOnly {
			get { return GetValue<Nullable<Boolean>>(TreeListView.AllowSortingBySingleColumnOnlyProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowSortingBySingleColumnOnlyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowSortingBySingleColumnOnly")]
		[Category("Options Behavior")]
		public MarkupExtension AllowSortingBySingleColumnOnly_Source {
			// The bindable form of a nullable flag. A binding feeding it may produce null as well
			// as true or false.
			get { return GetSource_(TreeListView.AllowSortingBySingleColumnOnlyProperty); }
			set { SetSource(TreeListView.AllowSortingBySingleColumnOnlyProperty, value); }
		}
		#endregion AllowSortingBySingleColumnOnly

		#region AllowTreeIndentScrolling
		/// <summary>
		/// Options Behavior flag for AllowTreeIndentScrollingProperty. It stays independent of
		/// ShowRootIndent and RowIndent, which write other identifiers.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AllowTreeIndentScrolling")]
		[Category("Options Behavior")]
		public Boolean AllowTreeIndentScrolling {
			get { return GetValue<Boolean>(TreeListView.AllowTreeIndentScrollingProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AllowTreeIndentScrollingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AllowTreeIndentScrolling")]
		[Category("Options Behavior")]
		public MarkupExtension AllowTreeIndentScrolling_Source {
			get { return GetSource_(TreeListView.AllowTreeIndentScrollingProperty); }
			set { SetSource(TreeListView.AllowTreeIndentScrollingProperty, value); }
		}
		#endregion AllowTreeIndentScrolling
		
		#region AlternateRowBackground
		/// <summary>
		/// Brush reference. Null reaches SetValue unchanged, because this class performs no null
		/// check on any reference-typed setting.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AlternateRowBackground")]
		[Category("Appearance ")]
		public Brush AlternateRowBackground {
			get { return GetValue<Brush>(TreeListView.AlternateRowBackgroundProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AlternateRowBackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AlternateRowBackground")]
		[Category("Appearance ")]
		public MarkupExtension AlternateRowBackground_Source {
			get { return GetSource_(TreeListView.AlternateRowBackgroundProperty); }
			set { SetSource(TreeListView.AlternateRowBackgroundProperty, value); }
		}
		#endregion AlternateRowBackground
		
		#region AlternationCount
		/// <summary>
		/// Int32 with no range check here. Zero, negative or very large counts all reach SetValue
		/// as given, and any limit is enforced, if at all, outside this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AlternationCount")]
		[Category("Appearance ")]
		public Int32 AlternationCount {
			get { return GetValue<Int32>(TreeListView.AlternationCountProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AlternationCountProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AlternationCount")]
		[Category("Appearance ")]
		public MarkupExtension AlternationCount_Source {
			get { return GetSource_(TreeListView.AlternationCountProperty); }
			set { SetSource(TreeListView.AlternationCountProperty, value); }
		}
		#endregion AlternationCount
		#region AnimateConditionalFormattingTransition
		/// <summary>
		/// Conditional Formatting flag. The durations that go with transitions are separate
		/// Duration members further down, each with its own identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AnimateConditionalFormattingTransition")]
		[Category("Conditional Formatting")]
		public Boolean AnimateConditionalFormattingTransition {
			get { return GetValue<Boolean>(TreeListView.AnimateConditionalFormattingTransitionProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AnimateConditionalFormattingTransitionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AnimateConditionalFormattingTransition")]
		[Category("Conditional Formatting")]
		public MarkupExtension AnimateConditionalFormattingTransition_Source {
			get { return GetSource_(TreeListView.AnimateConditionalFormattingTransitionProperty); }
			set { SetSource(TreeListView.AnimateConditionalFormattingTransitionProperty, value); }
		}
		#endregion AnimateConditionalFormattingTransition
		
		#region AutoExpandAllNodes
		/// <summary>
		/// Options Behavior flag forwarded to AutoExpandAllNodesProperty. Writing it has no side
		/// effect in this class beyond the SetValue call.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AutoExpandAllNodes")]
		[Category("Options Behavior")]
		public Boolean AutoExpandAllNodes {
			get { return GetValue<Boolean>(TreeListView.AutoExpandAllNodesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AutoExpandAllNodesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AutoExpandAllNodes")]
		[Category("Options Behavior")]
		public MarkupExtension AutoExpandAllNodes_Source {
			get { return GetSource_(TreeListView.AutoExpandAllNodesProperty); }
			set { SetSource(TreeListView.AutoExpandAllNodesProperty, value); }
		}
		#endregion AutoExpandAllNodes
		
		#region AutoFilterRowCellStyle
		/// <summary>
		/// Holds a Style object, a reference type, so null is accepted. The Style itself is passed
		/// on without inspecting its TargetType.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AutoFilterRowCellStyle")]
		[Category("Appearance ")]
		public Style AutoFilterRowCellStyle {
			get { return GetValue<Style>(TreeListView.AutoFilterRowCellStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AutoFilterRowCellStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AutoFilterRowCellStyle")]
		[Category("Appearance ")]
		public MarkupExtension AutoFilterRowCellStyle_Source {
			get { return GetSource_(TreeListView.AutoFilterRowCellStyleProperty); }
			set { SetSource(TreeListView.AutoFilterRowCellStyleProperty, value); }
		}
		#endregion AutoFilterRowCellStyle

		#region AutoMoveRowFocus
		/// <summary>
		/// Options Behavior flag. Like its neighbours, it maps one-to-one onto a single
		/// TreeListView identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AutoMoveRowFocus")]
		[Category("Options Behavior")]
		public Boolean AutoMoveRowFocus {
			get { return GetValue<Boolean>(TreeListView.AutoMoveRowFocusProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AutoMoveRowFocusProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AutoMoveRowFocus")]
		[Category("Options Behavior")]
		public MarkupExtension AutoMoveRowFocus_Source {
			get { return GetSource_(TreeListView.AutoMoveRowFocusProperty); }
			set { SetSource(TreeListView.AutoMoveRowFocusProperty, value); }
		}
		#endregion AutoMoveRowFocus

		#region AutoPopulateServiceColumns
		/// <summary>
		/// Forwards to AutoPopulateServiceColumnsProperty. Only the flag is stored; no columns are
		/// created by this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AutoPopulateServiceColumns")]
		[Category("Options Behavior")]
		public Boolean AutoPopulateServiceColumns {
			get { return GetValue<Boolean>(TreeListView.AutoPopulateServiceColumnsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AutoPopulateServiceColumnsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AutoPopulateServiceColumns")]
		[Category("Options Behavior")]
		public MarkupExtension AutoPopulateServiceColumns_Source {
			get { return GetSource_(TreeListView.AutoPopulateServiceColumnsProperty); }
			set { SetSource(TreeListView.AutoPopulateServiceColumnsProperty, value); }
		}
		#endregion AutoPopulateServiceColumns

		#region AutoWidth
		/// <summary>
		/// Options Behavior flag for AutoWidthProperty. PrintAutoWidth further down is a separate
		/// identifier, so the on-screen and printed settings are written independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "AutoWidth")]
		[Category("Options Behavior")]
		public Boolean AutoWidth {
			get { return GetValue<Boolean>(TreeListView.AutoWidthProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.AutoWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "AutoWidth")]
		[Category("Options Behavior")]
		public MarkupExtension AutoWidth_Source {
			get { return GetSource_(TreeListView.AutoWidthProperty); }
			set { SetSource(TreeListView.AutoWidthProperty, value); }
		}
		#endregion AutoWidth
		
		#region BandCellSeparatorColor
		/// <summary>
		/// The name ends in Color, but the member is typed Brush. Code must assign a Brush such as
		/// a SolidColorBrush; a System.Windows.Media.Color value will not compile here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BandCellSeparatorColor")]
		[Category("Appearance ")]
		public Brush BandCellSeparatorColor {
			get { return GetValue<Brush>(TreeListView.BandCellSeparatorColorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BandCellSeparatorColorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BandCellSeparatorColor")]
		[Category("Appearance ")]
		public MarkupExtension BandCellSeparatorColor_Source {
			get { return GetSource_(TreeListView.BandCellSeparatorColorProperty); }
			set { SetSource(TreeListView.BandCellSeparatorColorProperty, value); }
		}
		#endregion BandCellSeparatorColor
		
		#region BandHeaderSeparatorColor
		/// <summary>
		/// Also typed Brush despite the Color suffix. It writes BandHeaderSeparatorColorProperty,
		/// separate from the cell separator above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderSeparatorColor")]
		[Category("Appearance ")]
		public Brush BandHeaderSeparatorColor {
			get { return GetValue<Brush>(TreeListView.BandHeaderSeparatorColorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BandHeaderSeparatorColorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderSeparatorColor")]
		[Category("Appearance ")]
		public MarkupExtension BandHeaderSeparatorColor_Source {
			get { return GetSource_(TreeListView.BandHeaderSeparatorColorProperty); }
			set { SetSource(TreeListView.BandHeaderSeparatorColorProperty, value); }
		}
		#endregion BandHeaderSeparatorColor

		#region BandHeaderTemplate
		/// <summary>
		/// DataTemplate for band headers, filed under Options Bands. The template and the selector
		/// below are distinct identifiers, so a style may set either or both.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderTemplate")]
		[Category("Options Bands")]
		public DataTemplate BandHeaderTemplate {
			get { return GetValue<DataTemplate>(TreeListView.BandHeaderTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BandHeaderTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderTemplate")]
		[Category("Options Bands")]
		public MarkupExtension BandHeaderTemplate_Source {
			get { return GetSource_(TreeListView.BandHeaderTemplateProperty); }
			set { SetSource(TreeListView.BandHeaderTemplateProperty, value); }
		}
		#endregion BandHeaderTemplate
		
		#region BandHeaderTemplateSelector
		/// <summary>
		/// A DataTemplateSelector reference, forwarded as is. Setting it does not clear
		/// BandHeaderTemplate in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderTemplateSelector")]
		[Category("Options Bands")]
		public DataTemplateSelector BandHeaderTemplateSelector {
			get { return GetValue<DataTemplateSelector>(TreeListView.BandHeaderTemplateSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BandHeaderTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderTemplateSelector")]
		[Category("Options Bands")]
		public MarkupExtension BandHeaderTemplateSelector_Source {
			get { return GetSource_(TreeListView.BandHeaderTemplateSelectorProperty); }
			set { SetSource(TreeListView.BandHeaderTemplateSelectorProperty, value); }
		}
		#endregion BandHeaderTemplateSelector
		
		#region BandHeaderToolTipTemplate
		/// <summary>
		/// Another DataTemplate, this one bound to BandHeaderToolTipTemplateProperty. Null is
		/// allowed through the setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderToolTipTemplate")]
		[Category("Options Bands")]
		public DataTemplate BandHeaderToolTipTemplate {
			get { return GetValue<DataTemplate>(TreeListView.BandHeaderToolTipTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BandHeaderToolTipTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BandHeaderToolTipTemplate")]
		[Category("Options Bands")]
		public MarkupExtension BandHeaderToolTipTemplate_Source {
			get { return GetSource_(TreeListView.BandHeaderToolTipTemplateProperty); }
			set { SetSource(TreeListView.BandHeaderToolTipTemplateProperty, value); }
		}
		#endregion BandHeaderToolTipTemplate
		
		#region BandSeparatorWidth
		/// <summary>
		/// Double with no validation here. NaN, infinity and negative numbers all reach SetValue,
		/// so any rejection happens elsewhere.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BandSeparatorWidth")]
		[Category("Appearance ")]
		public Double BandSeparatorWidth {
			get { return GetValue<Double>(TreeListView.BandSeparatorWidthProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BandSeparatorWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BandSeparatorWidth")]
		[Category("Appearance ")]
		public MarkupExtension BandSeparatorWidth_Source {
			get { return GetSource_(TreeListView.BandSeparatorWidthProperty); }
			set { SetSource(TreeListView.BandSeparatorWidthProperty, value); }
		}
		#endregion BandSeparatorWidth
		
		#region BestFitArea
		/// <summary>
		/// The property and its type share the name BestFitArea. Inside GetValue&lt;BestFitArea&gt;
		/// the name sits where only a type can appear, so it binds to the type rather than to this
		/// property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BestFitArea")]
		[Category("BestFit")]
		public BestFitArea BestFitArea {
			get { return GetValue<BestFitArea>(TreeListView.BestFitAreaProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BestFitAreaProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BestFitArea")]
		[Category("BestFit")]
		public MarkupExtension BestFitArea_Source {
			get { return GetSource_(TreeListView.BestFitAreaProperty); }
			set { SetSource(TreeListView.BestFitAreaProperty, value); }
		}
		#endregion BestFitArea
		
		#region BestFitMaxRowCount
		/// <summary>
		/// Int32 under BestFit, forwarded without a bound check. For example, -1 or 0 reaches
		/// SetValue exactly as written.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BestFitMaxRowCount")]
		[Category("BestFit")]
		public Int32 BestFitMaxRowCount {
			get { return GetValue<Int32>(TreeListView.BestFitMaxRowCountProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BestFitMaxRowCountProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BestFitMaxRowCount")]
		[Category("BestFit")]
		public MarkupExtension BestFitMaxRowCount_Source {
			get { return GetSource_(TreeListView.BestFitMaxRowCountProperty); }
			set { SetSource(TreeListView.BestFitMaxRowCountProperty, value); }
		}
		#endregion BestFitMaxRowCount
		
		#region BestFitMode
		/// <summary>
		/// Again the property name equals its type name. The generic argument resolves to the type
		/// for the same reason as BestFitArea above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "BestFitMode")]
		[Category("BestFit")]
		public BestFitMode BestFitMode {
			get { return GetValue<BestFitMode>(TreeListView.BestFitModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.BestFitModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "BestFitMode")]
		[Category("BestFit")]
		public MarkupExtension BestFitMode_Source {
			get { return GetSource_(TreeListView.BestFitModeProperty); }
			set { SetSource(TreeListView.BestFitModeProperty, value); }
		}
		#endregion BestFitMode
		#region CheckBoxFieldName
		/// <summary>
		/// Declared with the keyword string while the getter names String. Both are the same
		/// System.String, so the two spellings do not differ in behaviour.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CheckBoxFieldName")]
		[Category("Options Behavior")]
		public string CheckBoxFieldName {
			// Any string, including an empty one or null, is forwarded. This class never checks
			// that the name matches a field in the data.
			get { return GetValue<String>(TreeListView.CheckBoxFieldNameProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.CheckBoxFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "CheckBoxFieldName")]
		[Category("Options Behavior")]
		public MarkupExtension CheckBoxFieldName_Source {
			get { return GetSource_(TreeListView.CheckBoxFieldNameProperty); }
			set { SetSource(TreeListView.CheckBoxFieldNameProperty, value); }
		}
		#endregion CheckBoxFieldName
		
		#region CheckBoxValueConverter
		/// <summary>
		/// Holds an IValueConverter instance. This class stores the reference only and never calls
		/// Convert or ConvertBack itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CheckBoxValueConverter")]
		[Category("Options Behavior")]
		public IValueConverter CheckBoxValueConverter {
			get { return GetValue<IValueConverter>(TreeListView.CheckBoxValueConverterProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.CheckBoxValueConverterProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "CheckBoxValueConverter")]
		[Category("Options Behavior")]
		public MarkupExtension CheckBoxValueConverter_Source {
			get { return GetSource_(TreeListView.CheckBoxValueConverterProperty); }
			set { SetSource(TreeListView.CheckBoxValueConverterProperty, value); }
		}
		#endregion CheckBoxValueConverter
		
		#region ChildNodesPath
		/// <summary>
		/// Another string setting filed under Options Behavior, declared with the lowercase keyword
		/// like CheckBoxFieldName. The path text is not parsed here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ChildNodesPath")]
		[Category("Options Behavior")]
		public string ChildNodesPath {
			get { return GetValue<String>(TreeListView.ChildNodesPathProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ChildNodesPathProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ChildNodesPath")]
		[Category("Options Behavior")]
		public MarkupExtension ChildNodesPath_Source {
			get { return GetSource_(TreeListView.ChildNodesPathProperty); }
			set { SetSource(TreeListView.ChildNodesPathProperty, value); }
		}
		#endregion ChildNodesPath
		
		#region ChildNodesSelector
		/// <summary>
		/// Typed as the IChildNodesSelector interface, so any implementation can be assigned. The
		/// getter asks GetValue for that interface type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ChildNodesSelector")]
		[Category("Options Behavior")]
		public IChildNodesSelector ChildNodesSelector {
			get { return GetValue<IChildNodesSelector>(TreeListView.ChildNodesSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ChildNodesSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ChildNodesSelector")]
		[Category("Options Behavior")]
		public MarkupExtension ChildNodesSelector_Source {
			get { return GetSource_(TreeListView.ChildNodesSelectorProperty); }
			set { SetSource(TreeListView.ChildNodesSelectorProperty, value); }
		}
		#endregion ChildNodesSelector
		
		#region ColumnBandChooserTemplate
		/// <summary>
		/// Holds a ControlTemplate, not a DataTemplate, so the assigned object must be of that
		/// class. Null is allowed.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ColumnBandChooserTemplate")]
		[Category("Appearance ")]
		public ControlTemplate ColumnBandChooserTemplate {
			get { return GetValue<ControlTemplate>(TreeListView.ColumnBandChooserTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ColumnBandChooserTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ColumnBandChooserTemplate")]
		[Category("Appearance ")]
		public MarkupExtension ColumnBandChooserTemplate_Source {
			get { return GetSource_(TreeListView.ColumnBandChooserTemplateProperty); }
			set { SetSource(TreeListView.ColumnBandChooserTemplateProperty, value); }
		}
		#endregion ColumnBandChooserTemplate
		
		#region ColumnChooserBandsSortOrderComparer
		/// <summary>
		/// A generic comparer over BandBase, and the getter asks GetValue for that closed generic
		/// type. Browsable(false) with no Category keeps it out of property grids, so it is set
		/// from code or XAML only.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ColumnChooserBandsSortOrderComparer")]
		[Browsable(false)]
		public IComparer<BandBase> ColumnChooserBandsSortOrderComparer {
			get { return GetValue<IComparer<BandBase>>(TreeListView.ColumnChooserBandsSortOrderComparerProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ColumnChooserBandsSortOrderComparerProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ColumnChooserBandsSortOrderComparer")]
		[Browsable(false)]
		public MarkupExtension ColumnChooserBandsSortOrderComparer_Source {
			get { return GetSource_(TreeListView.ColumnChooserBandsSortOrderComparerProperty); }
			set { SetSource(TreeListView.ColumnChooserBandsSortOrderComparerProperty, value); }
		}
		#endregion ColumnChooserBandsSortOrderComparer
		
		#region CompactFilterElementShowMode
		/// <summary>
		/// Appearance member whose type is named CompactFilterElementShowMode, the same as the
		/// property. The generic argument binds to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CompactFilterElementShowMode")]
		[Category("Appearance ")]
		public CompactFilterElementShowMode CompactFilterElementShowMode {
			get { return GetValue<CompactFilterElementShowMode>(TreeListView.CompactFilterElementShowModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.CompactFilterElementShowModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "CompactFilterElementShowMode")]
		[Category("Appearance ")]
		public MarkupExtension CompactFilterElementShowMode_Source {
			get { return GetSource_(TreeListView.CompactFilterElementShowModeProperty); }
			set { SetSource(TreeListView.CompactFilterElementShowModeProperty, value); }
		}
		#endregion CompactFilterElementShowMode
		
		#region CompactModeFilterItemsSource
		/// <summary>
		/// Any IEnumerable, including a live collection. This class neither enumerates nor copies
		/// it before handing it to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CompactModeFilterItemsSource")]
		[Category("Appearance ")]
		public IEnumerable CompactModeFilterItemsSource {
			get { return GetValue<IEnumerable>(TreeListView.CompactModeFilterItemsSourceProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.CompactModeFilterItemsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "CompactModeFilterItemsSource")]
		[Category("Appearance ")]
		public MarkupExtension CompactModeFilterItemsSource_Source {
			get { return GetSource_(TreeListView.CompactModeFilterItemsSourceProperty); }
			set { SetSource(TreeListView.CompactModeFilterItemsSourceProperty, value); }
		}
		#endregion CompactModeFilterItemsSource
		
		#region CompactPanelShowMode
		/// <summary>
		/// Property and type share the name CompactPanelShowMode. It forwards to
		/// CompactPanelShowModeProperty with the owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CompactPanelShowMode")]
		[Category("Appearance ")]
		public CompactPanelShowMode CompactPanelShowMode {
			get { return GetValue<CompactPanelShowMode>(TreeListView.CompactPanelShowModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.CompactPanelShowModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "CompactPanelShowMode")]
		[Category("Appearance ")]
		public MarkupExtension CompactPanelShowMode_Source {
			get { return GetSource_(TreeListView.CompactPanelShowModeProperty); }
			set { SetSource(TreeListView.CompactPanelShowModeProperty, value); }
		}
		#endregion CompactPanelShowMode
		
		#region CompactSortElementShowMode
		/// <summary>
		/// Third compact-mode setting, written to CompactSortElementShowModeProperty. The three
		/// compact members each keep their own identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CompactSortElementShowMode")]
		[Category("Appearance ")]
		public CompactSortElementShowMode CompactSortElementShowMode {
			get { return GetValue<CompactSortElementShowMode>(TreeListView.CompactSortElementShowModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.CompactSortElementShowModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "CompactSortElementShowMode")]
		[Category("Appearance ")]
		public MarkupExtension CompactSortElementShowMode_Source {
			get { return GetSource_(TreeListView.CompactSortElementShowModeProperty); }
			set { SetSource(TreeListView.CompactSortElementShowModeProperty, value); }
		}
		#endregion CompactSortElementShowMode

		#region ConditionalFormattingManagerServiceTemplate
		/// <summary>
		/// DataTemplate under Appearance. The typed form and the _Source form target
		/// ConditionalFormattingManagerServiceTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ConditionalFormattingManagerServiceTemplate")]
		[Category("Appearance ")]
		public DataTemplate ConditionalFormattingManagerServiceTemplate {
			get { return GetValue<DataTemplate>(TreeListView.ConditionalFormattingManagerServiceTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ConditionalFormattingManagerServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ConditionalFormattingManagerServiceTemplate")]
		[Category("Appearance ")]
		public MarkupExtension ConditionalFormattingManagerServiceTemplate_Source {
			get { return GetSource_(TreeListView.ConditionalFormattingManagerServiceTemplateProperty); }
			set { SetSource(TreeListView.ConditionalFormattingManagerServiceTemplateProperty, value); }
		}
		#endregion ConditionalFormattingManagerServiceTemplate
		
		#region ConditionalFormattingTransitionDuration
		/// <summary>
		/// System.Windows.Duration is a struct that can also be Automatic or Forever. This member
		/// can carry those as well as a fixed TimeSpan.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ConditionalFormattingTransitionDuration")]
		[Category("Conditional Formatting")]
		public Duration ConditionalFormattingTransitionDuration {
			get { return GetValue<Duration>(TreeListView.ConditionalFormattingTransitionDurationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ConditionalFormattingTransitionDurationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ConditionalFormattingTransitionDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension ConditionalFormattingTransitionDuration_Source {
			get { return GetSource_(TreeListView.ConditionalFormattingTransitionDurationProperty); }
			set { SetSource(TreeListView.ConditionalFormattingTransitionDurationProperty, value); }
		}
		#endregion ConditionalFormattingTransitionDuration
		
		#region DataRowCompactTemplate
		/// <summary>
		/// DataTemplate for the compact row. It writes DataRowCompactTemplateProperty, which is
		/// distinct from DataRowTemplate below.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "DataRowCompactTemplate")]
		[Category("Appearance ")]
		public DataTemplate DataRowCompactTemplate {
			get { return GetValue<DataTemplate>(TreeListView.DataRowCompactTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.DataRowCompactTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "DataRowCompactTemplate")]
		[Category("Appearance ")]
		public MarkupExtension DataRowCompactTemplate_Source {
			get { return GetSource_(TreeListView.DataRowCompactTemplateProperty); }
			set { SetSource(TreeListView.DataRowCompactTemplateProperty, value); }
		}
		#endregion DataRowCompactTemplate
		
		#region DataRowTemplate
		/// <summary>
		/// DataTemplate forwarded to DataRowTemplateProperty. DefaultDataRowTemplate further down
		/// is yet another identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "DataRowTemplate")]
		[Category("Appearance ")]
		public DataTemplate DataRowTemplate {
			get { return GetValue<DataTemplate>(TreeListView.DataRowTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.DataRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "DataRowTemplate")]
		[Category("Appearance ")]
		public MarkupExtension DataRowTemplate_Source {
			get { return GetSource_(TreeListView.DataRowTemplateProperty); }
			set { SetSource(TreeListView.DataRowTemplateProperty, value); }
		}
		#endregion DataRowTemplate
		
		#region DataRowTemplateSelector
		/// <summary>
		/// A DataTemplateSelector stored as is. Assigning it here has no effect on DataRowTemplate
		/// within this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "DataRowTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector DataRowTemplateSelector {
			get { return GetValue<DataTemplateSelector>(TreeListView.DataRowTemplateSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.DataRowTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "DataRowTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension DataRowTemplateSelector_Source {
			get { return GetSource_(TreeListView.DataRowTemplateSelectorProperty); }
			set { SetSource(TreeListView.DataRowTemplateSelectorProperty, value); }
		}
		#endregion DataRowTemplateSelector
		
		#region DataUpdateAnimationHideDuration
		/// <summary>
		/// The first of three Duration settings for data-update animation: hide, hold and show.
		/// Each writes its own identifier, so any one can be set alone.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationHideDuration")]
		[Category("Conditional Formatting")]
		public Duration DataUpdateAnimationHideDuration {
			get { return GetValue<Duration>(TreeListView.DataUpdateAnimationHideDurationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.DataUpdateAnimationHideDurationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationHideDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension DataUpdateAnimationHideDuration_Source {
			get { return GetSource_(TreeListView.DataUpdateAnimationHideDurationProperty); }
			set { SetSource(TreeListView.DataUpdateAnimationHideDurationProperty, value); }
		}
		#endregion DataUpdateAnimationHideDuration

		#region DataUpdateAnimationHoldDuration
		/// <summary>
		/// Hold duration, forwarded to DataUpdateAnimationHoldDurationProperty. A negative TimeSpan
		/// is not rejected by this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationHoldDuration")]
		[Category("Conditional Formatting")]
		public Duration DataUpdateAnimationHoldDuration {
			get { return GetValue<Duration>(TreeListView.DataUpdateAnimationHoldDurationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.DataUpdateAnimationHoldDurationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationHoldDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension DataUpdateAnimationHoldDuration_Source {
			get { return GetSource_(TreeListView.DataUpdateAnimationHoldDurationProperty); }
			set { SetSource(TreeListView.DataUpdateAnimationHoldDurationProperty, value); }
		}
		#endregion DataUpdateAnimationHoldDuration
		
		#region DataUpdateAnimationShowDuration
		/// <summary>
		/// Show duration, the last of the three. It uses the same Duration struct and the same
		/// forwarding as its siblings.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationShowDuration")]
		[Category("Conditional Formatting")]
		public Duration DataUpdateAnimationShowDuration {
			get { return GetValue<Duration>(TreeListView.DataUpdateAnimationShowDurationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.DataUpdateAnimationShowDurationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationShowDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension DataUpdateAnimationShowDuration_Source {
			get { return GetSource_(TreeListView.DataUpdateAnimationShowDurationProperty); }
			set { SetSource(TreeListView.DataUpdateAnimationShowDurationProperty, value); }
		}
		#endregion DataUpdateAnimationShowDuration

		#region DefaultDataRowTemplate
		/// <summary>
		/// Browsable(false) keeps it out of property grids even though it also carries a Category.
		/// The category therefore matters only to tools that ignore Browsable.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "DefaultDataRowTemplate")]
		[Category("Appearance ")]
		[Browsable(false)]
		public DataTemplate DefaultDataRowTemplate {
			get { return GetValue<DataTemplate>(TreeListView.DefaultDataRowTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.DefaultDataRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "DefaultDataRowTemplate")]
		[Category("Appearance ")]
		[Browsable(false)]
		public MarkupExtension DefaultDataRowTemplate_Source {
			get { return GetSource_(TreeListView.DefaultDataRowTemplateProperty); }
			set { SetSource(TreeListView.DefaultDataRowTemplateProperty, value); }
		}
		#endregion DefaultDataRowTemplate

		#region EditFormColumnCount
		/// <summary>
		/// Int32 in the Editing category. A value of 0 or less reaches SetValue unchanged, because
		/// no minimum is applied here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormColumnCount")]
		[Category("Editing")]
		public Int32 EditFormColumnCount {
			get { return GetValue<Int32>(TreeListView.EditFormColumnCountProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EditFormColumnCountProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormColumnCount")]
		[Category("Editing")]
		public MarkupExtension EditFormColumnCount_Source {
			get { return GetSource_(TreeListView.EditFormColumnCountProperty); }
			set { SetSource(TreeListView.EditFormColumnCountProperty, value); }
		}
		#endregion EditFormColumnCount
		
		#region EditFormDialogServiceTemplate
		/// <summary>
		/// DataTemplate filed under Appearance rather than Editing, although its name starts with
		/// EditForm. The Category attribute alone decides the grid heading.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormDialogServiceTemplate")]
		[Category("Appearance ")]
		public DataTemplate EditFormDialogServiceTemplate {
			get { return GetValue<DataTemplate>(TreeListView.EditFormDialogServiceTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EditFormDialogServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormDialogServiceTemplate")]
		[Category("Appearance ")]
		public MarkupExtension EditFormDialogServiceTemplate_Source {
			get { return GetSource_(TreeListView.EditFormDialogServiceTemplateProperty); }
			set { SetSource(TreeListView.EditFormDialogServiceTemplateProperty, value); }
		}
		#endregion EditFormDialogServiceTemplate
		
		#region EditFormPostConfirmation
		/// <summary>
		/// The property is named EditFormPostConfirmation but its type is PostConfirmationMode.
		/// Here the names differ, so no name binding question arises.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormPostConfirmation")]
		[Category("Editing")]
		public PostConfirmationMode EditFormPostConfirmation {
			get { return GetValue<PostConfirmationMode>(TreeListView.EditFormPostConfirmationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EditFormPostConfirmationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormPostConfirmation")]
		[Category("Editing")]
		public MarkupExtension EditFormPostConfirmation_Source {
			get { return GetSource_(TreeListView.EditFormPostConfirmationProperty); }
			set { SetSource(TreeListView.EditFormPostConfirmationProperty, value); }
		}
		#endregion EditFormPostConfirmation
		
		#region EditFormPostMode
		/// <summary>
		/// Property and type share the name EditFormPostMode. The generic argument binds to the
		/// type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormPostMode")]
		[Category("Editing")]
		public EditFormPostMode EditFormPostMode {
			get { return GetValue<EditFormPostMode>(TreeListView.EditFormPostModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EditFormPostModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormPostMode")]
		[Category("Editing")]
		public MarkupExtension EditFormPostMode_Source {
			get { return GetSource_(TreeListView.EditFormPostModeProperty); }
			set { SetSource(TreeListView.EditFormPostModeProperty, value); }
		}
		#endregion EditFormPostMode
		
		#region EditFormShowMode
		/// <summary>
		/// Editing member whose property name matches its type name, EditFormShowMode. Forwarding
		/// is identical to the other enum-like settings.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormShowMode")]
		[Category("Editing")]
		public EditFormShowMode EditFormShowMode {
			get { return GetValue<EditFormShowMode>(TreeListView.EditFormShowModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EditFormShowModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormShowMode")]
		[Category("Editing")]
		public MarkupExtension EditFormShowMode_Source {
			get { return GetSource_(TreeListView.EditFormShowModeProperty); }
			set { SetSource(TreeListView.EditFormShowModeProperty, value); }
		}
		#endregion EditFormShowMode
		#region EditFormTemplate
		/// <summary>
		/// DataTemplate under Appearance for EditFormTemplateProperty. Null is accepted.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormTemplate")]
		[Category("Appearance ")]
		public DataTemplate EditFormTemplate {
			get { return GetValue<DataTemplate>(TreeListView.EditFormTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EditFormTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EditFormTemplate")]
		[Category("Appearance ")]
		public MarkupExtension EditFormTemplate_Source {
			get { return GetSource_(TreeListView.EditFormTemplateProperty); }
			set { SetSource(TreeListView.EditFormTemplateProperty, value); }
		}
		#endregion EditFormTemplate

		#region EnableDynamicLoading
		/// <summary>
		/// Options Behavior flag. Only the Boolean is stored; no loading is started from this
		/// class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EnableDynamicLoading")]
		[Category("Options Behavior")]
		public Boolean EnableDynamicLoading {
			get { return GetValue<Boolean>(TreeListView.EnableDynamicLoadingProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EnableDynamicLoadingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EnableDynamicLoading")]
		[Category("Options Behavior")]
		public MarkupExtension EnableDynamicLoading_Source {
			get { return GetSource_(TreeListView.EnableDynamicLoadingProperty); }
			set { SetSource(TreeListView.EnableDynamicLoadingProperty, value); }
		}
		#endregion EnableDynamicLoading

		#region EvenRowBackground
		/// <summary>
		/// Brush for EvenRowBackground. UseEvenRowBackground further down is a separate Boolean
		/// identifier, so setting this brush does not switch that flag here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EvenRowBackground")]
		[Category("Appearance ")]
		public Brush EvenRowBackground {
			get { return GetValue<Brush>(TreeListView.EvenRowBackgroundProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.EvenRowBackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "EvenRowBackground")]
		[Category("Appearance ")]
		public MarkupExtension EvenRowBackground_Source {
			get { return GetSource_(TreeListView.EvenRowBackgroundProperty); }
			set { SetSource(TreeListView.EvenRowBackgroundProperty, value); }
		}
		#endregion EvenRowBackground
		
		#region ExpandCollapseNodesOnNavigation
		/// <summary>
		/// Nullable&lt;Boolean&gt;, like AllowSortingBySingleColumnOnly, so null is a legal value
		/// to store. Its effect is decided outside this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ExpandCollapseNodesOnNavigation")]
		[Category("Options Behavior")]
		public Nullable<Boolean> ExpandCollapseNodesOnNavigation {
			get { return GetValue<Nullable<Boolean>>(TreeListView.ExpandCollapseNodesOnNavigationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ExpandCollapseNodesOnNavigationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ExpandCollapseNodesOnNavigation")]
		[Category("Options Behavior")]
		public MarkupExtension ExpandCollapseNodesOnNavigation_Source {
			get { return GetSource_(TreeListView.ExpandCollapseNodesOnNavigationProperty); }
			set { SetSource(TreeListView.ExpandCollapseNodesOnNavigationProperty, value); }
		}
		#endregion ExpandCollapseNodesOnNavigation

		#region ExpandNodesOnFiltering
		/// <summary>
		/// Options Behavior flag for ExpandNodesOnFilteringProperty. It is independent of
		/// RestoreTreeStateOnClearFilter further down.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ExpandNodesOnFiltering")]
		[Category("Options Behavior")]
		public Boolean ExpandNodesOnFiltering {
			get { return GetValue<Boolean>(TreeListView.ExpandNodesOnFilteringProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ExpandNodesOnFilteringProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ExpandNodesOnFiltering")]
		[Category("Options Behavior")]
		public MarkupExtension ExpandNodesOnFiltering_Source {
			get { return GetSource_(TreeListView.ExpandNodesOnFilteringProperty); }
			set { SetSource(TreeListView.ExpandNodesOnFilteringProperty, value); }
		}
		#endregion ExpandNodesOnFiltering
		#region ExpandStateFieldName
		/// <summary>
		/// String field name declared as String, matching the getter's generic argument. Empty or
		/// null strings pass through.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ExpandStateFieldName")]
		[Category("Options Behavior")]
		public String ExpandStateFieldName {
			get { return GetValue<String>(TreeListView.ExpandStateFieldNameProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ExpandStateFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ExpandStateFieldName")]
		[Category("Options Behavior")]
		public MarkupExtension ExpandStateFieldName_Source {
			get { return GetSource_(TreeListView.ExpandStateFieldNameProperty); }
			set { SetSource(TreeListView.ExpandStateFieldNameProperty, value); }
		}
		#endregion ExpandStateFieldName
		#region ExtendScrollBarToFixedColumns
		/// <summary>
		/// Options View flag forwarded to ExtendScrollBarToFixedColumnsProperty. It follows the
		/// standard pair pattern.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ExtendScrollBarToFixedColumns")]
		[Category("Options View")]
		public Boolean ExtendScrollBarToFixedColumns {
			get { return GetValue<Boolean>(TreeListView.ExtendScrollBarToFixedColumnsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ExtendScrollBarToFixedColumnsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ExtendScrollBarToFixedColumns")]
		[Category("Options View")]
		public MarkupExtension ExtendScrollBarToFixedColumns_Source {
			get { return GetSource_(TreeListView.ExtendScrollBarToFixedColumnsProperty); }
			set { SetSource(TreeListView.ExtendScrollBarToFixedColumnsProperty, value); }
		}
		#endregion ExtendScrollBarToFixedColumns
		
		#region FetchSublevelChildrenOnExpand
		/// <summary>
		/// Options Behavior flag. It forwards without side effects, like EnableDynamicLoading
		/// above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FetchSublevelChildrenOnExpand")]
		[Category("Options Behavior")]
		public Boolean FetchSublevelChildrenOnExpand {
			get { return GetValue<Boolean>(TreeListView.FetchSublevelChildrenOnExpandProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FetchSublevelChildrenOnExpandProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FetchSublevelChildrenOnExpand")]
		[Category("Options Behavior")]
		public MarkupExtension FetchSublevelChildrenOnExpand_Source {
			get { return GetSource_(TreeListView.FetchSublevelChildrenOnExpandProperty); }
			set { SetSource(TreeListView.FetchSublevelChildrenOnExpandProperty, value); }
		}
		#endregion FetchSublevelChildrenOnExpand
		
		#region FilterMode
		/// <summary>
		/// Typed TreeListFilterMode while the property is named FilterMode, so the names differ. It
		/// is filed under Options Filter.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FilterMode")]
		[Category("Options Filter")]
		public TreeListFilterMode FilterMode {
			get { return GetValue<TreeListFilterMode>(TreeListView.FilterModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FilterModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FilterMode")]
		[Category("Options Filter")]
		public MarkupExtension FilterMode_Source {
			get { return GetSource_(TreeListView.FilterModeProperty); }
			set { SetSource(TreeListView.FilterModeProperty, value); }
		}
		#endregion FilterMode
		
		#region FixedLineWidth
		/// <summary>
		/// Double line width, not validated here. For example, 0 or -2 reaches SetValue as written.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FixedLineWidth")]
		[Category("Appearance ")]
		public Double FixedLineWidth {
			get { return GetValue<Double>(TreeListView.FixedLineWidthProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FixedLineWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FixedLineWidth")]
		[Category("Appearance ")]
		public MarkupExtension FixedLineWidth_Source {
			get { return GetSource_(TreeListView.FixedLineWidthProperty); }
			set { SetSource(TreeListView.FixedLineWidthProperty, value); }
		}
		#endregion FixedLineWidth
		
		#region FocusedColumn
		/// <summary>
		/// The false argument to Obsolete makes callers get a warning, not an error.
		/// Browsable(false) and EditorBrowsable(Never) hide it from designer grids and
		/// IntelliSense, yet code and XAML that name it still compile.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FocusedColumn")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("Use the DataControlBase.CurrentColumn property instead", false)]
		public ColumnBase FocusedColumn {
			get { return GetValue<ColumnBase>(TreeListView.FocusedColumnProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FocusedColumnProperty, value); }
		}
		/// <summary>
		/// The _Source twin carries the same hiding and Obsolete attributes, so binding to it
		/// triggers the same warning in code.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FocusedColumn")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("Use the DataControlBase.CurrentColumn property instead", false)]
		public MarkupExtension FocusedColumn_Source {
			get { return GetSource_(TreeListView.FocusedColumnProperty); }
			set { SetSource(TreeListView.FocusedColumnProperty, value); }
		}
		#endregion FocusedColumn
		#region FocusedNode
		/// <summary>
		/// Holds a TreeListNode reference. Null can be assigned, and no membership check against
		/// the view's nodes is made here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FocusedNode")]
		[Category("Options View")]
		public TreeListNode FocusedNode {
			get { return GetValue<TreeListNode>(TreeListView.FocusedNodeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FocusedNodeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FocusedNode")]
		[Category("Options View")]
		public MarkupExtension FocusedNode_Source {
			get { return GetSource_(TreeListView.FocusedNodeProperty); }
			set { SetSource(TreeListView.FocusedNodeProperty, value); }
		}
		#endregion FocusedNode
		
		#region FocusedRowBorderTemplate
		/// <summary>
		/// ControlTemplate, not DataTemplate, for FocusedRowBorderTemplateProperty. The assigned
		/// object must be a ControlTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FocusedRowBorderTemplate")]
		[Category("Appearance ")]
		public ControlTemplate FocusedRowBorderTemplate {
			get { return GetValue<ControlTemplate>(TreeListView.FocusedRowBorderTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FocusedRowBorderTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FocusedRowBorderTemplate")]
		[Category("Appearance ")]
		public MarkupExtension FocusedRowBorderTemplate_Source {
			get { return GetSource_(TreeListView.FocusedRowBorderTemplateProperty); }
			set { SetSource(TreeListView.FocusedRowBorderTemplateProperty, value); }
		}
		#endregion FocusedRowBorderTemplate
		
		#region FormatConditionDialogServiceTemplate
		/// <summary>
		/// DataTemplate under Appearance. It is separate from the generator template and selector
		/// that follow.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionDialogServiceTemplate")]
		[Category("Appearance ")]
		public DataTemplate FormatConditionDialogServiceTemplate {
			get { return GetValue<DataTemplate>(TreeListView.FormatConditionDialogServiceTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FormatConditionDialogServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionDialogServiceTemplate")]
		[Category("Appearance ")]
		public MarkupExtension FormatConditionDialogServiceTemplate_Source {
			get { return GetSource_(TreeListView.FormatConditionDialogServiceTemplateProperty); }
			set { SetSource(TreeListView.FormatConditionDialogServiceTemplateProperty, value); }
		}
		#endregion FormatConditionDialogServiceTemplate
		#region FormatConditionGeneratorTemplate
		/// <summary>
		/// No Category attribute, so grids list it under the default Misc heading along with the
		/// other members lacking one.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionGeneratorTemplate")]
		public DataTemplate FormatConditionGeneratorTemplate {
			get { return GetValue<DataTemplate>(TreeListView.FormatConditionGeneratorTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FormatConditionGeneratorTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionGeneratorTemplate")]
		public MarkupExtension FormatConditionGeneratorTemplate_Source {
			get { return GetSource_(TreeListView.FormatConditionGeneratorTemplateProperty); }
			set { SetSource(TreeListView.FormatConditionGeneratorTemplateProperty, value); }
		}
		#endregion FormatConditionGeneratorTemplate
		
		#region FormatConditionGeneratorTemplateSelector
		/// <summary>
		/// A DataTemplateSelector, also without a Category. It writes
		/// FormatConditionGeneratorTemplateSelectorProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionGeneratorTemplateSelector")]
		public DataTemplateSelector FormatConditionGeneratorTemplateSelector {
			get { return GetValue<DataTemplateSelector>(TreeListView.FormatConditionGeneratorTemplateSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FormatConditionGeneratorTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionGeneratorTemplateSelector")]
		public MarkupExtension FormatConditionGeneratorTemplateSelector_Source {
			get { return GetSource_(TreeListView.FormatConditionGeneratorTemplateSelectorProperty); }
			set { SetSource(TreeListView.FormatConditionGeneratorTemplateSelectorProperty, value); }
		}
		#endregion FormatConditionGeneratorTemplateSelector
		#region FormatConditionsSource
		/// <summary>
		/// Uncategorised IEnumerable. The reference is handed to SetValue without enumeration in
		/// this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionsSource")]
		public IEnumerable FormatConditionsSource {
			get { return GetValue<IEnumerable>(TreeListView.FormatConditionsSourceProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.FormatConditionsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "FormatConditionsSource")]
		public MarkupExtension FormatConditionsSource_Source {
			get { return GetSource_(TreeListView.FormatConditionsSourceProperty); }
			set { SetSource(TreeListView.FormatConditionsSourceProperty, value); }
		}
		#endregion FormatConditionsSource
		
		#region HeaderPanelMinHeight
		/// <summary>
		/// Double minimum height under Appearance. It is forwarded without a range check.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "HeaderPanelMinHeight")]
		[Category("Appearance ")]
		public Double HeaderPanelMinHeight {
			get { return GetValue<Double>(TreeListView.HeaderPanelMinHeightProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.HeaderPanelMinHeightProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "HeaderPanelMinHeight")]
		[Category("Appearance ")]
		public MarkupExtension HeaderPanelMinHeight_Source {
			get { return GetSource_(TreeListView.HeaderPanelMinHeightProperty); }
			set { SetSource(TreeListView.HeaderPanelMinHeightProperty, value); }
		}
		#endregion HeaderPanelMinHeight
		
		#region HorizontalScrollbarVisibility
		/// <summary>
		/// Uses the WPF ScrollBarVisibility enum from System.Windows.Controls and has no Category.
		/// Its vertical counterpart at the end of the settings uses the same type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "HorizontalScrollbarVisibility")]
		public ScrollBarVisibility HorizontalScrollbarVisibility {
			get { return GetValue<ScrollBarVisibility>(TreeListView.HorizontalScrollbarVisibilityProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.HorizontalScrollbarVisibilityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "HorizontalScrollbarVisibility")]
		public MarkupExtension HorizontalScrollbarVisibility_Source {
			get { return GetSource_(TreeListView.HorizontalScrollbarVisibilityProperty); }
			set { SetSource(TreeListView.HorizontalScrollbarVisibilityProperty, value); }
		}
		#endregion HorizontalScrollbarVisibility
		#region ImageFieldName
		/// <summary>
		/// String name, filed under Options Behavior. It is not checked against the data source
		/// here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ImageFieldName")]
		[Category("Options Behavior")]
		public String ImageFieldName {
			get { return GetValue<String>(TreeListView.ImageFieldNameProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ImageFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ImageFieldName")]
		[Category("Options Behavior")]
		public MarkupExtension ImageFieldName_Source {
			get { return GetSource_(TreeListView.ImageFieldNameProperty); }
			set { SetSource(TreeListView.ImageFieldNameProperty, value); }
		}
		#endregion ImageFieldName
		
		#region ImmediateUpdateCheckBoxState
		/// <summary>
		/// Browsable(false) with no Category, so it never appears in a property grid. It is still
		/// settable from code and XAML.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ImmediateUpdateCheckBoxState")]
		[Browsable(false)]
		public Boolean ImmediateUpdateCheckBoxState {
			get { return GetValue<Boolean>(TreeListView.ImmediateUpdateCheckBoxStateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ImmediateUpdateCheckBoxStateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ImmediateUpdateCheckBoxState")]
		[Browsable(false)]
		public MarkupExtension ImmediateUpdateCheckBoxState_Source {
			get { return GetSource_(TreeListView.ImmediateUpdateCheckBoxStateProperty); }
			set { SetSource(TreeListView.ImmediateUpdateCheckBoxStateProperty, value); }
		}
		#endregion ImmediateUpdateCheckBoxState

		#region IndicatorWidth
		/// <summary>
		/// Double width for IndicatorWidthProperty. ShowIndicator further down is a separate
		/// identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "IndicatorWidth")]
		[Category("Appearance ")]
		public Double IndicatorWidth {
			get { return GetValue<Double>(TreeListView.IndicatorWidthProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.IndicatorWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "IndicatorWidth")]
		[Category("Appearance ")]
		public MarkupExtension IndicatorWidth_Source {
			get { return GetSource_(TreeListView.IndicatorWidthProperty); }
			set { SetSource(TreeListView.IndicatorWidthProperty, value); }
		}
		#endregion IndicatorWidth
		
		#region IsNodeFooterMenuEnabled
		/// <summary>
		/// Options Behavior flag for IsNodeFooterMenuEnabledProperty. It is independent of
		/// ShowNodeFooters.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "IsNodeFooterMenuEnabled")]
		[Category("Options Behavior")]
		public Boolean IsNodeFooterMenuEnabled {
			get { return GetValue<Boolean>(TreeListView.IsNodeFooterMenuEnabledProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.IsNodeFooterMenuEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "IsNodeFooterMenuEnabled")]
		[Category("Options Behavior")]
		public MarkupExtension IsNodeFooterMenuEnabled_Source {
			get { return GetSource_(TreeListView.IsNodeFooterMenuEnabledProperty); }
			set { SetSource(TreeListView.IsNodeFooterMenuEnabledProperty, value); }
		}
		#endregion IsNodeFooterMenuEnabled

		#region KeepViewportOnDataUpdate
		/// <summary>
		/// Options Behavior flag. It stores true or false only.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "KeepViewportOnDataUpdate")]
		[Category("Options Behavior")]
		public Boolean KeepViewportOnDataUpdate {
			get { return GetValue<Boolean>(TreeListView.KeepViewportOnDataUpdateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.KeepViewportOnDataUpdateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "KeepViewportOnDataUpdate")]
		[Category("Options Behavior")]
		public MarkupExtension KeepViewportOnDataUpdate_Source {
			get { return GetSource_(TreeListView.KeepViewportOnDataUpdateProperty); }
			set { SetSource(TreeListView.KeepViewportOnDataUpdateProperty, value); }
		}
		#endregion KeepViewportOnDataUpdate
		#region KeyFieldName
		/// <summary>
		/// String key field name. Null and empty values pass through, and ParentFieldName is
		/// written separately.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "KeyFieldName")]
		[Category("Options Behavior")]
		public String KeyFieldName {
			get { return GetValue<String>(TreeListView.KeyFieldNameProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.KeyFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "KeyFieldName")]
		[Category("Options Behavior")]
		public MarkupExtension KeyFieldName_Source {
			get { return GetSource_(TreeListView.KeyFieldNameProperty); }
			set { SetSource(TreeListView.KeyFieldNameProperty, value); }
		}
		#endregion KeyFieldName
		
		#region LeftDataAreaIndent
		/// <summary>
		/// Double, hidden from grids by Browsable(false). RightDataAreaIndent further down mirrors
		/// it with its own identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "LeftDataAreaIndent")]
		[Browsable(false)]
		public Double LeftDataAreaIndent {
			get { return GetValue<Double>(TreeListView.LeftDataAreaIndentProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.LeftDataAreaIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "LeftDataAreaIndent")]
		[Browsable(false)]
		public MarkupExtension LeftDataAreaIndent_Source {
			get { return GetSource_(TreeListView.LeftDataAreaIndentProperty); }
			set { SetSource(TreeListView.LeftDataAreaIndentProperty, value); }
		}
		#endregion LeftDataAreaIndent
		
		#region MultiSelectMode
		/// <summary>
		/// Marked Obsolete with the warning form and hidden from grids and IntelliSense. Its type
		/// is TableViewSelectMode, even though it sits on a TreeListView style.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "MultiSelectMode")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)][Obsolete("Use the DataControlBase.SelectionMode property instead", false)]
		[Category("Options Selection")]
		public TableViewSelectMode MultiSelectMode {
			get { return GetValue<TableViewSelectMode>(TreeListView.MultiSelectModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.MultiSelectModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "MultiSelectMode")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)][Obsolete("Use the DataControlBase.SelectionMode property instead", false)]
		[Category("Options Selection")]
		public MarkupExtension MultiSelectMode_Source {
			get { return GetSource_(TreeListView.MultiSelectModeProperty); }
			set { SetSource(TreeListView.MultiSelectModeProperty, value); }
		}
		#endregion MultiSelectMode
		
		#region NodeFooterRowStyle
		/// <summary>
		/// A Style for node footer rows. It is separate from the NodeFooterRowTemplate and selector
		/// below.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowStyle")]
		[Category("Appearance ")]
		public Style NodeFooterRowStyle {
			get { return GetValue<Style>(TreeListView.NodeFooterRowStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeFooterRowStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowStyle")]
		[Category("Appearance ")]
		public MarkupExtension NodeFooterRowStyle_Source {
			get { return GetSource_(TreeListView.NodeFooterRowStyleProperty); }
			set { SetSource(TreeListView.NodeFooterRowStyleProperty, value); }
		}
		#endregion NodeFooterRowStyle
		
		#region NodeFooterRowTemplate
		/// <summary>
		/// DataTemplate for NodeFooterRowTemplateProperty. Null is accepted.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowTemplate")]
		[Category("Appearance ")]
		public DataTemplate NodeFooterRowTemplate {
			get { return GetValue<DataTemplate>(TreeListView.NodeFooterRowTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeFooterRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowTemplate")]
		[Category("Appearance ")]
		public MarkupExtension NodeFooterRowTemplate_Source {
			get { return GetSource_(TreeListView.NodeFooterRowTemplateProperty); }
			set { SetSource(TreeListView.NodeFooterRowTemplateProperty, value); }
		}
		#endregion NodeFooterRowTemplate
		
		#region NodeFooterRowTemplateSelector
		/// <summary>
		/// A DataTemplateSelector stored as is. Setting it does not alter the template above in
		/// this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector NodeFooterRowTemplateSelector {
			get { return GetValue<DataTemplateSelector>(TreeListView.NodeFooterRowTemplateSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeFooterRowTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension NodeFooterRowTemplateSelector_Source {
			get { return GetSource_(TreeListView.NodeFooterRowTemplateSelectorProperty); }
			set { SetSource(TreeListView.NodeFooterRowTemplateSelectorProperty, value); }
		}
		#endregion NodeFooterRowTemplateSelector
		
		#region NodeFooterSummaryContentStyle
		/// <summary>
		/// A Style for NodeFooterSummaryContentStyleProperty. It is not the same identifier as the
		/// element style that follows.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryContentStyle")]
		[Category("Appearance ")]
		public Style NodeFooterSummaryContentStyle {
			get { return GetValue<Style>(TreeListView.NodeFooterSummaryContentStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeFooterSummaryContentStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryContentStyle")]
		[Category("Appearance ")]
		public MarkupExtension NodeFooterSummaryContentStyle_Source {
			get { return GetSource_(TreeListView.NodeFooterSummaryContentStyleProperty); }
			set { SetSource(TreeListView.NodeFooterSummaryContentStyleProperty, value); }
		}
		#endregion NodeFooterSummaryContentStyle
		
		#region NodeFooterSummaryElementStyle
		/// <summary>
		/// A Style written to NodeFooterSummaryElementStyleProperty. It follows the standard
		/// reference-type forwarding.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryElementStyle")]
		[Category("Appearance ")]
		public Style NodeFooterSummaryElementStyle {
			get { return GetValue<Style>(TreeListView.NodeFooterSummaryElementStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeFooterSummaryElementStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryElementStyle")]
		[Category("Appearance ")]
		public MarkupExtension NodeFooterSummaryElementStyle_Source {
			get { return GetSource_(TreeListView.NodeFooterSummaryElementStyleProperty); }
			set { SetSource(TreeListView.NodeFooterSummaryElementStyleProperty, value); }
		}
		#endregion NodeFooterSummaryElementStyle
		
		#region NodeFooterSummaryItemTemplate
		/// <summary>
		/// DataTemplate for node footer summary items. The selector below is a separate identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryItemTemplate")]
		[Category("Appearance ")]
		public DataTemplate NodeFooterSummaryItemTemplate {
			get { return GetValue<DataTemplate>(TreeListView.NodeFooterSummaryItemTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeFooterSummaryItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryItemTemplate")]
		[Category("Appearance ")]
		public MarkupExtension NodeFooterSummaryItemTemplate_Source {
			get { return GetSource_(TreeListView.NodeFooterSummaryItemTemplateProperty); }
			set { SetSource(TreeListView.NodeFooterSummaryItemTemplateProperty, value); }
		}
		#endregion NodeFooterSummaryItemTemplate
		
		#region NodeFooterSummaryItemTemplateSelector
		/// <summary>
		/// A DataTemplateSelector for NodeFooterSummaryItemTemplateSelectorProperty. Null is
		/// allowed.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryItemTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector NodeFooterSummaryItemTemplateSelector {
			get { return GetValue<DataTemplateSelector>(TreeListView.NodeFooterSummaryItemTemplateSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeFooterSummaryItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryItemTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension NodeFooterSummaryItemTemplateSelector_Source {
			get { return GetSource_(TreeListView.NodeFooterSummaryItemTemplateSelectorProperty); }
			set { SetSource(TreeListView.NodeFooterSummaryItemTemplateSelectorProperty, value); }
		}
		#endregion NodeFooterSummaryItemTemplateSelector
		
		#region NodeImageSelector
		/// <summary>
		/// Typed TreeListNodeImageSelector, a concrete type rather than an interface here. Any
		/// instance of it, or a subclass, can be assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeImageSelector")]
		[Category("Options View")]
		public TreeListNodeImageSelector NodeImageSelector {
			get { return GetValue<TreeListNodeImageSelector>(TreeListView.NodeImageSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeImageSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeImageSelector")]
		[Category("Options View")]
		public MarkupExtension NodeImageSelector_Source {
			get { return GetSource_(TreeListView.NodeImageSelectorProperty); }
			set { SetSource(TreeListView.NodeImageSelectorProperty, value); }
		}
		#endregion NodeImageSelector
		
		#region NodeImageSize
		/// <summary>
		/// System.Windows.Size struct. Size itself throws ArgumentException for a negative width or
		/// height, so such a value fails while being built, before this setter runs.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeImageSize")]
		[Category("Options View")]
		public Size NodeImageSize {
			get { return GetValue<Size>(TreeListView.NodeImageSizeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeImageSizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeImageSize")]
		[Category("Options View")]
		public MarkupExtension NodeImageSize_Source {
			get { return GetSource_(TreeListView.NodeImageSizeProperty); }
			set { SetSource(TreeListView.NodeImageSizeProperty, value); }
		}
		#endregion NodeImageSize

		#region NodeSummaryGeneratorTemplate
		/// <summary>
		/// DataTemplate filed under Options Behavior rather than Appearance. It writes
		/// NodeSummaryGeneratorTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeSummaryGeneratorTemplate")]
		[Category("Options Behavior")]
		public DataTemplate NodeSummaryGeneratorTemplate {
			get { return GetValue<DataTemplate>(TreeListView.NodeSummaryGeneratorTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeSummaryGeneratorTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeSummaryGeneratorTemplate")]
		[Category("Options Behavior")]
		public MarkupExtension NodeSummaryGeneratorTemplate_Source {
			get { return GetSource_(TreeListView.NodeSummaryGeneratorTemplateProperty); }
			set { SetSource(TreeListView.NodeSummaryGeneratorTemplateProperty, value); }
		}
		#endregion NodeSummaryGeneratorTemplate
		
		#region NodeSummarySource
		/// <summary>
		/// IEnumerable passed through unchanged. Its pairing with the generator template above is
		/// not enforced here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeSummarySource")]
		[Category("Options Behavior")]
		public IEnumerable NodeSummarySource {
			get { return GetValue<IEnumerable>(TreeListView.NodeSummarySourceProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.NodeSummarySourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "NodeSummarySource")]
		[Category("Options Behavior")]
		public MarkupExtension NodeSummarySource_Source {
			get { return GetSource_(TreeListView.NodeSummarySourceProperty); }
			set { SetSource(TreeListView.NodeSummarySourceProperty, value); }
		}
		#endregion NodeSummarySource
		#region ParentFieldName
		/// <summary>
		/// String parent field name. It is written independently of KeyFieldName, so nothing here
		/// checks that both are set.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ParentFieldName")]
		[Category("Options Behavior")]
		public String ParentFieldName {
			get { return GetValue<String>(TreeListView.ParentFieldNameProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ParentFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ParentFieldName")]
		[Category("Options Behavior")]
		public MarkupExtension ParentFieldName_Source {
			get { return GetSource_(TreeListView.ParentFieldNameProperty); }
			set { SetSource(TreeListView.ParentFieldNameProperty, value); }
		}
		#endregion ParentFieldName
		
		#region PasteAsChildNodes
		/// <summary>
		/// Options Copy flag. It is independent of PasteMode below.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PasteAsChildNodes")]
		[Category("Options Copy")]
		public Boolean PasteAsChildNodes {
			get { return GetValue<Boolean>(TreeListView.PasteAsChildNodesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PasteAsChildNodesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PasteAsChildNodes")]
		[Category("Options Copy")]
		public MarkupExtension PasteAsChildNodes_Source {
			get { return GetSource_(TreeListView.PasteAsChildNodesProperty); }
			set { SetSource(TreeListView.PasteAsChildNodesProperty, value); }
		}
		#endregion PasteAsChildNodes
		
		#region PasteMode
		/// <summary>
		/// Property and type share the name PasteMode. The generic argument binds to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PasteMode")]
		[Category("Options Copy")]
		public PasteMode PasteMode {
			get { return GetValue<PasteMode>(TreeListView.PasteModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PasteModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PasteMode")]
		[Category("Options Copy")]
		public MarkupExtension PasteMode_Source {
			get { return GetSource_(TreeListView.PasteModeProperty); }
			set { SetSource(TreeListView.PasteModeProperty, value); }
		}
		#endregion PasteMode
		
		#region PredefinedColorScaleFormats
		/// <summary>
		/// FormatInfoCollection reference. The collection object is passed on without copying or
		/// enumeration in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedColorScaleFormats")]
		[Category("Conditional Formatting")]
		public FormatInfoCollection PredefinedColorScaleFormats {
			get { return GetValue<FormatInfoCollection>(TreeListView.PredefinedColorScaleFormatsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PredefinedColorScaleFormatsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedColorScaleFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedColorScaleFormats_Source {
			get { return GetSource_(TreeListView.PredefinedColorScaleFormatsProperty); }
			set { SetSource(TreeListView.PredefinedColorScaleFormatsProperty, value); }
		}
		#endregion PredefinedColorScaleFormats
		
		#region PredefinedDataBarFormats
		/// <summary>
		/// Same collection type as the color-scale formats above, but a different identifier. The
		/// four Predefined members can each be set alone.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedDataBarFormats")]
		[Category("Conditional Formatting")]
		public FormatInfoCollection PredefinedDataBarFormats {
			get { return GetValue<FormatInfoCollection>(TreeListView.PredefinedDataBarFormatsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PredefinedDataBarFormatsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedDataBarFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedDataBarFormats_Source {
			get { return GetSource_(TreeListView.PredefinedDataBarFormatsProperty); }
			set { SetSource(TreeListView.PredefinedDataBarFormatsProperty, value); }
		}
		#endregion PredefinedDataBarFormats
		
		#region PredefinedFormats
		/// <summary>
		/// FormatInfoCollection for PredefinedFormatsProperty. Null is allowed.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedFormats")]
		[Category("Conditional Formatting")]
		public FormatInfoCollection PredefinedFormats {
			get { return GetValue<FormatInfoCollection>(TreeListView.PredefinedFormatsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PredefinedFormatsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedFormats_Source {
			get { return GetSource_(TreeListView.PredefinedFormatsProperty); }
			set { SetSource(TreeListView.PredefinedFormatsProperty, value); }
		}
		#endregion PredefinedFormats
		
		#region PredefinedIconSetFormats
		/// <summary>
		/// Last of the four predefined collections, written to PredefinedIconSetFormatsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedIconSetFormats")]
		[Category("Conditional Formatting")]
		public FormatInfoCollection PredefinedIconSetFormats {
			get { return GetValue<FormatInfoCollection>(TreeListView.PredefinedIconSetFormatsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PredefinedIconSetFormatsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PredefinedIconSetFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedIconSetFormats_Source {
			get { return GetSource_(TreeListView.PredefinedIconSetFormatsProperty); }
			set { SetSource(TreeListView.PredefinedIconSetFormatsProperty, value); }
		}
		#endregion PredefinedIconSetFormats
		
		#region PrintAllNodes
		/// <summary>
		/// Options Print flag forwarded to PrintAllNodesProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintAllNodes")]
		[Category("Options Print")]
		public Boolean PrintAllNodes {
			get { return GetValue<Boolean>(TreeListView.PrintAllNodesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintAllNodesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintAllNodes")]
		[Category("Options Print")]
		public MarkupExtension PrintAllNodes_Source {
			get { return GetSource_(TreeListView.PrintAllNodesProperty); }
			set { SetSource(TreeListView.PrintAllNodesProperty, value); }
		}
		#endregion PrintAllNodes

		#region PrintAutoWidth
		/// <summary>
		/// Print counterpart to AutoWidth, with its own identifier. Setting one does not set the
		/// other.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintAutoWidth")]
		[Category("Options Print")]
		public Boolean PrintAutoWidth {
			get { return GetValue<Boolean>(TreeListView.PrintAutoWidthProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintAutoWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintAutoWidth")]
		[Category("Options Print")]
		public MarkupExtension PrintAutoWidth_Source {
			get { return GetSource_(TreeListView.PrintAutoWidthProperty); }
			set { SetSource(TreeListView.PrintAutoWidthProperty, value); }
		}
		#endregion PrintAutoWidth
		#region PrintBandHeaders
		/// <summary>
		/// Options Print flag. PrintBandHeaderStyle below is a separate Style identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintBandHeaders")]
		[Category("Options Print")]
		public Boolean PrintBandHeaders {
			get { return GetValue<Boolean>(TreeListView.PrintBandHeadersProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintBandHeadersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintBandHeaders")]
		[Category("Options Print")]
		public MarkupExtension PrintBandHeaders_Source {
			get { return GetSource_(TreeListView.PrintBandHeadersProperty); }
			set { SetSource(TreeListView.PrintBandHeadersProperty, value); }
		}
		#endregion PrintBandHeaders
		
		#region PrintBandHeaderStyle
		/// <summary>
		/// A Style under Appearance Print. It is stored as a reference, with null accepted.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintBandHeaderStyle")]
		[Category("Appearance Print")]
		public Style PrintBandHeaderStyle {
			get { return GetValue<Style>(TreeListView.PrintBandHeaderStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintBandHeaderStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintBandHeaderStyle")]
		[Category("Appearance Print")]
		public MarkupExtension PrintBandHeaderStyle_Source {
			get { return GetSource_(TreeListView.PrintBandHeaderStyleProperty); }
			set { SetSource(TreeListView.PrintBandHeaderStyleProperty, value); }
		}
		#endregion PrintBandHeaderStyle
		#region PrintColumnHeaders
		/// <summary>
		/// Options Print flag for PrintColumnHeadersProperty. It is separate from
		/// AllowPrintColumnHeaderImage.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintColumnHeaders")]
		[Category("Options Print")]
		public Boolean PrintColumnHeaders {
			get { return GetValue<Boolean>(TreeListView.PrintColumnHeadersProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintColumnHeadersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintColumnHeaders")]
		[Category("Options Print")]
		public MarkupExtension PrintColumnHeaders_Source {
			get { return GetSource_(TreeListView.PrintColumnHeadersProperty); }
			set { SetSource(TreeListView.PrintColumnHeadersProperty, value); }
		}
		#endregion PrintColumnHeaders
		
		#region PrintColumnHeaderStyle
		/// <summary>
		/// Style for printed column headers, filed under Appearance Print.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintColumnHeaderStyle")]
		[Category("Appearance Print")]
		public Style PrintColumnHeaderStyle {
			get { return GetValue<Style>(TreeListView.PrintColumnHeaderStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintColumnHeaderStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintColumnHeaderStyle")]
		[Category("Appearance Print")]
		public MarkupExtension PrintColumnHeaderStyle_Source {
			get { return GetSource_(TreeListView.PrintColumnHeaderStyleProperty); }
			set { SetSource(TreeListView.PrintColumnHeaderStyleProperty, value); }
		}
		#endregion PrintColumnHeaderStyle
		
		#region PrintExpandButtons
		/// <summary>
		/// A Boolean filed under Appearance Print, not Options Print. The Category alone decides
		/// that placement.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintExpandButtons")]
		[Category("Appearance Print")]
		public Boolean PrintExpandButtons {
			get { return GetValue<Boolean>(TreeListView.PrintExpandButtonsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintExpandButtonsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintExpandButtons")]
		[Category("Appearance Print")]
		public MarkupExtension PrintExpandButtons_Source {
			get { return GetSource_(TreeListView.PrintExpandButtonsProperty); }
			set { SetSource(TreeListView.PrintExpandButtonsProperty, value); }
		}
		#endregion PrintExpandButtons
		
		#region PrintNodeFooters
		/// <summary>
		/// Options Print flag. It is independent of ShowNodeFooters on screen.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooters")]
		[Category("Options Print")]
		public Boolean PrintNodeFooters {
			get { return GetValue<Boolean>(TreeListView.PrintNodeFootersProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintNodeFootersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooters")]
		[Category("Options Print")]
		public MarkupExtension PrintNodeFooters_Source {
			get { return GetSource_(TreeListView.PrintNodeFootersProperty); }
			set { SetSource(TreeListView.PrintNodeFootersProperty, value); }
		}
		#endregion PrintNodeFooters
		
		#region PrintNodeFooterStyle
		/// <summary>
		/// A Style for PrintNodeFooterStyleProperty. Null passes through.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooterStyle")]
		[Category("Appearance Print")]
		public Style PrintNodeFooterStyle {
			get { return GetValue<Style>(TreeListView.PrintNodeFooterStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintNodeFooterStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooterStyle")]
		[Category("Appearance Print")]
		public MarkupExtension PrintNodeFooterStyle_Source {
			get { return GetSource_(TreeListView.PrintNodeFooterStyleProperty); }
			set { SetSource(TreeListView.PrintNodeFooterStyleProperty, value); }
		}
		#endregion PrintNodeFooterStyle
		
		#region PrintNodeFooterTemplate
		/// <summary>
		/// DataTemplate under Appearance Print. It is distinct from NodeFooterRowTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooterTemplate")]
		[Category("Appearance Print")]
		public DataTemplate PrintNodeFooterTemplate {
			get { return GetValue<DataTemplate>(TreeListView.PrintNodeFooterTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintNodeFooterTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooterTemplate")]
		[Category("Appearance Print")]
		public MarkupExtension PrintNodeFooterTemplate_Source {
			get { return GetSource_(TreeListView.PrintNodeFooterTemplateProperty); }
			set { SetSource(TreeListView.PrintNodeFooterTemplateProperty, value); }
		}
		#endregion PrintNodeFooterTemplate
		
		#region PrintNodeImages
		/// <summary>
		/// Boolean under Appearance Print. ShowNodeImages is a separate on-screen identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeImages")]
		[Category("Appearance Print")]
		public Boolean PrintNodeImages {
			get { return GetValue<Boolean>(TreeListView.PrintNodeImagesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintNodeImagesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintNodeImages")]
		[Category("Appearance Print")]
		public MarkupExtension PrintNodeImages_Source {
			get { return GetSource_(TreeListView.PrintNodeImagesProperty); }
			set { SetSource(TreeListView.PrintNodeImagesProperty, value); }
		}
		#endregion PrintNodeImages
		
		#region PrintRowTemplate
		/// <summary>
		/// DataTemplate for PrintRowTemplateProperty. It is separate from DataRowTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "PrintRowTemplate")]
		[Category("Appearance Print")]
		public DataTemplate PrintRowTemplate {
			get { return GetValue<DataTemplate>(TreeListView.PrintRowTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.PrintRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "PrintRowTemplate")]
		[Category("Appearance Print")]
		public MarkupExtension PrintRowTemplate_Source {
			get { return GetSource_(TreeListView.PrintRowTemplateProperty); }
			set { SetSource(TreeListView.PrintRowTemplateProperty, value); }
		}
		#endregion PrintRowTemplate
		#region RestoreFocusOnExpand
		/// <summary>
		/// Options Behavior flag for RestoreFocusOnExpandProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RestoreFocusOnExpand")]
		[Category("Options Behavior")]
		public Boolean RestoreFocusOnExpand {
			get { return GetValue<Boolean>(TreeListView.RestoreFocusOnExpandProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RestoreFocusOnExpandProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RestoreFocusOnExpand")]
		[Category("Options Behavior")]
		public MarkupExtension RestoreFocusOnExpand_Source {
			get { return GetSource_(TreeListView.RestoreFocusOnExpandProperty); }
			set { SetSource(TreeListView.RestoreFocusOnExpandProperty, value); }
		}
		#endregion RestoreFocusOnExpand

		#region RestoreTreeStateOnClearFilter
		/// <summary>
		/// Options Behavior flag. It stores only the Boolean; no tree state is kept here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RestoreTreeStateOnClearFilter")]
		[Category("Options Behavior")]
		public Boolean RestoreTreeStateOnClearFilter {
			get { return GetValue<Boolean>(TreeListView.RestoreTreeStateOnClearFilterProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RestoreTreeStateOnClearFilterProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RestoreTreeStateOnClearFilter")]
		[Category("Options Behavior")]
		public MarkupExtension RestoreTreeStateOnClearFilter_Source {
			get { return GetSource_(TreeListView.RestoreTreeStateOnClearFilterProperty); }
			set { SetSource(TreeListView.RestoreTreeStateOnClearFilterProperty, value); }
		}
		#endregion RestoreTreeStateOnClearFilter

		#region RightDataAreaIndent
		/// <summary>
		/// Double hidden with Browsable(false), the mirror of LeftDataAreaIndent. It is not
		/// validated.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RightDataAreaIndent")]
		[Browsable(false)]
		public Double RightDataAreaIndent {
			get { return GetValue<Double>(TreeListView.RightDataAreaIndentProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RightDataAreaIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RightDataAreaIndent")]
		[Browsable(false)]
		public MarkupExtension RightDataAreaIndent_Source {
			get { return GetSource_(TreeListView.RightDataAreaIndentProperty); }
			set { SetSource(TreeListView.RightDataAreaIndentProperty, value); }
		}
		#endregion RightDataAreaIndent
		#region RootValue
		/// <summary>
		/// Typed Object, so GetValue&lt;Object&gt; needs no narrowing. Any value, a boxed value
		/// type or null, passes through the setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RootValue")]
		[Category("Options Behavior")]
		public Object RootValue {
			get { return GetValue<Object>(TreeListView.RootValueProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RootValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RootValue")]
		[Category("Options Behavior")]
		public MarkupExtension RootValue_Source {
			get { return GetSource_(TreeListView.RootValueProperty); }
			set { SetSource(TreeListView.RootValueProperty, value); }
		}
		#endregion RootValue
		#region RowDecorationTemplate
		/// <summary>
		/// ControlTemplate under Appearance for RowDecorationTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowDecorationTemplate")]
		[Category("Appearance ")]
		public ControlTemplate RowDecorationTemplate {
			get { return GetValue<ControlTemplate>(TreeListView.RowDecorationTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowDecorationTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowDecorationTemplate")]
		[Category("Appearance ")]
		public MarkupExtension RowDecorationTemplate_Source {
			get { return GetSource_(TreeListView.RowDecorationTemplateProperty); }
			set { SetSource(TreeListView.RowDecorationTemplateProperty, value); }
		}
		#endregion RowDecorationTemplate
		
		#region RowDetailsTemplate
		/// <summary>
		/// DataTemplate for row details. It is separate from the selector and visibility mode
		/// below.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowDetailsTemplate")]
		[Category("Appearance ")]
		public DataTemplate RowDetailsTemplate {
			get { return GetValue<DataTemplate>(TreeListView.RowDetailsTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowDetailsTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowDetailsTemplate")]
		[Category("Appearance ")]
		public MarkupExtension RowDetailsTemplate_Source {
			get { return GetSource_(TreeListView.RowDetailsTemplateProperty); }
			set { SetSource(TreeListView.RowDetailsTemplateProperty, value); }
		}
		#endregion RowDetailsTemplate
		
		#region RowDetailsTemplateSelector
		/// <summary>
		/// A DataTemplateSelector for RowDetailsTemplateSelectorProperty. Null is allowed.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowDetailsTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector RowDetailsTemplateSelector {
			get { return GetValue<DataTemplateSelector>(TreeListView.RowDetailsTemplateSelectorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowDetailsTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowDetailsTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension RowDetailsTemplateSelector_Source {
			get { return GetSource_(TreeListView.RowDetailsTemplateSelectorProperty); }
			set { SetSource(TreeListView.RowDetailsTemplateSelectorProperty, value); }
		}
		#endregion RowDetailsTemplateSelector
		
		#region RowDetailsVisibilityMode
		/// <summary>
		/// Property and type share the name RowDetailsVisibilityMode, and there is no Category, so
		/// grids show it under the default heading.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowDetailsVisibilityMode")]
		public RowDetailsVisibilityMode RowDetailsVisibilityMode {
			get { return GetValue<RowDetailsVisibilityMode>(TreeListView.RowDetailsVisibilityModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowDetailsVisibilityModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowDetailsVisibilityMode")]
		public MarkupExtension RowDetailsVisibilityMode_Source {
			get { return GetSource_(TreeListView.RowDetailsVisibilityModeProperty); }
			set { SetSource(TreeListView.RowDetailsVisibilityModeProperty, value); }
		}
		#endregion RowDetailsVisibilityMode

		#region RowIndent
		/// <summary>
		/// Double under Options View. A negative indent is forwarded unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowIndent")]
		[Category("Options View")]
		public Double RowIndent {
			get { return GetValue<Double>(TreeListView.RowIndentProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowIndent")]
		[Category("Options View")]
		public MarkupExtension RowIndent_Source {
			get { return GetSource_(TreeListView.RowIndentProperty); }
			set { SetSource(TreeListView.RowIndentProperty, value); }
		}
		#endregion RowIndent
		
		#region RowIndicatorContentTemplate
		/// <summary>
		/// DataTemplate under Appearance for RowIndicatorContentTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowIndicatorContentTemplate")]
		[Category("Appearance ")]
		public DataTemplate RowIndicatorContentTemplate {
			get { return GetValue<DataTemplate>(TreeListView.RowIndicatorContentTemplateProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowIndicatorContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowIndicatorContentTemplate")]
		[Category("Appearance ")]
		public MarkupExtension RowIndicatorContentTemplate_Source {
			get { return GetSource_(TreeListView.RowIndicatorContentTemplateProperty); }
			set { SetSource(TreeListView.RowIndicatorContentTemplateProperty, value); }
		}
		#endregion RowIndicatorContentTemplate
		
		#region RowMinHeight
		/// <summary>
		/// Double minimum height. NaN or negative values are not filtered here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowMinHeight")]
		[Category("Appearance ")]
		public Double RowMinHeight {
			get { return GetValue<Double>(TreeListView.RowMinHeightProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowMinHeightProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowMinHeight")]
		[Category("Appearance ")]
		public MarkupExtension RowMinHeight_Source {
			get { return GetSource_(TreeListView.RowMinHeightProperty); }
			set { SetSource(TreeListView.RowMinHeightProperty, value); }
		}
		#endregion RowMinHeight

		#region RowPresenterMargin
		/// <summary>
		/// A Thickness struct, hidden from grids and IntelliSense. Its four sides are passed as one
		/// value.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowPresenterMargin")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Thickness RowPresenterMargin {
			get { return GetValue<Thickness>(TreeListView.RowPresenterMarginProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowPresenterMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowPresenterMargin")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MarkupExtension RowPresenterMargin_Source {
			get { return GetSource_(TreeListView.RowPresenterMarginProperty); }
			set { SetSource(TreeListView.RowPresenterMarginProperty, value); }
		}
		#endregion RowPresenterMargin
		
		#region RowStyle
		/// <summary>
		/// A Style for RowStyleProperty, stored as a reference.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowStyle")]
		[Category("Appearance ")]
		public Style RowStyle {
			get { return GetValue<Style>(TreeListView.RowStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.RowStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "RowStyle")]
		[Category("Appearance ")]
		public MarkupExtension RowStyle_Source {
			get { return GetSource_(TreeListView.RowStyleProperty); }
			set { SetSource(TreeListView.RowStyleProperty, value); }
		}
		#endregion RowStyle
		
		#region ScrollAnimationDuration
		/// <summary>
		/// A plain Double rather than a Duration, unlike the Conditional Formatting durations. This
		/// class attaches no unit to the number.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollAnimationDuration")]
		[Category("Options View")]
		public Double ScrollAnimationDuration {
			get { return GetValue<Double>(TreeListView.ScrollAnimationDurationProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ScrollAnimationDurationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollAnimationDuration")]
		[Category("Options View")]
		public MarkupExtension ScrollAnimationDuration_Source {
			get { return GetSource_(TreeListView.ScrollAnimationDurationProperty); }
			set { SetSource(TreeListView.ScrollAnimationDurationProperty, value); }
		}
		#endregion ScrollAnimationDuration

		#region ScrollAnimationMode
		/// <summary>
		/// Property and type share the name ScrollAnimationMode. The getter's generic argument
		/// binds to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollAnimationMode")]
		[Category("Options View")]
		public ScrollAnimationMode ScrollAnimationMode {
			get { return GetValue<ScrollAnimationMode>(TreeListView.ScrollAnimationModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ScrollAnimationModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollAnimationMode")]
		[Category("Options View")]
		public MarkupExtension ScrollAnimationMode_Source {
			get { return GetSource_(TreeListView.ScrollAnimationModeProperty); }
			set { SetSource(TreeListView.ScrollAnimationModeProperty, value); }
		}
		#endregion ScrollAnimationMode
		
		#region ScrollBarAnnotationMode
		/// <summary>
		/// Nullable of the ScrollBarAnnotationMode type, so null is storable. Inside
		/// Nullable&lt;ScrollBarAnnotationMode&gt;, the name resolves to the type because only a
		/// type fits there.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollBarAnnotationMode")]
		[Category("Appearance ")]
		public Nullable<ScrollBarAnnotationMode> ScrollBarAnnotationMode {
			get { return GetValue<Nullable<ScrollBarAnnotationMode>>(TreeListView.ScrollBarAnnotationModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ScrollBarAnnotationModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollBarAnnotationMode")]
		[Category("Appearance ")]
		public MarkupExtension ScrollBarAnnotationMode_Source {
			get { return GetSource_(TreeListView.ScrollBarAnnotationModeProperty); }
			set { SetSource(TreeListView.ScrollBarAnnotationModeProperty, value); }
		}
		#endregion ScrollBarAnnotationMode
		
		#region ScrollBarAnnotationsAppearance
		/// <summary>
		/// Typed ScrollBarAnnotationsAppearance, whose name matches the property. It is forwarded
		/// like the other reference settings.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollBarAnnotationsAppearance")]
		[Category("Appearance ")]
		public ScrollBarAnnotationsAppearance ScrollBarAnnotationsAppearance {
			get { return GetValue<ScrollBarAnnotationsAppearance>(TreeListView.ScrollBarAnnotationsAppearanceProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ScrollBarAnnotationsAppearanceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollBarAnnotationsAppearance")]
		[Category("Appearance ")]
		public MarkupExtension ScrollBarAnnotationsAppearance_Source {
			get { return GetSource_(TreeListView.ScrollBarAnnotationsAppearanceProperty); }
			set { SetSource(TreeListView.ScrollBarAnnotationsAppearanceProperty, value); }
		}
		#endregion ScrollBarAnnotationsAppearance
		#region ShowAutoFilterRow
		/// <summary>
		/// Options Filter flag. ShowCriteriaInAutoFilterRow below is a separate identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowAutoFilterRow")]
		[Category("Options Filter")]
		public Boolean ShowAutoFilterRow {
			get { return GetValue<Boolean>(TreeListView.ShowAutoFilterRowProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowAutoFilterRowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowAutoFilterRow")]
		[Category("Options Filter")]
		public MarkupExtension ShowAutoFilterRow_Source {
			get { return GetSource_(TreeListView.ShowAutoFilterRowProperty); }
			set { SetSource(TreeListView.ShowAutoFilterRowProperty, value); }
		}
		#endregion ShowAutoFilterRow
		
		#region ShowBandsInCustomizationForm
		/// <summary>
		/// Options Bands flag for ShowBandsInCustomizationFormProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowBandsInCustomizationForm")]
		[Category("Options Bands")]
		public Boolean ShowBandsInCustomizationForm {
			get { return GetValue<Boolean>(TreeListView.ShowBandsInCustomizationFormProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowBandsInCustomizationFormProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowBandsInCustomizationForm")]
		[Category("Options Bands")]
		public MarkupExtension ShowBandsInCustomizationForm_Source {
			get { return GetSource_(TreeListView.ShowBandsInCustomizationFormProperty); }
			set { SetSource(TreeListView.ShowBandsInCustomizationFormProperty, value); }
		}
		#endregion ShowBandsInCustomizationForm

		#region ShowBandsPanel
		/// <summary>
		/// Options Bands flag for ShowBandsPanelProperty. It follows the standard two-call pattern.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowBandsPanel")]
		[Category("Options Bands")]
		public Boolean ShowBandsPanel {
			get { return GetValue<Boolean>(TreeListView.ShowBandsPanelProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowBandsPanelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowBandsPanel")]
		[Category("Options Bands")]
		public MarkupExtension ShowBandsPanel_Source {
			get { return GetSource_(TreeListView.ShowBandsPanelProperty); }
			set { SetSource(TreeListView.ShowBandsPanelProperty, value); }
		}
		#endregion ShowBandsPanel
		
		#region ShowCheckboxes
		/// <summary>
		/// Options View flag. It is independent of CheckBoxFieldName and
		/// AllowIndeterminateCheckState.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowCheckboxes")]
		[Category("Options View")]
		public Boolean ShowCheckboxes {
			get { return GetValue<Boolean>(TreeListView.ShowCheckboxesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowCheckboxesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowCheckboxes")]
		[Category("Options View")]
		public MarkupExtension ShowCheckboxes_Source {
			get { return GetSource_(TreeListView.ShowCheckboxesProperty); }
			set { SetSource(TreeListView.ShowCheckboxesProperty, value); }
		}
		#endregion ShowCheckboxes
		
		#region ShowCriteriaInAutoFilterRow
		/// <summary>
		/// Options Filter flag forwarded to ShowCriteriaInAutoFilterRowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowCriteriaInAutoFilterRow")]
		[Category("Options Filter")]
		public Boolean ShowCriteriaInAutoFilterRow {
			get { return GetValue<Boolean>(TreeListView.ShowCriteriaInAutoFilterRowProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowCriteriaInAutoFilterRowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowCriteriaInAutoFilterRow")]
		[Category("Options Filter")]
		public MarkupExtension ShowCriteriaInAutoFilterRow_Source {
			get { return GetSource_(TreeListView.ShowCriteriaInAutoFilterRowProperty); }
			set { SetSource(TreeListView.ShowCriteriaInAutoFilterRowProperty, value); }
		}
		#endregion ShowCriteriaInAutoFilterRow
		#region ShowDataNavigator
		/// <summary>
		/// Its category is the single word View, which differs from the Options View heading used
		/// by many neighbours.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowDataNavigator")]
		[Category("View")]
		public Boolean ShowDataNavigator {
			get { return GetValue<Boolean>(TreeListView.ShowDataNavigatorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowDataNavigatorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowDataNavigator")]
		[Category("View")]
		public MarkupExtension ShowDataNavigator_Source {
			get { return GetSource_(TreeListView.ShowDataNavigatorProperty); }
			set { SetSource(TreeListView.ShowDataNavigatorProperty, value); }
		}
		#endregion ShowDataNavigator
		
		#region ShowEditFormOnDoubleClick
		/// <summary>
		/// Editing flag. The double-click, Enter and F2 settings each write their own identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnDoubleClick")]
		[Category("Editing")]
		public Boolean ShowEditFormOnDoubleClick {
			get { return GetValue<Boolean>(TreeListView.ShowEditFormOnDoubleClickProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowEditFormOnDoubleClickProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnDoubleClick")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormOnDoubleClick_Source {
			get { return GetSource_(TreeListView.ShowEditFormOnDoubleClickProperty); }
			set { SetSource(TreeListView.ShowEditFormOnDoubleClickProperty, value); }
		}
		#endregion ShowEditFormOnDoubleClick
		
		#region ShowEditFormOnEnterKey
		/// <summary>
		/// Editing flag for ShowEditFormOnEnterKeyProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnEnterKey")]
		[Category("Editing")]
		public Boolean ShowEditFormOnEnterKey {
			get { return GetValue<Boolean>(TreeListView.ShowEditFormOnEnterKeyProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowEditFormOnEnterKeyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnEnterKey")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormOnEnterKey_Source {
			get { return GetSource_(TreeListView.ShowEditFormOnEnterKeyProperty); }
			set { SetSource(TreeListView.ShowEditFormOnEnterKeyProperty, value); }
		}
		#endregion ShowEditFormOnEnterKey

		#region ShowEditFormOnF2Key
		/// <summary>
		/// Editing flag for ShowEditFormOnF2KeyProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnF2Key")]
		[Category("Editing")]
		public Boolean ShowEditFormOnF2Key {
			get { return GetValue<Boolean>(TreeListView.ShowEditFormOnF2KeyProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowEditFormOnF2KeyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnF2Key")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormOnF2Key_Source {
			get { return GetSource_(TreeListView.ShowEditFormOnF2KeyProperty); }
			set { SetSource(TreeListView.ShowEditFormOnF2KeyProperty, value); }
		}
		#endregion ShowEditFormOnF2Key
		#region ShowEditFormUpdateCancelButtons
		/// <summary>
		/// Editing flag for ShowEditFormUpdateCancelButtonsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormUpdateCancelButtons")]
		[Category("Editing")]
		public Boolean ShowEditFormUpdateCancelButtons {
			get { return GetValue<Boolean>(TreeListView.ShowEditFormUpdateCancelButtonsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowEditFormUpdateCancelButtonsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormUpdateCancelButtons")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormUpdateCancelButtons_Source {
			get { return GetSource_(TreeListView.ShowEditFormUpdateCancelButtonsProperty); }
			set { SetSource(TreeListView.ShowEditFormUpdateCancelButtonsProperty, value); }
		}
		#endregion ShowEditFormUpdateCancelButtons
		
		#region ShowExpandButtons
		/// <summary>
		/// Options View flag. It is distinct from PrintExpandButtons.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowExpandButtons")]
		[Category("Options View")]
		public Boolean ShowExpandButtons {
			get { return GetValue<Boolean>(TreeListView.ShowExpandButtonsProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowExpandButtonsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowExpandButtons")]
		[Category("Options View")]
		public MarkupExtension ShowExpandButtons_Source {
			get { return GetSource_(TreeListView.ShowExpandButtonsProperty); }
			set { SetSource(TreeListView.ShowExpandButtonsProperty, value); }
		}
		#endregion ShowExpandButtons
		
		#region ShowHorizontalLines
		/// <summary>
		/// Options View flag. Vertical lines have their own member further down.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowHorizontalLines")]
		[Category("Options View")]
		public Boolean ShowHorizontalLines {
			get { return GetValue<Boolean>(TreeListView.ShowHorizontalLinesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowHorizontalLinesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowHorizontalLines")]
		[Category("Options View")]
		public MarkupExtension ShowHorizontalLines_Source {
			get { return GetSource_(TreeListView.ShowHorizontalLinesProperty); }
			set { SetSource(TreeListView.ShowHorizontalLinesProperty, value); }
		}
		#endregion ShowHorizontalLines
		
		#region ShowIndicator
		/// <summary>
		/// Options View flag for ShowIndicatorProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowIndicator")]
		[Category("Options View")]
		public Boolean ShowIndicator {
			get { return GetValue<Boolean>(TreeListView.ShowIndicatorProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowIndicatorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowIndicator")]
		[Category("Options View")]
		public MarkupExtension ShowIndicator_Source {
			get { return GetSource_(TreeListView.ShowIndicatorProperty); }
			set { SetSource(TreeListView.ShowIndicatorProperty, value); }
		}
		#endregion ShowIndicator
		
		#region ShowNodeFooters
		/// <summary>
		/// Boolean filed under Appearance rather than Options View.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowNodeFooters")]
		[Category("Appearance ")]
		public Boolean ShowNodeFooters {
			get { return GetValue<Boolean>(TreeListView.ShowNodeFootersProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowNodeFootersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowNodeFooters")]
		[Category("Appearance ")]
		public MarkupExtension ShowNodeFooters_Source {
			get { return GetSource_(TreeListView.ShowNodeFootersProperty); }
			set { SetSource(TreeListView.ShowNodeFootersProperty, value); }
		}
		#endregion ShowNodeFooters
		
		#region ShowNodeImages
		/// <summary>
		/// Options View flag for ShowNodeImagesProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowNodeImages")]
		[Category("Options View")]
		public Boolean ShowNodeImages {
			get { return GetValue<Boolean>(TreeListView.ShowNodeImagesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowNodeImagesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowNodeImages")]
		[Category("Options View")]
		public MarkupExtension ShowNodeImages_Source {
			get { return GetSource_(TreeListView.ShowNodeImagesProperty); }
			set { SetSource(TreeListView.ShowNodeImagesProperty, value); }
		}
		#endregion ShowNodeImages

		#region ShowRootIndent
		/// <summary>
		/// Options View flag, independent of RowIndent.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowRootIndent")]
		[Category("Options View")]
		public Boolean ShowRootIndent {
			get { return GetValue<Boolean>(TreeListView.ShowRootIndentProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowRootIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowRootIndent")]
		[Category("Options View")]
		public MarkupExtension ShowRootIndent_Source {
			get { return GetSource_(TreeListView.ShowRootIndentProperty); }
			set { SetSource(TreeListView.ShowRootIndentProperty, value); }
		}
		#endregion ShowRootIndent
		
		#region ShowTreeIndentAsCellPart
		/// <summary>
		/// Typed DevExpress.Utils.DefaultBoolean and fully qualified even though the namespace is
		/// imported. The qualification does not change which type is used.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowTreeIndentAsCellPart")]
		[Category("Appearance ")]
		public DevExpress.Utils.DefaultBoolean ShowTreeIndentAsCellPart {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(TreeListView.ShowTreeIndentAsCellPartProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowTreeIndentAsCellPartProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowTreeIndentAsCellPart")]
		[Category("Appearance ")]
		public MarkupExtension ShowTreeIndentAsCellPart_Source {
			get { return GetSource_(TreeListView.ShowTreeIndentAsCellPartProperty); }
			set { SetSource(TreeListView.ShowTreeIndentAsCellPartProperty, value); }
		}
		#endregion ShowTreeIndentAsCellPart
		
		#region ShowVerticalLines
		/// <summary>
		/// Options View flag for ShowVerticalLinesProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowVerticalLines")]
		[Category("Options View")]
		public Boolean ShowVerticalLines {
			get { return GetValue<Boolean>(TreeListView.ShowVerticalLinesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.ShowVerticalLinesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "ShowVerticalLines")]
		[Category("Options View")]
		public MarkupExtension ShowVerticalLines_Source {
			get { return GetSource_(TreeListView.ShowVerticalLinesProperty); }
			set { SetSource(TreeListView.ShowVerticalLinesProperty, value); }
		}
		#endregion ShowVerticalLines
		
		#region SwitchToCompactModeWidth
		/// <summary>
		/// Double threshold width forwarded without a check.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "SwitchToCompactModeWidth")]
		[Category("Appearance ")]
		public Double SwitchToCompactModeWidth {
			get { return GetValue<Double>(TreeListView.SwitchToCompactModeWidthProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.SwitchToCompactModeWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "SwitchToCompactModeWidth")]
		[Category("Appearance ")]
		public MarkupExtension SwitchToCompactModeWidth_Source {
			get { return GetSource_(TreeListView.SwitchToCompactModeWidthProperty); }
			set { SetSource(TreeListView.SwitchToCompactModeWidthProperty, value); }
		}
		#endregion SwitchToCompactModeWidth
		#region TreeColumnFieldName
		/// <summary>
		/// String field name filed under Appearance. It is not validated here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "TreeColumnFieldName")]
		[Category("Appearance ")]
		public String TreeColumnFieldName {
			get { return GetValue<String>(TreeListView.TreeColumnFieldNameProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.TreeColumnFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "TreeColumnFieldName")]
		[Category("Appearance ")]
		public MarkupExtension TreeColumnFieldName_Source {
			get { return GetSource_(TreeListView.TreeColumnFieldNameProperty); }
			set { SetSource(TreeListView.TreeColumnFieldNameProperty, value); }
		}
		#endregion TreeColumnFieldName
		
		#region TreeDerivationMode
		/// <summary>
		/// Property and type share the name TreeDerivationMode. Forwarding is standard.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "TreeDerivationMode")]
		[Category("Options Behavior")]
		public TreeDerivationMode TreeDerivationMode {
			get { return GetValue<TreeDerivationMode>(TreeListView.TreeDerivationModeProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.TreeDerivationModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "TreeDerivationMode")]
		[Category("Options Behavior")]
		public MarkupExtension TreeDerivationMode_Source {
			get { return GetSource_(TreeListView.TreeDerivationModeProperty); }
			set { SetSource(TreeListView.TreeDerivationModeProperty, value); }
		}
		#endregion TreeDerivationMode
		
		#region TreeLineStyle
		/// <summary>
		/// Typed TreeListLineStyle under the property name TreeLineStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "TreeLineStyle")]
		[Category("Options View")]
		public TreeListLineStyle TreeLineStyle {
			get { return GetValue<TreeListLineStyle>(TreeListView.TreeLineStyleProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.TreeLineStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "TreeLineStyle")]
		[Category("Options View")]
		public MarkupExtension TreeLineStyle_Source {
			get { return GetSource_(TreeListView.TreeLineStyleProperty); }
			set { SetSource(TreeListView.TreeLineStyleProperty, value); }
		}
		#endregion TreeLineStyle
		#region UseConstantDataBarAnimationSpeed
		/// <summary>
		/// Conditional Formatting flag for UseConstantDataBarAnimationSpeedProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "UseConstantDataBarAnimationSpeed")]
		[Category("Conditional Formatting")]
		public Boolean UseConstantDataBarAnimationSpeed {
			get { return GetValue<Boolean>(TreeListView.UseConstantDataBarAnimationSpeedProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.UseConstantDataBarAnimationSpeedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "UseConstantDataBarAnimationSpeed")]
		[Category("Conditional Formatting")]
		public MarkupExtension UseConstantDataBarAnimationSpeed_Source {
			get { return GetSource_(TreeListView.UseConstantDataBarAnimationSpeedProperty); }
			set { SetSource(TreeListView.UseConstantDataBarAnimationSpeedProperty, value); }
		}
		#endregion UseConstantDataBarAnimationSpeed
		
		#region UseEvenRowBackground
		/// <summary>
		/// Appearance flag. It is stored separately from the EvenRowBackground brush.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "UseEvenRowBackground")]
		[Category("Appearance ")]
		public Boolean UseEvenRowBackground {
			get { return GetValue<Boolean>(TreeListView.UseEvenRowBackgroundProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.UseEvenRowBackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "UseEvenRowBackground")]
		[Category("Appearance ")]
		public MarkupExtension UseEvenRowBackground_Source {
			get { return GetSource_(TreeListView.UseEvenRowBackgroundProperty); }
			set { SetSource(TreeListView.UseEvenRowBackgroundProperty, value); }
		}
		#endregion UseEvenRowBackground
		
		#region UseIndicatorForSelection
		/// <summary>
		/// Options Selection flag for UseIndicatorForSelectionProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "UseIndicatorForSelection")]
		[Category("Options Selection")]
		public Boolean UseIndicatorForSelection {
			get { return GetValue<Boolean>(TreeListView.UseIndicatorForSelectionProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.UseIndicatorForSelectionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "UseIndicatorForSelection")]
		[Category("Options Selection")]
		public MarkupExtension UseIndicatorForSelection_Source {
			get { return GetSource_(TreeListView.UseIndicatorForSelectionProperty); }
			set { SetSource(TreeListView.UseIndicatorForSelectionProperty, value); }
		}
		#endregion UseIndicatorForSelection
		
		#region UseLightweightTemplates
		/// <summary>
		/// Nullable of the UseLightweightTemplates type. The property shares that name, and the
		/// generic argument binds to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "UseLightweightTemplates")]
		[Category("Options View")]
		public Nullable<UseLightweightTemplates> UseLightweightTemplates {
			get { return GetValue<Nullable<UseLightweightTemplates>>(TreeListView.UseLightweightTemplatesProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.UseLightweightTemplatesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "UseLightweightTemplates")]
		[Category("Options View")]
		public MarkupExtension UseLightweightTemplates_Source {
			get { return GetSource_(TreeListView.UseLightweightTemplatesProperty); }
			set { SetSource(TreeListView.UseLightweightTemplatesProperty, value); }
		}
		#endregion UseLightweightTemplates
		
		#region VerticalScrollbarVisibility
		/// <summary>
		/// ScrollBarVisibility with no Category, matching the horizontal counterpart.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "VerticalScrollbarVisibility")]
		public ScrollBarVisibility VerticalScrollbarVisibility {
			get { return GetValue<ScrollBarVisibility>(TreeListView.VerticalScrollbarVisibilityProperty, typeof(TreeListView)); }
			set { SetValue(TreeListView.VerticalScrollbarVisibilityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListView), "VerticalScrollbarVisibility")]
		public MarkupExtension VerticalScrollbarVisibility_Source {
			get { return GetSource_(TreeListView.VerticalScrollbarVisibilityProperty); }
			set { SetSource(TreeListView.VerticalScrollbarVisibilityProperty, value); }
		}
		#endregion VerticalScrollbarVisibility
		#endregion Implementation

		#region Events

		#region CellValueChanged
		/// <summary>
		/// Events keep no delegate field in this class. Add and remove pass the handler and
		/// TreeListView.CellValueChangedEvent to AddHandler and RemoveHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CellValueChanged")]
		[Category("Behavior")]
		public event TreeListCellValueChangedEventHandler CellValueChanged {
			add { AddHandler(TreeListView.CellValueChangedEvent, value); }
			remove { RemoveHandler(TreeListView.CellValueChangedEvent, value); }
		}
		#endregion CellValueChanged
		#region CellValueChanging
		/// <summary>
		/// Shares the TreeListCellValueChangedEventHandler type with CellValueChanged, so one
		/// method can subscribe to both.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CellValueChanging")]
		[Category("Behavior")]
		public event TreeListCellValueChangedEventHandler CellValueChanging {
			add { AddHandler(TreeListView.CellValueChangingEvent, value); }
			remove { RemoveHandler(TreeListView.CellValueChangingEvent, value); }
		}
		#endregion CellValueChanging
		
		#region CopyingToClipboard
		/// <summary>
		/// Obsolete in warning form and hidden from grids. Subscribing still compiles and goes
		/// through AddHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CopyingToClipboard")]
		[Category("Behavior")]
		[EditorBrowsable(EditorBrowsableState.Never)][Obsolete("Use the TreeList.CopyingToClipboard event instead", false)]
		[Browsable(false)]
		public event TreeListCopyingToClipboardEventHandler CopyingToClipboard {
			add { AddHandler(TreeListView.CopyingToClipboardEvent, value); }
			remove { RemoveHandler(TreeListView.CopyingToClipboardEvent, value); }
		}
		#endregion CopyingToClipboard
		#region CustomBestFit
		/// <summary>
		/// Filed under BestFit with the BestFit settings above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CustomBestFit")]
		[Category("BestFit")]
		public event TreeListCustomBestFitEventHandler CustomBestFit {
			add { AddHandler(TreeListView.CustomBestFitEvent, value); }
			remove { RemoveHandler(TreeListView.CustomBestFitEvent, value); }
		}
		#endregion CustomBestFit
		#region CustomScrollAnimation
		/// <summary>
		/// Uses CustomScrollAnimationEventHandler and is filed under Options View.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "CustomScrollAnimation")]
		[Category("Options View")]
		public event CustomScrollAnimationEventHandler CustomScrollAnimation {
			add { AddHandler(TreeListView.CustomScrollAnimationEvent, value); }
			remove { RemoveHandler(TreeListView.CustomScrollAnimationEvent, value); }
		}
		#endregion CustomScrollAnimation

		#region EndSorting
		/// <summary>
		/// Plain RoutedEventHandler, like StartSorting further down.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "EndSorting")]
		[Category("Events")]
		public event RoutedEventHandler EndSorting {
			add { AddHandler(TreeListView.EndSortingEvent, value); }
			remove { RemoveHandler(TreeListView.EndSortingEvent, value); }
		}
		#endregion EndSorting
		#region HiddenEditor
		/// <summary>
		/// Shares TreeListEditorEventHandler with ShownEditor.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "HiddenEditor")]
		[Category("Behavior")]
		public event TreeListEditorEventHandler HiddenEditor {
			add { AddHandler(TreeListView.HiddenEditorEvent, value); }
			remove { RemoveHandler(TreeListView.HiddenEditorEvent, value); }
		}
		#endregion HiddenEditor
		#region InitNewNode
		/// <summary>
		/// Uses TreeListNodeEventHandler and is filed under Data.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "InitNewNode")]
		[Category("Data")]
		public event TreeListNodeEventHandler InitNewNode {
			add { AddHandler(TreeListView.InitNewNodeEvent, value); }
			remove { RemoveHandler(TreeListView.InitNewNodeEvent, value); }
		}
		#endregion InitNewNode
		#region InvalidNodeException
		/// <summary>
		/// Uses its own TreeListInvalidNodeExceptionEventHandler delegate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "InvalidNodeException")]
		[Category("Events")]
		public event TreeListInvalidNodeExceptionEventHandler InvalidNodeException {
			add { AddHandler(TreeListView.InvalidNodeExceptionEvent, value); }
			remove { RemoveHandler(TreeListView.InvalidNodeExceptionEvent, value); }
		}
		#endregion InvalidNodeException
		#region NodeCheckStateChanged
		/// <summary>
		/// Shares TreeListNodeEventHandler with InitNewNode, NodeCollapsed and NodeExpanded.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeCheckStateChanged")]
		[Category("Events")]
		public event TreeListNodeEventHandler NodeCheckStateChanged {
			add { AddHandler(TreeListView.NodeCheckStateChangedEvent, value); }
			remove { RemoveHandler(TreeListView.NodeCheckStateChangedEvent, value); }
		}
		#endregion NodeCheckStateChanged
		#region NodeCollapsed
		/// <summary>
		/// Uses TreeListNodeEventHandler, unlike NodeCollapsing.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeCollapsed")]
		[Category("Events")]
		public event TreeListNodeEventHandler NodeCollapsed {
			add { AddHandler(TreeListView.NodeCollapsedEvent, value); }
			remove { RemoveHandler(TreeListView.NodeCollapsedEvent, value); }
		}
		#endregion NodeCollapsed
		#region NodeCollapsing
		/// <summary>
		/// Uses TreeListNodeAllowEventHandler, a different delegate from NodeCollapsed.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeCollapsing")]
		[Category("Events")]
		public event TreeListNodeAllowEventHandler NodeCollapsing {
			add { AddHandler(TreeListView.NodeCollapsingEvent, value); }
			remove { RemoveHandler(TreeListView.NodeCollapsingEvent, value); }
		}
		#endregion NodeCollapsing
		#region NodeExpanded
		/// <summary>
		/// Uses TreeListNodeEventHandler for NodeExpandedEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeExpanded")]
		[Category("Events")]
		public event TreeListNodeEventHandler NodeExpanded {
			add { AddHandler(TreeListView.NodeExpandedEvent, value); }
			remove { RemoveHandler(TreeListView.NodeExpandedEvent, value); }
		}
		#endregion NodeExpanded

		#region NodeExpanding
		/// <summary>
		/// Uses TreeListNodeAllowEventHandler, like NodeCollapsing.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "NodeExpanding")]
		[Category("Events")]
		public event TreeListNodeAllowEventHandler NodeExpanding {
			add { AddHandler(TreeListView.NodeExpandingEvent, value); }
			remove { RemoveHandler(TreeListView.NodeExpandingEvent, value); }
		}
		#endregion NodeExpanding
		#region RowDoubleClick
		/// <summary>
		/// Uses RowDoubleClickEventHandler and is filed under Behavior.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "RowDoubleClick")]
		[Category("Behavior")]
		public event RowDoubleClickEventHandler RowDoubleClick {
			add { AddHandler(TreeListView.RowDoubleClickEvent, value); }
			remove { RemoveHandler(TreeListView.RowDoubleClickEvent, value); }
		}
		#endregion RowDoubleClick
		#region ScrollBarAnnotationsCreating
		/// <summary>
		/// Has no Category, so grids place it under the default heading.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ScrollBarAnnotationsCreating")]
		public event ScrollBarAnnotationsCreatingEventHandler ScrollBarAnnotationsCreating {
			add { AddHandler(TreeListView.ScrollBarAnnotationsCreatingEvent, value); }
			remove { RemoveHandler(TreeListView.ScrollBarAnnotationsCreatingEvent, value); }
		}
		#endregion ScrollBarAnnotationsCreating
		
		#region SelectionChanged
		/// <summary>
		/// Obsolete in warning form, hidden from grids, with no Category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "SelectionChanged")]
		[EditorBrowsable(EditorBrowsableState.Never)][Obsolete("Use the TreeListControl.SelectionChanged event instead", false)]
		[Browsable(false)]
		public event TreeListSelectionChangedEventHandler SelectionChanged {
			add { AddHandler(TreeListView.SelectionChangedEvent, value); }
			remove { RemoveHandler(TreeListView.SelectionChangedEvent, value); }
		}
		#endregion SelectionChanged
		#region ShowingEditor
		/// <summary>
		/// Uses TreeListShowingEditorEventHandler and is filed under Behavior.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowingEditor")]
		[Category("Behavior")]
		public event TreeListShowingEditorEventHandler ShowingEditor {
			add { AddHandler(TreeListView.ShowingEditorEvent, value); }
			remove { RemoveHandler(TreeListView.ShowingEditorEvent, value); }
		}
		#endregion ShowingEditor
		#region ShowingNodeFooter
		/// <summary>
		/// Uses TreeListShowingNodeFooterEventHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShowingNodeFooter")]
		[Category("Behavior")]
		public event TreeListShowingNodeFooterEventHandler ShowingNodeFooter {
			add { AddHandler(TreeListView.ShowingNodeFooterEvent, value); }
			remove { RemoveHandler(TreeListView.ShowingNodeFooterEvent, value); }
		}
		#endregion ShowingNodeFooter
		
		#region ShownEditor
		/// <summary>
		/// Shares TreeListEditorEventHandler with HiddenEditor.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ShownEditor")]
		[Category("Behavior")]
		public event TreeListEditorEventHandler ShownEditor {
			add { AddHandler(TreeListView.ShownEditorEvent, value); }
			remove { RemoveHandler(TreeListView.ShownEditorEvent, value); }
		}
		#endregion ShownEditor
		#region StartSorting
		/// <summary>
		/// Plain RoutedEventHandler, the counterpart of EndSorting.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "StartSorting")]
		[Category("Events")]
		public event RoutedEventHandler StartSorting {
			add { AddHandler(TreeListView.StartSortingEvent, value); }
			remove { RemoveHandler(TreeListView.StartSortingEvent, value); }
		}
		#endregion StartSorting
		#region ValidateNode
		/// <summary>
		/// Uses TreeListNodeValidationEventHandler and is filed under Events.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListView), "ValidateNode")]
		[Category("Events")]
		public event TreeListNodeValidationEventHandler ValidateNode {
			add { AddHandler(TreeListView.ValidateNodeEvent, value); }
			remove { RemoveHandler(TreeListView.ValidateNodeEvent, value); }
		}
		#endregion ValidateNode
		#endregion Events

	}
}
