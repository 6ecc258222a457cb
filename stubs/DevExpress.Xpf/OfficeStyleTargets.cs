// Stand-in for the outside WPF controls library (Office): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Office {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Office.UI {
	public partial class AttachedCommand : global::System.Windows.DependencyObject {
		/// <summary>
		/// In this stub the command is only stored: no change callback connects it to the element
		/// it is set on, so setting it in a style runs nothing. The real attached property connects
		/// the command to that element.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("Command", typeof(global::System.Windows.Input.ICommand), typeof(AttachedCommand));
	}
	public partial class BarButtonColorEditItemLink {
	}
	public partial class BarButtonColorEditItemLinkControl {
	}
	public partial class FontComboBoxEdit : global::DevExpress.Xpf.Editors.ComboBoxEdit {
	}
	public partial class FontComboBoxEditSettings : global::DevExpress.Xpf.Editors.Settings.ComboBoxEditSettings {
		public static readonly global::System.Windows.DependencyProperty ItemFontFamilyProperty = global::System.Windows.DependencyProperty.Register("ItemFontFamily", typeof(string), typeof(FontComboBoxEditSettings));
	}
	public partial class FontSizeComboBoxEdit : global::DevExpress.Xpf.Editors.ComboBoxEdit {
	}
	public partial class FontSizeComboBoxEditSettings : global::DevExpress.Xpf.Editors.Settings.ComboBoxEditSettings {
		public static readonly global::System.Windows.DependencyProperty OfficeFontSizeProviderProperty = global::System.Windows.DependencyProperty.Register("OfficeFontSizeProvider", typeof(global::DevExpress.Xpf.Office.UI.IOfficeFontSizeProvider), typeof(FontSizeComboBoxEditSettings));
	}
	public partial class IOfficeFontSizeProvider {
	}
	public partial class OfficeDefaultBarItemDataTemplates : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty CheckEditTemplateProperty = global::System.Windows.DependencyProperty.Register("CheckEditTemplate", typeof(global::System.Windows.DataTemplate), typeof(OfficeDefaultBarItemDataTemplates));
		public static readonly global::System.Windows.DependencyProperty MarginBarItemContentTemplateProperty = global::System.Windows.DependencyProperty.Register("MarginBarItemContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(OfficeDefaultBarItemDataTemplates));
		public static readonly global::System.Windows.DependencyProperty PaperKindBarItemContentTemplateProperty = global::System.Windows.DependencyProperty.Register("PaperKindBarItemContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(OfficeDefaultBarItemDataTemplates));
	}
	public partial class PaperKindBarListItemBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty PaperKindListProperty = global::System.Windows.DependencyProperty.RegisterAttached("PaperKindList", typeof(object), typeof(PaperKindBarListItemBase));
	}
	public partial class PaperKindBarListItemLink {
	}
}
