/*
 * Exposes TextEdit dependency properties as typed CLR members on a trigger extension, using the
 * same GetValue and SetValue forwarding as TextEditStyle, with TextEdit as the owner type. It
 * mirrors the TextEditStyle value properties but declares no _Source twins, no Spin event and no
 * target-type override. It adds two highlighting members that TextEditStyle does not have, both
 * hidden from property browsers.
 */
using System;
using DevExpress.Xpf.Editors;

namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Derives from TextEditBaseTriggerExtension rather than from TextEditStyle, so the shared
    /// TextEdit members are declared again here instead of inherited.
    /// </summary>
    public class TextEditTriggerExtension : TextEditBaseTriggerExtension {
        /// <summary>
        /// Same key, owner type and attributes as the matching TextEditStyle member, so a trigger
        /// and a style name the same TextEdit setting.
        /// </summary>
        [global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "AllowSpinOnMouseWheel")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowSpinOnMouseWheel
        {
            get
            {
                // Reads with the bool type argument and typeof(TextEdit), the owner type passed by
                // every getter in this class.
                return GetValue<System.Boolean>((System.Windows.DependencyProperty)TextEdit.AllowSpinOnMouseWheelProperty, typeof(TextEdit));
            }
            set
            {
                // Boxes the bool to object before SetValue, as every setter here does.
                SetValue((System.Windows.DependencyProperty)TextEdit.AllowSpinOnMouseWheelProperty, (object)value);
            }
        }
		/// <summary>
		/// No Category attribute, matching the TextEditStyle counterpart.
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

		/// <summary>
		/// String value; a null assignment reaches SetValue as a null object.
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

		/// <summary>
		/// From here through MaskUseAsDisplayFormat each member is keyed by a Mask-prefixed
		/// TextEdit property in the Mask category, the same group as in TextEditStyle.
		/// </summary>
		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskAutoComplete")]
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

		/// <summary>
		/// CultureInfo reference; the value passed to SetValue is the assigned instance itself.
		/// </summary>
		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskCulture")]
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

		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskIgnoreBlank")]
		[System.ComponentModel.Category("Mask")]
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

		/// <summary>
		/// Single char, boxed by the setter before SetValue.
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
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskType")]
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

		[System.ComponentModel.Category("Mask")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "MaskUseAsDisplayFormat")]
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

		/// <summary>
		/// Grouped under Text; holds the assigned TextDecorationCollection reference.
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
		/// Browsable(false) hides this member from property grids and designers while keeping it
		/// settable from code or markup.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "HighlightedText")]
		[System.ComponentModel.Browsable(false)]
		public string HighlightedText
		{
			get
			{
				return GetValue<System.String>((System.Windows.DependencyProperty)TextEdit.HighlightedTextProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.HighlightedTextProperty, (object)value)
					;
			}
		}

		/// <summary>
		/// Also hidden by Browsable(false); holds the DevExpress HighlightedTextCriteria enum under
		/// TextEdit.HighlightedTextCriteriaProperty.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TextEdit), "HighlightedTextCriteria")]
		public global::DevExpress.Xpf.Editors.HighlightedTextCriteria HighlightedTextCriteria
		{
			get
			{
				return GetValue<global::DevExpress.Xpf.Editors.HighlightedTextCriteria>((System.Windows.DependencyProperty)TextEdit.HighlightedTextCriteriaProperty, typeof(TextEdit))
					;
			}
			set
			{
				SetValue((System.Windows.DependencyProperty)TextEdit.HighlightedTextCriteriaProperty, (object)value)
					;
			}
		}
	}
}
