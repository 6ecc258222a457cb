/*
 * Exposes RibbonControl's dependency properties as typed CLR properties on a
 * ControlTriggerExtension subclass, so each ribbon setting can be read or assigned by name with a
 * compile-time type. Every property has the same shape. The getter calls the inherited GetValue<T>
 * with the matching RibbonControl dependency-property identifier and typeof(RibbonControl). The
 * setter passes that same identifier and the new value to the inherited SetValue. The accessors
 * keep no state of their own, so any storage or lookup comes from the base class. Each property
 * carries a DXTypedStyleDescription attribute that names RibbonControl and repeats the property's
 * own name, and some also carry Browsable or EditorBrowsable attributes that hide them from
 * designers or code completion.
 */
namespace DevExpress.Xpf.Ribbon.TypedStyles {
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Media;

	/// <summary>
	/// Declares no fields and no constructors, so every value flows through the GetValue and
	/// SetValue members inherited from ControlTriggerExtension. Each property maps to exactly one
	/// RibbonControl identifier, formed from the property name plus the Property suffix; for
	/// example, AllowKeyTips uses RibbonControl.AllowKeyTipsProperty. A new entry needs three parts
	/// that agree with each other: the attribute with the owner type and name, a getter whose type
	/// argument matches the property type, and a setter that names the same identifier.
	/// </summary>
	public class RibbonControlTriggerExtension : ControlTriggerExtension {

		/// <summary>
		/// The attribute's string repeats the property name, as it does in every entry here, so
		/// renaming a property means changing this string as well to keep the two matching.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ActualHeaderBorderTemplate")]
		public ControlTemplate ActualHeaderBorderTemplate {
			// Besides the identifier, the getter passes typeof(RibbonControl) as a second
			// argument, and every getter in this class passes the same owner type.
			get { return GetValue<ControlTemplate>(RibbonControl.ActualHeaderBorderTemplateProperty, typeof(RibbonControl)); }
			// The setter passes only the identifier and the value; unlike the getter, it gives no
			// owner type.
			set { SetValue(RibbonControl.ActualHeaderBorderTemplateProperty, value); }
		}

		/// <summary>
		/// Browsable(false) keeps this property out of design-time property grids, and
		/// EditorBrowsable(Never) hides it from code completion, but it stays public and can still
		/// be used from code. It is one of five entries here that carry EditorBrowsable(Never).
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AeroBorderRibbonStyle")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public RibbonStyle AeroBorderRibbonStyle {
			// AeroBorderRibbonStyle has the same RibbonStyle type as the RibbonStyle property
			// further down, but it reads and writes its own identifier, so assigning one does not
			// change the other through this class.
			get { return GetValue<RibbonStyle>(RibbonControl.AeroBorderRibbonStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AeroBorderRibbonStyleProperty, value); }
		}

		/// <summary>
		/// Because the property is a double, a value type, the getter's result can never be null,
		/// and callers need no null check.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AeroBorderTopOffset")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public double AeroBorderTopOffset {
			get { return GetValue<double>(RibbonControl.AeroBorderTopOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AeroBorderTopOffsetProperty, value); }
		}

		/// <summary>
		/// AeroTemplate and DefaultTemplate are the only ControlTemplate entries that also carry
		/// EditorBrowsable(Never). The other template entries are either fully visible or carry
		/// Browsable(false) alone.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AeroTemplate")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public ControlTemplate AeroTemplate {
			get { return GetValue<ControlTemplate>(RibbonControl.AeroTemplateProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AeroTemplateProperty, value); }
		}

		/// <summary>
		/// This bool entry and the next several carry no hiding attributes, so they appear in
		/// property grids and in code completion.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AllowCustomization")]
		public bool AllowCustomization {
			// GetValue<bool> returns a non-nullable bool, so the result can be tested directly in
			// a condition.
			get { return GetValue<bool>(RibbonControl.AllowCustomizationProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AllowCustomizationProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "AllowCustomizingDefaultGroups")]
		public bool AllowCustomizingDefaultGroups {
			get { return GetValue<bool>(RibbonControl.AllowCustomizingDefaultGroupsProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AllowCustomizingDefaultGroupsProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "AllowKeyTips")]
		public bool AllowKeyTips {
			get { return GetValue<bool>(RibbonControl.AllowKeyTipsProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AllowKeyTipsProperty, value); }
		}

		/// <summary>
		/// The identifier is written twice, once in the getter and once in the setter. If another
		/// RibbonControl identifier were put in only one of them, the code would still compile, but
		/// the property would read one value and write a different one.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AllowMinimizeRibbon")]
		public bool AllowMinimizeRibbon {
			get { return GetValue<bool>(RibbonControl.AllowMinimizeRibbonProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AllowMinimizeRibbonProperty, value); }
		}

		/// <summary>
		/// This long identifier is a case where the getter and setter spellings must be checked
		/// against each other, since both name the same RibbonControl member.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AllowRibbonNavigationFromEditorOnTabPress")]
		public bool AllowRibbonNavigationFromEditorOnTabPress {
			get { return GetValue<bool>(RibbonControl.AllowRibbonNavigationFromEditorOnTabPressProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AllowRibbonNavigationFromEditorOnTabPressProperty, value); }
		}

		/// <summary>
		/// Browsable(false) on its own hides the entry from property grids but leaves it in code
		/// completion. This differs from the entries that also carry EditorBrowsable(Never).
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButton2007Style")]
		[Browsable(false)]
		public Style ApplicationButton2007Style {
			get { return GetValue<Style>(RibbonControl.ApplicationButton2007StyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2007StyleProperty, value); }
		}

		/// <summary>
		/// Unlike ApplicationButton2007Style and ApplicationButton2007StyleInPopup on either side
		/// of it, this Style entry has no Browsable(false), so designers list it.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButton2007StyleInAeroWindow")]
		public Style ApplicationButton2007StyleInAeroWindow {
			get { return GetValue<Style>(RibbonControl.ApplicationButton2007StyleInAeroWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2007StyleInAeroWindowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButton2007StyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButton2007StyleInPopup {
			get { return GetValue<Style>(RibbonControl.ApplicationButton2007StyleInPopupProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2007StyleInPopupProperty, value); }
		}

		/// <summary>
		/// Nothing in this accessor clamps or validates the offset, so any double, including a
		/// negative, NaN or infinite value, is passed to SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButton2010PopupHorizontalOffset")]
		[Browsable(false)]
		public double ApplicationButton2010PopupHorizontalOffset {
			get { return GetValue<double>(RibbonControl.ApplicationButton2010PopupHorizontalOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010PopupHorizontalOffsetProperty, value); }
		}

		/// <summary>
		/// This entry and ApplicationButton2010PopupHorizontalOffset are separate identifiers from
		/// the un-numbered ApplicationButtonPopup offsets below, so each of the four offsets is set
		/// on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButton2010PopupVerticalOffset")]
		[Browsable(false)]
		public double ApplicationButton2010PopupVerticalOffset {
			get { return GetValue<double>(RibbonControl.ApplicationButton2010PopupVerticalOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010PopupVerticalOffsetProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButton2010Style")]
		[Browsable(false)]
		public Style ApplicationButton2010Style {
			get { return GetValue<Style>(RibbonControl.ApplicationButton2010StyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010StyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButton2010StyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButton2010StyleInPopup {
			get { return GetValue<Style>(RibbonControl.ApplicationButton2010StyleInPopupProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButton2010StyleInPopupProperty, value); }
		}

		/// <summary>
		/// ImageSource is the only type used here from System.Windows.Media, and it is the reason
		/// that namespace is imported. Every ImageSource entry relies on that using.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonLargeIcon")]
		public ImageSource ApplicationButtonLargeIcon {
			get { return GetValue<ImageSource>(RibbonControl.ApplicationButtonLargeIconProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonLargeIconProperty, value); }
		}

		/// <summary>
		/// The OfficeSlim and TabletOffice application-button styles each have an InPopup variant.
		/// All four carry Browsable(false) and map to four distinct identifiers.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonOfficeSlimStyle")]
		[Browsable(false)]
		public Style ApplicationButtonOfficeSlimStyle {
			get { return GetValue<Style>(RibbonControl.ApplicationButtonOfficeSlimStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonOfficeSlimStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonOfficeSlimStyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButtonOfficeSlimStyleInPopup {
			get { return GetValue<Style>(RibbonControl.ApplicationButtonOfficeSlimStyleInPopupProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonOfficeSlimStyleInPopupProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonPopupHorizontalOffset")]
		[Browsable(false)]
		public double ApplicationButtonPopupHorizontalOffset {
			get { return GetValue<double>(RibbonControl.ApplicationButtonPopupHorizontalOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonPopupHorizontalOffsetProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonPopupVerticalOffset")]
		[Browsable(false)]
		public double ApplicationButtonPopupVerticalOffset {
			get { return GetValue<double>(RibbonControl.ApplicationButtonPopupVerticalOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonPopupVerticalOffsetProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonSmallIcon")]
		public ImageSource ApplicationButtonSmallIcon {
			get { return GetValue<ImageSource>(RibbonControl.ApplicationButtonSmallIconProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonSmallIconProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonTabletOfficeStyle")]
		[Browsable(false)]
		public Style ApplicationButtonTabletOfficeStyle {
			get { return GetValue<Style>(RibbonControl.ApplicationButtonTabletOfficeStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonTabletOfficeStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonTabletOfficeStyleInPopup")]
		[Browsable(false)]
		public Style ApplicationButtonTabletOfficeStyleInPopup {
			get { return GetValue<Style>(RibbonControl.ApplicationButtonTabletOfficeStyleInPopupProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonTabletOfficeStyleInPopupProperty, value); }
		}

		/// <summary>
		/// The accessor neither trims nor replaces the text. The getter returns exactly what
		/// GetValue returns, and the setter forwards the assigned string as it is.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationButtonText")]
		public string ApplicationButtonText {
			get { return GetValue<string>(RibbonControl.ApplicationButtonTextProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationButtonTextProperty, value); }
		}

		/// <summary>
		/// The property is typed DependencyObject rather than a narrower type, so any
		/// DependencyObject can be assigned through it. Narrowing the type would change what
		/// callers are allowed to pass.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationMenu")]
		public DependencyObject ApplicationMenu {
			get { return GetValue<DependencyObject>(RibbonControl.ApplicationMenuProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuProperty, value); }
		}

		/// <summary>
		/// The application-menu offsets are four doubles: horizontal and vertical, each with an
		/// InAeroWindow variant that has its own identifier. Setting the plain offset leaves the
		/// AeroWindow one untouched through this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationMenuHorizontalOffset")]
		[Browsable(false)]
		public double ApplicationMenuHorizontalOffset {
			get { return GetValue<double>(RibbonControl.ApplicationMenuHorizontalOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuHorizontalOffsetProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationMenuHorizontalOffsetInAeroWindow")]
		[Browsable(false)]
		public double ApplicationMenuHorizontalOffsetInAeroWindow {
			get { return GetValue<double>(RibbonControl.ApplicationMenuHorizontalOffsetInAeroWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuHorizontalOffsetInAeroWindowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationMenuVerticalOffset")]
		[Browsable(false)]
		public double ApplicationMenuVerticalOffset {
			get { return GetValue<double>(RibbonControl.ApplicationMenuVerticalOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuVerticalOffsetProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ApplicationMenuVerticalOffsetInAeroWindow")]
		[Browsable(false)]
		public double ApplicationMenuVerticalOffsetInAeroWindow {
			get { return GetValue<double>(RibbonControl.ApplicationMenuVerticalOffsetInAeroWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ApplicationMenuVerticalOffsetInAeroWindowProperty, value); }
		}

		/// <summary>
		/// This is a plain bool passthrough, and the getter's result is never null.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AsyncMergingEnabled")]
		public bool AsyncMergingEnabled {
			get { return GetValue<bool>(RibbonControl.AsyncMergingEnabledProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AsyncMergingEnabledProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "AutoHideMode")]
		public bool AutoHideMode {
			get { return GetValue<bool>(RibbonControl.AutoHideModeProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AutoHideModeProperty, value); }
		}

		/// <summary>
		/// ButtonGroupsIndent is one of several indent doubles, together with ColumnIndent,
		/// RowIndent and MaxPageCaptionTextIndent. Each maps to a separate identifier, and none is
		/// derived from another here.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ButtonGroupsIndent")]
		public double ButtonGroupsIndent {
			get { return GetValue<double>(RibbonControl.ButtonGroupsIndentProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ButtonGroupsIndentProperty, value); }
		}

		/// <summary>
		/// VerticalAlignment is an enum from System.Windows, so the getter returns it by value.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ButtonGroupVertAlign")]
		[Browsable(false)]
		public VerticalAlignment ButtonGroupVertAlign {
			// The type argument VerticalAlignment must agree with the property's declared type, or
			// the getter would not compile as a return statement.
			get { return GetValue<VerticalAlignment>(RibbonControl.ButtonGroupVertAlignProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ButtonGroupVertAlignProperty, value); }
		}

		/// <summary>
		/// CategoriesSource is typed object, not IEnumerable like the LinksSource entries, so this
		/// accessor accepts any value at all and runs no check of its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "CategoriesSource")]
		public object CategoriesSource {
			get { return GetValue<object>(RibbonControl.CategoriesSourceProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.CategoriesSourceProperty, value); }
		}

		/// <summary>
		/// With CategoriesSource, this entry and the next two follow a source, Style, DataTemplate
		/// and DataTemplateSelector naming pattern. ItemsSource, PageHeaderItemLinksSource and
		/// ToolbarItemLinksSource each head a group with the same three companions.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "CategoryStyle")]
		public Style CategoryStyle {
			get { return GetValue<Style>(RibbonControl.CategoryStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.CategoryStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "CategoryTemplate")]
		public DataTemplate CategoryTemplate {
			get { return GetValue<DataTemplate>(RibbonControl.CategoryTemplateProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.CategoryTemplateProperty, value); }
		}

		/// <summary>
		/// DataTemplateSelector comes from System.Windows.Controls, the same imported namespace
		/// that supplies Style's sibling types ControlTemplate and DataTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "CategoryTemplateSelector")]
		public DataTemplateSelector CategoryTemplateSelector {
			get { return GetValue<DataTemplateSelector>(RibbonControl.CategoryTemplateSelectorProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.CategoryTemplateSelectorProperty, value); }
		}

		/// <summary>
		/// This entry carries only EditorBrowsable(Never). It is hidden from code completion but,
		/// without Browsable(false), it is still listed in property grids, which is the opposite of
		/// the Browsable(false)-only entries.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "CollapsedRibbonAeroBorderTopOffset")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public double CollapsedRibbonAeroBorderTopOffset {
			get { return GetValue<double>(RibbonControl.CollapsedRibbonAeroBorderTopOffsetProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.CollapsedRibbonAeroBorderTopOffsetProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ColumnIndent")]
		public double ColumnIndent {
			get { return GetValue<double>(RibbonControl.ColumnIndentProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ColumnIndentProperty, value); }
		}

		/// <summary>
		/// DefaultTemplate carries both hiding attributes, like AeroTemplate, even though it is a
		/// different identifier from AeroTemplate and from the header-border templates.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "DefaultTemplate")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public ControlTemplate DefaultTemplate {
			get { return GetValue<ControlTemplate>(RibbonControl.DefaultTemplateProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.DefaultTemplateProperty, value); }
		}

		/// <summary>
		/// This is a hidden Style entry. Browsable(false) removes it from designers, but it can
		/// still be read and assigned in code.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "GroupCaptionTextStyle")]
		[Browsable(false)]
		public Style GroupCaptionTextStyle {
			get { return GetValue<Style>(RibbonControl.GroupCaptionTextStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.GroupCaptionTextStyleProperty, value); }
		}

		/// <summary>
		/// HeaderBorderTemplateInRibbonWindow and StandaloneHeaderBorderTemplate both carry
		/// Browsable(false), while ActualHeaderBorderTemplate at the top of the class does not.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderBorderTemplateInRibbonWindow")]
		[Browsable(false)]
		public ControlTemplate HeaderBorderTemplateInRibbonWindow {
			get { return GetValue<ControlTemplate>(RibbonControl.HeaderBorderTemplateInRibbonWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderBorderTemplateInRibbonWindowProperty, value); }
		}

		/// <summary>
		/// The eight HeaderQAT ContainerStyle entries starting here all carry Browsable(false).
		/// ActualHeaderQuickAccessToolbarContainerStyle, further down, does not.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQAT2007ContainerStyle")]
		[Browsable(false)]
		public Style HeaderQAT2007ContainerStyle {
			get { return GetValue<Style>(RibbonControl.HeaderQAT2007ContainerStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2007ContainerStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQAT2007ContainerStyleInAeroWindow")]
		[Browsable(false)]
		public Style HeaderQAT2007ContainerStyleInAeroWindow {
			get { return GetValue<Style>(RibbonControl.HeaderQAT2007ContainerStyleInAeroWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2007ContainerStyleInAeroWindowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQAT2007ContainerStyleInRibbonWindow")]
		[Browsable(false)]
		public Style HeaderQAT2007ContainerStyleInRibbonWindow {
			get { return GetValue<Style>(RibbonControl.HeaderQAT2007ContainerStyleInRibbonWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2007ContainerStyleInRibbonWindowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQAT2010ContainerStyle")]
		[Browsable(false)]
		public Style HeaderQAT2010ContainerStyle {
			get { return GetValue<Style>(RibbonControl.HeaderQAT2010ContainerStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2010ContainerStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQAT2010ContainerStyleInAeroWindow")]
		[Browsable(false)]
		public Style HeaderQAT2010ContainerStyleInAeroWindow {
			get { return GetValue<Style>(RibbonControl.HeaderQAT2010ContainerStyleInAeroWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2010ContainerStyleInAeroWindowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQAT2010ContainerStyleInRibbonWindow")]
		[Browsable(false)]
		public Style HeaderQAT2010ContainerStyleInRibbonWindow {
			get { return GetValue<Style>(RibbonControl.HeaderQAT2010ContainerStyleInRibbonWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQAT2010ContainerStyleInRibbonWindowProperty, value); }
		}

		/// <summary>
		/// The last two HeaderQAT entries drop the 2007 or 2010 prefix. They still follow the same
		/// getter and setter shape as the six versioned ones.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQATContainerStyleWithoutAppIconInAeroWindow")]
		[Browsable(false)]
		public Style HeaderQATContainerStyleWithoutAppIconInAeroWindow {
			get { return GetValue<Style>(RibbonControl.HeaderQATContainerStyleWithoutAppIconInAeroWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQATContainerStyleWithoutAppIconInAeroWindowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "HeaderQATContainerStyleWithoutApplicationIcon")]
		[Browsable(false)]
		public Style HeaderQATContainerStyleWithoutApplicationIcon {
			get { return GetValue<Style>(RibbonControl.HeaderQATContainerStyleWithoutApplicationIconProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HeaderQATContainerStyleWithoutApplicationIconProperty, value); }
		}

		/// <summary>
		/// This bool and the two that follow are visible in designers, unlike IsBackStageViewOpen
		/// and IsMinimizedRibbonCollapsed further down.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "HideEmptyGroups")]
		public bool HideEmptyGroups {
			get { return GetValue<bool>(RibbonControl.HideEmptyGroupsProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HideEmptyGroupsProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "HoverPageCaptionTextStyle")]
		public Style HoverPageCaptionTextStyle {
			get { return GetValue<Style>(RibbonControl.HoverPageCaptionTextStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.HoverPageCaptionTextStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsHeaderBorderVisible")]
		public bool IsHeaderBorderVisible {
			get { return GetValue<bool>(RibbonControl.IsHeaderBorderVisibleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsHeaderBorderVisibleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsHiddenRibbonCollapsed")]
		public bool IsHiddenRibbonCollapsed {
			get { return GetValue<bool>(RibbonControl.IsHiddenRibbonCollapsedProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsHiddenRibbonCollapsedProperty, value); }
		}

		/// <summary>
		/// IsMinimized is its own identifier. Nothing in this class links it to AllowMinimizeRibbon
		/// or IsMinimizedRibbonCollapsed, so each one is read and written independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "IsMinimized")]
		public bool IsMinimized {
			get { return GetValue<bool>(RibbonControl.IsMinimizedProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsMinimizedProperty, value); }
		}

		/// <summary>
		/// This is a bool passthrough with a long identifier. The getter and the setter must both
		/// name RibbonControl.ItemLinksSourceElementGeneratesUniqueBarItemProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ItemLinksSourceElementGeneratesUniqueBarItem")]
		public bool ItemLinksSourceElementGeneratesUniqueBarItem {
			get { return GetValue<bool>(RibbonControl.ItemLinksSourceElementGeneratesUniqueBarItemProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ItemLinksSourceElementGeneratesUniqueBarItemProperty, value); }
		}

		/// <summary>
		/// Like CategoriesSource, ItemsSource is typed object, so any value can be assigned through
		/// this property.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ItemsSource")]
		public object ItemsSource {
			get { return GetValue<object>(RibbonControl.ItemsSourceProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ItemsSourceProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ItemStyle")]
		public Style ItemStyle {
			get { return GetValue<Style>(RibbonControl.ItemStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ItemStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ItemTemplate")]
		public DataTemplate ItemTemplate {
			get { return GetValue<DataTemplate>(RibbonControl.ItemTemplateProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ItemTemplateProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ItemTemplateSelector")]
		public DataTemplateSelector ItemTemplateSelector {
			get { return GetValue<DataTemplateSelector>(RibbonControl.ItemTemplateSelectorProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ItemTemplateSelectorProperty, value); }
		}

		/// <summary>
		/// This string entry is forwarded unchanged in both directions, like ApplicationButtonText.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "KeyTipApplicationButton")]
		public string KeyTipApplicationButton {
			get { return GetValue<string>(RibbonControl.KeyTipApplicationButtonProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.KeyTipApplicationButtonProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "MaxPageCaptionTextIndent")]
		public double MaxPageCaptionTextIndent {
			get { return GetValue<double>(RibbonControl.MaxPageCaptionTextIndentProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.MaxPageCaptionTextIndentProperty, value); }
		}

		/// <summary>
		/// The type is written as DevExpress.Xpf.Bars.MDIMergeStyle in full because none of the
		/// using directives imports DevExpress.Xpf.Bars. The property also shares its name with
		/// that type, which C# allows.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "MDIMergeStyle")]
		public DevExpress.Xpf.Bars.MDIMergeStyle MDIMergeStyle {
			get { return GetValue<DevExpress.Xpf.Bars.MDIMergeStyle>(RibbonControl.MDIMergeStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.MDIMergeStyleProperty, value); }
		}

		/// <summary>
		/// This enum entry has no hiding attributes. The getter returns the enum by value, so the
		/// result can never be null.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "MenuIconStyle")]
		public RibbonMenuIconStyle MenuIconStyle {
			get { return GetValue<RibbonMenuIconStyle>(RibbonControl.MenuIconStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.MenuIconStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "MinimizationButtonVisibility")]
		public RibbonMinimizationButtonVisibility MinimizationButtonVisibility {
			get { return GetValue<RibbonMinimizationButtonVisibility>(RibbonControl.MinimizationButtonVisibilityProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.MinimizationButtonVisibilityProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "NormalPageCaptionTextStyle")]
		public Style NormalPageCaptionTextStyle {
			get { return GetValue<Style>(RibbonControl.NormalPageCaptionTextStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.NormalPageCaptionTextStyleProperty, value); }
		}

		/// <summary>
		/// PageCaptionMinWidth is a double that is passed through without any range check, so zero
		/// or negative widths reach SetValue as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "PageCaptionMinWidth")]
		public double PageCaptionMinWidth {
			get { return GetValue<double>(RibbonControl.PageCaptionMinWidthProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.PageCaptionMinWidthProperty, value); }
		}

		/// <summary>
		/// The property type RibbonPageCategoryCaptionAlignment differs from the property name
		/// PageCategoryAlignment. The type argument in the getter follows the type, not the name.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "PageCategoryAlignment")]
		public RibbonPageCategoryCaptionAlignment PageCategoryAlignment {
			get { return GetValue<RibbonPageCategoryCaptionAlignment>(RibbonControl.PageCategoryAlignmentProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.PageCategoryAlignmentProperty, value); }
		}

		/// <summary>
		/// System.Collections.IEnumerable is fully qualified because System.Collections is not
		/// among the imported namespaces. The getter repeats the full name in its type argument.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "PageHeaderItemLinksSource")]
		public System.Collections.IEnumerable PageHeaderItemLinksSource {
			get { return GetValue<System.Collections.IEnumerable>(RibbonControl.PageHeaderItemLinksSourceProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemLinksSourceProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "PageHeaderItemStyle")]
		public Style PageHeaderItemStyle {
			get { return GetValue<Style>(RibbonControl.PageHeaderItemStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "PageHeaderItemTemplate")]
		public DataTemplate PageHeaderItemTemplate {
			get { return GetValue<DataTemplate>(RibbonControl.PageHeaderItemTemplateProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemTemplateProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "PageHeaderItemTemplateSelector")]
		public DataTemplateSelector PageHeaderItemTemplateSelector {
			get { return GetValue<DataTemplateSelector>(RibbonControl.PageHeaderItemTemplateSelectorProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.PageHeaderItemTemplateSelectorProperty, value); }
		}

		/// <summary>
		/// The property and its type are both named RibbonHeaderVisibility. Inside the accessors,
		/// C# still resolves the type argument to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "RibbonHeaderVisibility")]
		public RibbonHeaderVisibility RibbonHeaderVisibility {
			get { return GetValue<RibbonHeaderVisibility>(RibbonControl.RibbonHeaderVisibilityProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.RibbonHeaderVisibilityProperty, value); }
		}

		/// <summary>
		/// Like RibbonHeaderVisibility, this property shares its name with its type, RibbonStyle,
		/// which AeroBorderRibbonStyle also uses under its own identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "RibbonStyle")]
		public RibbonStyle RibbonStyle {
			get { return GetValue<RibbonStyle>(RibbonControl.RibbonStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.RibbonStyleProperty, value); }
		}

		/// <summary>
		/// RibbonTitleBarVisibility is a separate identifier from IsRibbonTitleBarActualVisible,
		/// which is declared later as a bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "RibbonTitleBarVisibility")]
		public RibbonTitleBarVisibility RibbonTitleBarVisibility {
			get { return GetValue<RibbonTitleBarVisibility>(RibbonControl.RibbonTitleBarVisibilityProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.RibbonTitleBarVisibilityProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "RowIndent")]
		public double RowIndent {
			get { return GetValue<double>(RibbonControl.RowIndentProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.RowIndentProperty, value); }
		}

		/// <summary>
		/// SelectedPage, typed RibbonPage, and SelectedPageName, a string, are separate
		/// identifiers. Nothing here keeps them consistent with each other, so assigning one does
		/// not update the other through this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "SelectedPage")]
		public RibbonPage SelectedPage {
			get { return GetValue<RibbonPage>(RibbonControl.SelectedPageProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "SelectedPageCaptionTextStyle")]
		[Browsable(false)]
		public Style SelectedPageCaptionTextStyle {
			get { return GetValue<Style>(RibbonControl.SelectedPageCaptionTextStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageCaptionTextStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "SelectedPageName")]
		public string SelectedPageName {
			get { return GetValue<string>(RibbonControl.SelectedPageNameProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageNameProperty, value); }
		}

		/// <summary>
		/// This is another property that shares its name with its type, SelectedPageOnMerging, and
		/// it is passed through like the other enum entries.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "SelectedPageOnMerging")]
		public SelectedPageOnMerging SelectedPageOnMerging {
			get { return GetValue<SelectedPageOnMerging>(RibbonControl.SelectedPageOnMergingProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPageOnMergingProperty, value); }
		}

		/// <summary>
		/// Thickness is a struct from System.Windows, so the getter returns a copy, and changing
		/// that copy does not write anything back. A change takes effect only by assigning a whole
		/// Thickness through the setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "SelectedPagePopupMargin")]
		[Browsable(false)]
		public Thickness SelectedPagePopupMargin {
			get { return GetValue<Thickness>(RibbonControl.SelectedPagePopupMarginProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.SelectedPagePopupMarginProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ShowApplicationButton")]
		public bool ShowApplicationButton {
			get { return GetValue<bool>(RibbonControl.ShowApplicationButtonProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ShowApplicationButtonProperty, value); }
		}

		/// <summary>
		/// This hidden ControlTemplate entry is paired with HeaderBorderTemplateInRibbonWindow. The
		/// two use distinct identifiers.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "StandaloneHeaderBorderTemplate")]
		[Browsable(false)]
		public ControlTemplate StandaloneHeaderBorderTemplate {
			get { return GetValue<ControlTemplate>(RibbonControl.StandaloneHeaderBorderTemplateProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.StandaloneHeaderBorderTemplateProperty, value); }
		}

		/// <summary>
		/// ToolbarItemLinksSource is fully qualified as IEnumerable for the same reason as
		/// PageHeaderItemLinksSource. It heads the Toolbar Style, Template and TemplateSelector
		/// group.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ToolbarItemLinksSource")]
		public System.Collections.IEnumerable ToolbarItemLinksSource {
			get { return GetValue<System.Collections.IEnumerable>(RibbonControl.ToolbarItemLinksSourceProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemLinksSourceProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ToolbarItemStyle")]
		public Style ToolbarItemStyle {
			get { return GetValue<Style>(RibbonControl.ToolbarItemStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ToolbarItemTemplate")]
		public DataTemplate ToolbarItemTemplate {
			get { return GetValue<DataTemplate>(RibbonControl.ToolbarItemTemplateProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemTemplateProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ToolbarItemTemplateSelector")]
		public DataTemplateSelector ToolbarItemTemplateSelector {
			get { return GetValue<DataTemplateSelector>(RibbonControl.ToolbarItemTemplateSelectorProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarItemTemplateSelectorProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ToolbarShowCustomizationButton")]
		public bool ToolbarShowCustomizationButton {
			get { return GetValue<bool>(RibbonControl.ToolbarShowCustomizationButtonProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarShowCustomizationButtonProperty, value); }
		}

		/// <summary>
		/// The enum type RibbonQuickAccessToolbarShowMode differs from the property name
		/// ToolbarShowMode, so the getter's type argument must follow the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ToolbarShowMode")]
		public RibbonQuickAccessToolbarShowMode ToolbarShowMode {
			get { return GetValue<RibbonQuickAccessToolbarShowMode>(RibbonControl.ToolbarShowModeProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ToolbarShowModeProperty, value); }
		}

		/// <summary>
		/// From here the list leaves alphabetical order: AllowAddingToToolbar and Ribbon follow the
		/// Toolbar entries, and the Actual and Is entries after them start a second alphabetical
		/// run.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "AllowAddingToToolbar")]
		public bool AllowAddingToToolbar {
			get { return GetValue<bool>(RibbonControl.AllowAddingToToolbarProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.AllowAddingToToolbarProperty, value); }
		}

		/// <summary>
		/// The property is typed RibbonControl and reads RibbonControl.RibbonProperty. Both the
		/// identifier's owner and the typeof argument are RibbonControl, as in every other entry.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "Ribbon")]
		public RibbonControl Ribbon {
			get { return GetValue<RibbonControl>(RibbonControl.RibbonProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.RibbonProperty, value); }
		}

		/// <summary>
		/// Like every entry, the Actual entries have a setter that forwards to SetValue. Nothing in
		/// this class marks them read-only.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ActualApplicationButtonLargeIcon")]
		public ImageSource ActualApplicationButtonLargeIcon {
			get { return GetValue<ImageSource>(RibbonControl.ActualApplicationButtonLargeIconProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualApplicationButtonLargeIconProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ActualApplicationButtonSmallIcon")]
		public ImageSource ActualApplicationButtonSmallIcon {
			get { return GetValue<ImageSource>(RibbonControl.ActualApplicationButtonSmallIconProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualApplicationButtonSmallIconProperty, value); }
		}

		/// <summary>
		/// ActualApplicationButtonStyle is the only Actual entry that carries Browsable(false).
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ActualApplicationButtonStyle")]
		[Browsable(false)]
		public Style ActualApplicationButtonStyle {
			get { return GetValue<Style>(RibbonControl.ActualApplicationButtonStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualApplicationButtonStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ActualApplicationButtonWidth")]
		public double ActualApplicationButtonWidth {
			get { return GetValue<double>(RibbonControl.ActualApplicationButtonWidthProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualApplicationButtonWidthProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ActualApplicationIcon")]
		public ImageSource ActualApplicationIcon {
			get { return GetValue<ImageSource>(RibbonControl.ActualApplicationIconProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualApplicationIconProperty, value); }
		}

		/// <summary>
		/// ReadOnlyObservableCollection&lt;RibbonPageCategoryBase&gt; is written with its full
		/// namespace, both in the property type and in the getter's type argument, because
		/// System.Collections.ObjectModel is not imported.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ActualCategories")]
		public System.Collections.ObjectModel.ReadOnlyObservableCollection<RibbonPageCategoryBase> ActualCategories {
			get { return GetValue<System.Collections.ObjectModel.ReadOnlyObservableCollection<RibbonPageCategoryBase>>(RibbonControl.ActualCategoriesProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualCategoriesProperty, value); }
		}

		/// <summary>
		/// Unlike the eight HeaderQAT ContainerStyle entries above, this Style carries no Browsable
		/// attribute, so designers list it.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "ActualHeaderQuickAccessToolbarContainerStyle")]
		public Style ActualHeaderQuickAccessToolbarContainerStyle {
			get { return GetValue<Style>(RibbonControl.ActualHeaderQuickAccessToolbarContainerStyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualHeaderQuickAccessToolbarContainerStyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ActualIsApplicationButtonTextVisible")]
		public bool ActualIsApplicationButtonTextVisible {
			get { return GetValue<bool>(RibbonControl.ActualIsApplicationButtonTextVisibleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualIsApplicationButtonTextVisibleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "ActualWindowTitle")]
		public string ActualWindowTitle {
			get { return GetValue<string>(RibbonControl.ActualWindowTitleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ActualWindowTitleProperty, value); }
		}

		/// <summary>
		/// Categories, ActualCategories and SelfCategories are three separate identifiers with
		/// three different collection types. This class passes each one through on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "Categories")]
		public RibbonPageCategoryCollection Categories {
			get { return GetValue<RibbonPageCategoryCollection>(RibbonControl.CategoriesProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.CategoriesProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsAeroMode")]
		public bool IsAeroMode {
			get { return GetValue<bool>(RibbonControl.IsAeroModeProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsAeroModeProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsApplicationIconVisible")]
		public bool IsApplicationIconVisible {
			get { return GetValue<bool>(RibbonControl.IsApplicationIconVisibleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsApplicationIconVisibleProperty, value); }
		}

		/// <summary>
		/// IsBackStageViewOpen is one of only two bool entries with Browsable(false); the other is
		/// IsMinimizedRibbonCollapsed.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "IsBackStageViewOpen")]
		[Browsable(false)]
		public bool IsBackStageViewOpen {
			get { return GetValue<bool>(RibbonControl.IsBackStageViewOpenProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsBackStageViewOpenProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsInRibbonWindow")]
		public bool IsInRibbonWindow {
			get { return GetValue<bool>(RibbonControl.IsInRibbonWindowProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsInRibbonWindowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsMerged")]
		public bool IsMerged {
			get { return GetValue<bool>(RibbonControl.IsMergedProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsMergedProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsMinimizationButtonVisible")]
		public bool IsMinimizationButtonVisible {
			get { return GetValue<bool>(RibbonControl.IsMinimizationButtonVisibleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsMinimizationButtonVisibleProperty, value); }
		}

		/// <summary>
		/// IsMinimizedRibbonCollapsed is hidden from property grids by Browsable(false) but still
		/// appears in code completion, because it has no EditorBrowsable attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "IsMinimizedRibbonCollapsed")]
		[Browsable(false)]
		public bool IsMinimizedRibbonCollapsed {
			get { return GetValue<bool>(RibbonControl.IsMinimizedRibbonCollapsedProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsMinimizedRibbonCollapsedProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsOffice2010Style")]
		public bool IsOffice2010Style {
			get { return GetValue<bool>(RibbonControl.IsOffice2010StyleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsOffice2010StyleProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RibbonControl), "IsRibbonTitleBarActualVisible")]
		public bool IsRibbonTitleBarActualVisible {
			get { return GetValue<bool>(RibbonControl.IsRibbonTitleBarActualVisibleProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.IsRibbonTitleBarActualVisibleProperty, value); }
		}

		/// <summary>
		/// RibbonItemCollection is named through DevExpress.Xpf.Ribbon.Internal in full, both here
		/// and in the getter's type argument.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "Items")]
		public DevExpress.Xpf.Ribbon.Internal.RibbonItemCollection Items {
			get { return GetValue<DevExpress.Xpf.Ribbon.Internal.RibbonItemCollection>(RibbonControl.ItemsProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.ItemsProperty, value); }
		}

		/// <summary>
		/// SelfCategoriesCollection is qualified the same way as Items. This last entry follows the
		/// same GetValue and SetValue pattern as all the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(RibbonControl), "SelfCategories")]
		public DevExpress.Xpf.Ribbon.Internal.SelfCategoriesCollection SelfCategories {
			get { return GetValue<DevExpress.Xpf.Ribbon.Internal.SelfCategoriesCollection>(RibbonControl.SelfCategoriesProperty, typeof(RibbonControl)); }
			set { SetValue(RibbonControl.SelfCategoriesProperty, value); }
		}
	}
}
