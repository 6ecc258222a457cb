using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
#if !SL && !DXPORTABLE && !NETFX_CORE
using System.Drawing;
#endif
using System.Windows.Media;
using System.ComponentModel;
using System;
using DevExpress.Xpf;
using DevExpress.Xpf.Core;
using PlatformIndependentColor = System.Windows.Media.Color;
using PlatformIndependentBrush = System.Windows.Media.Brush;
using Windows = System.Windows;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles{
	#region CardViewStyle
	public class CardViewStyle : GridViewBaseStyle {
		protected override Type GetTargetType() {
			return typeof(CardView);
		}
		#region AllowCardResizing
		[DXTypedStyleDescription(typeof(CardView), "AllowCardResizing")]
		[Category("Options Card")]
		public bool  AllowCardResizing {
			get { return this.GetValue<bool>(CardView.AllowCardResizingProperty, typeof(CardView)); }
			set { SetValue(CardView.AllowCardResizingProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "AllowCardResizing")]
		public System.Windows.Markup.MarkupExtension AllowCardResizing_Source {
			get { return GetSource_(CardView.AllowCardResizingProperty); }
			set { SetSource(CardView.AllowCardResizingProperty, value); }
		}
		#endregion
		#region CardAlignment
		[DXTypedStyleDescription(typeof(CardView), "CardAlignment")]
		[Category("Options Card")]
		public Alignment  CardAlignment {
			get { return this.GetValue<Alignment>(CardView.CardAlignmentProperty, typeof(CardView)); }
			set { SetValue(CardView.CardAlignmentProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "CardAlignment")]
		public System.Windows.Markup.MarkupExtension CardAlignment_Source {
			get { return GetSource_(CardView.CardAlignmentProperty); }
			set { SetSource(CardView.CardAlignmentProperty, value); }
		}
		#endregion
		#region CardHeaderTemplate
		[DXTypedStyleDescription(typeof(CardView), "CardHeaderTemplate")]
		[Category("Appearance ")]
		public DataTemplate  CardHeaderTemplate {
			get { return this.GetValue<DataTemplate>(CardView.CardHeaderTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.CardHeaderTemplateProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "CardHeaderTemplate")]
		public System.Windows.Markup.MarkupExtension CardHeaderTemplate_Source {
			get { return GetSource_(CardView.CardHeaderTemplateProperty); }
			set { SetSource(CardView.CardHeaderTemplateProperty, value); }
		}
		#endregion
		#region CardHeaderTemplateSelector
		[DXTypedStyleDescription(typeof(CardView), "CardHeaderTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector  CardHeaderTemplateSelector {
			get { return this.GetValue<DataTemplateSelector>(CardView.CardHeaderTemplateSelectorProperty, typeof(CardView)); }
			set { SetValue(CardView.CardHeaderTemplateSelectorProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "CardHeaderTemplateSelector")]
		public System.Windows.Markup.MarkupExtension CardHeaderTemplateSelector_Source {
			get { return GetSource_(CardView.CardHeaderTemplateSelectorProperty); }
			set { SetSource(CardView.CardHeaderTemplateSelectorProperty, value); }
		}
		#endregion
		#region CardLayout
		[DXTypedStyleDescription(typeof(CardView), "CardLayout")]
		[Category("Options Card")]
		public CardLayout  CardLayout {
			get { return this.GetValue<CardLayout>(CardView.CardLayoutProperty, typeof(CardView)); }
			set { SetValue(CardView.CardLayoutProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "CardLayout")]
		public System.Windows.Markup.MarkupExtension CardLayout_Source {
			get { return GetSource_(CardView.CardLayoutProperty); }
			set { SetSource(CardView.CardLayoutProperty, value); }
		}
		#endregion
		#region CardMargin
		[DXTypedStyleDescription(typeof(CardView), "CardMargin")]
		[Category("Options Card")]
		public Thickness  CardMargin {
			get { return this.GetValue<Thickness>(CardView.CardMarginProperty, typeof(CardView)); }
			set { SetValue(CardView.CardMarginProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "CardMargin")]
		public System.Windows.Markup.MarkupExtension CardMargin_Source {
			get { return GetSource_(CardView.CardMarginProperty); }
			set { SetSource(CardView.CardMarginProperty, value); }
		}
		#endregion
		#region CardRowTemplate
		[DXTypedStyleDescription(typeof(CardView), "CardRowTemplate")]
		[Category("Appearance ")]
		public DataTemplate  CardRowTemplate {
			get { return this.GetValue<DataTemplate>(CardView.CardRowTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.CardRowTemplateProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "CardRowTemplate")]
		public System.Windows.Markup.MarkupExtension CardRowTemplate_Source {
			get { return GetSource_(CardView.CardRowTemplateProperty); }
			set { SetSource(CardView.CardRowTemplateProperty, value); }
		}
		#endregion
		#region CardRowTemplateSelector
		[DXTypedStyleDescription(typeof(CardView), "CardRowTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector  CardRowTemplateSelector {
			get { return this.GetValue<DataTemplateSelector>(CardView.CardRowTemplateSelectorProperty, typeof(CardView)); }
			set { SetValue(CardView.CardRowTemplateSelectorProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "CardRowTemplateSelector")]
		public System.Windows.Markup.MarkupExtension CardRowTemplateSelector_Source {
			get { return GetSource_(CardView.CardRowTemplateSelectorProperty); }
			set { SetSource(CardView.CardRowTemplateSelectorProperty, value); }
		}
		#endregion
		#region CardStyle
		[DXTypedStyleDescription(typeof(CardView), "CardStyle")]
		[Category("Appearance ")]
		public Style  CardStyle {
			get { return this.GetValue<Style>(CardView.CardStyleProperty, typeof(CardView)); }
			set { SetValue(CardView.CardStyleProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "CardStyle")]
		public System.Windows.Markup.MarkupExtension CardStyle_Source {
			get { return GetSource_(CardView.CardStyleProperty); }
			set { SetSource(CardView.CardStyleProperty, value); }
		}
		#endregion
		#region CardTemplate
		[DXTypedStyleDescription(typeof(CardView), "CardTemplate")]
		[Category("Appearance ")]
		public DataTemplate  CardTemplate {
			get { return this.GetValue<DataTemplate>(CardView.CardTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.CardTemplateProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "CardTemplate")]
		public System.Windows.Markup.MarkupExtension CardTemplate_Source {
			get { return GetSource_(CardView.CardTemplateProperty); }
			set { SetSource(CardView.CardTemplateProperty, value); }
		}
		#endregion
		#region CardTemplateSelector
		[DXTypedStyleDescription(typeof(CardView), "CardTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector  CardTemplateSelector {
			get { return this.GetValue<DataTemplateSelector>(CardView.CardTemplateSelectorProperty, typeof(CardView)); }
			set { SetValue(CardView.CardTemplateSelectorProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "CardTemplateSelector")]
		public System.Windows.Markup.MarkupExtension CardTemplateSelector_Source {
			get { return GetSource_(CardView.CardTemplateSelectorProperty); }
			set { SetSource(CardView.CardTemplateSelectorProperty, value); }
		}
		#endregion
		#region FixedSize
		[DXTypedStyleDescription(typeof(CardView), "FixedSize")]
		[Category("Options Card")]
		public double  FixedSize {
			get { return this.GetValue<double>(CardView.FixedSizeProperty, typeof(CardView)); }
			set { SetValue(CardView.FixedSizeProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "FixedSize")]
		public System.Windows.Markup.MarkupExtension FixedSize_Source {
			get { return GetSource_(CardView.FixedSizeProperty); }
			set { SetSource(CardView.FixedSizeProperty, value); }
		}
		#endregion
		#region FocusedCardBorderTemplate
		[DXTypedStyleDescription(typeof(CardView), "FocusedCardBorderTemplate")]
		[Category("Appearance ")]
		public ControlTemplate  FocusedCardBorderTemplate {
			get { return this.GetValue<ControlTemplate>(CardView.FocusedCardBorderTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.FocusedCardBorderTemplateProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "FocusedCardBorderTemplate")]
		public System.Windows.Markup.MarkupExtension FocusedCardBorderTemplate_Source {
			get { return GetSource_(CardView.FocusedCardBorderTemplateProperty); }
			set { SetSource(CardView.FocusedCardBorderTemplateProperty, value); }
		}
		#endregion
		#region FocusedCellBorderCardViewTemplate
		[DXTypedStyleDescription(typeof(CardView), "FocusedCellBorderCardViewTemplate")]
		[Category("Appearance ")]
		public ControlTemplate  FocusedCellBorderCardViewTemplate {
			get { return this.GetValue<ControlTemplate>(CardView.FocusedCellBorderCardViewTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.FocusedCellBorderCardViewTemplateProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "FocusedCellBorderCardViewTemplate")]
		public System.Windows.Markup.MarkupExtension FocusedCellBorderCardViewTemplate_Source {
			get { return GetSource_(CardView.FocusedCellBorderCardViewTemplateProperty); }
			set { SetSource(CardView.FocusedCellBorderCardViewTemplateProperty, value); }
		}
		#endregion
		#region LeftGroupAreaIndent
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CardView), "LeftGroupAreaIndent")]
		public double  LeftGroupAreaIndent {
			get { return this.GetValue<double>(CardView.LeftGroupAreaIndentProperty, typeof(CardView)); }
			set { SetValue(CardView.LeftGroupAreaIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CardView), "LeftGroupAreaIndent")]
		[Browsable(false)]
		public System.Windows.Markup.MarkupExtension LeftGroupAreaIndent_Source {
			get { return GetSource_(CardView.LeftGroupAreaIndentProperty); }
			set { SetSource(CardView.LeftGroupAreaIndentProperty, value); }
		}
		#endregion
		#region MaxCardCountInRow
		[DXTypedStyleDescription(typeof(CardView), "MaxCardCountInRow")]
		[Category("Options Card")]
		public int  MaxCardCountInRow {
			get { return this.GetValue<int>(CardView.MaxCardCountInRowProperty, typeof(CardView)); }
			set { SetValue(CardView.MaxCardCountInRowProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "MaxCardCountInRow")]
		public System.Windows.Markup.MarkupExtension MaxCardCountInRow_Source {
			get { return GetSource_(CardView.MaxCardCountInRowProperty); }
			set { SetSource(CardView.MaxCardCountInRowProperty, value); }
		}
		#endregion
		#region MinFixedSize
		[DXTypedStyleDescription(typeof(CardView), "MinFixedSize")]
		[Category("Options Card")]
		public double  MinFixedSize {
			get { return this.GetValue<double>(CardView.MinFixedSizeProperty, typeof(CardView)); }
			set { SetValue(CardView.MinFixedSizeProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "MinFixedSize")]
		public System.Windows.Markup.MarkupExtension MinFixedSize_Source {
			get { return GetSource_(CardView.MinFixedSizeProperty); }
			set { SetSource(CardView.MinFixedSizeProperty, value); }
		}
		#endregion
		#region MultiSelectMode
		[Obsolete("Use the DataControlBase.SelectionMode property instead")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(CardView), "MultiSelectMode")]
		[Category("Options Selection")]
		[Browsable(false)]
		public CardViewSelectMode  MultiSelectMode {
			get { return this.GetValue<CardViewSelectMode>(CardView.MultiSelectModeProperty, typeof(CardView)); }
			set { SetValue(CardView.MultiSelectModeProperty, value); }
		}
		[Browsable(false)]
		[Obsolete("Use the DataControlBase.SelectionMode property instead")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(CardView), "MultiSelectMode")]
		[Category("Options Selection")]
		public System.Windows.Markup.MarkupExtension MultiSelectMode_Source {
			get { return GetSource_(CardView.MultiSelectModeProperty); }
			set { SetSource(CardView.MultiSelectModeProperty, value); }
		}
		#endregion
		#region PrintAutoCardWidth
		[DXTypedStyleDescription(typeof(CardView), "PrintAutoCardWidth")]
		[Category("Appearance Print")]
		public bool  PrintAutoCardWidth {
			get { return this.GetValue<bool>(CardView.PrintAutoCardWidthProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintAutoCardWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CardView), "PrintAutoCardWidth")]
		[Category("Appearance Print")]
		public System.Windows.Markup.MarkupExtension PrintAutoCardWidth_Source {
			get { return GetSource_(CardView.PrintAutoCardWidthProperty); }
			set { SetSource(CardView.PrintAutoCardWidthProperty, value); }
		}
		#endregion
		#region PrintCardContentTemplate
		[DXTypedStyleDescription(typeof(CardView), "PrintCardContentTemplate")]
		[Category("Appearance Print")]
		public DataTemplate  PrintCardContentTemplate {
			get { return this.GetValue<DataTemplate>(CardView.PrintCardContentTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintCardContentTemplateProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintCardContentTemplate")]
		public System.Windows.Markup.MarkupExtension PrintCardContentTemplate_Source {
			get { return GetSource_(CardView.PrintCardContentTemplateProperty); }
			set { SetSource(CardView.PrintCardContentTemplateProperty, value); }
		}
		#endregion
		#region PrintCardHeaderTemplate
		[DXTypedStyleDescription(typeof(CardView), "PrintCardHeaderTemplate")]
		[Category("Appearance Print")]
		public DataTemplate  PrintCardHeaderTemplate {
			get { return this.GetValue<DataTemplate>(CardView.PrintCardHeaderTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintCardHeaderTemplateProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintCardHeaderTemplate")]
		public System.Windows.Markup.MarkupExtension PrintCardHeaderTemplate_Source {
			get { return GetSource_(CardView.PrintCardHeaderTemplateProperty); }
			set { SetSource(CardView.PrintCardHeaderTemplateProperty, value); }
		}
		#endregion
		#region PrintCardMargin
		[DXTypedStyleDescription(typeof(CardView), "PrintCardMargin")]
		[Category("Appearance Print")]
		public Thickness  PrintCardMargin {
			get { return this.GetValue<Thickness>(CardView.PrintCardMarginProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintCardMarginProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintCardMargin")]
		public System.Windows.Markup.MarkupExtension PrintCardMargin_Source {
			get { return GetSource_(CardView.PrintCardMarginProperty); }
			set { SetSource(CardView.PrintCardMarginProperty, value); }
		}
		#endregion
		#region PrintCardRowIndentTemplate
		[DXTypedStyleDescription(typeof(CardView), "PrintCardRowIndentTemplate")]
		[Category("Appearance Print")]
		public DataTemplate  PrintCardRowIndentTemplate {
			get { return this.GetValue<DataTemplate>(CardView.PrintCardRowIndentTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintCardRowIndentTemplateProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintCardRowIndentTemplate")]
		public System.Windows.Markup.MarkupExtension PrintCardRowIndentTemplate_Source {
			get { return GetSource_(CardView.PrintCardRowIndentTemplateProperty); }
			set { SetSource(CardView.PrintCardRowIndentTemplateProperty, value); }
		}
		#endregion
		#region PrintCardRowTemplate
		[DXTypedStyleDescription(typeof(CardView), "PrintCardRowTemplate")]
		[Category("Appearance Print")]
		public DataTemplate  PrintCardRowTemplate {
			get { return this.GetValue<DataTemplate>(CardView.PrintCardRowTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintCardRowTemplateProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintCardRowTemplate")]
		public System.Windows.Markup.MarkupExtension PrintCardRowTemplate_Source {
			get { return GetSource_(CardView.PrintCardRowTemplateProperty); }
			set { SetSource(CardView.PrintCardRowTemplateProperty, value); }
		}
		#endregion
		#region PrintCardTemplate
		[DXTypedStyleDescription(typeof(CardView), "PrintCardTemplate")]
		[Category("Appearance Print")]
		public DataTemplate  PrintCardTemplate {
			get { return this.GetValue<DataTemplate>(CardView.PrintCardTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintCardTemplateProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintCardTemplate")]
		public System.Windows.Markup.MarkupExtension PrintCardTemplate_Source {
			get { return GetSource_(CardView.PrintCardTemplateProperty); }
			set { SetSource(CardView.PrintCardTemplateProperty, value); }
		}
		#endregion
		#region PrintCardViewItemTemplate
		[DXTypedStyleDescription(typeof(CardView), "PrintCardViewItemTemplate")]
		[Category("Appearance Print")]
		public DataTemplate  PrintCardViewItemTemplate {
			get { return this.GetValue<DataTemplate>(CardView.PrintCardViewItemTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintCardViewItemTemplateProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintCardViewItemTemplate")]
		public System.Windows.Markup.MarkupExtension PrintCardViewItemTemplate_Source {
			get { return GetSource_(CardView.PrintCardViewItemTemplateProperty); }
			set { SetSource(CardView.PrintCardViewItemTemplateProperty, value); }
		}
		#endregion
		#region PrintMaximumCardColumns
		[DXTypedStyleDescription(typeof(CardView), "PrintMaximumCardColumns")]
		[Category("Appearance Print")]
		public int  PrintMaximumCardColumns {
			get { return this.GetValue<int>(CardView.PrintMaximumCardColumnsProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintMaximumCardColumnsProperty, value); }
		}
		[Category("Appearance Print")]
		[DXTypedStyleDescription(typeof(CardView), "PrintMaximumCardColumns")]
		public System.Windows.Markup.MarkupExtension PrintMaximumCardColumns_Source {
			get { return GetSource_(CardView.PrintMaximumCardColumnsProperty); }
			set { SetSource(CardView.PrintMaximumCardColumnsProperty, value); }
		}
		#endregion
		#region PrintTotalSummarySeparatorStyle
		[DXTypedStyleDescription(typeof(CardView), "PrintTotalSummarySeparatorStyle")]
		[Category("Appearance Print")]
		public Style  PrintTotalSummarySeparatorStyle {
			get { return this.GetValue<Style>(CardView.PrintTotalSummarySeparatorStyleProperty, typeof(CardView)); }
			set { SetValue(CardView.PrintTotalSummarySeparatorStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CardView), "PrintTotalSummarySeparatorStyle")]
		[Category("Appearance Print")]
		public System.Windows.Markup.MarkupExtension PrintTotalSummarySeparatorStyle_Source {
			get { return GetSource_(CardView.PrintTotalSummarySeparatorStyleProperty); }
			set { SetSource(CardView.PrintTotalSummarySeparatorStyleProperty, value); }
		}
		#endregion
		#region ScrollMode
		[DXTypedStyleDescription(typeof(CardView), "ScrollMode")]
		[Category("Options View")]
		public ScrollMode  ScrollMode {
			get { return this.GetValue<ScrollMode>(CardView.ScrollModeProperty, typeof(CardView)); }
			set { SetValue(CardView.ScrollModeProperty, value); }
		}
		[Category("Options View")]
		[DXTypedStyleDescription(typeof(CardView), "ScrollMode")]
		public System.Windows.Markup.MarkupExtension ScrollMode_Source {
			get { return GetSource_(CardView.ScrollModeProperty); }
			set { SetSource(CardView.ScrollModeProperty, value); }
		}
		#endregion
		#region SeparatorTemplate
		[DXTypedStyleDescription(typeof(CardView), "SeparatorTemplate")]
		[Category("Options Card")]
		public DataTemplate  SeparatorTemplate {
			get { return this.GetValue<DataTemplate>(CardView.SeparatorTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.SeparatorTemplateProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "SeparatorTemplate")]
		public System.Windows.Markup.MarkupExtension SeparatorTemplate_Source {
			get { return GetSource_(CardView.SeparatorTemplateProperty); }
			set { SetSource(CardView.SeparatorTemplateProperty, value); }
		}
		#endregion
		#region SeparatorThickness
		[DXTypedStyleDescription(typeof(CardView), "SeparatorThickness")]
		[Category("Options Card")]
		public double  SeparatorThickness {
			get { return this.GetValue<double>(CardView.SeparatorThicknessProperty, typeof(CardView)); }
			set { SetValue(CardView.SeparatorThicknessProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "SeparatorThickness")]
		public System.Windows.Markup.MarkupExtension SeparatorThickness_Source {
			get { return GetSource_(CardView.SeparatorThicknessProperty); }
			set { SetSource(CardView.SeparatorThicknessProperty, value); }
		}
		#endregion
		#region ShowCardExpandButton
		[DXTypedStyleDescription(typeof(CardView), "ShowCardExpandButton")]
		[Category("Options Card")]
		public bool  ShowCardExpandButton {
			get { return this.GetValue<bool>(CardView.ShowCardExpandButtonProperty, typeof(CardView)); }
			set { SetValue(CardView.ShowCardExpandButtonProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "ShowCardExpandButton")]
		public System.Windows.Markup.MarkupExtension ShowCardExpandButton_Source {
			get { return GetSource_(CardView.ShowCardExpandButtonProperty); }
			set { SetSource(CardView.ShowCardExpandButtonProperty, value); }
		}
		#endregion
		#region UseLightweightTemplates
		[DXTypedStyleDescription(typeof(CardView), "UseLightweightTemplates")]
		[Category("Options Card")]
		public UseCardLightweightTemplates?  UseLightweightTemplates {
			get { return this.GetValue<UseCardLightweightTemplates?>(CardView.UseLightweightTemplatesProperty, typeof(CardView)); }
			set { SetValue(CardView.UseLightweightTemplatesProperty, value); }
		}
		[Category("Options Card")]
		[DXTypedStyleDescription(typeof(CardView), "UseLightweightTemplates")]
		public System.Windows.Markup.MarkupExtension UseLightweightTemplates_Source {
			get { return GetSource_(CardView.UseLightweightTemplatesProperty); }
			set { SetSource(CardView.UseLightweightTemplatesProperty, value); }
		}
		#endregion
		#region VerticalFocusedGroupRowBorderTemplate
		[DXTypedStyleDescription(typeof(CardView), "VerticalFocusedGroupRowBorderTemplate")]
		[Category("Appearance ")]
		public ControlTemplate  VerticalFocusedGroupRowBorderTemplate {
			get { return this.GetValue<ControlTemplate>(CardView.VerticalFocusedGroupRowBorderTemplateProperty, typeof(CardView)); }
			set { SetValue(CardView.VerticalFocusedGroupRowBorderTemplateProperty, value); }
		}
		[Category("Appearance ")]
		[DXTypedStyleDescription(typeof(CardView), "VerticalFocusedGroupRowBorderTemplate")]
		public System.Windows.Markup.MarkupExtension VerticalFocusedGroupRowBorderTemplate_Source {
			get { return GetSource_(CardView.VerticalFocusedGroupRowBorderTemplateProperty); }
			set { SetSource(CardView.VerticalFocusedGroupRowBorderTemplateProperty, value); }
		}
		#endregion
	}
	#endregion
}
