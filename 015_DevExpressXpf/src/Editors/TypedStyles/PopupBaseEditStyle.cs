/*
 * Describes a typed style for PopupBaseEdit that builds on ButtonEditStyle, and sets PopupBaseEdit
 * as the target type through GetTargetType. Each PopupBaseEdit dependency property is offered
 * twice. One member is a typed value read and written through GetValue<T> and SetValue. The other
 * is a MarkupExtension "_Source" member read and written through GetSource_ and SetSource. Both
 * members of a pair are keyed by the same dependency-property field. The four popup events forward
 * handler registration to AddHandler and RemoveHandler with the matching PopupBaseEdit
 * routed-event identifier. No member keeps state of its own, so all values and handlers are held
 * by the base class.
 */
using System;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.ComponentModel;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// The inherited ButtonEditStyle members stay available, and this class adds only the
	/// PopupBaseEdit-specific ones.
	/// </summary>
	public class PopupBaseEditStyle : ButtonEditStyle {
		/// <summary>
		/// This override returns PopupBaseEdit in place of the type the ButtonEditStyle base would
		/// supply, so it is the one place that names this style's target.
		/// </summary>
		protected override Type GetTargetType() { return typeof(PopupBaseEdit); }
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "AllowRecreatePopupContent")]
		public bool AllowRecreatePopupContent {
			get { return GetValue<bool>(PopupBaseEdit.AllowRecreatePopupContentProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.AllowRecreatePopupContentProperty, value); }
		}
		/// <summary>
		/// The "_Source" twin lets a MarkupExtension be set in place of a literal bool. It uses the
		/// same attribute arguments and the same dependency-property field as the value member
		/// above, so the two stay paired.
		/// </summary>
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "AllowRecreatePopupContent")]
		public MarkupExtension AllowRecreatePopupContent_Source {
			// The getter calls GetSource_, and the setter calls SetSource. The getter name has a
			// trailing underscore, so a new "_Source" member must follow that spelling exactly.
			get { return GetSource_(PopupBaseEdit.AllowRecreatePopupContentProperty); }
			set { SetSource(PopupBaseEdit.AllowRecreatePopupContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "ClosePopupOnClickMode")]
		public PopupCloseMode? ClosePopupOnClickMode {
			// PopupCloseMode? is nullable, so the getter asks the base for the nullable enum type
			// and not the plain enum.
			get { return GetValue<PopupCloseMode?>(PopupBaseEdit.ClosePopupOnClickModeProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.ClosePopupOnClickModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "ClosePopupOnClickMode")]
		public MarkupExtension ClosePopupOnClickMode_Source {
			get { return GetSource_(PopupBaseEdit.ClosePopupOnClickModeProperty); }
			set { SetSource(PopupBaseEdit.ClosePopupOnClickModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "FocusPopupOnOpen")]
		public bool? FocusPopupOnOpen {
			get { return GetValue<bool?>(PopupBaseEdit.FocusPopupOnOpenProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.FocusPopupOnOpenProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "FocusPopupOnOpen")]
		public MarkupExtension FocusPopupOnOpen_Source {
			get { return GetSource_(PopupBaseEdit.FocusPopupOnOpenProperty); }
			set { SetSource(PopupBaseEdit.FocusPopupOnOpenProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "IgnorePopupSizeConstraints")]
		public bool? IgnorePopupSizeConstraints {
			get { return GetValue<bool?>(PopupBaseEdit.IgnorePopupSizeConstraintsProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.IgnorePopupSizeConstraintsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "IgnorePopupSizeConstraints")]
		public MarkupExtension IgnorePopupSizeConstraints_Source {
			get { return GetSource_(PopupBaseEdit.IgnorePopupSizeConstraintsProperty); }
			set { SetSource(PopupBaseEdit.IgnorePopupSizeConstraintsProperty, value); }
		}
		/// <summary>
		/// IsPopupOpen and its "_Source" twin both carry Category("Common Properties"), so the
		/// designer shows them in the same group. When a new pair is added, the attributes should
		/// be copied to both members in the same way.
		/// </summary>
		[Category("Common Properties"), DXTypedStyleDescription(typeof(PopupBaseEdit), "IsPopupOpen")]
		public bool IsPopupOpen {
			get { return GetValue<bool>(PopupBaseEdit.IsPopupOpenProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.IsPopupOpenProperty, value); }
		}
		[Category("Common Properties"), DXTypedStyleDescription(typeof(PopupBaseEdit), "IsPopupOpen")]
		public MarkupExtension IsPopupOpen_Source {
			get { return GetSource_(PopupBaseEdit.IsPopupOpenProperty); }
			set { SetSource(PopupBaseEdit.IsPopupOpenProperty, value); }
		}
		/// <summary>
		/// Browsable(false) is set on both members of each template pair, so neither the value nor
		/// its source appears in the designer property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupBottomAreaTemplate"), Browsable(false)]
		public ControlTemplate PopupBottomAreaTemplate {
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupBottomAreaTemplateProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupBottomAreaTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupBottomAreaTemplate"), Browsable(false)]
		public MarkupExtension PopupBottomAreaTemplate_Source {
			get { return GetSource_(PopupBaseEdit.PopupBottomAreaTemplateProperty); }
			set { SetSource(PopupBaseEdit.PopupBottomAreaTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupContentContainerTemplate"), Browsable(false)]
		public ControlTemplate PopupContentContainerTemplate {
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupContentContainerTemplateProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupContentContainerTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupContentContainerTemplate"), Browsable(false)]
		public MarkupExtension PopupContentContainerTemplate_Source {
			get { return GetSource_(PopupBaseEdit.PopupContentContainerTemplateProperty); }
			set { SetSource(PopupBaseEdit.PopupContentContainerTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupContentTemplate")]
		public ControlTemplate PopupContentTemplate {
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupContentTemplateProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupContentTemplate")]
		public MarkupExtension PopupContentTemplate_Source {
			get { return GetSource_(PopupBaseEdit.PopupContentTemplateProperty); }
			set { SetSource(PopupBaseEdit.PopupContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupFooterButtons"), Category("Behavior")]
		public PopupFooterButtons? PopupFooterButtons {
			// The property shares its name with the PopupFooterButtons type. Inside the getter, C#
			// resolves PopupFooterButtons? as the nullable enum type and not as this property.
			get { return GetValue<PopupFooterButtons?>(PopupBaseEdit.PopupFooterButtonsProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupFooterButtonsProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupFooterButtons")]
		public MarkupExtension PopupFooterButtons_Source {
			get { return GetSource_(PopupBaseEdit.PopupFooterButtonsProperty); }
			set { SetSource(PopupBaseEdit.PopupFooterButtonsProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupHeight")]
		public double PopupHeight {
			// The size properties use plain double, so their getters cannot return null, unlike
			// the nullable bool and enum properties in this class.
			get { return GetValue<double>(PopupBaseEdit.PopupHeightProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupHeightProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupHeight")]
		public MarkupExtension PopupHeight_Source {
			get { return GetSource_(PopupBaseEdit.PopupHeightProperty); }
			set { SetSource(PopupBaseEdit.PopupHeightProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMaxHeight")]
		public double PopupMaxHeight {
			// The Max and Min size members follow the same pattern as PopupHeight. Each pair
			// shares one field, so changing the field in one member only would split the value
			// from its source.
			get { return GetValue<double>(PopupBaseEdit.PopupMaxHeightProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupMaxHeightProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMaxHeight")]
		public MarkupExtension PopupMaxHeight_Source {
			get { return GetSource_(PopupBaseEdit.PopupMaxHeightProperty); }
			set { SetSource(PopupBaseEdit.PopupMaxHeightProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMaxWidth")]
		public double PopupMaxWidth {
			get { return GetValue<double>(PopupBaseEdit.PopupMaxWidthProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupMaxWidthProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMaxWidth")]
		public MarkupExtension PopupMaxWidth_Source {
			get { return GetSource_(PopupBaseEdit.PopupMaxWidthProperty); }
			set { SetSource(PopupBaseEdit.PopupMaxWidthProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMinHeight")]
		public double PopupMinHeight {
			get { return GetValue<double>(PopupBaseEdit.PopupMinHeightProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupMinHeightProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMinHeight")]
		public MarkupExtension PopupMinHeight_Source {
			get { return GetSource_(PopupBaseEdit.PopupMinHeightProperty); }
			set { SetSource(PopupBaseEdit.PopupMinHeightProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMinWidth")]
		public double PopupMinWidth {
			get { return GetValue<double>(PopupBaseEdit.PopupMinWidthProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupMinWidthProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupMinWidth")]
		public MarkupExtension PopupMinWidth_Source {
			get { return GetSource_(PopupBaseEdit.PopupMinWidthProperty); }
			set { SetSource(PopupBaseEdit.PopupMinWidthProperty, value); }
		}
		/// <summary>
		/// PopupTemplate is hidden from the designer grid, while PopupContentTemplate above, which
		/// is also a ControlTemplate, stays visible.
		/// </summary>
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupTemplate"), Browsable(false)]
		public ControlTemplate PopupTemplate {
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupTemplateProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupTemplate"), Browsable(false)]
		public MarkupExtension PopupTemplate_Source {
			get { return GetSource_(PopupBaseEdit.PopupTemplateProperty); }
			set { SetSource(PopupBaseEdit.PopupTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupTopAreaTemplate"), Browsable(false)]
		public ControlTemplate PopupTopAreaTemplate {
			get { return GetValue<ControlTemplate>(PopupBaseEdit.PopupTopAreaTemplateProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupTopAreaTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupTopAreaTemplate"), Browsable(false)]
		public MarkupExtension PopupTopAreaTemplate_Source {
			get { return GetSource_(PopupBaseEdit.PopupTopAreaTemplateProperty); }
			set { SetSource(PopupBaseEdit.PopupTopAreaTemplateProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupWidth")]
		public double PopupWidth {
			get { return GetValue<double>(PopupBaseEdit.PopupWidthProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.PopupWidthProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupWidth")]
		public MarkupExtension PopupWidth_Source {
			get { return GetSource_(PopupBaseEdit.PopupWidthProperty); }
			set { SetSource(PopupBaseEdit.PopupWidthProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(PopupBaseEdit), "ShowSizeGrip")]
		public bool? ShowSizeGrip {
			// ShowSizeGrip is a bool?, read and written like the other nullable bool settings, and
			// its "_Source" twin sits in the same Behavior category.
			get { return GetValue<bool?>(PopupBaseEdit.ShowSizeGripProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.ShowSizeGripProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(PopupBaseEdit), "ShowSizeGrip")]
		public MarkupExtension ShowSizeGrip_Source {
			get { return GetSource_(PopupBaseEdit.ShowSizeGripProperty); }
			set { SetSource(PopupBaseEdit.ShowSizeGripProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "StaysPopupOpen")]
		public bool? StaysPopupOpen {
			// StaysPopupOpen is the last value and source pair, and it has no category attribute.
			get { return GetValue<bool?>(PopupBaseEdit.StaysPopupOpenProperty, typeof(PopupBaseEdit)); }
			set { SetValue(PopupBaseEdit.StaysPopupOpenProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "StaysPopupOpen")]
		public MarkupExtension StaysPopupOpen_Source {
			get { return GetSource_(PopupBaseEdit.StaysPopupOpenProperty); }
			set { SetSource(PopupBaseEdit.StaysPopupOpenProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupClosed")]
		public event ClosePopupEventHandler PopupClosed { add { AddHandler(PopupBaseEdit.PopupClosedEvent, value); } remove { RemoveHandler(PopupBaseEdit.PopupClosedEvent, value); } }
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupClosing")]
		public event ClosePopupEventHandler PopupClosing { add { AddHandler(PopupBaseEdit.PopupClosingEvent, value); } remove { RemoveHandler(PopupBaseEdit.PopupClosingEvent, value); } }
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupOpened")]
		public event RoutedEventHandler PopupOpened { add { AddHandler(PopupBaseEdit.PopupOpenedEvent, value); } remove { RemoveHandler(PopupBaseEdit.PopupOpenedEvent, value); } }
		[DXTypedStyleDescription(typeof(PopupBaseEdit), "PopupOpening")]
		public event OpenPopupEventHandler PopupOpening { add { AddHandler(PopupBaseEdit.PopupOpeningEvent, value); } remove { RemoveHandler(PopupBaseEdit.PopupOpeningEvent, value); } }
	}
}
