/*
 * Declares strongly typed style and trigger classes for the map's controls: scroll buttons, zoom
 * trackbars, scale panel, overlay containers, multiscale images, print container and tooltip
 * panel. Each Style class names its control by overriding GetTargetType and exposes one CLR
 * property per styled dependency property. Each getter passes the dependency property and its
 * owner type to GetValue, and each setter passes the value to SetValue. Value properties on Style
 * classes have a twin ending in _Source that sends a MarkupExtension for the same dependency
 * property through GetSource_ and SetSource. TriggerExtension classes repeat the value properties
 * without _Source twins, and none of the classes declare fields.
 */
using DevExpress.Xpf.Map.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Input;
using System.Windows.Markup;
namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// Typed style for MapScrollButtons that adds only the Command property on top of what
	/// ControlStyle already offers.
	/// </summary>
	public class MapScrollButtonsStyle : ControlStyle {
		/// <summary>
		/// Returns the control class this style applies to; both Command properties below read and
		/// write MapScrollButtons.CommandProperty, so they address that same class.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(MapScrollButtons);
		}
		/// <summary>
		/// The attribute ties this property to the Command member of MapScrollButtons; the _Source
		/// twin below carries identical arguments, so both describe one styled property.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapScrollButtons), "Command")]
		public ICommand Command {
			// Passes the owner type along with the dependency property; this pattern repeats for
			// every value property in the file, with the generic argument matching the property's
			// declared type.
			get { return this.GetValue<ICommand>(MapScrollButtons.CommandProperty, typeof(MapScrollButtons)); }
			// Forwards the value as given, null included; no check or conversion happens here.
			set { SetValue(MapScrollButtons.CommandProperty, value); }
		}
		/// <summary>
		/// Lets Command be supplied as a MarkupExtension, for example a Binding written in XAML,
		/// instead of a concrete ICommand; it targets the same CommandProperty as the Command
		/// property above.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapScrollButtons), "Command")]
		public MarkupExtension Command_Source {
			// GetSource_ is keyed by the dependency property alone, without the owner type that
			// the GetValue calls receive.
			get { return GetSource_(MapScrollButtons.CommandProperty); }
			set { SetSource(MapScrollButtons.CommandProperty, value); }
		}
		/// <summary>
		/// An explicit public parameterless constructor, which XAML needs to create the object; it
		/// does no setup.
		/// </summary>
		public MapScrollButtonsStyle() {
		}
	}
	/// <summary>
	/// Trigger counterpart for MapScrollButtons; Command is typed as a plain ICommand and has no
	/// _Source twin, so this class offers no property that takes a markup extension for it.
	/// </summary>
	public class MapScrollButtonsTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(MapScrollButtons), "Command")]
		public ICommand Command {
			get { return this.GetValue<ICommand>(MapScrollButtons.CommandProperty, typeof(MapScrollButtons)); }
			set { SetValue(MapScrollButtons.CommandProperty, value); }
		}
		public MapScrollButtonsTriggerExtension() {
		}
	}
	/// <summary>
	/// Style for the scroll buttons' layout control; it declares only the target type, so every
	/// setter it offers comes from ControlStyle.
	/// </summary>
	public class MapScrollButtonsLayoutControlStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(MapScrollButtonsLayoutControl);
		}
		public MapScrollButtonsLayoutControlStyle() {
		}
	}
	/// <summary>
	/// Declares no properties of its own and relies entirely on ControlTriggerExtension.
	/// </summary>
	public class MapScrollButtonsLayoutControlTriggerExtension : ControlTriggerExtension {
		public MapScrollButtonsLayoutControlTriggerExtension() {
		}
	}
	/// <summary>
	/// Zoom trackbar style that the vertical and horizontal trackbar styles below inherit; it
	/// exposes Command, the two zoom bounds, Position, ZoomingStep and ZoomLevel, each with a
	/// _Source twin.
	/// </summary>
	public class MapZoomTrackbarStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(MapZoomTrackbar);
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "Command")]
		public ICommand Command {
			get { return this.GetValue<ICommand>(MapZoomTrackbar.CommandProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.CommandProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "Command")]
		public MarkupExtension Command_Source {
			get { return GetSource_(MapZoomTrackbar.CommandProperty); }
			set { SetSource(MapZoomTrackbar.CommandProperty, value); }
		}
		/// <summary>
		/// MaxZoomLevel and MinZoomLevel are typed int while ZoomLevel, Position and ZoomingStep
		/// are double, so the bounds are read with GetValue&lt;int&gt; and a style cannot express
		/// fractional limits through these properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "MaxZoomLevel")]
		public int MaxZoomLevel {
			get { return this.GetValue<int>(MapZoomTrackbar.MaxZoomLevelProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.MaxZoomLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "MaxZoomLevel")]
		public MarkupExtension MaxZoomLevel_Source {
			get { return GetSource_(MapZoomTrackbar.MaxZoomLevelProperty); }
			set { SetSource(MapZoomTrackbar.MaxZoomLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "MinZoomLevel")]
		public int MinZoomLevel {
			get { return this.GetValue<int>(MapZoomTrackbar.MinZoomLevelProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.MinZoomLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "MinZoomLevel")]
		public MarkupExtension MinZoomLevel_Source {
			get { return GetSource_(MapZoomTrackbar.MinZoomLevelProperty); }
			set { SetSource(MapZoomTrackbar.MinZoomLevelProperty, value); }
		}
		/// <summary>
		/// Position is a double on the trackbar; it differs from ToolTipPanel's Position further
		/// down, which is a Point on another dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "Position")]
		public double Position {
			get { return this.GetValue<double>(MapZoomTrackbar.PositionProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.PositionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "Position")]
		public MarkupExtension Position_Source {
			get { return GetSource_(MapZoomTrackbar.PositionProperty); }
			set { SetSource(MapZoomTrackbar.PositionProperty, value); }
		}
		/// <summary>
		/// ZoomingStep is stored as a double through ZoomingStepProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "ZoomingStep")]
		public double ZoomingStep {
			get { return this.GetValue<double>(MapZoomTrackbar.ZoomingStepProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.ZoomingStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "ZoomingStep")]
		public MarkupExtension ZoomingStep_Source {
			get { return GetSource_(MapZoomTrackbar.ZoomingStepProperty); }
			set { SetSource(MapZoomTrackbar.ZoomingStepProperty, value); }
		}
		/// <summary>
		/// ZoomLevel is a double, so a style can hold a value such as 3.5 even though the bounds
		/// above are whole numbers.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "ZoomLevel")]
		public double ZoomLevel {
			get { return this.GetValue<double>(MapZoomTrackbar.ZoomLevelProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.ZoomLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "ZoomLevel")]
		public MarkupExtension ZoomLevel_Source {
			get { return GetSource_(MapZoomTrackbar.ZoomLevelProperty); }
			set { SetSource(MapZoomTrackbar.ZoomLevelProperty, value); }
		}
		/// <summary>
		/// Needed by XAML to create the style; subclasses chain to it implicitly.
		/// </summary>
		public MapZoomTrackbarStyle() {
		}
	}
	/// <summary>
	/// Trigger counterpart with the same six value properties as the trackbar style, each typed
	/// identically, so a trigger and a style agree on the type of each zoom value.
	/// </summary>
	public class MapZoomTrackbarTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "Command")]
		public ICommand Command {
			get { return this.GetValue<ICommand>(MapZoomTrackbar.CommandProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.CommandProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "MaxZoomLevel")]
		public int MaxZoomLevel {
			get { return this.GetValue<int>(MapZoomTrackbar.MaxZoomLevelProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.MaxZoomLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "MinZoomLevel")]
		public int MinZoomLevel {
			get { return this.GetValue<int>(MapZoomTrackbar.MinZoomLevelProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.MinZoomLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "Position")]
		public double Position {
			get { return this.GetValue<double>(MapZoomTrackbar.PositionProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.PositionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "ZoomingStep")]
		public double ZoomingStep {
			get { return this.GetValue<double>(MapZoomTrackbar.ZoomingStepProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.ZoomingStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapZoomTrackbar), "ZoomLevel")]
		public double ZoomLevel {
			get { return this.GetValue<double>(MapZoomTrackbar.ZoomLevelProperty, typeof(MapZoomTrackbar)); }
			set { SetValue(MapZoomTrackbar.ZoomLevelProperty, value); }
		}
		public MapZoomTrackbarTriggerExtension() {
		}
	}
	/// <summary>
	/// Inherits all six zoom properties and their _Source twins and changes only the target type.
	/// The inherited accessors still use MapZoomTrackbar's dependency properties and owner type, so
	/// setting ZoomLevel here writes MapZoomTrackbar.ZoomLevelProperty.
	/// </summary>
	public class MapVerticalZoomTrackbarStyle : MapZoomTrackbarStyle {
		protected override Type GetTargetType() {
			return typeof(MapVerticalZoomTrackbar);
		}
		public MapVerticalZoomTrackbarStyle() {
		}
	}
	/// <summary>
	/// Adds nothing of its own; all zoom value properties come from
	/// MapZoomTrackbarTriggerExtension.
	/// </summary>
	public class MapVerticalZoomTrackbarTriggerExtension : MapZoomTrackbarTriggerExtension {
		public MapVerticalZoomTrackbarTriggerExtension() {
		}
	}
	/// <summary>
	/// Same arrangement as the vertical style: only the target type differs, and every zoom
	/// property is inherited from MapZoomTrackbarStyle.
	/// </summary>
	public class MapHorizontalZoomTrackbarStyle : MapZoomTrackbarStyle {
		protected override Type GetTargetType() {
			return typeof(MapHorizontalZoomTrackbar);
		}
		public MapHorizontalZoomTrackbarStyle() {
		}
	}
	/// <summary>
	/// Inherits every zoom value property from the trackbar trigger and declares none of its own.
	/// </summary>
	public class MapHorizontalZoomTrackbarTriggerExtension : MapZoomTrackbarTriggerExtension {
		public MapHorizontalZoomTrackbarTriggerExtension() {
		}
	}
	/// <summary>
	/// Derives from ButtonStyle rather than ControlStyle, so it gets the button setters and
	/// declares only its target type.
	/// </summary>
	public class MapZoomTrackbarButtonStyle : ButtonStyle {
		protected override Type GetTargetType() {
			return typeof(MapZoomTrackbarButton);
		}
		public MapZoomTrackbarButtonStyle() {
		}
	}
	/// <summary>
	/// Trigger for the trackbar button; all of its properties come from ButtonTriggerExtension.
	/// </summary>
	public class MapZoomTrackbarButtonTriggerExtension : ButtonTriggerExtension {
		public MapZoomTrackbarButtonTriggerExtension() {
		}
	}
	/// <summary>
	/// Style for the trackbar's layout control with only its target type declared.
	/// </summary>
	public class MapZoomTrackbarLayoutControlStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(MapZoomTrackbarLayoutControl);
		}
		public MapZoomTrackbarLayoutControlStyle() {
		}
	}
	/// <summary>
	/// Trigger for the trackbar layout control; it declares no properties.
	/// </summary>
	public class MapZoomTrackbarLayoutControlTriggerExtension : ControlTriggerExtension {
		public MapZoomTrackbarLayoutControlTriggerExtension() {
		}
	}
	/// <summary>
	/// Trigger whose only members are its constructor; every property it offers comes from
	/// ControlTriggerExtension.
	/// </summary>
	public class MapCoordinatesPanelLayoutControlTriggerExtension : ControlTriggerExtension {
		public MapCoordinatesPanelLayoutControlTriggerExtension() {
		}
	}
	/// <summary>
	/// Scale panel style exposing the kilometre and mile scale settings: a numeric scale, two bar
	/// widths, two captions and two visibility flags, each paired with a _Source twin.
	/// </summary>
	public class MapScalePanelStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(MapScalePanel);
		}
		/// <summary>
		/// KilometersScale is a double read through KilometersScaleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScale")]
		public double KilometersScale {
			get { return this.GetValue<double>(MapScalePanel.KilometersScaleProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.KilometersScaleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScale")]
		public MarkupExtension KilometersScale_Source {
			get { return GetSource_(MapScalePanel.KilometersScaleProperty); }
			set { SetSource(MapScalePanel.KilometersScaleProperty, value); }
		}
		/// <summary>
		/// The bar widths for kilometres and miles are separate double properties on their own
		/// dependency properties, so setting one leaves the other untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScaleBarWidth")]
		public double KilometersScaleBarWidth {
			get { return this.GetValue<double>(MapScalePanel.KilometersScaleBarWidthProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.KilometersScaleBarWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScaleBarWidth")]
		public MarkupExtension KilometersScaleBarWidth_Source {
			get { return GetSource_(MapScalePanel.KilometersScaleBarWidthProperty); }
			set { SetSource(MapScalePanel.KilometersScaleBarWidthProperty, value); }
		}
		/// <summary>
		/// Captions are strings, read with GetValue&lt;string&gt;; a null caption is forwarded as
		/// is.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScaleText")]
		public string KilometersScaleText {
			get { return this.GetValue<string>(MapScalePanel.KilometersScaleTextProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.KilometersScaleTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScaleText")]
		public MarkupExtension KilometersScaleText_Source {
			get { return GetSource_(MapScalePanel.KilometersScaleTextProperty); }
			set { SetSource(MapScalePanel.KilometersScaleTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "MilesScaleBarWidth")]
		public double MilesScaleBarWidth {
			get { return this.GetValue<double>(MapScalePanel.MilesScaleBarWidthProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.MilesScaleBarWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "MilesScaleBarWidth")]
		public MarkupExtension MilesScaleBarWidth_Source {
			get { return GetSource_(MapScalePanel.MilesScaleBarWidthProperty); }
			set { SetSource(MapScalePanel.MilesScaleBarWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "MilesScaleText")]
		public string MilesScaleText {
			get { return this.GetValue<string>(MapScalePanel.MilesScaleTextProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.MilesScaleTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "MilesScaleText")]
		public MarkupExtension MilesScaleText_Source {
			get { return GetSource_(MapScalePanel.MilesScaleTextProperty); }
			set { SetSource(MapScalePanel.MilesScaleTextProperty, value); }
		}
		/// <summary>
		/// ShowKilometersScale and ShowMilesScale are independent bool flags, so a style can show
		/// either scale, both or neither.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapScalePanel), "ShowKilometersScale")]
		public bool ShowKilometersScale {
			get { return this.GetValue<bool>(MapScalePanel.ShowKilometersScaleProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.ShowKilometersScaleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "ShowKilometersScale")]
		public MarkupExtension ShowKilometersScale_Source {
			get { return GetSource_(MapScalePanel.ShowKilometersScaleProperty); }
			set { SetSource(MapScalePanel.ShowKilometersScaleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "ShowMilesScale")]
		public bool ShowMilesScale {
			get { return this.GetValue<bool>(MapScalePanel.ShowMilesScaleProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.ShowMilesScaleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "ShowMilesScale")]
		public MarkupExtension ShowMilesScale_Source {
			get { return GetSource_(MapScalePanel.ShowMilesScaleProperty); }
			set { SetSource(MapScalePanel.ShowMilesScaleProperty, value); }
		}
		/// <summary>
		/// Parameterless constructor for XAML; it does nothing else.
		/// </summary>
		public MapScalePanelStyle() {
		}
	}
	/// <summary>
	/// Trigger counterpart carrying the same seven value properties with matching types, and no
	/// _Source twins.
	/// </summary>
	public class MapScalePanelTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScale")]
		public double KilometersScale {
			get { return this.GetValue<double>(MapScalePanel.KilometersScaleProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.KilometersScaleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScaleBarWidth")]
		public double KilometersScaleBarWidth {
			get { return this.GetValue<double>(MapScalePanel.KilometersScaleBarWidthProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.KilometersScaleBarWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "KilometersScaleText")]
		public string KilometersScaleText {
			get { return this.GetValue<string>(MapScalePanel.KilometersScaleTextProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.KilometersScaleTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "MilesScaleBarWidth")]
		public double MilesScaleBarWidth {
			get { return this.GetValue<double>(MapScalePanel.MilesScaleBarWidthProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.MilesScaleBarWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "MilesScaleText")]
		public string MilesScaleText {
			get { return this.GetValue<string>(MapScalePanel.MilesScaleTextProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.MilesScaleTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "ShowKilometersScale")]
		public bool ShowKilometersScale {
			get { return this.GetValue<bool>(MapScalePanel.ShowKilometersScaleProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.ShowKilometersScaleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MapScalePanel), "ShowMilesScale")]
		public bool ShowMilesScale {
			get { return this.GetValue<bool>(MapScalePanel.ShowMilesScaleProperty, typeof(MapScalePanel)); }
			set { SetValue(MapScalePanel.ShowMilesScaleProperty, value); }
		}
		public MapScalePanelTriggerExtension() {
		}
	}
	/// <summary>
	/// Style for the scale panel's layout control; only the target type is declared.
	/// </summary>
	public class MapScalePanelLayoutControlStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(MapScalePanelLayoutControl);
		}
		public MapScalePanelLayoutControlStyle() {
		}
	}
	/// <summary>
	/// Trigger for the scale panel layout control with no properties of its own.
	/// </summary>
	public class MapScalePanelLayoutControlTriggerExtension : ControlTriggerExtension {
		public MapScalePanelLayoutControlTriggerExtension() {
		}
	}
}
namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// Overlay style exposing Content typed as object, so any value, a UI element or plain data,
	/// can be stored through ContentProperty.
	/// </summary>
	public class OverlayPresentationControlStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(OverlayPresentationControl);
		}
		[DXTypedStyleDescription(typeof(OverlayPresentationControl), "Content")]
		public object Content {
			get { return this.GetValue<object>(OverlayPresentationControl.ContentProperty, typeof(OverlayPresentationControl)); }
			set { SetValue(OverlayPresentationControl.ContentProperty, value); }
		}
		/// <summary>
		/// Markup extension form of Content, written through the same ContentProperty as the value
		/// form above.
		/// </summary>
		[DXTypedStyleDescription(typeof(OverlayPresentationControl), "Content")]
		public MarkupExtension Content_Source {
			get { return GetSource_(OverlayPresentationControl.ContentProperty); }
			set { SetSource(OverlayPresentationControl.ContentProperty, value); }
		}
		public OverlayPresentationControlStyle() {
		}
	}
	/// <summary>
	/// Trigger form of the overlay's Content, also typed as object.
	/// </summary>
	public class OverlayPresentationControlTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(OverlayPresentationControl), "Content")]
		public object Content {
			get { return this.GetValue<object>(OverlayPresentationControl.ContentProperty, typeof(OverlayPresentationControl)); }
			set { SetValue(OverlayPresentationControl.ContentProperty, value); }
		}
		public OverlayPresentationControlTriggerExtension() {
		}
	}
	/// <summary>
	/// Derives from PanelStyle, so it offers panel setters and declares only the overlays panel as
	/// its target.
	/// </summary>
	public class MapOverlaysPanelStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(MapOverlaysPanel);
		}
		public MapOverlaysPanelStyle() {
		}
	}
	/// <summary>
	/// Trigger for the overlays panel; its properties all come from PanelTriggerExtension.
	/// </summary>
	public class MapOverlaysPanelTriggerExtension : PanelTriggerExtension {
		public MapOverlaysPanelTriggerExtension() {
		}
	}
	/// <summary>
	/// Derives from ItemsControlStyle and declares only its target type.
	/// </summary>
	public class OverlayItemsControlStyle : ItemsControlStyle {
		protected override Type GetTargetType() {
			return typeof(OverlayItemsControl);
		}
		public OverlayItemsControlStyle() {
		}
	}
	/// <summary>
	/// Trigger for the overlay items control with no properties of its own.
	/// </summary>
	public class OverlayItemsControlTriggerExtension : ItemsControlTriggerExtension {
		public OverlayItemsControlTriggerExtension() {
		}
	}
}
namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// Builds on MultiScaleImageBaseStyle and adds CacheOptions and MapKind for MultiScaleImage.
	/// </summary>
	public class MultiScaleImageStyle : MultiScaleImageBaseStyle {
		protected override Type GetTargetType() {
			return typeof(MultiScaleImage);
		}
		/// <summary>
		/// CacheOptions is read with GetValue&lt;CacheOptions&gt;, so the stored value is expected
		/// to be of that type.
		/// </summary>
		[DXTypedStyleDescription(typeof(MultiScaleImage), "CacheOptions")]
		public CacheOptions CacheOptions {
			get { return this.GetValue<CacheOptions>(MultiScaleImage.CacheOptionsProperty, typeof(MultiScaleImage)); }
			set { SetValue(MultiScaleImage.CacheOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MultiScaleImage), "CacheOptions")]
		public MarkupExtension CacheOptions_Source {
			get { return GetSource_(MultiScaleImage.CacheOptionsProperty); }
			set { SetSource(MultiScaleImage.CacheOptionsProperty, value); }
		}
		/// <summary>
		/// MapKind is typed as object, so this property does not restrict which kind value a style
		/// supplies.
		/// </summary>
		[DXTypedStyleDescription(typeof(MultiScaleImage), "MapKind")]
		public object MapKind {
			get { return this.GetValue<object>(MultiScaleImage.MapKindProperty, typeof(MultiScaleImage)); }
			set { SetValue(MultiScaleImage.MapKindProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MultiScaleImage), "MapKind")]
		public MarkupExtension MapKind_Source {
			get { return GetSource_(MultiScaleImage.MapKindProperty); }
			set { SetSource(MultiScaleImage.MapKindProperty, value); }
		}
		public MultiScaleImageStyle() {
		}
	}
	/// <summary>
	/// Trigger counterpart built on MultiScaleImageBaseTriggerExtension, adding the same two
	/// properties without _Source twins.
	/// </summary>
	public class MultiScaleImageTriggerExtension : MultiScaleImageBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(MultiScaleImage), "CacheOptions")]
		public CacheOptions CacheOptions {
			get { return this.GetValue<CacheOptions>(MultiScaleImage.CacheOptionsProperty, typeof(MultiScaleImage)); }
			set { SetValue(MultiScaleImage.CacheOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MultiScaleImage), "MapKind")]
		public object MapKind {
			get { return this.GetValue<object>(MultiScaleImage.MapKindProperty, typeof(MultiScaleImage)); }
			set { SetValue(MultiScaleImage.MapKindProperty, value); }
		}
		public MultiScaleImageTriggerExtension() {
		}
	}
	/// <summary>
	/// Style for the print container; only the target type is declared.
	/// </summary>
	public class PrintContainerStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(PrintContainer);
		}
		public PrintContainerStyle() {
		}
	}
	/// <summary>
	/// Trigger for the print container with no properties of its own.
	/// </summary>
	public class PrintContainerTriggerExtension : ControlTriggerExtension {
		public PrintContainerTriggerExtension() {
		}
	}
}
namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// Tooltip panel style whose Position is a Point, unlike the double Position of the zoom
	/// trackbar; the two use different dependency properties.
	/// </summary>
	public class ToolTipPanelStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(ToolTipPanel);
		}
		[DXTypedStyleDescription(typeof(ToolTipPanel), "Position")]
		public Point Position {
			get { return this.GetValue<Point>(ToolTipPanel.PositionProperty, typeof(ToolTipPanel)); }
			set { SetValue(ToolTipPanel.PositionProperty, value); }
		}
		/// <summary>
		/// Lets the tooltip position come from a MarkupExtension such as a Binding rather than a
		/// fixed Point.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToolTipPanel), "Position")]
		public MarkupExtension Position_Source {
			get { return GetSource_(ToolTipPanel.PositionProperty); }
			set { SetSource(ToolTipPanel.PositionProperty, value); }
		}
		public ToolTipPanelStyle() {
		}
	}
	/// <summary>
	/// Trigger counterpart exposing the tooltip Position as a Point.
	/// </summary>
	public class ToolTipPanelTriggerExtension : PanelTriggerExtension {
		[DXTypedStyleDescription(typeof(ToolTipPanel), "Position")]
		public Point Position {
			get { return this.GetValue<Point>(ToolTipPanel.PositionProperty, typeof(ToolTipPanel)); }
			set { SetValue(ToolTipPanel.PositionProperty, value); }
		}
		public ToolTipPanelTriggerExtension() {
		}
	}
}
namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// WMS image style on top of MultiScaleImageBaseStyle, adding a context provider and a
	/// WmsImage.
	/// </summary>
	public class MultiScaleWmsImageStyle : MultiScaleImageBaseStyle {
		protected override Type GetTargetType() {
			return typeof(MultiScaleWmsImage);
		}
		/// <summary>
		/// The provider is typed by its fully qualified interface name, IWmsContextProvider from
		/// DevExpress.Map.Native, which is not among this file's using directives.
		/// </summary>
		[DXTypedStyleDescription(typeof(MultiScaleWmsImage), "ContextProvider")]
		public DevExpress.Map.Native.IWmsContextProvider ContextProvider {
			get { return this.GetValue<DevExpress.Map.Native.IWmsContextProvider>(MultiScaleWmsImage.ContextProviderProperty, typeof(MultiScaleWmsImage)); }
			set { SetValue(MultiScaleWmsImage.ContextProviderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MultiScaleWmsImage), "ContextProvider")]
		public MarkupExtension ContextProvider_Source {
			get { return GetSource_(MultiScaleWmsImage.ContextProviderProperty); }
			set { SetSource(MultiScaleWmsImage.ContextProviderProperty, value); }
		}
		/// <summary>
		/// Image holds a WmsImage value through ImageProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(MultiScaleWmsImage), "Image")]
		public WmsImage Image {
			get { return this.GetValue<WmsImage>(MultiScaleWmsImage.ImageProperty, typeof(MultiScaleWmsImage)); }
			set { SetValue(MultiScaleWmsImage.ImageProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MultiScaleWmsImage), "Image")]
		public MarkupExtension Image_Source {
			get { return GetSource_(MultiScaleWmsImage.ImageProperty); }
			set { SetSource(MultiScaleWmsImage.ImageProperty, value); }
		}
		public MultiScaleWmsImageStyle() {
		}
	}
	/// <summary>
	/// Trigger counterpart with the same two properties, ContextProvider and Image, each without a
	/// _Source twin.
	/// </summary>
	public class MultiScaleWmsImageTriggerExtension : MultiScaleImageBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(MultiScaleWmsImage), "ContextProvider")]
		public DevExpress.Map.Native.IWmsContextProvider ContextProvider {
			get { return this.GetValue<DevExpress.Map.Native.IWmsContextProvider>(MultiScaleWmsImage.ContextProviderProperty, typeof(MultiScaleWmsImage)); }
			set { SetValue(MultiScaleWmsImage.ContextProviderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MultiScaleWmsImage), "Image")]
		public WmsImage Image {
			get { return this.GetValue<WmsImage>(MultiScaleWmsImage.ImageProperty, typeof(MultiScaleWmsImage)); }
			set { SetValue(MultiScaleWmsImage.ImageProperty, value); }
		}
		public MultiScaleWmsImageTriggerExtension() {
		}
	}
}
