/*
 * Typed style and trigger wrappers for the information layer. Its one property, DataProvider, is
 * read through the base GetValue<T> with InformationLayer as the owner type and written through
 * SetValue. The style also offers a DataProvider_Source twin that stores a MarkupExtension for the
 * same dependency property through GetSource_ and SetSource. The trigger extension inherits the
 * vector-layer members and adds only the plain value.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows.Markup;

namespace DevExpress.Xpf.Map.TypedStyles {
	public class InformationLayerStyle : VectorLayerBaseStyle {
		/// <summary>
		/// Narrows the target from the vector-layer base to InformationLayer, while the inherited
		/// members still pass VectorLayerBase as their owner type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(InformationLayer);
		}
		[DXTypedStyleDescription(typeof(InformationLayer), "DataProvider")]
		[System.ComponentModel.Category("Data")]
		public InformationDataProviderBase DataProvider {
			get { return this.GetValue<InformationDataProviderBase>(InformationLayer.DataProviderProperty, typeof(InformationLayer)); }
			set { SetValue(InformationLayer.DataProviderProperty, value); }
		}
		
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(InformationLayer), "DataProvider")]
		public System.Windows.Markup.MarkupExtension DataProvider_Source {
			get { return GetSource_(InformationLayer.DataProviderProperty); } 
			set { SetSource(InformationLayer.DataProviderProperty, value); } 
		}
		
	}
	
	public class InformationLayerTriggerExtension : VectorLayerBaseTriggerExtension {
		
		[DXTypedStyleDescription(typeof(InformationLayer), "DataProvider")]
		[System.ComponentModel.Category("Data")]
		public InformationDataProviderBase DataProvider {
			get { return this.GetValue<InformationDataProviderBase>(InformationLayer.DataProviderProperty, typeof(InformationLayer)); }
			set { SetValue(InformationLayer.DataProviderProperty, value); }
		}
		
	}
}
