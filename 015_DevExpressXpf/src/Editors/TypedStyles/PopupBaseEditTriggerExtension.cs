/*
 * Exposes the popup-related dependency properties of PopupBaseEdit as typed CLR properties on a
 * trigger extension, adding to the button-edit set it inherits. Every property follows one
 * pattern. The getter calls the inherited GetValue with the PopupBaseEdit dependency property, the
 * CLR type to read it as, and typeof(PopupBaseEdit) as owner. The setter passes the same
 * dependency property and the value to SetValue. The class declares no fields of its own, and the
 * Category and Browsable attributes only change how designers group or hide the properties.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles
{
	/// <summary>
	/// Subclasses such as PopupBrushEditBaseTriggerExtension build on this one, so a PopupBaseEdit
	/// property added here also becomes available in their triggers.
	/// </summary>
	public class PopupBaseEditTriggerExtension : ButtonEditTriggerExtension
	{

		[DXTypedStyleDescription(typeof(PopupBaseEdit), "AllowRecreatePopupContent")]
		public bool AllowRecreatePopupContent
		{ 
			// The generic argument to GetValue has to match the CLR type this property declares.
			// The owner argument is typeof(PopupBaseEdit) in every getter of this class.
			get { return GetValue<bool>(PopupBaseEdit.AllowRecreatePopupContentProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.AllowRecreatePopupContentProperty, value); } 
		}

		[DXTypedStyleDescription(typeof(PopupBaseEdit), "ClosePopupOnClickMode")]
		public PopupCloseMode? ClosePopupOnClickMode
		{ 
			// Unlike AllowRecreatePopupContent, this property is nullable, so null is a value it
			// can pass to SetValue. FocusPopupOnOpen, IgnorePopupSizeConstraints,
			// PopupFooterButtons, ShowSizeGrip and StaysPopupOpen follow the same nullable
			// pattern.
			get { return GetValue<PopupCloseMode?>(PopupBaseEdit.ClosePopupOnClickModeProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.ClosePopupOnClickModeProperty, value); } 
		}

		[DXTypedStyleDescription(typeof(PopupBaseEdit), "FocusPopupOnOpen")]
		public bool? FocusPopupOnOpen
		{ 
			get { return GetValue<bool?>(PopupBaseEdit.FocusPopupOnOpenProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.FocusPopupOnOpenProperty, value); } 
		}

		[DXTypedStyleDescription(typeof(PopupBaseEdit), "IgnorePopupSizeConstraints")]
		public bool? IgnorePopupSizeConstraints
		{ 
			get { return GetValue<bool?>(PopupBaseEdit.IgnorePopupSizeConstraintsProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.IgnorePopupSizeConstraintsProperty, value); } 
		}

		/// <summary>
		/// Category only chooses the group in a designer's property grid and has no effect at
		/// runtime.
		/// </summary>
		[Category("Common Properties")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "IsPopupOpen")]
		public bool IsPopupOpen
		{ 
			get { return GetValue<bool>(PopupBaseEdit.IsPopupOpenProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.IsPopupOpenProperty, value); } 
		}

		/// <summary>
		/// Browsable(false) hides this template from the designer's property grid, as it does for
		/// the container, popup and top-area templates below. XAML can still set them because the
		/// setters stay public. PopupContentTemplate has no such attribute and stays visible.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupBottomAreaTemplate")]
		public ControlTemplate PopupBottomAreaTemplate
		{ 
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupBottomAreaTemplateProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupBottomAreaTemplateProperty, value); } 
		}

		[Browsable(false)]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupContentContainerTemplate")]
		public ControlTemplate PopupContentContainerTemplate
		{ 
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupContentContainerTemplateProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupContentContainerTemplateProperty, value); } 
		}

		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupContentTemplate")]
		public ControlTemplate PopupContentTemplate
		{ 
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupContentTemplateProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupContentTemplateProperty, value); } 
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupFooterButtons")]
		public PopupFooterButtons? PopupFooterButtons
		{ 
			get { return GetValue<PopupFooterButtons?>(PopupBaseEdit.PopupFooterButtonsProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupFooterButtonsProperty, value); } 
		}

		/// <summary>
		/// PopupHeight, PopupWidth and the min and max sizes are plain doubles grouped under
		/// Appearance. The value goes to SetValue unchanged, and no range check happens in this
		/// class.
		/// </summary>
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupHeight")]
		public double PopupHeight
		{ 
			get { return GetValue<double>(PopupBaseEdit.PopupHeightProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupHeightProperty, value); } 
		}

		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMaxHeight")]
		public double PopupMaxHeight
		{ 
			get { return GetValue<double>(PopupBaseEdit.PopupMaxHeightProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupMaxHeightProperty, value); } 
		}

		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMaxWidth")]
		public double PopupMaxWidth
		{ 
			get { return GetValue<double>(PopupBaseEdit.PopupMaxWidthProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupMaxWidthProperty, value); } 
		}

		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMinHeight")]
		public double PopupMinHeight
		{ 
			get { return GetValue<double>(PopupBaseEdit.PopupMinHeightProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupMinHeightProperty, value); } 
		}

		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMinWidth")]
		public double PopupMinWidth
		{ 
			get { return GetValue<double>(PopupBaseEdit.PopupMinWidthProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupMinWidthProperty, value); } 
		}

		[Browsable(false)]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupTemplate")]
		public ControlTemplate PopupTemplate
		{ 
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupTemplateProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupTemplateProperty, value); } 
		}

		[Browsable(false)]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupTopAreaTemplate")]
		public ControlTemplate PopupTopAreaTemplate
		{ 
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupTopAreaTemplateProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupTopAreaTemplateProperty, value); } 
		}

		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupWidth")]
		public double PopupWidth
		{ 
			get { return GetValue<double>(PopupBaseEdit.PopupWidthProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.PopupWidthProperty, value); } 
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "ShowSizeGrip")]
		public bool? ShowSizeGrip
		{ 
			get { return GetValue<bool?>(PopupBaseEdit.ShowSizeGripProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.ShowSizeGripProperty, value); } 
		}

		[DXTypedStyleDescription(typeof(PopupBaseEdit), "StaysPopupOpen")]
		public bool? StaysPopupOpen
		{ 
			get { return GetValue<bool?>(PopupBaseEdit.StaysPopupOpenProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.StaysPopupOpenProperty, value); } 
		}

		/// <summary>
		/// The Actual* sizes have public setters like the rest and go through the same SetValue
		/// call. ActualPopupMinWidth is hidden from the grid, while ActualPopupHeight and
		/// ActualPopupWidth are listed under Appearance.
		/// </summary>
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "ActualPopupHeight")]
		public double ActualPopupHeight
		{ 
			get { return GetValue<double>(PopupBaseEdit.ActualPopupHeightProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.ActualPopupHeightProperty, value); } 
		}

		[Browsable(false)]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "ActualPopupMinWidth")]
		public double ActualPopupMinWidth
		{ 
			get { return GetValue<double>(PopupBaseEdit.ActualPopupMinWidthProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.ActualPopupMinWidthProperty, value); } 
		}

		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "ActualPopupWidth")]
		public double ActualPopupWidth
		{ 
			get { return GetValue<double>(PopupBaseEdit.ActualPopupWidthProperty, typeof(PopupBaseEdit)); } 
			set { SetValue(PopupBaseEdit.ActualPopupWidthProperty, value); } 
		}
	}
}
