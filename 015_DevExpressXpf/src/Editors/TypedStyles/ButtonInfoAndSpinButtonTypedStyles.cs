/*
 * Wraps the dependency properties of several editor button types and their helper controls as
 * typed CLR properties, so styles and triggers can be written against checked names and types.
 * Each property getter reads through `GetValue<T>`, passing the target's dependency property and
 * the type that declares it. Each setter calls `SetValue` with the same property, so the wrapper
 * holds no state of its own. Style classes override `GetTargetType` and add `_Source` twins that
 * store a markup extension instead of a literal. Trigger extension classes repeat the literal
 * properties only, and the spin button classes layer onto the repeat button classes through
 * inheritance.
 */
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Popups;
using DevExpress.Xpf.Editors.Flyout.Native;
using System;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;
using System.Windows.Ink;
using System.Windows.Input;
using System.ComponentModel;
using System.Windows.Media.Animation;
using System.Windows.Input.StylusPlugIns;
using System.Windows.Markup;
using System.Windows.Media.Effects;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.Primitives.TypedStyles;
using DevExpress.Xpf.Editors.Native;
using DevExpress.Xpf.Editors.Themes;
using DevExpress.Xpf.Editors.TypedStyles.Native;

namespace DevExpress.Xpf.Editors.TypedStyles
{
	/// <summary>
	/// Typed style for `ButtonInfo` that adds to what `ButtonInfoBaseStyle` already exposes. Every
	/// button setting comes as a pair: a typed value property and a `_Source` property taking a
	/// markup extension such as a binding or resource reference. Both members of a pair address the
	/// same `ButtonInfo` dependency property.
	/// </summary>
	public class ButtonInfoStyle : DevExpress.Xpf.Editors.TypedStyles.ButtonInfoBaseStyle
	{
		/// <summary>
		/// Reports `ButtonInfo` as the element type this style applies to. Each style class in this
		/// document that overrides this method returns its own control type here, and that is the
		/// only thing that differs between, for example, `ButtonsControlStyle` and its base.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(ButtonInfo);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ButtonKind")]
		public DevExpress.Xpf.Core.ButtonKind ButtonKind
		{
			// The getter passes both the dependency property and `typeof(ButtonInfo)`, the type
			// that declares it, into the base `GetValue<T>`. The setter hands the value to
			// `SetValue` unchanged. All typed properties below follow this same two-call shape.
			get { return GetValue<DevExpress.Xpf.Core.ButtonKind>(ButtonInfo.ButtonKindProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ButtonKindProperty, value); }
		}
		/// <summary>
		/// The `_Source` form is for values that must be resolved later, such as a binding or a
		/// resource lookup. It is stored with `SetSource` against the same `ButtonKindProperty` key
		/// used by `ButtonKind` above. A maintainer adding a property should add both halves with
		/// matching keys and matching Category and description attributes.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ButtonKind")]
		public System.Windows.Markup.MarkupExtension ButtonKind_Source
		{
			get { return GetSource_(ButtonInfo.ButtonKindProperty); }
			set { SetSource(ButtonInfo.ButtonKindProperty, value); }
		}
		/// <summary>
		/// Command, CommandParameter and CommandTarget form the usual WPF command triple. They are
		/// grouped under the designer's "Action" category, so a property grid lists them together.
		/// </summary>
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"Command")]
		public System.Windows.Input.ICommand Command
		{
			get { return GetValue<System.Windows.Input.ICommand>(ButtonInfo.CommandProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.CommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"Command")]
		public System.Windows.Markup.MarkupExtension Command_Source
		{
			get { return GetSource_(ButtonInfo.CommandProperty); }
			set { SetSource(ButtonInfo.CommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"CommandParameter")]
		public Object CommandParameter
		{
			// Typed as `Object`, so any value, including null, passes straight through to
			// `SetValue` without conversion.
			get { return GetValue<Object>(ButtonInfo.CommandParameterProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.CommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"CommandParameter")]
		public System.Windows.Markup.MarkupExtension CommandParameter_Source
		{
			get { return GetSource_(ButtonInfo.CommandParameterProperty); }
			set { SetSource(ButtonInfo.CommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"CommandTarget")]
		public System.Windows.IInputElement CommandTarget
		{
			// `IInputElement` is the WPF interface for elements that can receive input, so any
			// such element can be stored here as the command target.
			get { return GetValue<System.Windows.IInputElement>(ButtonInfo.CommandTargetProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.CommandTargetProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"CommandTarget")]
		public System.Windows.Markup.MarkupExtension CommandTarget_Source
		{
			get { return GetSource_(ButtonInfo.CommandTargetProperty); }
			set { SetSource(ButtonInfo.CommandTargetProperty, value); }
		}
		[Category("Content")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"Content")]
		public Object Content
		{
			get { return GetValue<Object>(ButtonInfo.ContentProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ContentProperty, value); }
		}
		[Category("Content")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"Content")]
		public System.Windows.Markup.MarkupExtension Content_Source
		{
			get { return GetSource_(ButtonInfo.ContentProperty); }
			set { SetSource(ButtonInfo.ContentProperty, value); }
		}
		/// <summary>
		/// `Browsable(false)` hides this property and its `_Source` twin from a property grid. It
		/// does not stop them being set from XAML or code.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ContentRenderTemplate")]
		public DevExpress.Xpf.Core.Native.RenderTemplate ContentRenderTemplate
		{
			// `RenderTemplate` comes from the DevExpress native namespace, unlike the standard
			// `DataTemplate` used by `ContentTemplate` below. Both properties are exposed side by
			// side here.
			get { return GetValue<DevExpress.Xpf.Core.Native.RenderTemplate>(ButtonInfo.ContentRenderTemplateProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ContentRenderTemplateProperty, value); }
		}
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ContentRenderTemplate")]
		public System.Windows.Markup.MarkupExtension ContentRenderTemplate_Source
		{
			get { return GetSource_(ButtonInfo.ContentRenderTemplateProperty); }
			set { SetSource(ButtonInfo.ContentRenderTemplateProperty, value); }
		}
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ContentTemplate")]
		public System.Windows.DataTemplate ContentTemplate
		{
			get { return GetValue<System.Windows.DataTemplate>(ButtonInfo.ContentTemplateProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ContentTemplateProperty, value); }
		}
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ContentTemplate")]
		public System.Windows.Markup.MarkupExtension ContentTemplate_Source
		{
			get { return GetSource_(ButtonInfo.ContentTemplateProperty); }
			set { SetSource(ButtonInfo.ContentTemplateProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"GlyphKind")]
		public DevExpress.Xpf.Core.GlyphKind GlyphKind
		{
			get { return GetValue<DevExpress.Xpf.Core.GlyphKind>(ButtonInfo.GlyphKindProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.GlyphKindProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"GlyphKind")]
		public System.Windows.Markup.MarkupExtension GlyphKind_Source
		{
			get { return GetSource_(ButtonInfo.GlyphKindProperty); }
			set { SetSource(ButtonInfo.GlyphKindProperty, value); }
		}
		[Category("Common Properties")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"IsChecked")]
		public System.Nullable<bool> IsChecked
		{
			// The nullable type lets the third, indeterminate state (null) be stored alongside
			// true and false. The setter forwards null as is.
			get { return GetValue<System.Nullable<bool>>(ButtonInfo.IsCheckedProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.IsCheckedProperty, value); }
		}
		[Category("Common Properties")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"IsChecked")]
		public System.Windows.Markup.MarkupExtension IsChecked_Source
		{
			get { return GetSource_(ButtonInfo.IsCheckedProperty); }
			set { SetSource(ButtonInfo.IsCheckedProperty, value); }
		}
	}

	/// <summary>
	/// Trigger counterpart of `ButtonInfoStyle`. It carries the same value properties with the same
	/// dependency property keys and attributes. It has no `_Source` twins and does not override
	/// `GetTargetType`. Any property added to the style that should also work in triggers needs a
	/// matching entry here.
	/// </summary>
	public class ButtonInfoTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.ButtonInfoBaseTriggerExtension
	{
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ButtonKind")]
		public DevExpress.Xpf.Core.ButtonKind ButtonKind
		{
			// Reads and writes through the same `ButtonInfo.ButtonKindProperty` key as the style
			// class, so a trigger and a style setting address one property.
			get { return GetValue<DevExpress.Xpf.Core.ButtonKind>(ButtonInfo.ButtonKindProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ButtonKindProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"Command")]
		public System.Windows.Input.ICommand Command
		{
			get { return GetValue<System.Windows.Input.ICommand>(ButtonInfo.CommandProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.CommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"CommandParameter")]
		public Object CommandParameter
		{
			get { return GetValue<Object>(ButtonInfo.CommandParameterProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.CommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"CommandTarget")]
		public System.Windows.IInputElement CommandTarget
		{
			get { return GetValue<System.Windows.IInputElement>(ButtonInfo.CommandTargetProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.CommandTargetProperty, value); }
		}
		[Category("Content")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"Content")]
		public Object Content
		{
			get { return GetValue<Object>(ButtonInfo.ContentProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ContentProperty, value); }
		}
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ContentRenderTemplate")]
		public DevExpress.Xpf.Core.Native.RenderTemplate ContentRenderTemplate
		{
			get { return GetValue<DevExpress.Xpf.Core.Native.RenderTemplate>(ButtonInfo.ContentRenderTemplateProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ContentRenderTemplateProperty, value); }
		}
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"ContentTemplate")]
		public System.Windows.DataTemplate ContentTemplate
		{
			get { return GetValue<System.Windows.DataTemplate>(ButtonInfo.ContentTemplateProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.ContentTemplateProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"GlyphKind")]
		public DevExpress.Xpf.Core.GlyphKind GlyphKind
		{
			get { return GetValue<DevExpress.Xpf.Core.GlyphKind>(ButtonInfo.GlyphKindProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.GlyphKindProperty, value); }
		}
		[Category("Common Properties")]
		[DXTypedStyleDescription(typeof(ButtonInfo), @"IsChecked")]
		public System.Nullable<bool> IsChecked
		{
			get { return GetValue<System.Nullable<bool>>(ButtonInfo.IsCheckedProperty, typeof(ButtonInfo)); }
			set { SetValue(ButtonInfo.IsCheckedProperty, value); }
		}
	}

	/// <summary>
	/// Adds no properties of its own. Everything settable comes from `ItemsControlStyle`, and this
	/// class only narrows the target type to `ButtonsControl`.
	/// </summary>
	public class ButtonsControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ButtonsControl);
		}
	}

	/// <summary>
	/// Empty subclass. All its members come from `ItemsControlTriggerExtension`, giving triggers
	/// for `ButtonsControl` a type of their own to match the style class.
	/// </summary>
	public class ButtonsControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension
	{
	}

	/// <summary>
	/// Like `ButtonsControlStyle`, this only narrows the target type, here from the panel base to
	/// `ButtonsPanel`. The inherited panel properties are used unchanged.
	/// </summary>
	public class ButtonsPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ButtonsPanel);
		}
	}

	/// <summary>
	/// Empty subclass of the panel trigger extension, paired with `ButtonsPanelStyle`.
	/// </summary>
	public class ButtonsPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension
	{
	}
}

namespace System.Windows.Controls.Primitives.TypedStyles
{

	/// <summary>
	/// Sits between `ButtonBaseStyle` and `SpinButtonStyle`. It wraps the two repeat timing
	/// properties of the standard WPF `RepeatButton`. It lives in the framework-style namespace, so
	/// it is reachable both on its own and as the base for the spin button style.
	/// </summary>
	public class RepeatButtonStyle : System.Windows.Controls.Primitives.TypedStyles.ButtonBaseStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(RepeatButton);
		}
		[Category("Behavior")]
		[Description("Gets or sets the amount of time, in milliseconds, the \"System.Windows.Controls.Primitives.RepeatButton\"  waits while it is pressed before it starts repeating. The value must be non-negative.  ")]
		public System.Int32 Delay
		{
			// The owner type passed is `RepeatButton` even when this property is reached through a
			// `SpinButtonStyle` instance. Inherited wrappers keep the declaring type of their
			// dependency property, not the type returned by `GetTargetType`.
			get { return GetValue<System.Int32>(RepeatButton.DelayProperty, typeof(RepeatButton)); }
			set { SetValue(RepeatButton.DelayProperty, value); }
		}
		[Category("Behavior")]
		[Description("Gets or sets the amount of time, in milliseconds, the \"System.Windows.Controls.Primitives.RepeatButton\"  waits while it is pressed before it starts repeating. The value must be non-negative.  ")]
		public System.Windows.Markup.MarkupExtension Delay_Source
		{
			get { return GetSource_(RepeatButton.DelayProperty); }
			set { SetSource(RepeatButton.DelayProperty, value); }
		}
		[Category("Behavior")]
		[Description("Gets or sets the amount of time, in milliseconds, between repeats once repeating starts. The value must be non-negative.  ")]
		public System.Int32 Interval
		{
			// Shares the getter and setter pattern of `Delay`. The setter forwards any `int`,
			// negative ones included. The non-negative rule in the description is not checked
			// here, so enforcing it is left to whatever consumes the stored value.
			get { return GetValue<System.Int32>(RepeatButton.IntervalProperty, typeof(RepeatButton)); }
			set { SetValue(RepeatButton.IntervalProperty, value); }
		}
		[Category("Behavior")]
		[Description("Gets or sets the amount of time, in milliseconds, between repeats once repeating starts. The value must be non-negative.  ")]
		public System.Windows.Markup.MarkupExtension Interval_Source
		{
			get { return GetSource_(RepeatButton.IntervalProperty); }
			set { SetSource(RepeatButton.IntervalProperty, value); }
		}
	}
}

namespace DevExpress.Xpf.Editors.TypedStyles
{

	/// <summary>
	/// Derives from `RepeatButtonStyle`, so `Delay` and `Interval` are inherited. It adds only
	/// `StartInterval` and retargets the style to `SpinButton`.
	/// </summary>
	public class SpinButtonStyle : System.Windows.Controls.Primitives.TypedStyles.RepeatButtonStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(SpinButton);
		}
		/// <summary>
		/// Unlike its siblings, this property carries no Category attribute, so a property grid
		/// does not group it with `Delay` and `Interval` under "Behavior".
		/// </summary>
		[DXTypedStyleDescription(typeof(SpinButton), @"StartInterval")]
		public System.Int32 StartInterval
		{
			// Keyed by `SpinButton.StartIntervalProperty` with `SpinButton` as the owner type. By
			// contrast, the inherited `Delay` and `Interval` wrappers pass `RepeatButton`.
			get { return GetValue<System.Int32>(SpinButton.StartIntervalProperty, typeof(SpinButton)); }
			set { SetValue(SpinButton.StartIntervalProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SpinButton), @"StartInterval")]
		public System.Windows.Markup.MarkupExtension StartInterval_Source
		{
			// Markup extension twin of `StartInterval`, stored under the same dependency property
			// key.
			get { return GetSource_(SpinButton.StartIntervalProperty); }
			set { SetSource(SpinButton.StartIntervalProperty, value); }
		}
	}
}

namespace System.Windows.Controls.Primitives.TypedStyles
{

	/// <summary>
	/// Trigger counterpart of `RepeatButtonStyle`, holding only the literal `Delay` and `Interval`
	/// values with the same keys. It is the base that `SpinButtonTriggerExtension` extends.
	/// </summary>
	public class RepeatButtonTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.ButtonBaseTriggerExtension
	{
		[Category("Behavior")]
		[Description("Gets or sets the amount of time, in milliseconds, the \"System.Windows.Controls.Primitives.RepeatButton\"  waits while it is pressed before it starts repeating. The value must be non-negative.  ")]
		public System.Int32 Delay
		{
			get { return GetValue<System.Int32>(RepeatButton.DelayProperty, typeof(RepeatButton)); }
			set { SetValue(RepeatButton.DelayProperty, value); }
		}
		[Category("Behavior")]
		[Description("Gets or sets the amount of time, in milliseconds, between repeats once repeating starts. The value must be non-negative.  ")]
		public System.Int32 Interval
		{
			get { return GetValue<System.Int32>(RepeatButton.IntervalProperty, typeof(RepeatButton)); }
			set { SetValue(RepeatButton.IntervalProperty, value); }
		}
	}
}

namespace DevExpress.Xpf.Editors.TypedStyles
{

	/// <summary>
	/// Adds `StartInterval` to the inherited repeat button trigger properties. It keys the value
	/// with `SpinButton.StartIntervalProperty`, matching `SpinButtonStyle`.
	/// </summary>
	public class SpinButtonTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.RepeatButtonTriggerExtension
	{
		[DXTypedStyleDescription(typeof(SpinButton), @"StartInterval")]
		public System.Int32 StartInterval
		{
			get { return GetValue<System.Int32>(SpinButton.StartIntervalProperty, typeof(SpinButton)); }
			set { SetValue(SpinButton.StartIntervalProperty, value); }
		}
	}

	/// <summary>
	/// Typed style for `SpinButtonInfo`. Instead of one command triple it exposes two independent
	/// triples, one for spinning down and one for spinning up, plus the `SpinStyle` appearance
	/// setting. Each comes with its `_Source` twin. The up and down sets share no dependency
	/// property, so setting one never changes the other.
	/// </summary>
	public class SpinButtonInfoStyle : DevExpress.Xpf.Editors.TypedStyles.ButtonInfoBaseStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(SpinButtonInfo);
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommand")]
		public System.Windows.Input.ICommand SpinDownCommand
		{
			// First of the down-spin triple: command, parameter and target. Each is read and
			// written against its own `SpinButtonInfo` dependency property.
			get { return GetValue<System.Windows.Input.ICommand>(SpinButtonInfo.SpinDownCommandProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinDownCommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommand")]
		public System.Windows.Markup.MarkupExtension SpinDownCommand_Source
		{
			get { return GetSource_(SpinButtonInfo.SpinDownCommandProperty); }
			set { SetSource(SpinButtonInfo.SpinDownCommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommandParameter")]
		public Object SpinDownCommandParameter
		{
			get { return GetValue<Object>(SpinButtonInfo.SpinDownCommandParameterProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinDownCommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommandParameter")]
		public System.Windows.Markup.MarkupExtension SpinDownCommandParameter_Source
		{
			get { return GetSource_(SpinButtonInfo.SpinDownCommandParameterProperty); }
			set { SetSource(SpinButtonInfo.SpinDownCommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommandTarget")]
		public System.Windows.IInputElement SpinDownCommandTarget
		{
			get { return GetValue<System.Windows.IInputElement>(SpinButtonInfo.SpinDownCommandTargetProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinDownCommandTargetProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommandTarget")]
		public System.Windows.Markup.MarkupExtension SpinDownCommandTarget_Source
		{
			get { return GetSource_(SpinButtonInfo.SpinDownCommandTargetProperty); }
			set { SetSource(SpinButtonInfo.SpinDownCommandTargetProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinStyle")]
		public SpinStyle SpinStyle
		{
			// `SpinStyle` is the one non-command setting on this type. It is listed under
			// "Appearance" rather than "Action".
			get { return GetValue<SpinStyle>(SpinButtonInfo.SpinStyleProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinStyleProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinStyle")]
		public System.Windows.Markup.MarkupExtension SpinStyle_Source
		{
			get { return GetSource_(SpinButtonInfo.SpinStyleProperty); }
			set { SetSource(SpinButtonInfo.SpinStyleProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommand")]
		public System.Windows.Input.ICommand SpinUpCommand
		{
			// Up-spin triple, shaped exactly like the down-spin triple above but keyed by the
			// `SpinUp*` dependency properties.
			get { return GetValue<System.Windows.Input.ICommand>(SpinButtonInfo.SpinUpCommandProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinUpCommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommand")]
		public System.Windows.Markup.MarkupExtension SpinUpCommand_Source
		{
			get { return GetSource_(SpinButtonInfo.SpinUpCommandProperty); }
			set { SetSource(SpinButtonInfo.SpinUpCommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommandParameter")]
		public Object SpinUpCommandParameter
		{
			get { return GetValue<Object>(SpinButtonInfo.SpinUpCommandParameterProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinUpCommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommandParameter")]
		public System.Windows.Markup.MarkupExtension SpinUpCommandParameter_Source
		{
			get { return GetSource_(SpinButtonInfo.SpinUpCommandParameterProperty); }
			set { SetSource(SpinButtonInfo.SpinUpCommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommandTarget")]
		public System.Windows.IInputElement SpinUpCommandTarget
		{
			get { return GetValue<System.Windows.IInputElement>(SpinButtonInfo.SpinUpCommandTargetProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinUpCommandTargetProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommandTarget")]
		public System.Windows.Markup.MarkupExtension SpinUpCommandTarget_Source
		{
			get { return GetSource_(SpinButtonInfo.SpinUpCommandTargetProperty); }
			set { SetSource(SpinButtonInfo.SpinUpCommandTargetProperty, value); }
		}
	}

	/// <summary>
	/// Trigger counterpart of `SpinButtonInfoStyle`. It has the same up and down command triples
	/// and `SpinStyle` without `_Source` twins, plus two extra command properties the style class
	/// does not expose.
	/// </summary>
	public class SpinButtonInfoTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.ButtonInfoBaseTriggerExtension
	{
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommand")]
		public System.Windows.Input.ICommand SpinDownCommand
		{
			// Uses the same `SpinDownCommandProperty` key as the style class, so a trigger setter
			// here and a style setter there target one dependency property.
			get { return GetValue<System.Windows.Input.ICommand>(SpinButtonInfo.SpinDownCommandProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinDownCommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommandParameter")]
		public Object SpinDownCommandParameter
		{
			get { return GetValue<Object>(SpinButtonInfo.SpinDownCommandParameterProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinDownCommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinDownCommandTarget")]
		public System.Windows.IInputElement SpinDownCommandTarget
		{
			get { return GetValue<System.Windows.IInputElement>(SpinButtonInfo.SpinDownCommandTargetProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinDownCommandTargetProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinStyle")]
		public SpinStyle SpinStyle
		{
			get { return GetValue<SpinStyle>(SpinButtonInfo.SpinStyleProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinStyleProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommand")]
		public System.Windows.Input.ICommand SpinUpCommand
		{
			get { return GetValue<System.Windows.Input.ICommand>(SpinButtonInfo.SpinUpCommandProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinUpCommandProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommandParameter")]
		public Object SpinUpCommandParameter
		{
			get { return GetValue<Object>(SpinButtonInfo.SpinUpCommandParameterProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinUpCommandParameterProperty, value); }
		}
		[Category("Action")]
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"SpinUpCommandTarget")]
		public System.Windows.IInputElement SpinUpCommandTarget
		{
			get { return GetValue<System.Windows.IInputElement>(SpinButtonInfo.SpinUpCommandTargetProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.SpinUpCommandTargetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"ActualSpinDownCommand")]
		public System.Windows.Input.ICommand ActualSpinDownCommand
		{
			// Present only on the trigger extension. It reads and writes
			// `SpinButtonInfo.ActualSpinDownCommandProperty`, which is a separate property from
			// `SpinDownCommand`. The attribute list has no Category entry, so a property grid does
			// not group it under "Action".
			get { return GetValue<System.Windows.Input.ICommand>(SpinButtonInfo.ActualSpinDownCommandProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.ActualSpinDownCommandProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SpinButtonInfo), @"ActualSpinUpCommand")]
		public System.Windows.Input.ICommand ActualSpinUpCommand
		{
			// Same shape as `ActualSpinDownCommand`, keyed by `ActualSpinUpCommandProperty`. It is
			// also absent from `SpinButtonInfoStyle`.
			get { return GetValue<System.Windows.Input.ICommand>(SpinButtonInfo.ActualSpinUpCommandProperty, typeof(SpinButtonInfo)); }
			set { SetValue(SpinButtonInfo.ActualSpinUpCommandProperty, value); }
		}
	}
}
namespace DevExpress.Xpf.Core.Native.TypedStyles
{
	/// <summary>
	/// Adds no properties. It only retargets the inherited `ControlStyle` members to `ControlEx`,
	/// giving that control a typed style of its own.
	/// </summary>
	public class ControlExStyle : System.Windows.Controls.TypedStyles.ControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ControlEx);
		}
	}

	/// <summary>
	/// Empty subclass of the control trigger extension, paired with `ControlExStyle`.
	/// </summary>
	public class ControlExTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension
	{
	}
}
