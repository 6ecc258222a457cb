#pragma warning disable 1591

namespace DevExpress.Xpf.Charts.TypedStyles {

	/// <summary>
	/// Builds on Diagram2DStyle; only members declared on SimpleDiagram2D appear below.
	/// </summary>
	public class SimpleDiagram2DStyle : Diagram2DStyle {
		/// <summary>
		/// Names SimpleDiagram2D as the target, matching the SimpleDiagram2D identifiers used by
		/// every accessor.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(SimpleDiagram2D); }
		/// <summary>
		/// An int passed straight to SetValue. This accessor does not check for zero or negative
		/// values.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "Dimension")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public int Dimension {
			get { return this.GetValue<int>(DevExpress.Xpf.Charts.SimpleDiagram2D.DimensionProperty, typeof(SimpleDiagram2D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram2D.DimensionProperty, value); }
		}
		/// <summary>
		/// Accepts a MarkupExtension for DimensionProperty, so the value can be bound instead of
		/// fixed in markup.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "Dimension")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public System.Windows.Markup.MarkupExtension Dimension_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.SimpleDiagram2D.DimensionProperty); }
			set { SetSource(DevExpress.Xpf.Charts.SimpleDiagram2D.DimensionProperty, value); }
		}
		/// <summary>
		/// Hidden from IntelliSense and the property grid, and it has no category attribute.
		/// Assigning it replaces the whole ObservableCollection&lt;object&gt; value rather than
		/// adding elements to the existing one.
		/// </summary>
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "Elements")]
		public System.Collections.ObjectModel.ObservableCollection<object> Elements {
			get { return this.GetValue<System.Collections.ObjectModel.ObservableCollection<object>>(DevExpress.Xpf.Charts.SimpleDiagram2D.ElementsProperty, typeof(SimpleDiagram2D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram2D.ElementsProperty, value); }
		}
		/// <summary>
		/// The hidden MarkupExtension route for ElementsProperty, with the same attributes as
		/// Elements.
		/// </summary>
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "Elements")]
		public System.Windows.Markup.MarkupExtension Elements_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.SimpleDiagram2D.ElementsProperty); }
			set { SetSource(DevExpress.Xpf.Charts.SimpleDiagram2D.ElementsProperty, value); }
		}
		/// <summary>
		/// Holds a LayoutDirection enum value in the Behavior category, next to Dimension.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "LayoutDirection")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public DevExpress.Xpf.Charts.LayoutDirection LayoutDirection {
			get { return this.GetValue<DevExpress.Xpf.Charts.LayoutDirection>(DevExpress.Xpf.Charts.SimpleDiagram2D.LayoutDirectionProperty, typeof(SimpleDiagram2D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram2D.LayoutDirectionProperty, value); }
		}
		/// <summary>
		/// Accepts a MarkupExtension for LayoutDirectionProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "LayoutDirection")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public System.Windows.Markup.MarkupExtension LayoutDirection_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.SimpleDiagram2D.LayoutDirectionProperty); }
			set { SetSource(DevExpress.Xpf.Charts.SimpleDiagram2D.LayoutDirectionProperty, value); }
		}
	}
	/// <summary>
	/// The trigger-side twin of SimpleDiagram2DStyle, derived from Diagram2DTriggerExtension. It
	/// has value properties only, and it also exposes Items, which the style class does not have.
	/// </summary>
	public class SimpleDiagram2DTriggerExtension : Diagram2DTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "Dimension")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public int Dimension {
			get { return this.GetValue<int>(DevExpress.Xpf.Charts.SimpleDiagram2D.DimensionProperty, typeof(SimpleDiagram2D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram2D.DimensionProperty, value); }
		}
		/// <summary>
		/// Hidden in the same way as in the style. Setting it replaces the whole collection value
		/// for the triggered state.
		/// </summary>
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "Elements")]
		public System.Collections.ObjectModel.ObservableCollection<object> Elements {
			get { return this.GetValue<System.Collections.ObjectModel.ObservableCollection<object>>(DevExpress.Xpf.Charts.SimpleDiagram2D.ElementsProperty, typeof(SimpleDiagram2D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram2D.ElementsProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "LayoutDirection")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public DevExpress.Xpf.Charts.LayoutDirection LayoutDirection {
			get { return this.GetValue<DevExpress.Xpf.Charts.LayoutDirection>(DevExpress.Xpf.Charts.SimpleDiagram2D.LayoutDirectionProperty, typeof(SimpleDiagram2D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram2D.LayoutDirectionProperty, value); }
		}
		/// <summary>
		/// Typed as ReadOnlyObservableCollection&lt;object&gt;, so callers cannot add to or remove
		/// from the collection through it. The setter can still assign a whole collection through
		/// SetValue. It appears only in the trigger extension, with no style property or _Source
		/// member for it.
		/// </summary>
		[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.BrowsableAttribute(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(SimpleDiagram2D), "Items")]
		public System.Collections.ObjectModel.ReadOnlyObservableCollection<object> Items {
			get { return this.GetValue<System.Collections.ObjectModel.ReadOnlyObservableCollection<object>>(DevExpress.Xpf.Charts.SimpleDiagram2D.ItemsProperty, typeof(SimpleDiagram2D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram2D.ItemsProperty, value); }
		}
	}
}

#pragma warning restore 1591
