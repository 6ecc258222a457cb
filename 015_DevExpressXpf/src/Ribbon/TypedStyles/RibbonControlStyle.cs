/*
 * Wraps RibbonControl's dependency properties in a typed, strongly named style object, so a style
 * for the ribbon can be written as ordinary C# or XAML properties instead of loose setters. Nearly
 * every property comes as a pair on the same RibbonControl dependency property field. The typed
 * member reads through the base class's GetValue<T> and writes through SetValue. Its _Source twin
 * reads through GetSource_ and writes through SetSource, taking a MarkupExtension instead of a
 * literal value. The class stores nothing itself: every value, source and event handler is handed
 * to the inherited ControlStyle members. GetTargetType ties the whole object to RibbonControl.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Media;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Core;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Ribbon.TypedStyles {
	/// <summary>
	/// Holds no fields of its own. Each accessor forwards to an inherited ControlStyle method,
	/// keyed by a static dependency property field declared on RibbonControl. Adding a new property
	/// means copying the pair pattern: the typed member and the _Source member must name the same
	/// RibbonControl field. The description attribute must carry the same property name string.
	/// Otherwise the two halves of a pair would address different properties.
	/// </summary>
	public class RibbonControlStyle : ControlStyle {
		/// <summary>
		/// Overrides the base hook with RibbonControl. Every typed getter below also passes
		/// typeof(Ribbon.RibbonControl) as its second argument, so this override and those
		/// arguments name the same type. Inside this class, a type name such as
		/// Ribbon.RibbonControl binds to the DevExpress.Xpf.Ribbon namespace rather than to the
		/// property named Ribbon, because C# type-name lookup ignores properties.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(Ribbon.RibbonControl);
		}
		/// <summary>
		/// Typed half of the first pair. It exposes ActualHeaderBorderTemplate as a
		/// ControlTemplate. Like the other description attributes, this one records the target type
		/// and the property name as a string, and that string matches the C# member name without
		/// the _Source suffix.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ActualHeaderBorderTemplate")]
		public ControlTemplate ActualHeaderBorderTemplate
		{
			// Obtains the value by calling the inherited GetValue<ControlTemplate> with
			// RibbonControl's dependency property field and the target type. The cast to
			// ControlTemplate comes from the generic argument, so the declared property type and
			// the type argument must be changed together.
			get { return GetValue<ControlTemplate>(RibbonControl.ActualHeaderBorderTemplateProperty, typeof(Ribbon.RibbonControl)); }
			// Forwards the assigned template straight to SetValue under the same dependency
			// property field the getter reads. Reading back after a write therefore goes through
			// the same key.
			set { SetValue(RibbonControl.ActualHeaderBorderTemplateProperty, value); }
		}
		/// <summary>
		/// The _Source twin takes a MarkupExtension, such as a Binding or a resource reference in
		/// XAML, in place of a concrete ControlTemplate. It carries the same description attribute
		/// as the typed member, so both are described under one property name.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ActualHeaderBorderTemplate")]
		public MarkupExtension ActualHeaderBorderTemplate_Source
		{
			// Returns whatever GetSource_ reports for the dependency property field. It is typed
			// only as MarkupExtension, so callers that need a specific extension type must cast.
			get { return GetSource_(RibbonControl.ActualHeaderBorderTemplateProperty); }
			// Hands the markup extension to SetSource under the same key as the typed setter. Both
			// halves of the pair therefore write to one RibbonControl property.
			set { SetSource(RibbonControl.ActualHeaderBorderTemplateProperty, value); }
		}
		/// <summary>
		/// Combines EditorBrowsable(Never) with Browsable(false). The standard component-model
		/// attributes hide this member from code completion and from property grids, yet it remains
		/// public and callable. The same combination appears on the other Aero members and on
		/// DefaultTemplate.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AeroBorderRibbonStyle")]
		[Browsable(false)]
		public RibbonStyle AeroBorderRibbonStyle
		{
			// Typed as RibbonStyle, the same type that the general RibbonStyle property near the
			// end uses. The value is fetched with GetValue<RibbonStyle> keyed on
			// AeroBorderRibbonStyleProperty, which is a separate dependency property from
			// RibbonStyleProperty.
			get { return GetValue<RibbonStyle>(RibbonControl.AeroBorderRibbonStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AeroBorderRibbonStyleProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AeroBorderRibbonStyle")]
		[Browsable(false)]
		public MarkupExtension AeroBorderRibbonStyle_Source
		{
			get { return GetSource_(RibbonControl.AeroBorderRibbonStyleProperty); }
			set { SetSource(RibbonControl.AeroBorderRibbonStyleProperty, value); }
		}
		/// <summary>
		/// A double keyed on AeroBorderTopOffsetProperty. Because double is a value type, this
		/// getter can never yield null. CollapsedRibbonAeroBorderTopOffset further down is a second
		/// double in the same family, but it carries only EditorBrowsable(Never) and not
		/// Browsable(false).
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AeroBorderTopOffset")]
		[Browsable(false)]
		public double AeroBorderTopOffset
		{
			get { return GetValue<double>(RibbonControl.AeroBorderTopOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AeroBorderTopOffsetProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AeroBorderTopOffset")]
		[Browsable(false)]
		public MarkupExtension AeroBorderTopOffset_Source
		{
			get { return GetSource_(RibbonControl.AeroBorderTopOffsetProperty); }
			set { SetSource(RibbonControl.AeroBorderTopOffsetProperty, value); }
		}
		/// <summary>
		/// A ControlTemplate stored under AeroTemplateProperty. It is hidden from editors by the
		/// same attribute pair as DefaultTemplate, and the two are held under separate keys. This
		/// class applies no choice between them; it only stores what is assigned.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AeroTemplate")]
		[Browsable(false)]
		public ControlTemplate AeroTemplate
		{
			get { return GetValue<ControlTemplate>(RibbonControl.AeroTemplateProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AeroTemplateProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AeroTemplate")]
		[Browsable(false)]
		public MarkupExtension AeroTemplate_Source
		{
			get { return GetSource_(RibbonControl.AeroTemplateProperty); }
			set { SetSource(RibbonControl.AeroTemplateProperty, value); }
		}
		/// <summary>
		/// A bool keyed on AllowCustomizationProperty. It is read with GetValue&lt;bool&gt;, so the
		/// result is always true or false and never null. In XAML it can be set with a literal
		/// string "True" or "False" on the typed member, or with a binding on
		/// AllowCustomization_Source.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowCustomization")]
		public bool AllowCustomization
		{
			get { return GetValue<bool>(RibbonControl.AllowCustomizationProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AllowCustomizationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowCustomization")]
		public MarkupExtension AllowCustomization_Source
		{
			get { return GetSource_(RibbonControl.AllowCustomizationProperty); }
			set { SetSource(RibbonControl.AllowCustomizationProperty, value); }
		}
		/// <summary>
		/// A bool keyed on AllowCustomizingDefaultGroupsProperty. It is stored independently of
		/// AllowCustomization: setting one here does not write the other, because each accessor
		/// names only its own dependency property field.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowCustomizingDefaultGroups")]
		public bool AllowCustomizingDefaultGroups
		{
			get { return GetValue<bool>(RibbonControl.AllowCustomizingDefaultGroupsProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AllowCustomizingDefaultGroupsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowCustomizingDefaultGroups")]
		public MarkupExtension AllowCustomizingDefaultGroups_Source
		{
			get { return GetSource_(RibbonControl.AllowCustomizingDefaultGroupsProperty); }
			set { SetSource(RibbonControl.AllowCustomizingDefaultGroupsProperty, value); }
		}
		/// <summary>
		/// A bool stored under AllowKeyTipsProperty. KeyTipApplicationButton further down is a
		/// separate string property; this wrapper does not link the two.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowKeyTips")]
		public bool AllowKeyTips
		{
			get { return GetValue<bool>(RibbonControl.AllowKeyTipsProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AllowKeyTipsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowKeyTips")]
		public MarkupExtension AllowKeyTips_Source
		{
			get { return GetSource_(RibbonControl.AllowKeyTipsProperty); }
			set { SetSource(RibbonControl.AllowKeyTipsProperty, value); }
		}
		/// <summary>
		/// A bool keyed on AllowMinimizeRibbonProperty. IsMinimized and
		/// MinimizationButtonVisibility further down are distinct dependency properties, and each
		/// is read and written only through its own field.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowMinimizeRibbon")]
		public bool AllowMinimizeRibbon
		{
			get { return GetValue<bool>(RibbonControl.AllowMinimizeRibbonProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AllowMinimizeRibbonProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowMinimizeRibbon")]
		public MarkupExtension AllowMinimizeRibbon_Source
		{
			get { return GetSource_(RibbonControl.AllowMinimizeRibbonProperty); }
			set { SetSource(RibbonControl.AllowMinimizeRibbonProperty, value); }
		}
		/// <summary>
		/// A bool keyed on AllowRibbonNavigationFromEditorOnTabPressProperty, following the same
		/// GetValue&lt;bool&gt; and SetValue pattern as the other flags.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowRibbonNavigationFromEditorOnTabPress")]
		public bool AllowRibbonNavigationFromEditorOnTabPress
		{
			get { return GetValue<bool>(RibbonControl.AllowRibbonNavigationFromEditorOnTabPressProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AllowRibbonNavigationFromEditorOnTabPressProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowRibbonNavigationFromEditorOnTabPress")]
		public MarkupExtension AllowRibbonNavigationFromEditorOnTabPress_Source
		{
			get { return GetSource_(RibbonControl.AllowRibbonNavigationFromEditorOnTabPressProperty); }
			set { SetSource(RibbonControl.AllowRibbonNavigationFromEditorOnTabPressProperty, value); }
		}
		/// <summary>
		/// The first of three Style members for the 2007 application button. The plain and InPopup
		/// variants carry Browsable(false), while the InAeroWindow variant does not, so only the
		/// InAeroWindow one shows in property grids. None of the three uses EditorBrowsable, so all
		/// appear in code completion.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2007Style")]
		[Browsable(false)]
		public Style ApplicationButton2007Style
		{
			// Fetches a System.Windows.Style through GetValue<Style>. A Style assigned here is
			// handed over as the object reference passed in.
			get { return GetValue<Style>(RibbonControl.ApplicationButton2007StyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2007StyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2007Style")]
		[Browsable(false)]
		public MarkupExtension ApplicationButton2007Style_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButton2007StyleProperty); }
			set { SetSource(RibbonControl.ApplicationButton2007StyleProperty, value); }
		}
		/// <summary>
		/// Keyed on ApplicationButton2007StyleInAeroWindowProperty. Unlike its two 2007 siblings it
		/// has no Browsable attribute, so it appears in designers by default.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2007StyleInAeroWindow")]
		public Style ApplicationButton2007StyleInAeroWindow
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButton2007StyleInAeroWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2007StyleInAeroWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2007StyleInAeroWindow")]
		public MarkupExtension ApplicationButton2007StyleInAeroWindow_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButton2007StyleInAeroWindowProperty); }
			set { SetSource(RibbonControl.ApplicationButton2007StyleInAeroWindowProperty, value); }
		}
		/// <summary>
		/// The popup variant of the 2007 application button style, keyed on
		/// ApplicationButton2007StyleInPopupProperty and hidden from property grids by
		/// Browsable(false).
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2007StyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButton2007StyleInPopup
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButton2007StyleInPopupProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2007StyleInPopupProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2007StyleInPopup")]
		[Browsable(false)]
		public MarkupExtension ApplicationButton2007StyleInPopup_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButton2007StyleInPopupProperty); }
			set { SetSource(RibbonControl.ApplicationButton2007StyleInPopupProperty, value); }
		}
		/// <summary>
		/// One of two double offsets tied to the 2010 application button popup, each on its own
		/// dependency property. ApplicationButtonPopupHorizontalOffset and
		/// ApplicationButtonPopupVerticalOffset further down are a separate pair without the
		/// version number. Writing one offset leaves the other three untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010PopupHorizontalOffset")]
		[Browsable(false)]
		public double ApplicationButton2010PopupHorizontalOffset
		{
			get { return GetValue<double>(RibbonControl.ApplicationButton2010PopupHorizontalOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010PopupHorizontalOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010PopupHorizontalOffset")]
		[Browsable(false)]
		public MarkupExtension ApplicationButton2010PopupHorizontalOffset_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButton2010PopupHorizontalOffsetProperty); }
			set { SetSource(RibbonControl.ApplicationButton2010PopupHorizontalOffsetProperty, value); }
		}
		/// <summary>
		/// The vertical counterpart of the 2010 horizontal offset, read with GetValue&lt;double&gt;
		/// from ApplicationButton2010PopupVerticalOffsetProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010PopupVerticalOffset")]
		[Browsable(false)]
		public double ApplicationButton2010PopupVerticalOffset
		{
			get { return GetValue<double>(RibbonControl.ApplicationButton2010PopupVerticalOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010PopupVerticalOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010PopupVerticalOffset")]
		[Browsable(false)]
		public MarkupExtension ApplicationButton2010PopupVerticalOffset_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButton2010PopupVerticalOffsetProperty); }
			set { SetSource(RibbonControl.ApplicationButton2010PopupVerticalOffsetProperty, value); }
		}
		/// <summary>
		/// The 2010 application button Style, keyed on ApplicationButton2010StyleProperty. Unlike
		/// the 2007 set, there is no InAeroWindow variant here, only this one and an InPopup one.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010Style")]
		[Browsable(false)]
		public Style ApplicationButton2010Style
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButton2010StyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010StyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010Style")]
		[Browsable(false)]
		public MarkupExtension ApplicationButton2010Style_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButton2010StyleProperty); }
			set { SetSource(RibbonControl.ApplicationButton2010StyleProperty, value); }
		}
		/// <summary>
		/// Popup variant of the 2010 style, held under ApplicationButton2010StyleInPopupProperty
		/// and marked Browsable(false) like its plain sibling.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010StyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButton2010StyleInPopup
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButton2010StyleInPopupProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010StyleInPopupProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButton2010StyleInPopup")]
		[Browsable(false)]
		public MarkupExtension ApplicationButton2010StyleInPopup_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButton2010StyleInPopupProperty); }
			set { SetSource(RibbonControl.ApplicationButton2010StyleInPopupProperty, value); }
		}
		/// <summary>
		/// An ImageSource stored under ApplicationButtonLargeIconProperty. Any WPF ImageSource
		/// subclass, such as a BitmapImage, is accepted, and the _Source member lets a resource
		/// reference supply it. The small icon further down is a separate property, so setting one
		/// does not fill the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonLargeIcon")]
		public ImageSource ApplicationButtonLargeIcon
		{
			get { return GetValue<ImageSource>(RibbonControl.ApplicationButtonLargeIconProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonLargeIconProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonLargeIcon")]
		public MarkupExtension ApplicationButtonLargeIcon_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonLargeIconProperty); }
			set { SetSource(RibbonControl.ApplicationButtonLargeIconProperty, value); }
		}
		/// <summary>
		/// OfficeSlim Style for the application button, keyed on
		/// ApplicationButtonOfficeSlimStyleProperty. It is paired with an InPopup variant,
		/// mirroring the 2010 and TabletOffice layouts.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonOfficeSlimStyle")]
		[Browsable(false)]
		public Style ApplicationButtonOfficeSlimStyle
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButtonOfficeSlimStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonOfficeSlimStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonOfficeSlimStyle")]
		[Browsable(false)]
		public MarkupExtension ApplicationButtonOfficeSlimStyle_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonOfficeSlimStyleProperty); }
			set { SetSource(RibbonControl.ApplicationButtonOfficeSlimStyleProperty, value); }
		}
		/// <summary>
		/// InPopup variant of the OfficeSlim style, stored under its own dependency property and
		/// hidden from property grids.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonOfficeSlimStyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButtonOfficeSlimStyleInPopup
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButtonOfficeSlimStyleInPopupProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonOfficeSlimStyleInPopupProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonOfficeSlimStyleInPopup")]
		[Browsable(false)]
		public MarkupExtension ApplicationButtonOfficeSlimStyleInPopup_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonOfficeSlimStyleInPopupProperty); }
			set { SetSource(RibbonControl.ApplicationButtonOfficeSlimStyleInPopupProperty, value); }
		}
		/// <summary>
		/// A horizontal popup offset with no version number in its name, distinct from the 2010
		/// offsets above. It is a double read through GetValue&lt;double&gt; from
		/// ApplicationButtonPopupHorizontalOffsetProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonPopupHorizontalOffset")]
		[Browsable(false)]
		public double ApplicationButtonPopupHorizontalOffset
		{
			get { return GetValue<double>(RibbonControl.ApplicationButtonPopupHorizontalOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonPopupHorizontalOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonPopupHorizontalOffset")]
		[Browsable(false)]
		public MarkupExtension ApplicationButtonPopupHorizontalOffset_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonPopupHorizontalOffsetProperty); }
			set { SetSource(RibbonControl.ApplicationButtonPopupHorizontalOffsetProperty, value); }
		}
		/// <summary>
		/// Vertical partner of the unversioned popup offset, stored independently under
		/// ApplicationButtonPopupVerticalOffsetProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonPopupVerticalOffset")]
		[Browsable(false)]
		public double ApplicationButtonPopupVerticalOffset
		{
			get { return GetValue<double>(RibbonControl.ApplicationButtonPopupVerticalOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonPopupVerticalOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonPopupVerticalOffset")]
		[Browsable(false)]
		public MarkupExtension ApplicationButtonPopupVerticalOffset_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonPopupVerticalOffsetProperty); }
			set { SetSource(RibbonControl.ApplicationButtonPopupVerticalOffsetProperty, value); }
		}
		/// <summary>
		/// Second ImageSource property, keyed on ApplicationButtonSmallIconProperty. Like the large
		/// icon, it is browsable and has no EditorBrowsable restriction.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonSmallIcon")]
		public ImageSource ApplicationButtonSmallIcon
		{
			get { return GetValue<ImageSource>(RibbonControl.ApplicationButtonSmallIconProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonSmallIconProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonSmallIcon")]
		public MarkupExtension ApplicationButtonSmallIcon_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonSmallIconProperty); }
			set { SetSource(RibbonControl.ApplicationButtonSmallIconProperty, value); }
		}
		/// <summary>
		/// TabletOffice Style for the application button, one of four style families (2007, 2010,
		/// OfficeSlim, TabletOffice). Each family is stored under its own keys, and this class
		/// picks none of them.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonTabletOfficeStyle")]
		[Browsable(false)]
		public Style ApplicationButtonTabletOfficeStyle
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButtonTabletOfficeStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonTabletOfficeStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonTabletOfficeStyle")]
		[Browsable(false)]
		public MarkupExtension ApplicationButtonTabletOfficeStyle_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonTabletOfficeStyleProperty); }
			set { SetSource(RibbonControl.ApplicationButtonTabletOfficeStyleProperty, value); }
		}
		/// <summary>
		/// InPopup variant of the TabletOffice style, keyed on
		/// ApplicationButtonTabletOfficeStyleInPopupProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonTabletOfficeStyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButtonTabletOfficeStyleInPopup
		{
			get { return GetValue<Style>(RibbonControl.ApplicationButtonTabletOfficeStyleInPopupProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonTabletOfficeStyleInPopupProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonTabletOfficeStyleInPopup")]
		[Browsable(false)]
		public MarkupExtension ApplicationButtonTabletOfficeStyleInPopup_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonTabletOfficeStyleInPopupProperty); }
			set { SetSource(RibbonControl.ApplicationButtonTabletOfficeStyleInPopupProperty, value); }
		}
		/// <summary>
		/// A string keyed on ApplicationButtonTextProperty. Because string is a reference type, the
		/// getter can return null when GetValue&lt;string&gt; yields null.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonText")]
		public string ApplicationButtonText
		{
			get { return GetValue<string>(RibbonControl.ApplicationButtonTextProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationButtonText")]
		public MarkupExtension ApplicationButtonText_Source
		{
			get { return GetSource_(RibbonControl.ApplicationButtonTextProperty); }
			set { SetSource(RibbonControl.ApplicationButtonTextProperty, value); }
		}
		/// <summary>
		/// Typed as DependencyObject, so any WPF dependency object can be assigned here, not only
		/// one specific menu class. The ApplicationMenuChanged event at the end of the class uses
		/// RoutedValueChangedEventHandler&lt;DependencyObject&gt;, which matches this property's
		/// type.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenu")]
		public DependencyObject ApplicationMenu
		{
			get { return GetValue<DependencyObject>(RibbonControl.ApplicationMenuProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenu")]
		public MarkupExtension ApplicationMenu_Source
		{
			get { return GetSource_(RibbonControl.ApplicationMenuProperty); }
			set { SetSource(RibbonControl.ApplicationMenuProperty, value); }
		}
		/// <summary>
		/// The first of four double offsets for the application menu: a horizontal and a vertical
		/// one, each with an InAeroWindow counterpart. All four are Browsable(false) and sit on
		/// separate dependency properties, so changing one leaves the others as they were.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuHorizontalOffset")]
		[Browsable(false)]
		public double ApplicationMenuHorizontalOffset
		{
			get { return GetValue<double>(RibbonControl.ApplicationMenuHorizontalOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuHorizontalOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuHorizontalOffset")]
		[Browsable(false)]
		public MarkupExtension ApplicationMenuHorizontalOffset_Source
		{
			get { return GetSource_(RibbonControl.ApplicationMenuHorizontalOffsetProperty); }
			set { SetSource(RibbonControl.ApplicationMenuHorizontalOffsetProperty, value); }
		}
		/// <summary>
		/// Aero-window variant of the horizontal menu offset, read from
		/// ApplicationMenuHorizontalOffsetInAeroWindowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuHorizontalOffsetInAeroWindow")]
		[Browsable(false)]
		public double ApplicationMenuHorizontalOffsetInAeroWindow
		{
			get { return GetValue<double>(RibbonControl.ApplicationMenuHorizontalOffsetInAeroWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuHorizontalOffsetInAeroWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuHorizontalOffsetInAeroWindow")]
		[Browsable(false)]
		public MarkupExtension ApplicationMenuHorizontalOffsetInAeroWindow_Source
		{
			get { return GetSource_(RibbonControl.ApplicationMenuHorizontalOffsetInAeroWindowProperty); }
			set { SetSource(RibbonControl.ApplicationMenuHorizontalOffsetInAeroWindowProperty, value); }
		}
		/// <summary>
		/// Vertical menu offset for the non-Aero case, keyed on
		/// ApplicationMenuVerticalOffsetProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuVerticalOffset")]
		[Browsable(false)]
		public double ApplicationMenuVerticalOffset
		{
			get { return GetValue<double>(RibbonControl.ApplicationMenuVerticalOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuVerticalOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuVerticalOffset")]
		[Browsable(false)]
		public MarkupExtension ApplicationMenuVerticalOffset_Source
		{
			get { return GetSource_(RibbonControl.ApplicationMenuVerticalOffsetProperty); }
			set { SetSource(RibbonControl.ApplicationMenuVerticalOffsetProperty, value); }
		}
		/// <summary>
		/// Aero-window variant of the vertical menu offset. It completes the set of four, keyed on
		/// ApplicationMenuVerticalOffsetInAeroWindowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuVerticalOffsetInAeroWindow")]
		[Browsable(false)]
		public double ApplicationMenuVerticalOffsetInAeroWindow
		{
			get { return GetValue<double>(RibbonControl.ApplicationMenuVerticalOffsetInAeroWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuVerticalOffsetInAeroWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuVerticalOffsetInAeroWindow")]
		[Browsable(false)]
		public MarkupExtension ApplicationMenuVerticalOffsetInAeroWindow_Source
		{
			get { return GetSource_(RibbonControl.ApplicationMenuVerticalOffsetInAeroWindowProperty); }
			set { SetSource(RibbonControl.ApplicationMenuVerticalOffsetInAeroWindowProperty, value); }
		}
		/// <summary>
		/// A bool keyed on AsyncMergingEnabledProperty. SelectedPageOnMerging and MDIMergeStyle
		/// further down are separate merge-related properties with their own keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AsyncMergingEnabled")]
		public bool AsyncMergingEnabled
		{
			get { return GetValue<bool>(RibbonControl.AsyncMergingEnabledProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AsyncMergingEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AsyncMergingEnabled")]
		public MarkupExtension AsyncMergingEnabled_Source
		{
			get { return GetSource_(RibbonControl.AsyncMergingEnabledProperty); }
			set { SetSource(RibbonControl.AsyncMergingEnabledProperty, value); }
		}
		/// <summary>
		/// Typed as bool rather than as an enumeration, so through this wrapper it can only be
		/// switched on or off. It is read with GetValue&lt;bool&gt; from AutoHideModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AutoHideMode")]
		public bool AutoHideMode
		{
			get { return GetValue<bool>(RibbonControl.AutoHideModeProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AutoHideModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AutoHideMode")]
		public MarkupExtension AutoHideMode_Source
		{
			get { return GetSource_(RibbonControl.AutoHideModeProperty); }
			set { SetSource(RibbonControl.AutoHideModeProperty, value); }
		}
		/// <summary>
		/// One of three double spacing values, with ColumnIndent and RowIndent further down. Each
		/// maps to its own dependency property, and all three are browsable.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ButtonGroupsIndent")]
		public double ButtonGroupsIndent
		{
			get { return GetValue<double>(RibbonControl.ButtonGroupsIndentProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ButtonGroupsIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ButtonGroupsIndent")]
		public MarkupExtension ButtonGroupsIndent_Source
		{
			get { return GetSource_(RibbonControl.ButtonGroupsIndentProperty); }
			set { SetSource(RibbonControl.ButtonGroupsIndentProperty, value); }
		}
		/// <summary>
		/// A System.Windows.VerticalAlignment. The WPF enumeration has Top, Center, Bottom and
		/// Stretch, so a XAML value such as "Center" converts to that member. It is hidden from
		/// property grids.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ButtonGroupVertAlign")]
		[Browsable(false)]
		public VerticalAlignment ButtonGroupVertAlign
		{
			get { return GetValue<VerticalAlignment>(RibbonControl.ButtonGroupVertAlignProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ButtonGroupVertAlignProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ButtonGroupVertAlign")]
		[Browsable(false)]
		public MarkupExtension ButtonGroupVertAlign_Source
		{
			get { return GetSource_(RibbonControl.ButtonGroupVertAlignProperty); }
			set { SetSource(RibbonControl.ButtonGroupVertAlignProperty, value); }
		}
		/// <summary>
		/// Typed as object, so any value compiles here. PageHeaderItemLinksSource and
		/// ToolbarItemLinksSource, by contrast, require an IEnumerable at compile time. The wrapper
		/// forwards the object to SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoriesSource")]
		public object CategoriesSource
		{
			get { return GetValue<object>(RibbonControl.CategoriesSourceProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.CategoriesSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoriesSource")]
		public MarkupExtension CategoriesSource_Source
		{
			get { return GetSource_(RibbonControl.CategoriesSourceProperty); }
			set { SetSource(RibbonControl.CategoriesSourceProperty, value); }
		}
		/// <summary>
		/// First of the category trio: Style, DataTemplate and DataTemplateSelector. Each member of
		/// the trio is stored under its own RibbonControl key, and this class sets no precedence
		/// among them.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoryStyle")]
		public Style CategoryStyle
		{
			get { return GetValue<Style>(RibbonControl.CategoryStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.CategoryStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoryStyle")]
		public MarkupExtension CategoryStyle_Source
		{
			get { return GetSource_(RibbonControl.CategoryStyleProperty); }
			set { SetSource(RibbonControl.CategoryStyleProperty, value); }
		}
		/// <summary>
		/// The DataTemplate of the category trio, read via GetValue&lt;DataTemplate&gt; from
		/// CategoryTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoryTemplate")]
		public DataTemplate CategoryTemplate
		{
			get { return GetValue<DataTemplate>(RibbonControl.CategoryTemplateProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.CategoryTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoryTemplate")]
		public MarkupExtension CategoryTemplate_Source
		{
			get { return GetSource_(RibbonControl.CategoryTemplateProperty); }
			set { SetSource(RibbonControl.CategoryTemplateProperty, value); }
		}
		/// <summary>
		/// A DataTemplateSelector, the WPF type whose SelectTemplate method picks a template per
		/// item. It is stored under CategoryTemplateSelectorProperty next to the fixed
		/// CategoryTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoryTemplateSelector")]
		public DataTemplateSelector CategoryTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(RibbonControl.CategoryTemplateSelectorProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.CategoryTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CategoryTemplateSelector")]
		public MarkupExtension CategoryTemplateSelector_Source
		{
			get { return GetSource_(RibbonControl.CategoryTemplateSelectorProperty); }
			set { SetSource(RibbonControl.CategoryTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Carries EditorBrowsable(Never) but not Browsable(false). Code completion hides it while
		/// a property grid can still list it, which is a different visibility from
		/// AeroBorderTopOffset even though both are doubles.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CollapsedRibbonAeroBorderTopOffset")]
		public double CollapsedRibbonAeroBorderTopOffset
		{
			get { return GetValue<double>(RibbonControl.CollapsedRibbonAeroBorderTopOffsetProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.CollapsedRibbonAeroBorderTopOffsetProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "CollapsedRibbonAeroBorderTopOffset")]
		public MarkupExtension CollapsedRibbonAeroBorderTopOffset_Source
		{
			get { return GetSource_(RibbonControl.CollapsedRibbonAeroBorderTopOffsetProperty); }
			set { SetSource(RibbonControl.CollapsedRibbonAeroBorderTopOffsetProperty, value); }
		}
		/// <summary>
		/// A double keyed on ColumnIndentProperty; the middle member of the three indent values.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ColumnIndent")]
		public double ColumnIndent
		{
			get { return GetValue<double>(RibbonControl.ColumnIndentProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ColumnIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ColumnIndent")]
		public MarkupExtension ColumnIndent_Source
		{
			get { return GetSource_(RibbonControl.ColumnIndentProperty); }
			set { SetSource(RibbonControl.ColumnIndentProperty, value); }
		}
		/// <summary>
		/// A ControlTemplate hidden from both code completion and property grids, like
		/// AeroTemplate. The two templates have separate keys, so assigning one does not clear or
		/// replace the other.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "DefaultTemplate")]
		[Browsable(false)]
		public ControlTemplate DefaultTemplate
		{
			get { return GetValue<ControlTemplate>(RibbonControl.DefaultTemplateProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.DefaultTemplateProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "DefaultTemplate")]
		[Browsable(false)]
		public MarkupExtension DefaultTemplate_Source
		{
			get { return GetSource_(RibbonControl.DefaultTemplateProperty); }
			set { SetSource(RibbonControl.DefaultTemplateProperty, value); }
		}
		/// <summary>
		/// A Style for group captions, marked Browsable(false). The page caption text styles
		/// further down (Hover, Normal, Selected) are separate keys, and only the Selected one
		/// shares this attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "GroupCaptionTextStyle")]
		[Browsable(false)]
		public Style GroupCaptionTextStyle
		{
			get { return GetValue<Style>(RibbonControl.GroupCaptionTextStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.GroupCaptionTextStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "GroupCaptionTextStyle")]
		[Browsable(false)]
		public MarkupExtension GroupCaptionTextStyle_Source
		{
			get { return GetSource_(RibbonControl.GroupCaptionTextStyleProperty); }
			set { SetSource(RibbonControl.GroupCaptionTextStyleProperty, value); }
		}
		/// <summary>
		/// One of three header border templates, together with ActualHeaderBorderTemplate at the
		/// top and StandaloneHeaderBorderTemplate further down. This one and the standalone one are
		/// Browsable(false); the Actual one is browsable.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderBorderTemplateInRibbonWindow")]
		[Browsable(false)]
		public ControlTemplate HeaderBorderTemplateInRibbonWindow
		{
			get { return GetValue<ControlTemplate>(RibbonControl.HeaderBorderTemplateInRibbonWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderBorderTemplateInRibbonWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderBorderTemplateInRibbonWindow")]
		[Browsable(false)]
		public MarkupExtension HeaderBorderTemplateInRibbonWindow_Source
		{
			get { return GetSource_(RibbonControl.HeaderBorderTemplateInRibbonWindowProperty); }
			set { SetSource(RibbonControl.HeaderBorderTemplateInRibbonWindowProperty, value); }
		}
		/// <summary>
		/// Starts a run of eight Browsable(false) Style members for the header QAT container. There
		/// are three 2007 variants (plain, InAeroWindow, InRibbonWindow), three matching 2010
		/// variants, and two WithoutApplicationIcon variants. Each is written and read under its
		/// own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2007ContainerStyle")]
		[Browsable(false)]
		public Style HeaderQAT2007ContainerStyle
		{
			get { return GetValue<Style>(RibbonControl.HeaderQAT2007ContainerStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2007ContainerStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2007ContainerStyle")]
		[Browsable(false)]
		public MarkupExtension HeaderQAT2007ContainerStyle_Source
		{
			get { return GetSource_(RibbonControl.HeaderQAT2007ContainerStyleProperty); }
			set { SetSource(RibbonControl.HeaderQAT2007ContainerStyleProperty, value); }
		}
		/// <summary>
		/// 2007 container style for the Aero-window case, keyed on
		/// HeaderQAT2007ContainerStyleInAeroWindowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2007ContainerStyleInAeroWindow")]
		[Browsable(false)]
		public Style HeaderQAT2007ContainerStyleInAeroWindow
		{
			get { return GetValue<Style>(RibbonControl.HeaderQAT2007ContainerStyleInAeroWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2007ContainerStyleInAeroWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2007ContainerStyleInAeroWindow")]
		[Browsable(false)]
		public MarkupExtension HeaderQAT2007ContainerStyleInAeroWindow_Source
		{
			get { return GetSource_(RibbonControl.HeaderQAT2007ContainerStyleInAeroWindowProperty); }
			set { SetSource(RibbonControl.HeaderQAT2007ContainerStyleInAeroWindowProperty, value); }
		}
		/// <summary>
		/// 2007 container style for the ribbon-window case. It completes the 2007 trio alongside
		/// the plain and Aero variants.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2007ContainerStyleInRibbonWindow")]
		[Browsable(false)]
		public Style HeaderQAT2007ContainerStyleInRibbonWindow
		{
			get { return GetValue<Style>(RibbonControl.HeaderQAT2007ContainerStyleInRibbonWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2007ContainerStyleInRibbonWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2007ContainerStyleInRibbonWindow")]
		[Browsable(false)]
		public MarkupExtension HeaderQAT2007ContainerStyleInRibbonWindow_Source
		{
			get { return GetSource_(RibbonControl.HeaderQAT2007ContainerStyleInRibbonWindowProperty); }
			set { SetSource(RibbonControl.HeaderQAT2007ContainerStyleInRibbonWindowProperty, value); }
		}
		/// <summary>
		/// Plain 2010 container style, mirroring HeaderQAT2007ContainerStyle under its own 2010
		/// key.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2010ContainerStyle")]
		[Browsable(false)]
		public Style HeaderQAT2010ContainerStyle
		{
			get { return GetValue<Style>(RibbonControl.HeaderQAT2010ContainerStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2010ContainerStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2010ContainerStyle")]
		[Browsable(false)]
		public MarkupExtension HeaderQAT2010ContainerStyle_Source
		{
			get { return GetSource_(RibbonControl.HeaderQAT2010ContainerStyleProperty); }
			set { SetSource(RibbonControl.HeaderQAT2010ContainerStyleProperty, value); }
		}
		/// <summary>
		/// 2010 container style for the Aero-window case, read via GetValue&lt;Style&gt; from
		/// HeaderQAT2010ContainerStyleInAeroWindowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2010ContainerStyleInAeroWindow")]
		[Browsable(false)]
		public Style HeaderQAT2010ContainerStyleInAeroWindow
		{
			get { return GetValue<Style>(RibbonControl.HeaderQAT2010ContainerStyleInAeroWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2010ContainerStyleInAeroWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2010ContainerStyleInAeroWindow")]
		[Browsable(false)]
		public MarkupExtension HeaderQAT2010ContainerStyleInAeroWindow_Source
		{
			get { return GetSource_(RibbonControl.HeaderQAT2010ContainerStyleInAeroWindowProperty); }
			set { SetSource(RibbonControl.HeaderQAT2010ContainerStyleInAeroWindowProperty, value); }
		}
		/// <summary>
		/// 2010 container style for the ribbon-window case, the last of the versioned six.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2010ContainerStyleInRibbonWindow")]
		[Browsable(false)]
		public Style HeaderQAT2010ContainerStyleInRibbonWindow
		{
			get { return GetValue<Style>(RibbonControl.HeaderQAT2010ContainerStyleInRibbonWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2010ContainerStyleInRibbonWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQAT2010ContainerStyleInRibbonWindow")]
		[Browsable(false)]
		public MarkupExtension HeaderQAT2010ContainerStyleInRibbonWindow_Source
		{
			get { return GetSource_(RibbonControl.HeaderQAT2010ContainerStyleInRibbonWindowProperty); }
			set { SetSource(RibbonControl.HeaderQAT2010ContainerStyleInRibbonWindowProperty, value); }
		}
		/// <summary>
		/// A container style whose name carries no version number, keyed on
		/// HeaderQATContainerStyleWithoutAppIconInAeroWindowProperty. It is the Aero counterpart of
		/// the WithoutApplicationIcon style that follows, though the two names abbreviate the icon
		/// differently.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQATContainerStyleWithoutAppIconInAeroWindow")]
		[Browsable(false)]
		public Style HeaderQATContainerStyleWithoutAppIconInAeroWindow
		{
			get { return GetValue<Style>(RibbonControl.HeaderQATContainerStyleWithoutAppIconInAeroWindowProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQATContainerStyleWithoutAppIconInAeroWindowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQATContainerStyleWithoutAppIconInAeroWindow")]
		[Browsable(false)]
		public MarkupExtension HeaderQATContainerStyleWithoutAppIconInAeroWindow_Source
		{
			get { return GetSource_(RibbonControl.HeaderQATContainerStyleWithoutAppIconInAeroWindowProperty); }
			set { SetSource(RibbonControl.HeaderQATContainerStyleWithoutAppIconInAeroWindowProperty, value); }
		}
		/// <summary>
		/// Non-Aero member of the pair without an application icon, keyed on
		/// HeaderQATContainerStyleWithoutApplicationIconProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQATContainerStyleWithoutApplicationIcon")]
		[Browsable(false)]
		public Style HeaderQATContainerStyleWithoutApplicationIcon
		{
			get { return GetValue<Style>(RibbonControl.HeaderQATContainerStyleWithoutApplicationIconProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQATContainerStyleWithoutApplicationIconProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HeaderQATContainerStyleWithoutApplicationIcon")]
		[Browsable(false)]
		public MarkupExtension HeaderQATContainerStyleWithoutApplicationIcon_Source
		{
			get { return GetSource_(RibbonControl.HeaderQATContainerStyleWithoutApplicationIconProperty); }
			set { SetSource(RibbonControl.HeaderQATContainerStyleWithoutApplicationIconProperty, value); }
		}
		/// <summary>
		/// A bool keyed on HideEmptyGroupsProperty, read and written through the same
		/// GetValue&lt;bool&gt; and SetValue pattern as the other flags.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HideEmptyGroups")]
		public bool HideEmptyGroups
		{
			get { return GetValue<bool>(RibbonControl.HideEmptyGroupsProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HideEmptyGroupsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HideEmptyGroups")]
		public MarkupExtension HideEmptyGroups_Source
		{
			get { return GetSource_(RibbonControl.HideEmptyGroupsProperty); }
			set { SetSource(RibbonControl.HideEmptyGroupsProperty, value); }
		}
		/// <summary>
		/// First of three page caption text styles: Hover, Normal and Selected. Hover and Normal
		/// are browsable; Selected is marked Browsable(false). Each has its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HoverPageCaptionTextStyle")]
		public Style HoverPageCaptionTextStyle
		{
			get { return GetValue<Style>(RibbonControl.HoverPageCaptionTextStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.HoverPageCaptionTextStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "HoverPageCaptionTextStyle")]
		public MarkupExtension HoverPageCaptionTextStyle_Source
		{
			get { return GetSource_(RibbonControl.HoverPageCaptionTextStyleProperty); }
			set { SetSource(RibbonControl.HoverPageCaptionTextStyleProperty, value); }
		}
		/// <summary>
		/// A bool keyed on IsHeaderBorderVisibleProperty. It is stored apart from the three header
		/// border templates; the wrapper does not relate the flag to them.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "IsHeaderBorderVisible")]
		public bool IsHeaderBorderVisible
		{
			get { return GetValue<bool>(RibbonControl.IsHeaderBorderVisibleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.IsHeaderBorderVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "IsHeaderBorderVisible")]
		public MarkupExtension IsHeaderBorderVisible_Source
		{
			get { return GetSource_(RibbonControl.IsHeaderBorderVisibleProperty); }
			set { SetSource(RibbonControl.IsHeaderBorderVisibleProperty, value); }
		}
		/// <summary>
		/// A bool under IsHiddenRibbonCollapsedProperty, independent of IsMinimized and
		/// AutoHideMode in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "IsHiddenRibbonCollapsed")]
		public bool IsHiddenRibbonCollapsed
		{
			get { return GetValue<bool>(RibbonControl.IsHiddenRibbonCollapsedProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.IsHiddenRibbonCollapsedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "IsHiddenRibbonCollapsed")]
		public MarkupExtension IsHiddenRibbonCollapsed_Source
		{
			get { return GetSource_(RibbonControl.IsHiddenRibbonCollapsedProperty); }
			set { SetSource(RibbonControl.IsHiddenRibbonCollapsedProperty, value); }
		}
		/// <summary>
		/// A bool keyed on IsMinimizedProperty. Because it is a style value, a style can set the
		/// starting state, and IsMinimized_Source can bind it instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "IsMinimized")]
		public bool IsMinimized
		{
			get { return GetValue<bool>(RibbonControl.IsMinimizedProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.IsMinimizedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "IsMinimized")]
		public MarkupExtension IsMinimized_Source
		{
			get { return GetSource_(RibbonControl.IsMinimizedProperty); }
			set { SetSource(RibbonControl.IsMinimizedProperty, value); }
		}
		/// <summary>
		/// A bool keyed on ItemLinksSourceElementGeneratesUniqueBarItemProperty. It is stored
		/// alongside the three items-source style properties, without being tied to them here.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemLinksSourceElementGeneratesUniqueBarItem")]
		public bool ItemLinksSourceElementGeneratesUniqueBarItem
		{
			get { return GetValue<bool>(RibbonControl.ItemLinksSourceElementGeneratesUniqueBarItemProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ItemLinksSourceElementGeneratesUniqueBarItemProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemLinksSourceElementGeneratesUniqueBarItem")]
		public MarkupExtension ItemLinksSourceElementGeneratesUniqueBarItem_Source
		{
			get { return GetSource_(RibbonControl.ItemLinksSourceElementGeneratesUniqueBarItemProperty); }
			set { SetSource(RibbonControl.ItemLinksSourceElementGeneratesUniqueBarItemProperty, value); }
		}
		/// <summary>
		/// Typed as object, like CategoriesSource, so anything compiles here. The item trio that
		/// follows (Style, DataTemplate, DataTemplateSelector) sits on separate keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemsSource")]
		public object ItemsSource
		{
			get { return GetValue<object>(RibbonControl.ItemsSourceProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ItemsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemsSource")]
		public MarkupExtension ItemsSource_Source
		{
			get { return GetSource_(RibbonControl.ItemsSourceProperty); }
			set { SetSource(RibbonControl.ItemsSourceProperty, value); }
		}
		/// <summary>
		/// Item Style, keyed on ItemStyleProperty; the first of the item trio.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemStyle")]
		public Style ItemStyle
		{
			get { return GetValue<Style>(RibbonControl.ItemStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ItemStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemStyle")]
		public MarkupExtension ItemStyle_Source
		{
			get { return GetSource_(RibbonControl.ItemStyleProperty); }
			set { SetSource(RibbonControl.ItemStyleProperty, value); }
		}
		/// <summary>
		/// Item DataTemplate, read with GetValue&lt;DataTemplate&gt; from ItemTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemTemplate")]
		public DataTemplate ItemTemplate
		{
			get { return GetValue<DataTemplate>(RibbonControl.ItemTemplateProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemTemplate")]
		public MarkupExtension ItemTemplate_Source
		{
			get { return GetSource_(RibbonControl.ItemTemplateProperty); }
			set { SetSource(RibbonControl.ItemTemplateProperty, value); }
		}
		/// <summary>
		/// Item DataTemplateSelector, stored next to ItemTemplate. Neither member of the pair
		/// overrides the other in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemTemplateSelector")]
		public DataTemplateSelector ItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(RibbonControl.ItemTemplateSelectorProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ItemTemplateSelector")]
		public MarkupExtension ItemTemplateSelector_Source
		{
			get { return GetSource_(RibbonControl.ItemTemplateSelectorProperty); }
			set { SetSource(RibbonControl.ItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// A string keyed on KeyTipApplicationButtonProperty. It is written as given, so an empty
		/// string is passed on just like any other text.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "KeyTipApplicationButton")]
		public string KeyTipApplicationButton
		{
			get { return GetValue<string>(RibbonControl.KeyTipApplicationButtonProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.KeyTipApplicationButtonProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "KeyTipApplicationButton")]
		public MarkupExtension KeyTipApplicationButton_Source
		{
			get { return GetSource_(RibbonControl.KeyTipApplicationButtonProperty); }
			set { SetSource(RibbonControl.KeyTipApplicationButtonProperty, value); }
		}
		/// <summary>
		/// A double keyed on MaxPageCaptionTextIndentProperty. PageCaptionMinWidth further down is
		/// also a double but sits on a different key, so this class does not check one against the
		/// other.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MaxPageCaptionTextIndent")]
		public double MaxPageCaptionTextIndent
		{
			get { return GetValue<double>(RibbonControl.MaxPageCaptionTextIndentProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.MaxPageCaptionTextIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MaxPageCaptionTextIndent")]
		public MarkupExtension MaxPageCaptionTextIndent_Source
		{
			get { return GetSource_(RibbonControl.MaxPageCaptionTextIndentProperty); }
			set { SetSource(RibbonControl.MaxPageCaptionTextIndentProperty, value); }
		}
		/// <summary>
		/// Both the property and its type are named MDIMergeStyle. C# resolves the generic argument
		/// in GetValue&lt;MDIMergeStyle&gt; as the type, because a type argument is always looked
		/// up as a type, so the name clash compiles.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MDIMergeStyle")]
		public MDIMergeStyle MDIMergeStyle
		{
			get { return GetValue<MDIMergeStyle>(RibbonControl.MDIMergeStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.MDIMergeStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MDIMergeStyle")]
		public MarkupExtension MDIMergeStyle_Source
		{
			get { return GetSource_(RibbonControl.MDIMergeStyleProperty); }
			set { SetSource(RibbonControl.MDIMergeStyleProperty, value); }
		}
		/// <summary>
		/// Typed as the RibbonMenuIconStyle enumeration and keyed on MenuIconStyleProperty. A XAML
		/// string is converted to the enum member with the same name.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MenuIconStyle")]
		public RibbonMenuIconStyle MenuIconStyle
		{
			get { return GetValue<RibbonMenuIconStyle>(RibbonControl.MenuIconStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.MenuIconStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MenuIconStyle")]
		public MarkupExtension MenuIconStyle_Source
		{
			get { return GetSource_(RibbonControl.MenuIconStyleProperty); }
			set { SetSource(RibbonControl.MenuIconStyleProperty, value); }
		}
		/// <summary>
		/// A RibbonMinimizationButtonVisibility enumeration value. It is separate from the bool
		/// AllowMinimizeRibbon and is read with its own GetValue call.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MinimizationButtonVisibility")]
		public RibbonMinimizationButtonVisibility MinimizationButtonVisibility
		{
			get { return GetValue<RibbonMinimizationButtonVisibility>(RibbonControl.MinimizationButtonVisibilityProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.MinimizationButtonVisibilityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "MinimizationButtonVisibility")]
		public MarkupExtension MinimizationButtonVisibility_Source
		{
			get { return GetSource_(RibbonControl.MinimizationButtonVisibilityProperty); }
			set { SetSource(RibbonControl.MinimizationButtonVisibilityProperty, value); }
		}
		/// <summary>
		/// Normal page caption Style, keyed on NormalPageCaptionTextStyleProperty and browsable,
		/// unlike the Selected variant.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "NormalPageCaptionTextStyle")]
		public Style NormalPageCaptionTextStyle
		{
			get { return GetValue<Style>(RibbonControl.NormalPageCaptionTextStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.NormalPageCaptionTextStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "NormalPageCaptionTextStyle")]
		public MarkupExtension NormalPageCaptionTextStyle_Source
		{
			get { return GetSource_(RibbonControl.NormalPageCaptionTextStyleProperty); }
			set { SetSource(RibbonControl.NormalPageCaptionTextStyleProperty, value); }
		}
		/// <summary>
		/// A double under PageCaptionMinWidthProperty. For example, setting 40 here writes 40.0 to
		/// that key only; MaxPageCaptionTextIndent keeps whatever it held.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageCaptionMinWidth")]
		public double PageCaptionMinWidth
		{
			get { return GetValue<double>(RibbonControl.PageCaptionMinWidthProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.PageCaptionMinWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageCaptionMinWidth")]
		public MarkupExtension PageCaptionMinWidth_Source
		{
			get { return GetSource_(RibbonControl.PageCaptionMinWidthProperty); }
			set { SetSource(RibbonControl.PageCaptionMinWidthProperty, value); }
		}
		/// <summary>
		/// An enumeration of type RibbonPageCategoryCaptionAlignment, stored under
		/// PageCategoryAlignmentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageCategoryAlignment")]
		public RibbonPageCategoryCaptionAlignment PageCategoryAlignment
		{
			get { return GetValue<RibbonPageCategoryCaptionAlignment>(RibbonControl.PageCategoryAlignmentProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.PageCategoryAlignmentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageCategoryAlignment")]
		public MarkupExtension PageCategoryAlignment_Source
		{
			get { return GetSource_(RibbonControl.PageCategoryAlignmentProperty); }
			set { SetSource(RibbonControl.PageCategoryAlignmentProperty, value); }
		}
		/// <summary>
		/// Declared as System.Collections.IEnumerable, so only enumerable values compile. The
		/// non-generic interface means any collection qualifies, such as a List&lt;T&gt; or an
		/// ObservableCollection&lt;T&gt;. The page-header item trio that follows is keyed
		/// separately.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemLinksSource")]
		public System.Collections.IEnumerable PageHeaderItemLinksSource
		{
			get { return GetValue<System.Collections.IEnumerable>(RibbonControl.PageHeaderItemLinksSourceProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemLinksSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemLinksSource")]
		public MarkupExtension PageHeaderItemLinksSource_Source
		{
			get { return GetSource_(RibbonControl.PageHeaderItemLinksSourceProperty); }
			set { SetSource(RibbonControl.PageHeaderItemLinksSourceProperty, value); }
		}
		/// <summary>
		/// Page-header item Style, read via GetValue&lt;Style&gt; from PageHeaderItemStyleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemStyle")]
		public Style PageHeaderItemStyle
		{
			get { return GetValue<Style>(RibbonControl.PageHeaderItemStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemStyle")]
		public MarkupExtension PageHeaderItemStyle_Source
		{
			get { return GetSource_(RibbonControl.PageHeaderItemStyleProperty); }
			set { SetSource(RibbonControl.PageHeaderItemStyleProperty, value); }
		}
		/// <summary>
		/// Page-header item DataTemplate, keyed on PageHeaderItemTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemTemplate")]
		public DataTemplate PageHeaderItemTemplate
		{
			get { return GetValue<DataTemplate>(RibbonControl.PageHeaderItemTemplateProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemTemplate")]
		public MarkupExtension PageHeaderItemTemplate_Source
		{
			get { return GetSource_(RibbonControl.PageHeaderItemTemplateProperty); }
			set { SetSource(RibbonControl.PageHeaderItemTemplateProperty, value); }
		}
		/// <summary>
		/// Page-header item DataTemplateSelector. It is the last of the four
		/// Style/Template/Selector trios, with category, item and toolbar item being the other
		/// three.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemTemplateSelector")]
		public DataTemplateSelector PageHeaderItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(RibbonControl.PageHeaderItemTemplateSelectorProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "PageHeaderItemTemplateSelector")]
		public MarkupExtension PageHeaderItemTemplateSelector_Source
		{
			get { return GetSource_(RibbonControl.PageHeaderItemTemplateSelectorProperty); }
			set { SetSource(RibbonControl.PageHeaderItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// The property shares its name with its enumeration type, RibbonHeaderVisibility, and
		/// resolves the same way as MDIMergeStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RibbonHeaderVisibility")]
		public RibbonHeaderVisibility RibbonHeaderVisibility
		{
			get { return GetValue<RibbonHeaderVisibility>(RibbonControl.RibbonHeaderVisibilityProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.RibbonHeaderVisibilityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RibbonHeaderVisibility")]
		public MarkupExtension RibbonHeaderVisibility_Source
		{
			get { return GetSource_(RibbonControl.RibbonHeaderVisibilityProperty); }
			set { SetSource(RibbonControl.RibbonHeaderVisibilityProperty, value); }
		}
		/// <summary>
		/// Both property and type are named RibbonStyle. This is the browsable general RibbonStyle,
		/// on a separate key from the hidden AeroBorderRibbonStyle of the same type.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RibbonStyle")]
		public RibbonStyle RibbonStyle
		{
			get { return GetValue<RibbonStyle>(RibbonControl.RibbonStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.RibbonStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RibbonStyle")]
		public MarkupExtension RibbonStyle_Source
		{
			get { return GetSource_(RibbonControl.RibbonStyleProperty); }
			set { SetSource(RibbonControl.RibbonStyleProperty, value); }
		}
		/// <summary>
		/// An enumeration of type RibbonTitleBarVisibility, whose property name matches its type,
		/// keyed on RibbonTitleBarVisibilityProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RibbonTitleBarVisibility")]
		public RibbonTitleBarVisibility RibbonTitleBarVisibility
		{
			get { return GetValue<RibbonTitleBarVisibility>(RibbonControl.RibbonTitleBarVisibilityProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.RibbonTitleBarVisibilityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RibbonTitleBarVisibility")]
		public MarkupExtension RibbonTitleBarVisibility_Source
		{
			get { return GetSource_(RibbonControl.RibbonTitleBarVisibilityProperty); }
			set { SetSource(RibbonControl.RibbonTitleBarVisibilityProperty, value); }
		}
		/// <summary>
		/// The last of the three indent doubles, keyed on RowIndentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RowIndent")]
		public double RowIndent
		{
			get { return GetValue<double>(RibbonControl.RowIndentProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.RowIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "RowIndent")]
		public MarkupExtension RowIndent_Source
		{
			get { return GetSource_(RibbonControl.RowIndentProperty); }
			set { SetSource(RibbonControl.RowIndentProperty, value); }
		}
		/// <summary>
		/// Typed as Ribbon.RibbonPage, which resolves to the DevExpress.Xpf.Ribbon namespace even
		/// though a property named Ribbon exists, for the same type-lookup reason as in
		/// GetTargetType. SelectedPageName further down is a separate string key, and this wrapper
		/// does not keep the two in step.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPage")]
		public Ribbon.RibbonPage SelectedPage
		{
			get { return GetValue<Ribbon.RibbonPage>(RibbonControl.SelectedPageProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPage")]
		public MarkupExtension SelectedPage_Source
		{
			get { return GetSource_(RibbonControl.SelectedPageProperty); }
			set { SetSource(RibbonControl.SelectedPageProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPageCaptionTextStyle")]
		[Browsable(false)]
		public Style SelectedPageCaptionTextStyle
		{
			get { return GetValue<Style>(RibbonControl.SelectedPageCaptionTextStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageCaptionTextStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPageCaptionTextStyle")]
		[Browsable(false)]
		public MarkupExtension SelectedPageCaptionTextStyle_Source
		{
			get { return GetSource_(RibbonControl.SelectedPageCaptionTextStyleProperty); }
			set { SetSource(RibbonControl.SelectedPageCaptionTextStyleProperty, value); }
		}
		/// <summary>
		/// A string stored under SelectedPageNameProperty, written as given without validation.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPageName")]
		public string SelectedPageName
		{
			get { return GetValue<string>(RibbonControl.SelectedPageNameProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPageName")]
		public MarkupExtension SelectedPageName_Source
		{
			get { return GetSource_(RibbonControl.SelectedPageNameProperty); }
			set { SetSource(RibbonControl.SelectedPageNameProperty, value); }
		}
		/// <summary>
		/// Both property and type are named SelectedPageOnMerging; the value is read through
		/// GetValue&lt;SelectedPageOnMerging&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPageOnMerging")]
		public SelectedPageOnMerging SelectedPageOnMerging
		{
			get { return GetValue<SelectedPageOnMerging>(RibbonControl.SelectedPageOnMergingProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageOnMergingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPageOnMerging")]
		public MarkupExtension SelectedPageOnMerging_Source
		{
			get { return GetSource_(RibbonControl.SelectedPageOnMergingProperty); }
			set { SetSource(RibbonControl.SelectedPageOnMergingProperty, value); }
		}
		/// <summary>
		/// A WPF Thickness. For example, the XAML string "4,0,4,2" converts to Left 4, Top 0, Right
		/// 4, Bottom 2, and a single "3" gives 3 on all sides. It is Browsable(false).
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPagePopupMargin")]
		[Browsable(false)]
		public Thickness SelectedPagePopupMargin
		{
			get { return GetValue<Thickness>(RibbonControl.SelectedPagePopupMarginProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPagePopupMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "SelectedPagePopupMargin")]
		[Browsable(false)]
		public MarkupExtension SelectedPagePopupMargin_Source
		{
			get { return GetSource_(RibbonControl.SelectedPagePopupMarginProperty); }
			set { SetSource(RibbonControl.SelectedPagePopupMarginProperty, value); }
		}
		/// <summary>
		/// A bool keyed on ShowApplicationButtonProperty. It is stored separately from the
		/// application button styles, text and icons above.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ShowApplicationButton")]
		public bool ShowApplicationButton
		{
			get { return GetValue<bool>(RibbonControl.ShowApplicationButtonProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ShowApplicationButtonProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ShowApplicationButton")]
		public MarkupExtension ShowApplicationButton_Source
		{
			get { return GetSource_(RibbonControl.ShowApplicationButtonProperty); }
			set { SetSource(RibbonControl.ShowApplicationButtonProperty, value); }
		}
		/// <summary>
		/// The standalone header border template, Browsable(false), and the third of the header
		/// border templates.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "StandaloneHeaderBorderTemplate")]
		[Browsable(false)]
		public ControlTemplate StandaloneHeaderBorderTemplate
		{
			get { return GetValue<ControlTemplate>(RibbonControl.StandaloneHeaderBorderTemplateProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.StandaloneHeaderBorderTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "StandaloneHeaderBorderTemplate")]
		[Browsable(false)]
		public MarkupExtension StandaloneHeaderBorderTemplate_Source
		{
			get { return GetSource_(RibbonControl.StandaloneHeaderBorderTemplateProperty); }
			set { SetSource(RibbonControl.StandaloneHeaderBorderTemplateProperty, value); }
		}
		/// <summary>
		/// Declared as IEnumerable, like PageHeaderItemLinksSource, and followed by the toolbar
		/// item trio on its own keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemLinksSource")]
		public System.Collections.IEnumerable ToolbarItemLinksSource
		{
			get { return GetValue<System.Collections.IEnumerable>(RibbonControl.ToolbarItemLinksSourceProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemLinksSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemLinksSource")]
		public MarkupExtension ToolbarItemLinksSource_Source
		{
			get { return GetSource_(RibbonControl.ToolbarItemLinksSourceProperty); }
			set { SetSource(RibbonControl.ToolbarItemLinksSourceProperty, value); }
		}
		/// <summary>
		/// Toolbar item Style, keyed on ToolbarItemStyleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemStyle")]
		public Style ToolbarItemStyle
		{
			get { return GetValue<Style>(RibbonControl.ToolbarItemStyleProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemStyle")]
		public MarkupExtension ToolbarItemStyle_Source
		{
			get { return GetSource_(RibbonControl.ToolbarItemStyleProperty); }
			set { SetSource(RibbonControl.ToolbarItemStyleProperty, value); }
		}
		/// <summary>
		/// Toolbar item DataTemplate, read with GetValue&lt;DataTemplate&gt; from
		/// ToolbarItemTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemTemplate")]
		public DataTemplate ToolbarItemTemplate
		{
			get { return GetValue<DataTemplate>(RibbonControl.ToolbarItemTemplateProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemTemplate")]
		public MarkupExtension ToolbarItemTemplate_Source
		{
			get { return GetSource_(RibbonControl.ToolbarItemTemplateProperty); }
			set { SetSource(RibbonControl.ToolbarItemTemplateProperty, value); }
		}
		/// <summary>
		/// Toolbar item DataTemplateSelector, keyed on ToolbarItemTemplateSelectorProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemTemplateSelector")]
		public DataTemplateSelector ToolbarItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(RibbonControl.ToolbarItemTemplateSelectorProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarItemTemplateSelector")]
		public MarkupExtension ToolbarItemTemplateSelector_Source
		{
			get { return GetSource_(RibbonControl.ToolbarItemTemplateSelectorProperty); }
			set { SetSource(RibbonControl.ToolbarItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// A bool under ToolbarShowCustomizationButtonProperty, independent of ToolbarShowMode.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarShowCustomizationButton")]
		public bool ToolbarShowCustomizationButton
		{
			get { return GetValue<bool>(RibbonControl.ToolbarShowCustomizationButtonProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarShowCustomizationButtonProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarShowCustomizationButton")]
		public MarkupExtension ToolbarShowCustomizationButton_Source
		{
			get { return GetSource_(RibbonControl.ToolbarShowCustomizationButtonProperty); }
			set { SetSource(RibbonControl.ToolbarShowCustomizationButtonProperty, value); }
		}
		/// <summary>
		/// Typed as the RibbonQuickAccessToolbarShowMode enumeration, although the property name
		/// carries only "Toolbar".
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarShowMode")]
		public RibbonQuickAccessToolbarShowMode ToolbarShowMode
		{
			get { return GetValue<RibbonQuickAccessToolbarShowMode>(RibbonControl.ToolbarShowModeProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarShowModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ToolbarShowMode")]
		public MarkupExtension ToolbarShowMode_Source
		{
			get { return GetSource_(RibbonControl.ToolbarShowModeProperty); }
			set { SetSource(RibbonControl.ToolbarShowModeProperty, value); }
		}
		/// <summary>
		/// A bool keyed on AllowAddingToToolbarProperty. It follows the same pattern as the other
		/// Allow flags even though it sits after the rest of the list.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowAddingToToolbar")]
		public bool AllowAddingToToolbar
		{
			get { return GetValue<bool>(RibbonControl.AllowAddingToToolbarProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.AllowAddingToToolbarProperty, value); }
		}
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "AllowAddingToToolbar")]
		public MarkupExtension AllowAddingToToolbar_Source
		{
			get { return GetSource_(RibbonControl.AllowAddingToToolbarProperty); }
			set { SetSource(RibbonControl.AllowAddingToToolbarProperty, value); }
		}
		/// <summary>
		/// The type is written with global:: so it is looked up from the root namespace, fully
		/// qualified next to a member that is itself named Ribbon. The value is stored under
		/// RibbonControl.RibbonProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "Ribbon")]
		public global::DevExpress.Xpf.Ribbon.RibbonControl Ribbon
		{
			// Inside this getter, the unqualified RibbonControl in RibbonControl.RibbonProperty is
			// found through the enclosing DevExpress.Xpf.Ribbon namespace, because this class
			// declares no member named RibbonControl.
			get { return GetValue<global::DevExpress.Xpf.Ribbon.RibbonControl>(RibbonControl.RibbonProperty, typeof(Ribbon.RibbonControl)); }
			set { SetValue(RibbonControl.RibbonProperty, value); }
		}
		/// <summary>
		/// Same pattern as the other _Source members. It lets a binding or resource reference
		/// supply the Ribbon value through SetSource on RibbonProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "Ribbon")]
		public MarkupExtension Ribbon_Source
		{
			get { return GetSource_(RibbonControl.RibbonProperty); }
			set { SetSource(RibbonControl.RibbonProperty, value); }
		}
		/// <summary>
		/// A custom event accessor with no backing delegate field. Subscriptions are handed to the
		/// inherited AddHandler and RemoveHandler, keyed by RibbonControl's routed
		/// ApplicationMenuChangedEvent, and the handler's DependencyObject type argument matches
		/// the ApplicationMenu property above.
		/// </summary>
		[DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Ribbon.RibbonControl), "ApplicationMenuChanged")]
		public event RoutedValueChangedEventHandler<DependencyObject> ApplicationMenuChanged
		{
			// Forwards the handler together with the routed event identifier, so this class itself
			// keeps no list of subscribers.
			add { AddHandler(global::DevExpress.Xpf.Ribbon.RibbonControl.ApplicationMenuChangedEvent, value); }
			// Removes the handler under the same routed event identifier used by add; passing the
			// same delegate instance here undoes an earlier subscription.
			remove { RemoveHandler(global::DevExpress.Xpf.Ribbon.RibbonControl.ApplicationMenuChangedEvent, value); }
		}
	}
}
