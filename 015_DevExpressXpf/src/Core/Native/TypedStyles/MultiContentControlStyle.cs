/*
 * Typed-style wrapper classes for the trigger-info types, MultiContentControl, ScreenHelper and
 * SearchPanel. Each Style class overrides GetTargetType to name the type it styles, and each of
 * its properties forwards to the inherited GetValue/SetValue, keyed by that type's dependency
 * property. A matching _Source property passes a MarkupExtension for the same dependency property
 * through GetSource_/SetSource. The TriggerExtension classes carry the same plain-value properties
 * but no _Source members. None of the classes keep fields of their own: all state goes through the
 * inherited accessors.
 */
using System;
using System.Collections.ObjectModel;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Core.Native;
using DevExpress.Utils;

namespace DevExpress.Xpf.Core.Native.TypedStyles {
	/// <summary>
	/// GetTargetType reports DXTriggerCondition. The ActualValue pair below reads and writes
	/// DXTriggerCondition.ActualValueProperty.
	/// </summary>
	public class DXTriggerConditionStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override Type GetTargetType() {
			return typeof(DXTriggerCondition);
		}

		#region Properties

		#region ActualValue

		[DXTypedStyleDescription(typeof(DXTriggerCondition), "ActualValue")]
		public object ActualValue {
			// The getter passes both the dependency property and its owner type to the base
			// GetValue. The value is typed object, so the compiler accepts any value here.
			get { return GetValue<object>(DXTriggerCondition.ActualValueProperty, typeof(DXTriggerCondition)); }
			set { SetValue(DXTriggerCondition.ActualValueProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DXTriggerCondition), "ActualValue")]
		public MarkupExtension ActualValue_Source
		{
			// Names the same dependency property as ActualValue but carries a MarkupExtension
			// instead of a literal. In XAML, markup such as a binding can then be attached to that
			// property; a change to one key must be made to both members.
			get { return GetSource_(DXTriggerCondition.ActualValueProperty); }
			set { SetSource(DXTriggerCondition.ActualValueProperty, value); }
		}

		#endregion

		#endregion
	}
	/// <summary>
	/// Trigger-side counterpart of DXTriggerConditionStyle. It exposes ActualValue only, with no
	/// _Source member and no GetTargetType override.
	/// </summary>
	public class DXTriggerConditionTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {

		#region Properties

		#region ActualValue

		[DXTypedStyleDescription(typeof(DXTriggerCondition), "ActualValue")]
		public object ActualValue {
			get { return GetValue<object>(DXTriggerCondition.ActualValueProperty, typeof(DXTriggerCondition)); }
			set { SetValue(DXTriggerCondition.ActualValueProperty, value); }
		}

		#endregion

		#endregion
	}
	/// <summary>
	/// Base of DXMultiTriggerInfoStyle and DXTriggerInfoStyle. Each of those overrides
	/// GetTargetType again, and by the usual virtual dispatch the most-derived override decides the
	/// reported type.
	/// </summary>
	public class DXTriggerInfoBaseStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override Type GetTargetType() {
			return typeof(DXTriggerInfoBase);
		}
	}
	/// <summary>
	/// Declares no members; it serves only as the shared base of the two trigger extensions below.
	/// </summary>
	public class DXTriggerInfoBaseTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
	}
	/// <summary>
	/// Inherits from DXTriggerInfoBaseStyle but reports DXMultiTriggerInfo as its target.
	/// </summary>
	public class DXMultiTriggerInfoStyle : DXTriggerInfoBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DXMultiTriggerInfo);
		}
	}
	public class DXMultiTriggerInfoTriggerExtension : DXTriggerInfoBaseTriggerExtension {
	}
	/// <summary>
	/// Sibling of DXMultiTriggerInfoStyle that reports DXTriggerInfo instead.
	/// </summary>
	public class DXTriggerInfoStyle : DXTriggerInfoBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DXTriggerInfo);
		}
	}
	public class DXTriggerInfoTriggerExtension : DXTriggerInfoBaseTriggerExtension {
	}
	/// <summary>
	/// Derives from TypedStyleBase and overrides nothing, so its target type and all behaviour come
	/// from that base.
	/// </summary>
	public class DXTriggerManagerStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		
	}
	public class DXTriggerManagerTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
	}
	/// <summary>
	/// Retargets the inherited ControlStyle members to MultiContentControl and adds the
	/// VisibleChildIndex pair.
	/// </summary>
	public class MultiContentControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() {
			return typeof(MultiContentControl);
		}

		#region Properties

		#region VisibleChildIndex

		[DXTypedStyleDescription(typeof(MultiContentControl), "VisibleChildIndex")]
		public object VisibleChildIndex {
			// Typed object rather than a numeric type, so the compiler checks no range or type at
			// this point.
			get { return GetValue<object>(MultiContentControl.VisibleChildIndexProperty, typeof(MultiContentControl)); }
			set { SetValue(MultiContentControl.VisibleChildIndexProperty, value); }
		}

		[DXTypedStyleDescription(typeof(MultiContentControl), "VisibleChildIndex")]
		public MarkupExtension VisibleChildIndex_Source
		{
			get { return GetSource_(MultiContentControl.VisibleChildIndexProperty); }
			set { SetSource(MultiContentControl.VisibleChildIndexProperty, value); }
		}

		#endregion

		#endregion
	}

	/// <summary>
	/// Unlike MultiContentControlStyle, this extension also exposes Children. Children has no
	/// _Source form here.
	/// </summary>
	public class MultiContentControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		#region Properties

		#region VisibleChildIndex

		[DXTypedStyleDescription(typeof(MultiContentControl), "VisibleChildIndex")]
		public object VisibleChildIndex {
			get { return GetValue<object>(MultiContentControl.VisibleChildIndexProperty, typeof(MultiContentControl)); }
			set { SetValue(MultiContentControl.VisibleChildIndexProperty, value); }
		}

		#endregion

		#region Children

		[DXTypedStyleDescription(typeof(MultiContentControl), "Children")]
		public ObservableCollection<UIElement> Children {
			// The setter hands a whole collection to SetValue as one value. Items inside the
			// collection are not handled by this class.
			get { return GetValue<ObservableCollection<UIElement>>(MultiContentControl.ChildrenProperty, typeof(MultiContentControl)); }
			set { SetValue(MultiContentControl.ChildrenProperty, value); }
		}

		#endregion

		#endregion
	}

	/// <summary>
	/// Has no GetTargetType override, unlike the control styles in this file. ScreenMargin and
	/// ScreenPadding both come from ScreenHelper's dependency properties and are read as double.
	/// </summary>
	public class ScreenHelperStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {

		#region Properties

		#region ScreenMargin

		[DXTypedStyleDescription(typeof(ScreenHelper), "ScreenMargin")]
		public double ScreenMargin {
			get { return GetValue<double>(ScreenHelper.ScreenMarginProperty, typeof(ScreenHelper)); }
			set { SetValue(ScreenHelper.ScreenMarginProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ScreenHelper), "ScreenMargin")]
		public MarkupExtension ScreenMargin_Source
		{
			get { return GetSource_(ScreenHelper.ScreenMarginProperty); }
			set { SetSource(ScreenHelper.ScreenMarginProperty, value); }
		}

		#endregion

		#region ScreenPadding

		[DXTypedStyleDescription(typeof(ScreenHelper), "ScreenPadding")]
		public double ScreenPadding {
			get { return GetValue<double>(ScreenHelper.ScreenPaddingProperty, typeof(ScreenHelper)); }
			set { SetValue(ScreenHelper.ScreenPaddingProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ScreenHelper), "ScreenPadding")]
		public MarkupExtension ScreenPadding_Source
		{
			get { return GetSource_(ScreenHelper.ScreenPaddingProperty); }
			set { SetSource(ScreenHelper.ScreenPaddingProperty, value); }
		}

		#endregion

		#endregion
	}

	/// <summary>
	/// Mirrors ScreenHelperStyle's two values without the _Source members. It derives from
	/// TypedTriggerBaseExtension rather than from a control trigger extension.
	/// </summary>
	public class ScreenHelperTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		#region Properties

		#region ScreenMargin

		[DXTypedStyleDescription(typeof(ScreenHelper), "ScreenMargin")]
		public double ScreenMargin {
			get { return GetValue<double>(ScreenHelper.ScreenMarginProperty, typeof(ScreenHelper)); }
			set { SetValue(ScreenHelper.ScreenMarginProperty, value); }
		}

		#endregion

		#region ScreenPadding

		[DXTypedStyleDescription(typeof(ScreenHelper), "ScreenPadding")]
		public double ScreenPadding {
			get { return GetValue<double>(ScreenHelper.ScreenPaddingProperty, typeof(ScreenHelper)); }
			set { SetValue(ScreenHelper.ScreenPaddingProperty, value); }
		}

		#endregion

		#endregion
	}

	/// <summary>
	/// Targets SearchPanel. It bundles string label and tooltip properties, an object
	/// CommandParameter and the Closed event; every property has a _Source twin.
	/// </summary>
	public class SearchPanelStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() {
			return typeof(SearchPanel);
		}

		#region Properties

		#region CloseButtonTooltip

		[DXTypedStyleDescription(typeof(SearchPanel), "CloseButtonTooltip")]
		public String CloseButtonTooltip {
			get { return GetValue<String>(SearchPanel.CloseButtonTooltipProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.CloseButtonTooltipProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "CloseButtonTooltip")]
		public MarkupExtension CloseButtonTooltip_Source
		{
			get { return GetSource_(SearchPanel.CloseButtonTooltipProperty); }
			set { SetSource(SearchPanel.CloseButtonTooltipProperty, value); }
		}

		#endregion

		#region CommandParameter

		[DXTypedStyleDescription(typeof(SearchPanel), "CommandParameter")]
		public object CommandParameter {
			// Typed object, so whatever is passed goes to SearchPanel.CommandParameterProperty
			// unchecked here.
			get { return GetValue<object>(SearchPanel.CommandParameterProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.CommandParameterProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "CommandParameter")]
		public MarkupExtension CommandParameter_Source
		{
			get { return GetSource_(SearchPanel.CommandParameterProperty); }
			set { SetSource(SearchPanel.CommandParameterProperty, value); }
		}

		#endregion

		#region FindLabelText

		[DXTypedStyleDescription(typeof(SearchPanel), "FindLabelText")]
		public String FindLabelText {
			get { return GetValue<String>(SearchPanel.FindLabelTextProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.FindLabelTextProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "FindLabelText")]
		public MarkupExtension FindLabelText_Source
		{
			get { return GetSource_(SearchPanel.FindLabelTextProperty); }
			set { SetSource(SearchPanel.FindLabelTextProperty, value); }
		}

		#endregion

		#region FindNextButtonTooltip

		[DXTypedStyleDescription(typeof(SearchPanel), "FindNextButtonTooltip")]
		public String FindNextButtonTooltip {
			get { return GetValue<String>(SearchPanel.FindNextButtonTooltipProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.FindNextButtonTooltipProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "FindNextButtonTooltip")]
		public MarkupExtension FindNextButtonTooltip_Source
		{
			get { return GetSource_(SearchPanel.FindNextButtonTooltipProperty); }
			set { SetSource(SearchPanel.FindNextButtonTooltipProperty, value); }
		}

		#endregion

		#region FindPrevButtonTooltip

		[DXTypedStyleDescription(typeof(SearchPanel), "FindPrevButtonTooltip")]
		public String FindPrevButtonTooltip {
			get { return GetValue<String>(SearchPanel.FindPrevButtonTooltipProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.FindPrevButtonTooltipProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "FindPrevButtonTooltip")]
		public MarkupExtension FindPrevButtonTooltip_Source
		{
			get { return GetSource_(SearchPanel.FindPrevButtonTooltipProperty); }
			set { SetSource(SearchPanel.FindPrevButtonTooltipProperty, value); }
		}

		#endregion

		#region ReplaceAllButtonText

		[DXTypedStyleDescription(typeof(SearchPanel), "ReplaceAllButtonText")]
		public String ReplaceAllButtonText {
			get { return GetValue<String>(SearchPanel.ReplaceAllButtonTextProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.ReplaceAllButtonTextProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "ReplaceAllButtonText")]
		public MarkupExtension ReplaceAllButtonText_Source
		{
			get { return GetSource_(SearchPanel.ReplaceAllButtonTextProperty); }
			set { SetSource(SearchPanel.ReplaceAllButtonTextProperty, value); }
		}

		#endregion

		#region ReplaceButtonText

		[DXTypedStyleDescription(typeof(SearchPanel), "ReplaceButtonText")]
		public String ReplaceButtonText {
			get { return GetValue<String>(SearchPanel.ReplaceButtonTextProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.ReplaceButtonTextProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "ReplaceButtonText")]
		public MarkupExtension ReplaceButtonText_Source
		{
			get { return GetSource_(SearchPanel.ReplaceButtonTextProperty); }
			set { SetSource(SearchPanel.ReplaceButtonTextProperty, value); }
		}

		#endregion

		#region ReplaceLabelText

		[DXTypedStyleDescription(typeof(SearchPanel), "ReplaceLabelText")]
		public String ReplaceLabelText {
			get { return GetValue<String>(SearchPanel.ReplaceLabelTextProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.ReplaceLabelTextProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "ReplaceLabelText")]
		public MarkupExtension ReplaceLabelText_Source
		{
			get { return GetSource_(SearchPanel.ReplaceLabelTextProperty); }
			set { SetSource(SearchPanel.ReplaceLabelTextProperty, value); }
		}

		#endregion

		#region SearchOptionsButtonTooltip

		[DXTypedStyleDescription(typeof(SearchPanel), "SearchOptionsButtonTooltip")]
		public String SearchOptionsButtonTooltip {
			get { return GetValue<String>(SearchPanel.SearchOptionsButtonTooltipProperty, typeof(SearchPanel)); }
			set { SetValue(SearchPanel.SearchOptionsButtonTooltipProperty, value); }
		}

		[DXTypedStyleDescription(typeof(SearchPanel), "SearchOptionsButtonTooltip")]
		public MarkupExtension SearchOptionsButtonTooltip_Source
		{
			get { return GetSource_(SearchPanel.SearchOptionsButtonTooltipProperty); }
			set { SetSource(SearchPanel.SearchOptionsButtonTooltipProperty, value); }
		}

		#endregion

		#region Closed

		[DXTypedStyleDescription(typeof(SearchPanel), "Closed")]
		public event System.Windows.RoutedEventHandler Closed
		{
			// No delegate field is kept in this class. Handlers go straight to the inherited
			// AddHandler/RemoveHandler with SearchPanel.ClosedEvent as the key.
			add { AddHandler(SearchPanel.ClosedEvent, value); }
			remove { RemoveHandler(SearchPanel.ClosedEvent, value); }
		}

		#endregion

		#endregion
	}
}
