/*
 * Supplies typed style and trigger wrappers for ColorPicker, ColorPickerDataContentPresenter and
 * TransparentBrushRectangle. Each style class overrides GetTargetType to name its control and
 * turns that control's dependency properties into plain properties: a setter stores a value
 * against the dependency property key through the inherited SetValue, and a getter reads it back
 * through GetValue along with the owner type. Style classes pair each value property with a
 * _Source property of type MarkupExtension, routed to SetSource and GetSource_ on the same key.
 * The trigger extensions carry value properties only, and the ColorPicker one adds members the
 * style lacks.
 */
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	/// <summary>
	/// Style for ColorPicker, derived from the control style base so the inherited control members
	/// come with it. Each of its six value properties has a _Source partner on the same key. It is
	/// also the only class here that exposes the ColorChanged routed event.
	/// </summary>
	public class ColorPickerStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Returns ColorPicker as the target type. Every dependency property key and owner type
		/// below also names ColorPicker, so this return value and those keys must be changed
		/// together.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(DevExpress.Xpf.Editors.Internal.ColorPicker);
		}
		/// <summary>
		/// The getter passes ColorProperty and typeof(ColorPicker) to GetValue&lt;Color&gt;. The
		/// setter casts the Color struct to object, which boxes it before SetValue receives it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "Color")]
		public System.Windows.Media.Color Color { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorProperty, (object)value); } }
		/// <summary>
		/// Color_Source addresses the same ColorProperty key as Color, but it goes through
		/// SetSource with a MarkupExtension such as a binding, not a literal Color. GetSource_
		/// reads the extension back. SetValue and SetSource, not these wrappers, decide what
		/// happens when both Color and Color_Source are assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "Color")]
		public System.Windows.Markup.MarkupExtension Color_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorProperty, value); } }
		/// <summary>
		/// ColorMode is read as a ColorPickerColorMode, and the setter casts it to object, the same
		/// way as the other value setters in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ColorMode")]
		public DevExpress.Xpf.Editors.Internal.ColorPickerColorMode ColorMode { get { return GetValue<DevExpress.Xpf.Editors.Internal.ColorPickerColorMode>(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorModeProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorModeProperty, (object)value); } }
		/// <summary>
		/// The _Source form of ColorMode lets a markup extension supply the mode through SetSource
		/// on ColorModeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ColorMode")]
		public System.Windows.Markup.MarkupExtension ColorMode_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorModeProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorModeProperty, value); } }
		/// <summary>
		/// DefaultColor uses its own key, DefaultColorProperty, which is separate from
		/// ColorProperty. Setting either one through these wrappers never writes the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "DefaultColor")]
		public System.Windows.Media.Color DefaultColor { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.ColorPicker.DefaultColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.DefaultColorProperty, (object)value); } }
		/// <summary>
		/// DefaultColor_Source shares DefaultColorProperty with DefaultColor and takes a
		/// MarkupExtension in place of a Color.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "DefaultColor")]
		public System.Windows.Markup.MarkupExtension DefaultColor_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.ColorPicker.DefaultColorProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.ColorPicker.DefaultColorProperty, value); } }
		/// <summary>
		/// EditMode is typed with DevExpress.Xpf.Editors.EditMode, which lives outside the Internal
		/// namespace. Its key is still owned by ColorPicker.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "EditMode")]
		public DevExpress.Xpf.Editors.EditMode EditMode { get { return GetValue<DevExpress.Xpf.Editors.EditMode>(DevExpress.Xpf.Editors.Internal.ColorPicker.EditModeProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.EditModeProperty, (object)value); } }
		/// <summary>
		/// EditMode_Source routes a MarkupExtension to SetSource on EditModeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "EditMode")]
		public System.Windows.Markup.MarkupExtension EditMode_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.ColorPicker.EditModeProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.ColorPicker.EditModeProperty, value); } }
		/// <summary>
		/// ShowDefaultColor and ShowEditors are bool wrappers. Assigning false still boxes the
		/// value and calls SetValue, while a property that is never assigned makes no SetValue call
		/// at all.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ShowDefaultColor")]
		public bool ShowDefaultColor { get { return GetValue<bool>(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowDefaultColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowDefaultColorProperty, (object)value); } }
		/// <summary>
		/// ShowDefaultColor_Source shares ShowDefaultColorProperty with the bool wrapper above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ShowDefaultColor")]
		public System.Windows.Markup.MarkupExtension ShowDefaultColor_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowDefaultColorProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowDefaultColorProperty, value); } }
		/// <summary>
		/// ShowEditors writes ShowEditorsProperty only. ActualShowEditors, which has its own key,
		/// appears only on the trigger extension.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ShowEditors")]
		public bool ShowEditors { get { return GetValue<bool>(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowEditorsProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowEditorsProperty, (object)value); } }
		/// <summary>
		/// ShowEditors_Source sends a MarkupExtension to the same ShowEditorsProperty key through
		/// SetSource.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ShowEditors")]
		public System.Windows.Markup.MarkupExtension ShowEditors_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowEditorsProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowEditorsProperty, value); } }
		/// <summary>
		/// ColorChanged keeps no delegate field. Its add and remove accessors forward each handler
		/// to the inherited AddHandler and RemoveHandler together with
		/// ColorPicker.ColorChangedEvent, so handler storage lives wherever those methods keep it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ColorChanged")]
		public event System.Windows.RoutedEventHandler ColorChanged { add { AddHandler(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorChangedEvent, value); } remove { RemoveHandler(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorChangedEvent, value); } }
	}
	/// <summary>
	/// Trigger wrapper for ColorPicker. It repeats the style's six value properties and adds six
	/// more: the Actual members, ColorViewModel and HSBColor. It has no _Source members, so these
	/// wrappers only take literal values.
	/// </summary>
	public class ColorPickerTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// Uses the same key and owner type as ColorPickerStyle.Color, so the style member and the
		/// trigger member address one dependency property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "Color")]
		public System.Windows.Media.Color Color { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ColorMode")]
		public DevExpress.Xpf.Editors.Internal.ColorPickerColorMode ColorMode { get { return GetValue<DevExpress.Xpf.Editors.Internal.ColorPickerColorMode>(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorModeProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorModeProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "DefaultColor")]
		public System.Windows.Media.Color DefaultColor { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.ColorPicker.DefaultColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.DefaultColorProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "EditMode")]
		public DevExpress.Xpf.Editors.EditMode EditMode { get { return GetValue<DevExpress.Xpf.Editors.EditMode>(DevExpress.Xpf.Editors.Internal.ColorPicker.EditModeProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.EditModeProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ShowDefaultColor")]
		public bool ShowDefaultColor { get { return GetValue<bool>(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowDefaultColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowDefaultColorProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ShowEditors")]
		public bool ShowEditors { get { return GetValue<bool>(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowEditorsProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ShowEditorsProperty, (object)value); } }
		/// <summary>
		/// ActualShowEditors uses a key that is distinct from ShowEditorsProperty. These wrappers
		/// keep no link between the two keys, so setting ShowEditors here does nothing to what this
		/// getter reads.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ActualShowEditors")]
		public bool ActualShowEditors { get { return GetValue<bool>(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualShowEditorsProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualShowEditorsProperty, (object)value); } }
		/// <summary>
		/// The X and Y thumb offsets are doubles that are boxed through the cast to object. Nothing
		/// here clamps or checks them, so a negative value or NaN passes straight to SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ActualXYThumbXOffset")]
		public double ActualXYThumbXOffset { get { return GetValue<double>(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualXYThumbXOffsetProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualXYThumbXOffsetProperty, (object)value); } }
		/// <summary>
		/// ActualXYThumbYOffset uses the same pattern as the X offset, with its own key,
		/// ActualXYThumbYOffsetProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ActualXYThumbYOffset")]
		public double ActualXYThumbYOffset { get { return GetValue<double>(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualXYThumbYOffsetProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualXYThumbYOffsetProperty, (object)value); } }
		/// <summary>
		/// ActualZThumbOffset is a single double, unlike the paired X and Y offsets above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ActualZThumbOffset")]
		public double ActualZThumbOffset { get { return GetValue<double>(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualZThumbOffsetProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ActualZThumbOffsetProperty, (object)value); } }
		/// <summary>
		/// ColorViewModel and HSBColor are the only setters in this class that pass value to
		/// SetValue with no explicit cast to object. ColorViewModel is read and written as a
		/// ColorBase.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "ColorViewModel")]
		public DevExpress.Xpf.Editors.Internal.ColorBase ColorViewModel { get { return GetValue<DevExpress.Xpf.Editors.Internal.ColorBase>(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorViewModelProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.ColorViewModelProperty, value); } }
		/// <summary>
		/// HSBColor is read with GetValue&lt;HSBColor&gt;. Only the trigger extension exposes it;
		/// ColorPickerStyle has no HSBColor member.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorPicker), "HSBColor")]
		public DevExpress.Xpf.Editors.Internal.HSBColor HSBColor { get { return GetValue<DevExpress.Xpf.Editors.Internal.HSBColor>(DevExpress.Xpf.Editors.Internal.ColorPicker.HSBColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorPicker)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorPicker.HSBColorProperty, value); } }
	}
	/// <summary>
	/// Style for ColorPickerDataContentPresenter that adds no properties of its own. Every settable
	/// member comes from DataContentPresenterStyle, and only the target type is overridden.
	/// </summary>
	public class ColorPickerDataContentPresenterStyle : DevExpress.Xpf.Core.TypedStyles.DataContentPresenterStyle {
		/// <summary>
		/// Points the inherited DataContentPresenterStyle members at
		/// ColorPickerDataContentPresenter.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(DevExpress.Xpf.Editors.Internal.ColorPickerDataContentPresenter);
		}
	}
	/// <summary>
	/// Empty trigger extension that adds nothing to DataContentPresenterTriggerExtension.
	/// </summary>
	public class ColorPickerDataContentPresenterTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DataContentPresenterTriggerExtension {
	}
	/// <summary>
	/// Style for TransparentBrushRectangle, derived from the content-control style base. It exposes
	/// four properties, two block sizes and two colors, and each one has a _Source partner.
	/// </summary>
	public class TransparentBrushRectangleStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		/// <summary>
		/// Returns TransparentBrushRectangle, which matches the owner type that every wrapper in
		/// this class passes to GetValue.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle);
		}
		/// <summary>
		/// BlockHeight and BlockWidth are separate doubles with separate keys. For example, setting
		/// BlockHeight to 4 makes one SetValue call on BlockHeightProperty and none on
		/// BlockWidthProperty, so the width keeps whatever value it already had.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "BlockHeight")]
		public double BlockHeight { get { return GetValue<double>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockHeightProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockHeightProperty, (object)value); } }
		/// <summary>
		/// BlockHeight_Source accepts a MarkupExtension for the height in place of a literal
		/// double, through SetSource on the same key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "BlockHeight")]
		public System.Windows.Markup.MarkupExtension BlockHeight_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockHeightProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockHeightProperty, value); } }
		/// <summary>
		/// BlockWidth is boxed and stored on BlockWidthProperty. Nothing here checks its range.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "BlockWidth")]
		public double BlockWidth { get { return GetValue<double>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockWidthProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockWidthProperty, (object)value); } }
		/// <summary>
		/// BlockWidth_Source sends a MarkupExtension to BlockWidthProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "BlockWidth")]
		public System.Windows.Markup.MarkupExtension BlockWidth_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockWidthProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockWidthProperty, value); } }
		/// <summary>
		/// DarkColor and LightColor are Color structs on separate keys. Nothing here orders them or
		/// requires them to differ.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "DarkColor")]
		public System.Windows.Media.Color DarkColor { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.DarkColorProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.DarkColorProperty, (object)value); } }
		/// <summary>
		/// DarkColor_Source shares DarkColorProperty with DarkColor.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "DarkColor")]
		public System.Windows.Markup.MarkupExtension DarkColor_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.DarkColorProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.DarkColorProperty, value); } }
		/// <summary>
		/// LightColor is boxed through the cast to object and stored on LightColorProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "LightColor")]
		public System.Windows.Media.Color LightColor { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.LightColorProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.LightColorProperty, (object)value); } }
		/// <summary>
		/// LightColor_Source takes a MarkupExtension for LightColorProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "LightColor")]
		public System.Windows.Markup.MarkupExtension LightColor_Source { get { return GetSource_(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.LightColorProperty); } set { SetSource(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.LightColorProperty, value); } }
	}
	/// <summary>
	/// Trigger extension for TransparentBrushRectangle. It has the same four value properties as
	/// the style and no _Source members.
	/// </summary>
	public class TransparentBrushRectangleTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
		/// <summary>
		/// The key and owner type match TransparentBrushRectangleStyle.BlockHeight, so both members
		/// address one dependency property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "BlockHeight")]
		public double BlockHeight { get { return GetValue<double>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockHeightProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockHeightProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "BlockWidth")]
		public double BlockWidth { get { return GetValue<double>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockWidthProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.BlockWidthProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "DarkColor")]
		public System.Windows.Media.Color DarkColor { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.DarkColorProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.DarkColorProperty, (object)value); } }
		/// <summary>
		/// LightColor has no _Source partner here, unlike in the style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle), "LightColor")]
		public System.Windows.Media.Color LightColor { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.LightColorProperty, typeof(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle)); } set { SetValue(DevExpress.Xpf.Editors.Internal.TransparentBrushRectangle.LightColorProperty, (object)value); } }
	}
}
