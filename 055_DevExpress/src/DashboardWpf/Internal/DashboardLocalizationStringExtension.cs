/*
 * A XAML markup extension that resolves a localized string. The id is fixed when the extension is
 * constructed, and it is looked up through the shared Instance localizer each time WPF asks for
 * the value.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System;
	using System.Windows.Markup;
	using DevExpress.Dashboard.Localization;
	using System.Windows;
	using DevExpress.Mvvm.Native;
	using DevExpress.Dashboard.Designer.Native;
	using DevExpress.DashboardCommon.Designer;
	using DevExpress.Utils;
	using System.Text;
	using DevExpress.DashboardWpf.PropertyGrid;
	using DevExpress.DashboardCommon;
	public class DashboardLocalizationStringExtension : MarkupExtension {
		/// <summary>
		/// One static localizer serves every use of the extension, and only this assembly can set
		/// it.
		/// </summary>
		public static IDashboardLocalizer Instance { get; internal set; }
		readonly string id;
		public DashboardLocalizationStringExtension(string id) {
			this.id = id;
		}
		public override object ProvideValue(IServiceProvider serviceProvider) {
			return Instance.With(x => x.GetString(id));
		}
	}
}
