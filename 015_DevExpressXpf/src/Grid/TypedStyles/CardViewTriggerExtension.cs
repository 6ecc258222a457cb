/*
 * Exposes dependency properties of CardView as typed CLR properties, so callers can read and write
 * them by name with their real value types. Every getter calls the inherited GetValue<T> with the
 * CardView property identifier and typeof(CardView). Every setter passes that same identifier and
 * the new value to the inherited SetValue. The class declares no fields and keeps no state of its
 * own. The ComponentModel attributes only affect how designers and editors list the properties:
 * Category groups them, Browsable and EditorBrowsable hide some, and Obsolete warns at compile
 * time.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
    /// <summary>
    /// GetValue and SetValue are inherited through GridViewBaseTriggerExtension, and this class
    /// adds only the CardView wrappers below. Adding a wrapper means repeating the same three
    /// parts: the property type, the matching type argument in the getter, and the matching
    /// CardView identifier in both accessors.
    /// </summary>
    public class CardViewTriggerExtension : GridViewBaseTriggerExtension {
        /// <summary>
        /// The description attribute names CardView and gives the property name as a plain string,
        /// which the compiler does not check. If the CardView property is renamed, this string and
        /// the identifier in the accessors must both be changed.
        /// </summary>
        [ DXTypedStyleDescription(typeof(CardView), @"AllowCardResizing")]
        [Category("Options Card")]
        public bool AllowCardResizing { get { return GetValue<bool>(CardView.AllowCardResizingProperty, typeof(CardView)); } set { SetValue(CardView.AllowCardResizingProperty, value); } }
        /// <summary>
        /// The getter returns the result of GetValue&lt;T&gt; as is, so the type argument must
        /// match the declared property type. Alignment is written fully qualified here, and the
        /// qualified name must appear in both places.
        /// </summary>
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardAlignment")]
        public DevExpress.Xpf.Core.Alignment CardAlignment { get { return GetValue<DevExpress.Xpf.Core.Alignment>(CardView.CardAlignmentProperty, typeof(CardView)); } set { SetValue(CardView.CardAlignmentProperty, value); } }
        /// <summary>
        /// Each template/selector pair (card header, card row, card) is exposed as two independent
        /// wrappers. Setting a template here does not touch its selector, because each setter
        /// writes only its own identifier.
        /// </summary>
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardHeaderTemplate")]
        public DataTemplate CardHeaderTemplate { get { return GetValue<DataTemplate>(CardView.CardHeaderTemplateProperty, typeof(CardView)); } set { SetValue(CardView.CardHeaderTemplateProperty, value); } }
        /// <summary>
        /// This is the selector half of the header pair. It forwards to
        /// CardHeaderTemplateSelectorProperty, not to the template property above.
        /// </summary>
        [ DXTypedStyleDescription(typeof(CardView), @"CardHeaderTemplateSelector")]
        [Category("Appearance ")]
        public DataTemplateSelector CardHeaderTemplateSelector { get { return GetValue<DataTemplateSelector>(CardView.CardHeaderTemplateSelectorProperty, typeof(CardView)); } set { SetValue(CardView.CardHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// The property and its type share the name CardLayout. Inside GetValue&lt;CardLayout&gt;,
        /// C# type-name lookup resolves the name to the type, not to this property. The same holds
        /// for ScrollMode, CollapsedCardOrientation and Orientation below.
        /// </summary>
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardLayout")]
        public CardLayout CardLayout { get { return GetValue<CardLayout>(CardView.CardLayoutProperty, typeof(CardView)); } set { SetValue(CardView.CardLayoutProperty, value); } }
        /// <summary>
        /// The Category attribute groups this property with the other "Options Card" entries in a
        /// property grid. The attribute has no effect on reads or writes.
        /// </summary>
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardMargin")]
        public Thickness CardMargin { get { return GetValue<Thickness>(CardView.CardMarginProperty, typeof(CardView)); } set { SetValue(CardView.CardMarginProperty, value); } }
        /// <summary>
        /// This is the row template of the row pair. Its selector counterpart follows at the next
        /// wrapper.
        /// </summary>
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardRowTemplate")]
        public DataTemplate CardRowTemplate { get { return GetValue<DataTemplate>(CardView.CardRowTemplateProperty, typeof(CardView)); } set { SetValue(CardView.CardRowTemplateProperty, value); } }
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardRowTemplateSelector")]
        public DataTemplateSelector CardRowTemplateSelector { get { return GetValue<DataTemplateSelector>(CardView.CardRowTemplateSelectorProperty, typeof(CardView)); } set { SetValue(CardView.CardRowTemplateSelectorProperty, value); } }
        /// <summary>
        /// Style-typed wrapper. The value is whatever Style object the caller passes, handed to
        /// SetValue unchanged.
        /// </summary>
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardStyle")]
        public Style CardStyle { get { return GetValue<Style>(CardView.CardStyleProperty, typeof(CardView)); } set { SetValue(CardView.CardStyleProperty, value); } }
        /// <summary>
        /// This is the card-level template of the card pair, kept distinct from the header and row
        /// templates above.
        /// </summary>
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardTemplate")]
        public DataTemplate CardTemplate { get { return GetValue<DataTemplate>(CardView.CardTemplateProperty, typeof(CardView)); } set { SetValue(CardView.CardTemplateProperty, value); } }
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"CardTemplateSelector")]
        public DataTemplateSelector CardTemplateSelector { get { return GetValue<DataTemplateSelector>(CardView.CardTemplateSelectorProperty, typeof(CardView)); } set { SetValue(CardView.CardTemplateSelectorProperty, value); } }
        /// <summary>
        /// FixedSize and MinFixedSize are two separate double wrappers. Nothing in this class
        /// relates or clamps one against the other.
        /// </summary>
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"FixedSize")]
        public double FixedSize { get { return GetValue<double>(CardView.FixedSizeProperty, typeof(CardView)); } set { SetValue(CardView.FixedSizeProperty, value); } }
        /// <summary>
        /// The focused-border wrappers take a ControlTemplate, not a DataTemplate. Values of the
        /// wrong template type will not compile against these setters.
        /// </summary>
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"FocusedCardBorderTemplate")]
        public ControlTemplate FocusedCardBorderTemplate { get { return GetValue<ControlTemplate>(CardView.FocusedCardBorderTemplateProperty, typeof(CardView)); } set { SetValue(CardView.FocusedCardBorderTemplateProperty, value); } }
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"FocusedCellBorderCardViewTemplate")]
        public ControlTemplate FocusedCellBorderCardViewTemplate { get { return GetValue<ControlTemplate>(CardView.FocusedCellBorderCardViewTemplateProperty, typeof(CardView)); } set { SetValue(CardView.FocusedCellBorderCardViewTemplateProperty, value); } }
        /// <summary>
        /// Browsable(false) hides this property from property browsers only. It stays public and
        /// can still be read and written from code.
        /// </summary>
        [Browsable(false)]
        [ DXTypedStyleDescription(typeof(CardView), @"LeftGroupAreaIndent")]
        public double LeftGroupAreaIndent { get { return GetValue<double>(CardView.LeftGroupAreaIndentProperty, typeof(CardView)); } set { SetValue(CardView.LeftGroupAreaIndentProperty, value); } }
        /// <summary>
        /// Plain int wrapper. No range is enforced in this class, so any int reaches SetValue.
        /// </summary>
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"MaxCardCountInRow")]
        public int MaxCardCountInRow { get { return GetValue<int>(CardView.MaxCardCountInRowProperty, typeof(CardView)); } set { SetValue(CardView.MaxCardCountInRowProperty, value); } }
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"MinFixedSize")]
        public double MinFixedSize { get { return GetValue<double>(CardView.MinFixedSizeProperty, typeof(CardView)); } set { SetValue(CardView.MinFixedSizeProperty, value); } }
        /// <summary>
        /// Browsable(false) and EditorBrowsable(Never) hide this property from property grids and
        /// IntelliSense. Obsolete makes every compiled use raise a warning. Even so, both accessors
        /// still forward to CardView.MultiSelectModeProperty.
        /// </summary>
        [ DXTypedStyleDescription(typeof(CardView), @"MultiSelectMode")]
        [Category("Options Selection")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Obsolete("Use the DataControlBase.SelectionMode property instead")]
        public CardViewSelectMode MultiSelectMode { get { return GetValue<CardViewSelectMode>(CardView.MultiSelectModeProperty, typeof(CardView)); } set { SetValue(CardView.MultiSelectModeProperty, value); } }
        /// <summary>
        /// The "Appearance Print" wrappers start here. They use exactly the same GetValue/SetValue
        /// forwarding as the on-screen properties, only with the print-related CardView
        /// identifiers.
        /// </summary>
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintAutoCardWidth")]
        public bool PrintAutoCardWidth { get { return GetValue<bool>(CardView.PrintAutoCardWidthProperty, typeof(CardView)); } set { SetValue(CardView.PrintAutoCardWidthProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintCardContentTemplate")]
        public DataTemplate PrintCardContentTemplate { get { return GetValue<DataTemplate>(CardView.PrintCardContentTemplateProperty, typeof(CardView)); } set { SetValue(CardView.PrintCardContentTemplateProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintCardHeaderTemplate")]
        public DataTemplate PrintCardHeaderTemplate { get { return GetValue<DataTemplate>(CardView.PrintCardHeaderTemplateProperty, typeof(CardView)); } set { SetValue(CardView.PrintCardHeaderTemplateProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintCardMargin")]
        public Thickness PrintCardMargin { get { return GetValue<Thickness>(CardView.PrintCardMarginProperty, typeof(CardView)); } set { SetValue(CardView.PrintCardMarginProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintCardRowIndentTemplate")]
        public DataTemplate PrintCardRowIndentTemplate { get { return GetValue<DataTemplate>(CardView.PrintCardRowIndentTemplateProperty, typeof(CardView)); } set { SetValue(CardView.PrintCardRowIndentTemplateProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintCardRowTemplate")]
        public DataTemplate PrintCardRowTemplate { get { return GetValue<DataTemplate>(CardView.PrintCardRowTemplateProperty, typeof(CardView)); } set { SetValue(CardView.PrintCardRowTemplateProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintCardTemplate")]
        public DataTemplate PrintCardTemplate { get { return GetValue<DataTemplate>(CardView.PrintCardTemplateProperty, typeof(CardView)); } set { SetValue(CardView.PrintCardTemplateProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintCardViewItemTemplate")]
        public DataTemplate PrintCardViewItemTemplate { get { return GetValue<DataTemplate>(CardView.PrintCardViewItemTemplateProperty, typeof(CardView)); } set { SetValue(CardView.PrintCardViewItemTemplateProperty, value); } }
        /// <summary>
        /// Int wrapper for the print column limit. As with MaxCardCountInRow, this class does no
        /// validation.
        /// </summary>
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintMaximumCardColumns")]
        public int PrintMaximumCardColumns { get { return GetValue<int>(CardView.PrintMaximumCardColumnsProperty, typeof(CardView)); } set { SetValue(CardView.PrintMaximumCardColumnsProperty, value); } }
        [Category("Appearance Print")]
        [ DXTypedStyleDescription(typeof(CardView), @"PrintTotalSummarySeparatorStyle")]
        public Style PrintTotalSummarySeparatorStyle { get { return GetValue<Style>(CardView.PrintTotalSummarySeparatorStyleProperty, typeof(CardView)); } set { SetValue(CardView.PrintTotalSummarySeparatorStyleProperty, value); } }
        /// <summary>
        /// Sits alone in the "Options View" category. The type name is resolved as described for
        /// CardLayout.
        /// </summary>
        [Category("Options View")]
        [ DXTypedStyleDescription(typeof(CardView), @"ScrollMode")]
        public ScrollMode ScrollMode { get { return GetValue<ScrollMode>(CardView.ScrollModeProperty, typeof(CardView)); } set { SetValue(CardView.ScrollModeProperty, value); } }
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"SeparatorTemplate")]
        public DataTemplate SeparatorTemplate { get { return GetValue<DataTemplate>(CardView.SeparatorTemplateProperty, typeof(CardView)); } set { SetValue(CardView.SeparatorTemplateProperty, value); } }
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"SeparatorThickness")]
        public double SeparatorThickness { get { return GetValue<double>(CardView.SeparatorThicknessProperty, typeof(CardView)); } set { SetValue(CardView.SeparatorThicknessProperty, value); } }
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"ShowCardExpandButton")]
        public bool ShowCardExpandButton { get { return GetValue<bool>(CardView.ShowCardExpandButtonProperty, typeof(CardView)); } set { SetValue(CardView.ShowCardExpandButtonProperty, value); } }
        /// <summary>
        /// The type argument is nullable, so this wrapper can carry null as well as any
        /// UseCardLightweightTemplates value. The getter's type argument must stay nullable to
        /// match the property type.
        /// </summary>
        [Category("Options Card")]
        [ DXTypedStyleDescription(typeof(CardView), @"UseLightweightTemplates")]
        public UseCardLightweightTemplates? UseLightweightTemplates { get { return GetValue<UseCardLightweightTemplates?>(CardView.UseLightweightTemplatesProperty, typeof(CardView)); } set { SetValue(CardView.UseLightweightTemplatesProperty, value); } }
        /// <summary>
        /// This is the last categorized wrapper. It is ControlTemplate-typed, like the other
        /// focused-border templates.
        /// </summary>
        [Category("Appearance ")]
        [ DXTypedStyleDescription(typeof(CardView), @"VerticalFocusedGroupRowBorderTemplate")]
        public ControlTemplate VerticalFocusedGroupRowBorderTemplate { get { return GetValue<ControlTemplate>(CardView.VerticalFocusedGroupRowBorderTemplateProperty, typeof(CardView)); } set { SetValue(CardView.VerticalFocusedGroupRowBorderTemplateProperty, value); } }
        #region Not Included Properties
        /// <summary>
        /// The members from here to the region end carry only the description attribute. With no
        /// Category or Browsable attribute, they are listed with no explicit category, yet they
        /// forward to CardView exactly like the rest.
        /// </summary>
        [DXTypedStyleDescription(typeof(CardView), @"ActualCardHeaderTemplateSelector")]
        public DataTemplateSelector ActualCardHeaderTemplateSelector { get { return GetValue<DataTemplateSelector>(CardView.ActualCardHeaderTemplateSelectorProperty, typeof(CardView)); } set { SetValue(CardView.ActualCardHeaderTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(CardView), @"ActualCardRowTemplateSelector")]
        public DataTemplateSelector ActualCardRowTemplateSelector { get { return GetValue<DataTemplateSelector>(CardView.ActualCardRowTemplateSelectorProperty, typeof(CardView)); } set { SetValue(CardView.ActualCardRowTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(CardView), @"ActualCardTemplateSelector")]
        public DataTemplateSelector ActualCardTemplateSelector { get { return GetValue<DataTemplateSelector>(CardView.ActualCardTemplateSelectorProperty, typeof(CardView)); } set { SetValue(CardView.ActualCardTemplateSelectorProperty, value); } }
        /// <summary>
        /// The enum type and the property share a name, resolved as described for CardLayout.
        /// </summary>
        [DXTypedStyleDescription(typeof(CardView), @"CollapsedCardOrientation")]
        public CollapsedCardOrientation CollapsedCardOrientation { get { return GetValue<CollapsedCardOrientation>(CardView.CollapsedCardOrientationProperty, typeof(CardView)); } set { SetValue(CardView.CollapsedCardOrientationProperty, value); } }
        /// <summary>
        /// This bool wrapper forwards to IsResizingEnabledProperty, which is a different identifier
        /// from the AllowCardResizing wrapper above.
        /// </summary>
        [DXTypedStyleDescription(typeof(CardView), @"IsResizingEnabled")]
        public bool IsResizingEnabled { get { return GetValue<bool>(CardView.IsResizingEnabledProperty, typeof(CardView)); } set { SetValue(CardView.IsResizingEnabledProperty, value); } }
        [DXTypedStyleDescription(typeof(CardView), @"Orientation")]
        public Orientation Orientation { get { return GetValue<Orientation>(CardView.OrientationProperty, typeof(CardView)); } set { SetValue(CardView.OrientationProperty, value); } }
        #endregion
    }
}
