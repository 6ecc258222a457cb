/*
 * Exposes TextEdit dependency properties, most of them mask settings, plus the Spin routed event,
 * as typed CLR members on a style object whose target type is TextEdit. Each value property sends
 * its get to GetValue with TextEdit as the owner type and its set to SetValue with the value boxed
 * to object, keyed by a TextEdit dependency property. Every value property here has a _Source twin
 * taking a MarkupExtension, which goes through GetSource_ and SetSource under the same key.
 * ButtonEditStyle derives from this class and reuses these members while retargeting to
 * ButtonEdit.
 */
using System;
using DevExpress.Xpf.Editors;

namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Derives from TextEditBaseStyle and adds only TextEdit-keyed members; it holds no fields of
    /// its own, so any stored state goes through the inherited accessors.
    /// </summary>
    public class TextEditStyle : TextEditBaseStyle {
        /// <summary>
        /// Subclasses such as ButtonEditStyle override this again, so TextEdit is the answer only
        /// for a style created as TextEditStyle itself.
        /// </summary>
        protected override Type GetTargetType() { return typeof(TextEdit); }
        /// <summary>
        /// The attribute names TextEdit and the property name, and Category places the member under
        /// Behavior, the same pair of attributes used on most members here.
        /// </summary>
        [global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "AllowSpinOnMouseWheel")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowSpinOnMouseWheel
        {
            get
            {
                // GetValue is called with the bool type argument and the TextEdit owner type; the
                // result is returned as is.
                return GetValue<System.Boolean>((System.Windows.DependencyProperty)TextEdit.AllowSpinOnMouseWheelProperty, typeof(TextEdit));
            }
            set
            {
                // Boxes the bool to object before SetValue, the pattern every value setter in the
                // class follows.
                SetValue((System.Windows.DependencyProperty)TextEdit.AllowSpinOnMouseWheelProperty, (object)value);
            }
        }

		/// <summary>
		/// Same key as AllowSpinOnMouseWheel, so both members address the one TextEdit property,
		/// one with a literal and one with a markup extension.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "AllowSpinOnMouseWheel")]
		public System.Windows.Markup.MarkupExtension AllowSpinOnMouseWheel_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.AllowSpinOnMouseWheelProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.AllowSpinOnMouseWheelProperty, value)
					;
			}
		}
		/// <summary>
		/// CharacterCasing is the WPF enum from System.Windows.Controls; this member and its
		/// _Source twin carry no Category attribute, unlike the mask members.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "CharacterCasing")]
		public System.Windows.Controls.CharacterCasing CharacterCasing
		{
			get
			{
				return GetValue<System.Windows.Controls.CharacterCasing>((System.Windows.DependencyProperty)TextEdit.CharacterCasingProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.CharacterCasingProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "CharacterCasing")]
		public System.Windows.Markup.MarkupExtension CharacterCasing_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.CharacterCasingProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.CharacterCasingProperty, value)
					;
			}
		}
		/// <summary>
		/// A string setting; null is a valid reference to assign, and the (object) cast passes it
		/// on to SetValue unchanged.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "Mask")]
		[System.ComponentModel.Category("Mask")]
		public string Mask
		{
			get
			{
				return GetValue<System.String>((System.Windows.DependencyProperty)TextEdit.MaskProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "Mask")]
		public System.Windows.Markup.MarkupExtension Mask_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskProperty, value)
					;
			}
		}
		/// <summary>
		/// From here to MaskUseAsDisplayFormat each member is keyed by a Mask-prefixed TextEdit
		/// property and grouped under the Mask category, so they form the mask configuration of the
		/// style.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskAutoComplete")]
		[System.ComponentModel.Category("Mask")]
		public global::DevExpress.Xpf.Editors.AutoCompleteType MaskAutoComplete
		{
			get
			{
				return GetValue<global::DevExpress.Xpf.Editors.AutoCompleteType>((System.Windows.DependencyProperty)TextEdit.MaskAutoCompleteProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskAutoCompleteProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskAutoComplete")]
		public System.Windows.Markup.MarkupExtension MaskAutoComplete_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskAutoCompleteProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskAutoCompleteProperty, value)
					;
			}
		}
		/// <summary>
		/// Plain bool, so only true or false can be stored through this member.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskBeepOnError")]
		[System.ComponentModel.Category("Mask")]
		public bool MaskBeepOnError
		{
			get
			{
				return GetValue<System.Boolean>((System.Windows.DependencyProperty)TextEdit.MaskBeepOnErrorProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskBeepOnErrorProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskBeepOnError")]
		[System.ComponentModel.Category("Mask")]
		public System.Windows.Markup.MarkupExtension MaskBeepOnError_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskBeepOnErrorProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskBeepOnErrorProperty, value)
					;
			}
		}
		/// <summary>
		/// Holds a CultureInfo reference; assigning null passes a null object to SetValue.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskCulture")]
		[System.ComponentModel.Category("Mask")]
		public System.Globalization.CultureInfo MaskCulture
		{
			get
			{
				return GetValue<System.Globalization.CultureInfo>((System.Windows.DependencyProperty)TextEdit.MaskCultureProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskCultureProperty, (object)value)
					;
			}
		}

		/// <summary>
		/// Lets the culture be supplied by a markup extension instead of a fixed CultureInfo
		/// instance, under the same MaskCultureProperty key.
		/// </summary>
		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskCulture")]
		public System.Windows.Markup.MarkupExtension MaskCulture_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskCultureProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskCultureProperty, value)
					;
			}
		}
		/// <summary>
		/// Category is listed before the description attribute here; attribute order has no effect
		/// on the metadata.
		/// </summary>
		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskIgnoreBlank")]
		public bool MaskIgnoreBlank
		{
			get
			{
				return GetValue<System.Boolean>((System.Windows.DependencyProperty)TextEdit.MaskIgnoreBlankProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskIgnoreBlankProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskIgnoreBlank")]
		[System.ComponentModel.Category("Mask")]
		public System.Windows.Markup.MarkupExtension MaskIgnoreBlank_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskIgnoreBlankProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskIgnoreBlankProperty, value)
					;
			}
		}
		/// <summary>
		/// A single char; the setter boxes it to object before SetValue, as the bool setters do.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskPlaceHolder")]
		[System.ComponentModel.Category("Mask")]
		public char MaskPlaceHolder
		{
			get
			{
				return GetValue<System.Char>((System.Windows.DependencyProperty)TextEdit.MaskPlaceHolderProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskPlaceHolderProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskPlaceHolder")]
		public System.Windows.Markup.MarkupExtension MaskPlaceHolder_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskPlaceHolderProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskPlaceHolderProperty, value)
					;
			}
		}
		/// <summary>
		/// Plain bool under MaskSaveLiteralProperty, with a _Source twin under the same key.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskSaveLiteral")]
		[System.ComponentModel.Category("Mask")]
		public bool MaskSaveLiteral
		{
			get
			{
				return GetValue<System.Boolean>((System.Windows.DependencyProperty)TextEdit.MaskSaveLiteralProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskSaveLiteralProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskSaveLiteral")]
		[System.ComponentModel.Category("Mask")]
		public System.Windows.Markup.MarkupExtension MaskSaveLiteral_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskSaveLiteralProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskSaveLiteralProperty, value)
					;
			}
		}
		/// <summary>
		/// Plain bool under MaskShowPlaceHoldersProperty.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskShowPlaceHolders")]
		[System.ComponentModel.Category("Mask")]
		public bool MaskShowPlaceHolders
		{
			get
			{
				return GetValue<System.Boolean>((System.Windows.DependencyProperty)TextEdit.MaskShowPlaceHoldersProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskShowPlaceHoldersProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskShowPlaceHolders")]
		public System.Windows.Markup.MarkupExtension MaskShowPlaceHolders_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskShowPlaceHoldersProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskShowPlaceHoldersProperty, value)
					;
			}
		}
		/// <summary>
		/// MaskType is the DevExpress Editors enum, fully qualified in both the property type and
		/// the GetValue type argument.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskType")]
		[System.ComponentModel.Category("Mask")]
		public global::DevExpress.Xpf.Editors.MaskType MaskType
		{
			get
			{
				return GetValue<global::DevExpress.Xpf.Editors.MaskType>((System.Windows.DependencyProperty)TextEdit.MaskTypeProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskTypeProperty, (object)value)
					;
			}
		}

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskType")]
		[System.ComponentModel.Category("Mask")]
		public System.Windows.Markup.MarkupExtension MaskType_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskTypeProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskTypeProperty, value)
					;
			}
		}
		/// <summary>
		/// Plain bool under MaskUseAsDisplayFormatProperty, the last member in the Mask category.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskUseAsDisplayFormat")]
		[System.ComponentModel.Category("Mask")]
		public bool MaskUseAsDisplayFormat
		{
			get
			{
				return GetValue<System.Boolean>((System.Windows.DependencyProperty)TextEdit.MaskUseAsDisplayFormatProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.MaskUseAsDisplayFormatProperty, (object)value)
					;
			}
		}

		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskUseAsDisplayFormat")]
		public System.Windows.Markup.MarkupExtension MaskUseAsDisplayFormat_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.MaskUseAsDisplayFormatProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.MaskUseAsDisplayFormatProperty, value)
					;
			}
		}
		/// <summary>
		/// Grouped under Text rather than Mask; it holds a TextDecorationCollection reference, so a
		/// style stores the collection object that was assigned.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "TextDecorations")]
		[System.ComponentModel.Category("Text")]
		public System.Windows.TextDecorationCollection TextDecorations
		{
			get
			{
				return GetValue<System.Windows.TextDecorationCollection>((System.Windows.DependencyProperty)TextEdit.TextDecorationsProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.TextDecorationsProperty, (object)value)
					;
			}
		}

		/// <summary>
		/// Allows the decorations to come from a markup extension such as a resource reference,
		/// keyed by the same TextDecorationsProperty.
		/// </summary>
		[System.ComponentModel.Category("Text")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "TextDecorations")]
		public System.Windows.Markup.MarkupExtension TextDecorations_Source
		{
			get
			{
				return GetSource_((System.Windows.DependencyProperty)TextEdit.TextDecorationsProperty)
					;}
			set
			{
				SetSource((System.Windows.DependencyProperty)TextEdit.TextDecorationsProperty, value)
					;
			}
		}
		/// <summary>
		/// Forwards subscriptions to AddHandler and RemoveHandler with TextEdit.SpinEvent, so
		/// handlers are kept with the routed-event machinery and not in a field of this class.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "Spin")]
		public event SpinEventHandler Spin { add { AddHandler(TextEdit.SpinEvent, value);} remove { RemoveHandler(TextEdit.SpinEvent, value);} }
	}
}
