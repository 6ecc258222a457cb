/*
 * Exposes the ButtonEdit editor's dependency properties and its default-button routed event as
 * ordinary typed CLR members, so a style aimed at ButtonEdit can be built in code or markup. Each
 * value property routes its get and set through the inherited GetValue and SetValue helpers, keyed
 * by the matching ButtonEdit dependency property. Its companion member with the _Source suffix
 * routes through GetSource_ and SetSource under the same key, taking a MarkupExtension instead of
 * a literal value. The event forwards handler registration to AddHandler and RemoveHandler. The
 * class inherits the TextEdit members from TextEditStyle and only overrides the target type.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Editors;

namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Extends TextEditStyle, so a ButtonEditStyle carries the TextEdit-keyed members declared
    /// there as well as the ButtonEdit-keyed ones below.
    /// </summary>
    public class ButtonEditStyle : TextEditStyle {
        /// <summary>
        /// Overrides the TextEditStyle answer of typeof(TextEdit), so whatever the base consults
        /// for the target type sees ButtonEdit for this style.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ButtonEdit); }
		/// <summary>
		/// Nullable bool, so a style can hold true, false or null for this setting rather than only
		/// the two boolean states.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "AllowDefaultButton")]
		public bool? AllowDefaultButton
		{
			get
			{
				// Reads through GetValue with Nullable<bool> as the type argument and
				// typeof(ButtonEdit) as the owner, the same owner type passed by every getter in
				// this class.
				return GetValue<System.Nullable<System.Boolean>>((System.Windows.DependencyProperty)ButtonEdit.AllowDefaultButtonProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				// Casting a bool? to object boxes the inner bool when it has a value and yields a
				// null reference when it has none, so assigning null here hands SetValue a null
				// object rather than a boxed Nullable.
				SetValue((System.Windows.DependencyProperty)ButtonEdit.AllowDefaultButtonProperty, (object)value)
					;
			}
		}

		/// <summary>
		/// Pairs with AllowDefaultButton through the same dependency property, but holds a
		/// MarkupExtension, such as a binding or resource lookup, that is to supply the value.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "AllowDefaultButton")]
		public System.Windows.Markup.MarkupExtension AllowDefaultButton_Source
		{
			get
			{
				// Returns whatever GetSource_ yields for this key with no cast, since it is
				// already typed as MarkupExtension.
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.AllowDefaultButtonProperty)
					;}
			set
			{
				// Reference-type argument, so no boxing cast is needed before SetSource, unlike
				// the value setters.
				SetSource((System.Windows.DependencyProperty)ButtonEdit.AllowDefaultButtonProperty, value)
					;
			}
		}
		/// <summary>
		/// Carries the ButtonInfoCollection object itself, so a style holding it refers to that one
		/// collection instance.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "Buttons")]
		[System.ComponentModel.Category("Common Properties")]
		public ButtonInfoCollection Buttons
		{
			get
			{
				return GetValue<ButtonInfoCollection>((System.Windows.DependencyProperty)ButtonEdit.ButtonsProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.ButtonsProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Common Properties")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "Buttons")]
		public System.Windows.Markup.MarkupExtension Buttons_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.ButtonsProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.ButtonsProperty, value)
					;
			}
		}
		/// <summary>
		/// Declared with no Category attribute, unlike Buttons, so it falls outside the Common
		/// Properties grouping.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ButtonsSource")]
		public System.Collections.IEnumerable ButtonsSource
		{
			get
			{
				return GetValue<System.Collections.IEnumerable>((System.Windows.DependencyProperty)ButtonEdit.ButtonsSourceProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.ButtonsSourceProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ButtonsSource")]
		public System.Windows.Markup.MarkupExtension ButtonsSource_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.ButtonsSourceProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.ButtonsSourceProperty, value)
					;
			}
		}
		/// <summary>
		/// Template and selector are independent members, each stored under its own ButtonEdit
		/// dependency property.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ButtonTemplate")]
		public System.Windows.DataTemplate ButtonTemplate
		{
			get
			{
				return GetValue<System.Windows.DataTemplate>((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ButtonTemplate")]
		public System.Windows.Markup.MarkupExtension ButtonTemplate_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateProperty, value)
					;
			}
		}
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ButtonTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ButtonTemplateSelector
		{
			get
			{
				return GetValue<System.Windows.Controls.DataTemplateSelector>((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateSelectorProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateSelectorProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ButtonTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ButtonTemplateSelector_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateSelectorProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.ButtonTemplateSelectorProperty, value)
					;
			}
		}
		/// <summary>
		/// Nullable like AllowDefaultButton, so null can be stored through the same boxing rule in
		/// the setter.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "IsTextEditable")]
		[System.ComponentModel.Category("Behavior")]
		public bool? IsTextEditable
		{
			get
			{
				return GetValue<System.Nullable<System.Boolean>>((System.Windows.DependencyProperty)ButtonEdit.IsTextEditableProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.IsTextEditableProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "IsTextEditable")]
		public System.Windows.Markup.MarkupExtension IsTextEditable_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.IsTextEditableProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.IsTextEditableProperty, value)
					;
			}
		}
		/// <summary>
		/// Nullable enum; a null assignment reaches SetValue as a null reference and a set value as
		/// a boxed EditorPlacement.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "NullValueButtonPlacement")]
		public global::DevExpress.Xpf.Editors.EditorPlacement? NullValueButtonPlacement
		{
			get
			{
				return GetValue<System.Nullable<global::DevExpress.Xpf.Editors.EditorPlacement>>((System.Windows.DependencyProperty)ButtonEdit.NullValueButtonPlacementProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.NullValueButtonPlacementProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "NullValueButtonPlacement")]
		public System.Windows.Markup.MarkupExtension NullValueButtonPlacement_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.NullValueButtonPlacementProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.NullValueButtonPlacementProperty, value)
					;
			}
		}
		/// <summary>
		/// Plain bool, not nullable, so through this member a style can only store true or false,
		/// and the getter reads with a non-nullable bool type argument.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ShowEditorButtons")]
		[System.ComponentModel.Category("Behavior")]
		public bool ShowEditorButtons
		{
			get
			{
				return GetValue<System.Boolean>((System.Windows.DependencyProperty)ButtonEdit.ShowEditorButtonsProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.ShowEditorButtonsProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ShowEditorButtons")]
		public System.Windows.Markup.MarkupExtension ShowEditorButtons_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.ShowEditorButtonsProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.ShowEditorButtonsProperty, value)
					;
			}
		}
		/// <summary>
		/// Plain bool like ShowEditorButtons, read and written under ShowTextProperty.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ShowText")]
		[System.ComponentModel.Category("Behavior")]
		public bool ShowText
		{
			get
			{
				return GetValue<System.Boolean>((System.Windows.DependencyProperty)ButtonEdit.ShowTextProperty, typeof(ButtonEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)ButtonEdit.ShowTextProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "ShowText")]
		public System.Windows.Markup.MarkupExtension ShowText_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)ButtonEdit.ShowTextProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)ButtonEdit.ShowTextProperty, value)
					;
			}
		}
		/// <summary>
		/// Adding or removing a handler forwards it with DefaultButtonClickEvent as the key, so
		/// handlers attached here are registered against the ButtonEdit routed event rather than
		/// stored in a field.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ButtonEdit), "DefaultButtonClick")]
		[System.ComponentModel.Category("Action")]
		public event RoutedEventHandler DefaultButtonClick { add { AddHandler(DevExpress.Xpf.Editors.ButtonEdit.DefaultButtonClickEvent, value);} remove { RemoveHandler(DevExpress.Xpf.Editors.ButtonEdit.DefaultButtonClickEvent, value);} }
    }
}
