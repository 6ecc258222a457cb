/*
 * Typed style and trigger wrappers for CheckEdit: each CLR property maps onto one CheckEdit
 * dependency property, and each event maps onto one CheckEdit routed event. In CheckEditStyle
 * every property comes as a pair. A typed accessor moves a literal value through the base
 * GetValue/SetValue, and a _Source accessor moves a MarkupExtension through GetSource_/SetSource
 * for the same dependency property. CheckEditTriggerExtension keeps only the typed accessors. A
 * second namespace at the end adds a ContentControlSelector style and trigger whose only change is
 * the retargeting.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
using System.Windows.Input;
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// Adds CheckEdit members to the BaseEdit typed style; every GetValue call below passes
	/// typeof(CheckEdit), matching what GetTargetType returns, so retargeting means changing both
	/// places.
	/// </summary>
	public class CheckEditStyle : BaseEditStyle {
		protected override Type GetTargetType() {
			return typeof(CheckEdit);
		}
		/// <summary>
		/// Backed by CheckEdit.ClickModeProperty and typed with the WPF ClickMode enum (Release,
		/// Press, Hover); Category only groups it in a designer property grid.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "ClickMode")]
		public ClickMode ClickMode {
			get { return GetValue<ClickMode>(CheckEdit.ClickModeProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ClickModeProperty, value); }
		}
		/// <summary>
		/// Writes the same ClickModeProperty as ClickMode, but through SetSource with a
		/// MarkupExtension such as a Binding or DynamicResource instead of a fixed value. Setting
		/// both accessors targets one property, and the base class decides which takes effect.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "ClickMode")]
		public MarkupExtension ClickMode_Source {
			get { return GetSource_(CheckEdit.ClickModeProperty); }
			set { SetSource(CheckEdit.ClickModeProperty, value); }
		}
		/// <summary>
		/// Command, CommandParameter and CommandTarget each wrap a separate CheckEdit dependency
		/// property and are set independently; nothing here checks that a parameter or target is
		/// paired with a command.
		/// </summary>
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "Command")]
		public ICommand Command {
			get { return GetValue<ICommand>(CheckEdit.CommandProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.CommandProperty, value); }
		}
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "Command")]
		public MarkupExtension Command_Source {
			get { return GetSource_(CheckEdit.CommandProperty); }
			set { SetSource(CheckEdit.CommandProperty, value); }
		}
		/// <summary>
		/// Typed object, so any value, including null, is handed to SetValue; the wrapper does no
		/// conversion.
		/// </summary>
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "CommandParameter")]
		public object CommandParameter {
			get { return GetValue<object>(CheckEdit.CommandParameterProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.CommandParameterProperty, value); }
		}
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "CommandParameter")]
		public MarkupExtension CommandParameter_Source {
			get { return GetSource_(CheckEdit.CommandParameterProperty); }
			set { SetSource(CheckEdit.CommandParameterProperty, value); }
		}
		/// <summary>
		/// IInputElement is the WPF input interface used for command targets; both accessors
		/// forward it unchanged to CommandTargetProperty.
		/// </summary>
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "CommandTarget")]
		public IInputElement CommandTarget {
			get { return GetValue<IInputElement>(CheckEdit.CommandTargetProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.CommandTargetProperty, value); }
		}
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "CommandTarget")]
		public MarkupExtension CommandTarget_Source {
			get { return GetSource_(CheckEdit.CommandTargetProperty); }
			set { SetSource(CheckEdit.CommandTargetProperty, value); }
		}
		[Category("Content"), DXTypedStyleDescription(typeof(CheckEdit), "Content")]
		public object Content {
			get { return GetValue<object>(CheckEdit.ContentProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ContentProperty, value); }
		}
		[Category("Content"), DXTypedStyleDescription(typeof(CheckEdit), "Content")]
		public MarkupExtension Content_Source {
			get { return GetSource_(CheckEdit.ContentProperty); }
			set { SetSource(CheckEdit.ContentProperty, value); }
		}
		/// <summary>
		/// Browsable(false) hides ContentTemplate and its _Source twin from designer property
		/// grids, and they carry no Category; they remain settable from XAML or code.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEdit), "ContentTemplate"), Browsable(false)]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(CheckEdit.ContentTemplateProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CheckEdit), "ContentTemplate"), Browsable(false)]
		public MarkupExtension ContentTemplate_Source {
			get { return GetSource_(CheckEdit.ContentTemplateProperty); }
			set { SetSource(CheckEdit.ContentTemplateProperty, value); }
		}
		/// <summary>
		/// Also hidden from property grids; setting a selector here does not clear a
		/// ContentTemplate set above, because each writes its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEdit), "ContentTemplateSelector"), Browsable(false)]
		public DataTemplateSelector ContentTemplateSelector {
			get { return GetValue<DataTemplateSelector>(CheckEdit.ContentTemplateSelectorProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ContentTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CheckEdit), "ContentTemplateSelector"), Browsable(false)]
		public MarkupExtension ContentTemplateSelector_Source {
			get { return GetSource_(CheckEdit.ContentTemplateSelectorProperty); }
			set { SetSource(CheckEdit.ContentTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Nullable bool, so true, false and null are three distinct values passed to
		/// IsCheckedProperty; null lines up with the Indeterminate event declared below.
		/// </summary>
		[Category("Common Properties"), DXTypedStyleDescription(typeof(CheckEdit), "IsChecked")]
		public bool? IsChecked {
			get { return GetValue<bool?>(CheckEdit.IsCheckedProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.IsCheckedProperty, value); }
		}
		[Category("Common Properties"), DXTypedStyleDescription(typeof(CheckEdit), "IsChecked")]
		public MarkupExtension IsChecked_Source {
			get { return GetSource_(CheckEdit.IsCheckedProperty); }
			set { SetSource(CheckEdit.IsCheckedProperty, value); }
		}
		/// <summary>
		/// Plain bool rather than bool?, so GetValue is called with a non-nullable type argument,
		/// unlike IsChecked.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "IsThreeState")]
		public bool IsThreeState {
			get { return GetValue<bool>(CheckEdit.IsThreeStateProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.IsThreeStateProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "IsThreeState")]
		public MarkupExtension IsThreeState_Source {
			get { return GetSource_(CheckEdit.IsThreeStateProperty); }
			set { SetSource(CheckEdit.IsThreeStateProperty, value); }
		}
		/// <summary>
		/// Events have no _Source variant: add and remove forward the handler to the base
		/// AddHandler/RemoveHandler keyed by CheckEdit.CheckedEvent, so the style keeps no delegate
		/// field of its own.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "Checked")]
		public event RoutedEventHandler Checked { add { AddHandler(CheckEdit.CheckedEvent, value); } remove { RemoveHandler(CheckEdit.CheckedEvent, value); } }
		/// <summary>
		/// Indeterminate and Unchecked use the same forwarding, keyed by their own CheckEdit routed
		/// events.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "Indeterminate")]
		public event RoutedEventHandler Indeterminate { add { AddHandler(CheckEdit.IndeterminateEvent, value); } remove { RemoveHandler(CheckEdit.IndeterminateEvent, value); } }
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "Unchecked")]
		public event RoutedEventHandler Unchecked { add { AddHandler(CheckEdit.UncheckedEvent, value); } remove { RemoveHandler(CheckEdit.UncheckedEvent, value); } }
	}
	/// <summary>
	/// Trigger counterpart of CheckEditStyle, with the same typed accessors, attributes and
	/// dependency-property keys. It has no _Source pairs, no events and no GetTargetType override,
	/// and it adds HasContent, which the style does not expose.
	/// </summary>
	public class CheckEditTriggerExtension : BaseEditTriggerExtension {
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "ClickMode")]
		public ClickMode ClickMode {
			get { return GetValue<ClickMode>(CheckEdit.ClickModeProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ClickModeProperty, value); }
		}
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "Command")]
		public ICommand Command {
			get { return GetValue<ICommand>(CheckEdit.CommandProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.CommandProperty, value); }
		}
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "CommandParameter")]
		public object CommandParameter {
			get { return GetValue<object>(CheckEdit.CommandParameterProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.CommandParameterProperty, value); }
		}
		[Category("Action"), DXTypedStyleDescription(typeof(CheckEdit), "CommandTarget")]
		public IInputElement CommandTarget {
			get { return GetValue<IInputElement>(CheckEdit.CommandTargetProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.CommandTargetProperty, value); }
		}
		[Category("Content"), DXTypedStyleDescription(typeof(CheckEdit), "Content")]
		public object Content {
			get { return GetValue<object>(CheckEdit.ContentProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CheckEdit), "ContentTemplate"), Browsable(false)]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(CheckEdit.ContentTemplateProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CheckEdit), "ContentTemplateSelector"), Browsable(false)]
		public DataTemplateSelector ContentTemplateSelector {
			get { return GetValue<DataTemplateSelector>(CheckEdit.ContentTemplateSelectorProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.ContentTemplateSelectorProperty, value); }
		}
		[Category("Common Properties"), DXTypedStyleDescription(typeof(CheckEdit), "IsChecked")]
		public bool? IsChecked {
			get { return GetValue<bool?>(CheckEdit.IsCheckedProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.IsCheckedProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(CheckEdit), "IsThreeState")]
		public bool IsThreeState {
			get { return GetValue<bool>(CheckEdit.IsThreeStateProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.IsThreeStateProperty, value); }
		}
		/// <summary>
		/// Present only on the trigger and without a Category attribute; it follows the same
		/// GetValue/SetValue pattern against CheckEdit.HasContentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(CheckEdit), "HasContent")]
		public bool HasContent {
			get { return GetValue<bool>(CheckEdit.HasContentProperty, typeof(CheckEdit)); }
			set { SetValue(CheckEdit.HasContentProperty, value); }
		}
	}
}
namespace DevExpress.Xpf.Editors.Controls.TypedStyles {
	/// <summary>
	/// Declared in the Editors.Controls.TypedStyles namespace, it only retargets the
	/// content-control style to ContentControlSelector; its trigger extension adds nothing to
	/// ContentControlTriggerExtension.
	/// </summary>
	public class ContentControlSelectorStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(ContentControlSelector);
		}
	}
	public class ContentControlSelectorTriggerExtension : ContentControlTriggerExtension {
	}
}
