/*
 * Builds the visual tree of a dashboard card inside the Grid of a CardLayoutBehavior. The
 * constructor takes data and layout from the grid's DataContext when it is a CardLayoutDataXpf,
 * clears the grid, then places each layout row into one of up to three StackPanel bands (top,
 * center, bottom) in grid rows 0 to 2. Each row element becomes a ContentControl that is created,
 * styled, then given content and a template, in that order. Content, template and foreground all
 * come from the behavior and from the CardElementTuple looked up by element id.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Media;
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.ViewModel;
	using DevExpress.DashboardCommon.Viewer;
	using DevExpress.Utils.Internal;
	using DevExpress.Mvvm.Native;
	using XpfColor = DevExpress.Xpf.Editors.Internal.WindowsFormsHelper;
	using DevExpress.DashboardCommon.Native;

	public class CardLayoutBuilder {
		/// <summary>
		/// Points to WPF pixels, 96/72: a 12 pt font becomes 16 px.
		/// </summary>
		double pointToPixel = 1.3333333333333333;
		/// <summary>
		/// Bands are created lazily, once per builder, the first time a row asks for their
		/// alignment.
		/// </summary>
		StackPanel topPanel;
		StackPanel centerPanel;
		StackPanel bottomPanel;
		
		CardLayoutBehavior Behavior { get; set; }
		Grid Grid { get { return Behavior.Grid; } }
		CardLayoutData Data { get { return Behavior.Data as CardLayoutData; } }

		public CardLayoutBuilder(CardLayoutBehavior behavior) {
			Behavior = behavior;
			var dataContext = behavior.Grid.DataContext as CardLayoutDataXpf;
			if(dataContext != null) {
				behavior.Data = dataContext.Data;
				behavior.Layout = dataContext.Data.CardModel;
			}
			// The band fields start empty for each new builder, so clearing the grid keeps panels
			// from an earlier build from staying beside the new ones.
			Grid.Children.Clear();
			CardLayoutViewModel layout = behavior.Layout as CardLayoutViewModel;
			layout.Do(x => BuildVisualTree(x));
		}
		void BuildVisualTree(CardLayoutViewModel layout) {
			if(Grid == null || layout == null)
				return;
			// MaxWidth is only set when the layout gives one, so an unbounded card keeps the
			// grid's default.
			Grid.MinWidth = layout.MinWidth;
			if(layout.MaxWidth != null)
				Grid.MaxWidth = (double)layout.MaxWidth;
			// Rows keep their layout order within a band, but rows of different bands are split
			// up: a bottom row listed first still renders below a top row listed later.
			for(int i = 0; i < layout.Rows.Count; i++) {
				StackPanel panel = GetPanelByVAlignment(layout.Rows[i].VAlignment);
				panel.Children.Add(BuildRow(layout.Rows[i]));
			}
		}
		FrameworkElement BuildRow(CardRowViewModel row) {
			// A single element is returned bare; several share a DockPanel, where each docks left
			// by default and the last one fills the remaining width.
			if(row.Elements.Count == 1)
				return GetContainer(row.Elements[0]);
			else {
				DockPanel panel = new DockPanel();
				row.Elements.ForEach(x => {	 
					FrameworkElement element = GetContainer(x);
					panel.Children.Add(element);
				});
				return panel;
			}
		}
		protected virtual FrameworkElement GetContainer(RowElementViewModel elementModel) {
			// Styling comes before linking; both read the same tuple from Data, which must already
			// be set.
			FrameworkElement element = CreateContainer(elementModel);
			PrepareContainer(element, elementModel);
			LinkContainer(elementModel, element);
			return element;
		}
		void LinkContainer(RowElementViewModel elementModel, FrameworkElement element) {
			(element as ContentControl).Do(x => {
				x.Content = SelectData(element, elementModel);
				// When SelectData returns null, as for a Variation with no indicator, no template
				// is assigned and the control stays empty.
				x.Content.Do(c => {
					x.ContentTemplate = SelectTemplate(elementModel);
				});
			});
		}
		StackPanel GetPanelByVAlignment(CardVerticalAlignment vAlignment) {
			if(vAlignment == CardVerticalAlignment.Top) {
				if(topPanel == null) {
					topPanel = new StackPanel();
					topPanel.VerticalAlignment = VerticalAlignment.Top;
					Behavior.Grid.Children.Add(topPanel);
					topPanel.SetValue(Grid.RowProperty, 0);
					// All three row definitions exist once any band does; a row without a band
					// stays auto-sized, so it takes no space.
					EnsureBandRow(0);
				}
				return topPanel;
			}
			else if(vAlignment == CardVerticalAlignment.Center) {
				if(centerPanel == null) {
					centerPanel = new StackPanel();
					centerPanel.VerticalAlignment = VerticalAlignment.Center;
					Grid.Children.Add(centerPanel);
					centerPanel.SetValue(Grid.RowProperty, 1);
					EnsureBandRow(1);
				}
				return centerPanel;
			}
			if(bottomPanel == null) {
				bottomPanel = new StackPanel();
				bottomPanel.VerticalAlignment = VerticalAlignment.Bottom;
				bottomPanel.SetValue(Grid.RowProperty, 2);
				EnsureBandRow(2);
				Grid.Children.Add(bottomPanel);
			}
			return bottomPanel;
		}
		/// <summary>
		/// Example: if the first band is Center, rows 0 to 2 are added as Auto and row 1 becomes
		/// Star; a later Top band turns row 0 to Star as well, and the two share the free height
		/// equally.
		/// </summary>
		void EnsureBandRow(int index) {
			while(Grid.RowDefinitions.Count < 3)
				Grid.RowDefinitions.Add(new RowDefinition() { Height = GridLength.Auto });
			Grid.RowDefinitions[index].Height = new GridLength(1, GridUnitType.Star);
		}
		FrameworkElement CreateContainer(RowElementViewModel element) {
			return new ContentControl() { 
				Focusable = false, 
				HorizontalAlignment = HorizontalAlignment.Stretch, 
				HorizontalContentAlignment = HorizontalAlignment.Stretch
			};
		}
		protected virtual object SelectData(FrameworkElement container, RowElementViewModel element) {
			// Value, Title and the other text types get the tuple itself; only Variation and
			// Sparkline are wrapped in their own info objects.
			CardElementTuple tuple = this.Data.GetCardElementTuple(element.Id);
			if(element.Type == CardRowElementType.Variation) {
				// The indicator type is mapped across to the viewer's own IndicatorType enum, with
				// the good/bad flag carried along.
				return tuple.IndicatorType == DevExpress.DashboardCommon.IndicatorType.None ? null : new DeltaValueInfo() { IndicatorType = tuple.IndicatorType.ToEnum<DevExpress.DashboardCommon.IndicatorType, IndicatorType>(), IsGood = tuple.IsGood };
			}
			if(element.Type == CardRowElementType.Sparkline) {
				return new SparklineInfo() { Value = tuple.Value, TooltipValues = tuple.SparklineTooltipValues, StyleSettings = SparklineInfo.CreateStyleSettings(element.SparklineOptions) };
			}
			return tuple;
		}
		DataTemplate SelectTemplate(RowElementViewModel elementModel) {
			// A selector on the behavior overrides the per-type mapping for every element.
			if(Behavior.RowElementTemplateSelector != null)
				return Behavior.RowElementTemplateSelector.SelectTemplate(elementModel, Behavior);
			return SelectTemplateInternal(elementModel.Type);
		}		
		DataTemplate SelectTemplateInternal(CardRowElementType type) {
			switch (type) {
				case CardRowElementType.Value:
					return Behavior.ActualValueTemplate;
				case CardRowElementType.Variation:
					return Behavior.IndicatorTemplate;
				case CardRowElementType.Title:
					return Behavior.TitleTemplate;
				case CardRowElementType.Subtitle:
					return Behavior.SubtitleTemplate;
				case CardRowElementType.PercentVariation:
					return Behavior.PercentVariationTemplate;
				case CardRowElementType.AbsoluteVariation:
					return Behavior.AbsoluteVariationTemplate;
				case CardRowElementType.Sparkline:
					return Behavior.SparklineTemplate;
				// Any type not listed falls back to the title template.
				default:
					return Behavior.TitleTemplate;
			}
		}
		FrameworkElement PrepareContainer(FrameworkElement element, RowElementViewModel model) {
			element.HorizontalAlignment = GetHorizontalAlignment(element, model);
			// A Size of 0 leaves Height unset, so the element sizes to its content.
			if(model.Size != 0)
				element.Height = model.Size;
			(element as ContentControl).Do(x => {
				if(model.FontSize != null)
					x.FontSize = model.FontSize.Value * pointToPixel;
				if(model.FontFamily != null)
					x.FontFamily = new FontFamily(model.FontFamily);
				// The byte is cast as a flags value and tested as flags, so Bold|Italic renders
				// both bold and italic.
				System.Drawing.FontStyle fontStyle = GetFontStyle(model.FontStyle);
				x.FontStyle = (fontStyle & System.Drawing.FontStyle.Italic) != 0 ? FontStyles.Italic : FontStyles.Normal;
				x.FontWeight = (fontStyle & System.Drawing.FontStyle.Bold) != 0 ? FontWeights.Bold : FontWeights.Normal;
				var tuple = this.Data.GetCardElementTuple(model.Id);
				x.Foreground = GetForeground(model, tuple.IndicatorType, tuple.IsGood);
			});
			return element;
		}
		protected HorizontalAlignment GetHorizontalAlignment(FrameworkElement element, RowElementViewModel model) {
			if(model.HAlignment == CardHorizontalAlignment.Center)
				return HorizontalAlignment.Center;
			// A left-aligned sparkline falls through to Stretch, so it spans the row; every other
			// left-aligned type hugs the left edge.
			if(model.HAlignment == CardHorizontalAlignment.Left && model.Type != CardRowElementType.Sparkline)
				return HorizontalAlignment.Left;
			if(model.HAlignment == CardHorizontalAlignment.Right)
				return HorizontalAlignment.Right;
			return HorizontalAlignment.Stretch;
		}
		/// <summary>
		/// Enum.ToObject does not check the byte, so bits beyond Bold and Italic are kept, but only
		/// those two are read.
		/// </summary>
		protected System.Drawing.FontStyle GetFontStyle(byte fontStyle) {
			return (System.Drawing.FontStyle)Enum.ToObject(typeof(System.Drawing.FontStyle), fontStyle);
		}
		Brush GetForeground(RowElementViewModel model, DevExpress.DashboardCommon.IndicatorType indicatorType, bool isGood) {
			int? color = model.Color;
			CardPredefinedColor predefinedColor = model.PredefinedColor;
			// A predefined color wins over an explicit ARGB value; only when it matches none of
			// the named cases is Color used.
			switch (predefinedColor) {
				case CardPredefinedColor.Main: 
					return Behavior.MainTextForeground;
				case CardPredefinedColor.Good: 
					return Behavior.GoodForeground;
				case CardPredefinedColor.Bad: 
					return Behavior.BadForeground;
				case CardPredefinedColor.Warning: 
					return Behavior.WarningForeground;
				case CardPredefinedColor.Neutral: 
					return Behavior.NeutralForeground;
				case CardPredefinedColor.SameAsVariation: 
					return GetVariation(indicatorType, isGood);
				default:
					if(color != null) 
						return new SolidColorBrush(XpfColor.ConvertColor(System.Drawing.Color.FromArgb(color.Value)));
					// With no predefined or explicit color, a Variation is colored by its
					// indicator and other types use the main text brush.
					if(model.Type == CardRowElementType.Variation) 
						return GetVariation(indicatorType, isGood);
					return Behavior.MainTextForeground;
			}
		}
		/// <summary>
		/// Example: an UpArrow with isGood false gives the bad brush, as does a DownArrow; Warning
		/// gives the warning brush whatever isGood is, and None or other types give the neutral
		/// brush.
		/// </summary>
		protected Brush GetVariation(DevExpress.DashboardCommon.IndicatorType indicatorType, bool isGood) {
			switch (indicatorType) {
				case DevExpress.DashboardCommon.IndicatorType.Warning:
					return Behavior.WarningForeground;
				case DevExpress.DashboardCommon.IndicatorType.UpArrow: 
				case DevExpress.DashboardCommon.IndicatorType.DownArrow:
					return isGood ? Behavior.GoodForeground : Behavior.BadForeground;
				default:
					return Behavior.NeutralForeground;
			}
		}
	}
}
