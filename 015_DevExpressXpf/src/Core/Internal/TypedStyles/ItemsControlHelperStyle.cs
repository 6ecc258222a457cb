using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Themes;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
#pragma warning disable 612,618
namespace DevExpress.Xpf.Core.Internal.TypedStyles {
	public class ItemsControlHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(ItemsControlHelper), "ScrollUnit")]
		public DevExpress.Xpf.Editors.ScrollUnit ScrollUnit {
			get { return GetValue<DevExpress.Xpf.Editors.ScrollUnit>(ItemsControlHelper.ScrollUnitProperty, typeof(ItemsControlHelper)); }
			set { SetValue(ItemsControlHelper.ScrollUnitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ItemsControlHelper), "ScrollUnit")]
		public MarkupExtension ScrollUnit_Source {
			get { return GetSource_(ItemsControlHelper.ScrollUnitProperty); }
			set { SetSource(ItemsControlHelper.ScrollUnitProperty, value); }
		}
	}

	/// <summary>
	/// Trigger counterpart with only the typed ScrollUnit member; it reads and writes under the
	/// same key and owner type as the style.
	/// </summary>
	public class ItemsControlHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(ItemsControlHelper),"ScrollUnit")]
		public  DevExpress.Xpf.Editors.ScrollUnit  ScrollUnit {
			get{ return  GetValue< DevExpress.Xpf.Editors.ScrollUnit >( ItemsControlHelper.ScrollUnitProperty,typeof( ItemsControlHelper ));}
			set{ SetValue( ItemsControlHelper.ScrollUnitProperty,value);}
		}
	}
}
