/*
 * Gives NavBarViewBase a strongly typed style object. Each view property gets a pair of members on
 * NavBarViewBaseStyle: one typed to the view's own value type and one typed as MarkupExtension.
 * Both members forward to the base ControlStyle through the same static key field taken from
 * NavBarViewBase. Reads go through GetValue<T> with the key and the target type, and writes go
 * through SetValue. The MarkupExtension members use GetSource_ and SetSource instead. The five
 * events forward the same way, through AddHandler and RemoveHandler with the view's event keys,
 * and this class keeps no state of its own.
 */
namespace DevExpress.Xpf.NavBar.TypedStyles
{

	/// <summary>
	/// NavBarViewBaseStyle declares no fields and no constructor. Every member below is a thin
	/// accessor: 26 value/source property pairs and five events, each naming one key field of
	/// NavBarViewBase. To expose another view property, add both halves of the pair, give them the
	/// same key and the same description name, and follow the layout used throughout.
	/// </summary>
	public class NavBarViewBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle
	{

		/// <summary>
		/// Overrides the base hook and returns the Type of NavBarViewBase. Every GetValue call
		/// below passes this same type as its second argument. If the target type here ever
		/// changes, change those arguments with it, or the two would disagree.
		/// </summary>
		protected override System.Type GetTargetType()
		{
			// There is no check or branch, so every instance returns the same result.
			return typeof(DevExpress.Xpf.NavBar.NavBarViewBase);
		}


		/// <summary>
		/// The attribute ties the member to a NavBarViewBase property by type and by name. The
		/// string equals the C# property name, and the _Source twin below repeats it exactly; every
		/// pair in the class keeps the two strings identical.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "AnimateGroupExpansion")]
		public System.Boolean AnimateGroupExpansion
		{
			get
			{
				// GetValue<T> receives the key and the target type. T is the type this property
				// declares, so the caller gets a bool with no cast. The ShowBorder value member
				// follows the same shape.
				return this.GetValue<System.Boolean>(NavBarViewBase.AnimateGroupExpansionProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				// The incoming value goes straight to SetValue under the key. Nothing here
				// validates it or compares it with the current value, and the same holds for every
				// setter in the class.
				this.SetValue(NavBarViewBase.AnimateGroupExpansionProperty, value);
			}
		}


		/// <summary>
		/// This is the second half of the AnimateGroupExpansion pair. It addresses the same
		/// AnimateGroupExpansionProperty key, but through a MarkupExtension rather than a bool.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "AnimateGroupExpansion")]
		public System.Windows.Markup.MarkupExtension AnimateGroupExpansion_Source
		{
			get
			{
				// GetSource_ takes only the key, unlike GetValue, which also takes the target
				// type. The trailing underscore is part of the base method's name, and every
				// source getter uses it as it stands.
				return this.GetSource_(NavBarViewBase.AnimateGroupExpansionProperty);
			}
			set
			{
				// The parameter is typed MarkupExtension, so a caller can assign any object that
				// derives from it, such as a Binding, StaticResourceExtension or
				// DynamicResourceExtension, where the typed twin accepts only a bool. Both halves
				// write under the same key, so when editing keep them pointing at the same field.
				this.SetSource(NavBarViewBase.AnimateGroupExpansionProperty, value);
			}
		}


		/// <summary>
		/// GroupDisplayMode, ItemDisplayMode and the unprefixed DisplayMode all use the DisplayMode
		/// enum. Each names its own key field, so copying a pair to make a new one means changing
		/// all four key references, not just the member name.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupDisplayMode")]
		public global::DevExpress.Xpf.NavBar.DisplayMode GroupDisplayMode
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.DisplayMode>(NavBarViewBase.GroupDisplayModeProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.GroupDisplayModeProperty, value);
			}
		}


		/// <summary>
		/// This is the source half of the GroupDisplayMode pair. Its key matches the value half
		/// above, which lets either member address the same view property.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupDisplayMode")]
		public System.Windows.Markup.MarkupExtension GroupDisplayMode_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.GroupDisplayModeProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.GroupDisplayModeProperty, value);
			}
		}


		/// <summary>
		/// FontSettings appears three times in this class, for groups, items and the view itself,
		/// each under a separate key. ImageSettings and LayoutSettings are split the same way.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupFontSettings")]
		public global::DevExpress.Xpf.NavBar.FontSettings GroupFontSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.FontSettings>(NavBarViewBase.GroupFontSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.GroupFontSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupFontSettings")]
		public System.Windows.Markup.MarkupExtension GroupFontSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.GroupFontSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.GroupFontSettingsProperty, value);
			}
		}


		/// <summary>
		/// Some members also carry a System.ComponentModel Category, which designers such as a
		/// property grid use to group entries. Here it is "Templates", and the _Source twin carries
		/// the same category, so the pair is listed together.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupHeaderTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.ControlTemplate GroupHeaderTemplate
		{
			get
			{
				return this.GetValue<System.Windows.Controls.ControlTemplate>(NavBarViewBase.GroupHeaderTemplateProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.GroupHeaderTemplateProperty, value);
			}
		}


		/// <summary>
		/// This member accepts a MarkupExtension in place of a ControlTemplate instance, for
		/// example a StaticResourceExtension naming a template. It writes under
		/// GroupHeaderTemplateProperty, like its twin.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupHeaderTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension GroupHeaderTemplate_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.GroupHeaderTemplateProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.GroupHeaderTemplateProperty, value);
			}
		}


		/// <summary>
		/// Unlike the template and appearance members, this pair carries only the description
		/// attribute. The item and view ImageSettings pairs are the same in this respect.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupImageSettings")]
		public global::DevExpress.Xpf.NavBar.ImageSettings GroupImageSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.ImageSettings>(NavBarViewBase.GroupImageSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.GroupImageSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupImageSettings")]
		public System.Windows.Markup.MarkupExtension GroupImageSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.GroupImageSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.GroupImageSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupLayoutSettings")]
		public global::DevExpress.Xpf.NavBar.LayoutSettings GroupLayoutSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.LayoutSettings>(NavBarViewBase.GroupLayoutSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.GroupLayoutSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupLayoutSettings")]
		public System.Windows.Markup.MarkupExtension GroupLayoutSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.GroupLayoutSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.GroupLayoutSettingsProperty, value);
			}
		}


		/// <summary>
		/// The value stored under this key is itself a System.Windows.Style, nested inside this
		/// typed style. This code passes it through like any other object.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupVisualStyle")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Style GroupVisualStyle
		{
			get
			{
				return this.GetValue<System.Windows.Style>(NavBarViewBase.GroupVisualStyleProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.GroupVisualStyleProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "GroupVisualStyle")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension GroupVisualStyle_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.GroupVisualStyleProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.GroupVisualStyleProperty, value);
			}
		}


		/// <summary>
		/// HeaderTemplate takes a DataTemplate, while GroupHeaderTemplate above takes a
		/// ControlTemplate. Both are in the "Templates" category, but their keys and value types
		/// differ.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "HeaderTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.DataTemplate HeaderTemplate
		{
			get
			{
				return this.GetValue<System.Windows.DataTemplate>(NavBarViewBase.HeaderTemplateProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.HeaderTemplateProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "HeaderTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension HeaderTemplate_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.HeaderTemplateProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.HeaderTemplateProperty, value);
			}
		}


		/// <summary>
		/// The selector pair sits next to HeaderTemplate but uses its own key,
		/// HeaderTemplateSelectorProperty. Nothing in this class links a change to one with the
		/// other.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "HeaderTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.DataTemplateSelector HeaderTemplateSelector
		{
			get
			{
				return this.GetValue<System.Windows.Controls.DataTemplateSelector>(NavBarViewBase.HeaderTemplateSelectorProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.HeaderTemplateSelectorProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "HeaderTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension HeaderTemplateSelector_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.HeaderTemplateSelectorProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.HeaderTemplateSelectorProperty, value);
			}
		}


		/// <summary>
		/// ItemControlTemplate holds a ControlTemplate, while ItemTemplate further down holds a
		/// DataTemplate. They are separate keys with value types that are not interchangeable, even
		/// though both names refer to items.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.ControlTemplate ItemControlTemplate
		{
			get
			{
				return this.GetValue<System.Windows.Controls.ControlTemplate>(NavBarViewBase.ItemControlTemplateProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemControlTemplateProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension ItemControlTemplate_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemControlTemplateProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemControlTemplateProperty, value);
			}
		}


		/// <summary>
		/// This is the item-level display mode, keyed apart from GroupDisplayModeProperty and
		/// DisplayModeProperty.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemDisplayMode")]
		public global::DevExpress.Xpf.NavBar.DisplayMode ItemDisplayMode
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.DisplayMode>(NavBarViewBase.ItemDisplayModeProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemDisplayModeProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemDisplayMode")]
		public System.Windows.Markup.MarkupExtension ItemDisplayMode_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemDisplayModeProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemDisplayModeProperty, value);
			}
		}


		/// <summary>
		/// These are item-level font settings: the same FontSettings type as the group and view
		/// members, under a different key.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemFontSettings")]
		public global::DevExpress.Xpf.NavBar.FontSettings ItemFontSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.FontSettings>(NavBarViewBase.ItemFontSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemFontSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemFontSettings")]
		public System.Windows.Markup.MarkupExtension ItemFontSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemFontSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemFontSettingsProperty, value);
			}
		}


		/// <summary>
		/// ItemForeground is typed as a WPF Brush, so any Brush subclass, such as a SolidColorBrush
		/// or a gradient brush, can be assigned directly. The source twin below accepts a markup
		/// extension instead.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemForeground")]
		public System.Windows.Media.Brush ItemForeground
		{
			get
			{
				return this.GetValue<System.Windows.Media.Brush>(NavBarViewBase.ItemForegroundProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemForegroundProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemForeground")]
		public System.Windows.Markup.MarkupExtension ItemForeground_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemForegroundProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemForegroundProperty, value);
			}
		}


		/// <summary>
		/// Item image settings use a key distinct from both GroupImageSettingsProperty and
		/// ImageSettingsProperty.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemImageSettings")]
		public global::DevExpress.Xpf.NavBar.ImageSettings ItemImageSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.ImageSettings>(NavBarViewBase.ItemImageSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemImageSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemImageSettings")]
		public System.Windows.Markup.MarkupExtension ItemImageSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemImageSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemImageSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemLayoutSettings")]
		public global::DevExpress.Xpf.NavBar.LayoutSettings ItemLayoutSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.LayoutSettings>(NavBarViewBase.ItemLayoutSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemLayoutSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemLayoutSettings")]
		public System.Windows.Markup.MarkupExtension ItemLayoutSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemLayoutSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemLayoutSettingsProperty, value);
			}
		}


		/// <summary>
		/// ItemsPanelOrientation and the Orientation pair further down share the
		/// System.Windows.Controls.Orientation type and the "Appearance" category. They still read
		/// and write separate keys.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemsPanelOrientation")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Controls.Orientation ItemsPanelOrientation
		{
			get
			{
				return this.GetValue<System.Windows.Controls.Orientation>(NavBarViewBase.ItemsPanelOrientationProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemsPanelOrientationProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemsPanelOrientation")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension ItemsPanelOrientation_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemsPanelOrientationProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemsPanelOrientationProperty, value);
			}
		}


		/// <summary>
		/// The value is a WPF ItemsPanelTemplate, the template type that describes the panel an
		/// ItemsControl uses to lay out its items.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemsPanelTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.ItemsPanelTemplate ItemsPanelTemplate
		{
			get
			{
				return this.GetValue<System.Windows.Controls.ItemsPanelTemplate>(NavBarViewBase.ItemsPanelTemplateProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemsPanelTemplateProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemsPanelTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension ItemsPanelTemplate_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemsPanelTemplateProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemsPanelTemplateProperty, value);
			}
		}


		/// <summary>
		/// This pair holds the item DataTemplate. It sits beside ItemTemplateSelector below, and
		/// each uses its own key.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.DataTemplate ItemTemplate
		{
			get
			{
				return this.GetValue<System.Windows.DataTemplate>(NavBarViewBase.ItemTemplateProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemTemplateProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension ItemTemplate_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemTemplateProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemTemplateProperty, value);
			}
		}


		/// <summary>
		/// In WPF a DataTemplateSelector picks a DataTemplate for each item. This pair only stores
		/// the selector object under ItemTemplateSelectorProperty.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.DataTemplateSelector ItemTemplateSelector
		{
			get
			{
				return this.GetValue<System.Windows.Controls.DataTemplateSelector>(NavBarViewBase.ItemTemplateSelectorProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemTemplateSelectorProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension ItemTemplateSelector_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemTemplateSelectorProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemTemplateSelectorProperty, value);
			}
		}


		/// <summary>
		/// Like GroupVisualStyle, this value is a Style object in the "Appearance" category, but it
		/// sits under the item key.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemVisualStyle")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Style ItemVisualStyle
		{
			get
			{
				return this.GetValue<System.Windows.Style>(NavBarViewBase.ItemVisualStyleProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ItemVisualStyleProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemVisualStyle")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension ItemVisualStyle_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ItemVisualStyleProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ItemVisualStyleProperty, value);
			}
		}


		/// <summary>
		/// This is the view-level orientation, keyed by OrientationProperty rather than
		/// ItemsPanelOrientationProperty.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "Orientation")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Controls.Orientation Orientation
		{
			get
			{
				return this.GetValue<System.Windows.Controls.Orientation>(NavBarViewBase.OrientationProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.OrientationProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "Orientation")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension Orientation_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.OrientationProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.OrientationProperty, value);
			}
		}


		/// <summary>
		/// ShowBorder is the second bool pair after AnimateGroupExpansion. Both value getters call
		/// GetValue&lt;System.Boolean&gt; with their own key.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ShowBorder")]
		public System.Boolean ShowBorder
		{
			get
			{
				return this.GetValue<System.Boolean>(NavBarViewBase.ShowBorderProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ShowBorderProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ShowBorder")]
		public System.Windows.Markup.MarkupExtension ShowBorder_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ShowBorderProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ShowBorderProperty, value);
			}
		}


		/// <summary>
		/// The unprefixed DisplayMode, FontSettings, ImageSettings and LayoutSettings pairs come
		/// last. Their keys carry no Group or Item prefix.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "DisplayMode")]
		public global::DevExpress.Xpf.NavBar.DisplayMode DisplayMode
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.DisplayMode>(NavBarViewBase.DisplayModeProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.DisplayModeProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "DisplayMode")]
		public System.Windows.Markup.MarkupExtension DisplayMode_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.DisplayModeProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.DisplayModeProperty, value);
			}
		}


		/// <summary>
		/// These are view-level font settings, distinct from GroupFontSettingsProperty and
		/// ItemFontSettingsProperty.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "FontSettings")]
		public global::DevExpress.Xpf.NavBar.FontSettings FontSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.FontSettings>(NavBarViewBase.FontSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.FontSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "FontSettings")]
		public System.Windows.Markup.MarkupExtension FontSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.FontSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.FontSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ImageSettings")]
		public global::DevExpress.Xpf.NavBar.ImageSettings ImageSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.ImageSettings>(NavBarViewBase.ImageSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.ImageSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ImageSettings")]
		public System.Windows.Markup.MarkupExtension ImageSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.ImageSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.ImageSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "LayoutSettings")]
		public global::DevExpress.Xpf.NavBar.LayoutSettings LayoutSettings
		{
			get
			{
				return this.GetValue<global::DevExpress.Xpf.NavBar.LayoutSettings>(NavBarViewBase.LayoutSettingsProperty, typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase));
			}
			set
			{
				this.SetValue(NavBarViewBase.LayoutSettingsProperty, value);
			}
		}


		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "LayoutSettings")]
		public System.Windows.Markup.MarkupExtension LayoutSettings_Source
		{
			get
			{
				return this.GetSource_(NavBarViewBase.LayoutSettingsProperty);
			}
			set
			{
				this.SetSource(NavBarViewBase.LayoutSettingsProperty, value);
			}
		}


		/// <summary>
		/// The events use explicit add and remove accessors, so the class holds no delegate field.
		/// += and -= go straight to the base AddHandler and RemoveHandler with the view's
		/// ActiveGroupChangedEvent key, and nothing here raises the event.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ActiveGroupChanged")]
		public event global::DevExpress.Xpf.NavBar.NavBarActiveGroupChangedEventHandler ActiveGroupChanged
		{
			// The add accessor runs on +=, and value is the handler being subscribed; it is passed
			// unchanged together with the key.
			add
			{
				this.AddHandler(NavBarViewBase.ActiveGroupChangedEvent, value);
			}
			// The remove accessor runs on -= and must name the same key as add. Otherwise -= would
			// target a different event than += did.
			remove
			{
				this.RemoveHandler(NavBarViewBase.ActiveGroupChangedEvent, value);
			}
		}


		/// <summary>
		/// The Changing and Changed events use different delegate types and different keys, so
		/// subscribing to one does not subscribe to the other.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ActiveGroupChanging")]
		public event global::DevExpress.Xpf.NavBar.NavBarActiveGroupChangingEventHandler ActiveGroupChanging
		{
			add
			{
				this.AddHandler(NavBarViewBase.ActiveGroupChangingEvent, value);
			}
			remove
			{
				this.RemoveHandler(NavBarViewBase.ActiveGroupChangingEvent, value);
			}
		}


		/// <summary>
		/// Click uses the standard WPF RoutedEventHandler rather than a NavBar-specific delegate,
		/// so handlers receive the sender and a RoutedEventArgs.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "Click")]
		public event System.Windows.RoutedEventHandler Click
		{
			add
			{
				this.AddHandler(NavBarViewBase.ClickEvent, value);
			}
			remove
			{
				this.RemoveHandler(NavBarViewBase.ClickEvent, value);
			}
		}


		/// <summary>
		/// ItemSelected and ItemSelecting carry the "SelectionOptions" category; they are the only
		/// events in this class with a Category attribute.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemSelected")]
		[System.ComponentModel.Category("SelectionOptions")]
		public event global::DevExpress.Xpf.NavBar.NavBarItemSelectedEventHandler ItemSelected
		{
			add
			{
				this.AddHandler(NavBarViewBase.ItemSelectedEvent, value);
			}
			remove
			{
				this.RemoveHandler(NavBarViewBase.ItemSelectedEvent, value);
			}
		}


		/// <summary>
		/// As with the other events, the handler goes to the base under this key. The
		/// Selecting/Selected split mirrors the active-group Changing/Changed events.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.NavBar.NavBarViewBase), "ItemSelecting")]
		[System.ComponentModel.Category("SelectionOptions")]
		public event global::DevExpress.Xpf.NavBar.NavBarItemSelectingEventHandler ItemSelecting
		{
			add
			{
				this.AddHandler(NavBarViewBase.ItemSelectingEvent, value);
			}
			remove
			{
				this.RemoveHandler(NavBarViewBase.ItemSelectingEvent, value);
			}
		}
	}

}
