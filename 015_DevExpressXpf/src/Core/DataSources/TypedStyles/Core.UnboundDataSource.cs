/*
 * Typed XAML style and trigger classes for the data-source controls. Each class exposes the
 * control's dependency properties as plain CLR properties: getters call GetValue with the property
 * field and its owner type, and setters call SetValue. The style chain runs
 * UnboundDataSourceStyle, then SimpleDataSourceBaseStyle, then DXDesignTimeControlStyle, and each
 * level overrides GetTargetType with its own control type. The styles pair each value property
 * with a _Source property that holds a MarkupExtension instead of a literal.
 */
using System;
using System.ComponentModel;
using DevExpress.Utils.Design;
using DevExpress.Xpf.Core.DataSources;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Core.DataSources.TypedStyles {
	/// <summary>
	/// Adds no members and only retargets the inherited design-time control style to
	/// SimpleDataSourceBase. Subclasses that override GetTargetType replace this type again.
	/// </summary>
	public class SimpleDataSourceBaseStyle : DXDesignTimeControlStyle {
		protected override Type GetTargetType() { return typeof(SimpleDataSourceBase); }
	}
	public class SimpleDataSourceBaseTriggerExtension : DXDesignTimeControlTriggerExtension {
	}
	public class UnboundDataSourceStyle : SimpleDataSourceBaseStyle {
		/// <summary>
		/// This override takes precedence over SimpleDataSourceBaseStyle's, so the style targets
		/// UnboundDataSource while still inheriting every property declared up the chain.
		/// </summary>
		protected override Type GetTargetType() { return typeof(UnboundDataSource); }
		#region Data
		[DXTypedStyleDescription(typeof(UnboundDataSource), "Count")]
		[Category("Data")]
		public int Count { get { return GetValue<int>(UnboundDataSource.CountProperty, typeof(UnboundDataSource)); } set { SetValue(UnboundDataSource.CountProperty, value); } }
		/// <summary>
		/// Uses the same dependency property as Count. A markup extension assigned here is kept as
		/// the source through SetSource rather than as a literal int, and the getter returns it
		/// through GetSource_.
		/// </summary>
		[DXTypedStyleDescription(typeof(UnboundDataSource), "Count")]
		[Category("Data")]
		public MarkupExtension Count_Source { get { return GetSource_(UnboundDataSource.CountProperty); } set { SetSource(UnboundDataSource.CountProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(UnboundDataSource), "Properties")]
		public System.Collections.ObjectModel.ObservableCollection<UnboundDataSourceProperty> Properties { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<UnboundDataSourceProperty>>(UnboundDataSource.PropertiesProperty, typeof(UnboundDataSource)); } set { SetValue(UnboundDataSource.PropertiesProperty, value); } }
		[DXTypedStyleDescription(typeof(UnboundDataSource), "Properties")]
		[Category("Data")]
		public MarkupExtension Properties_Source { get { return GetSource_(UnboundDataSource.PropertiesProperty); } set { SetSource(UnboundDataSource.PropertiesProperty, value); } }
		#endregion // Data
	}
	public class UnboundDataSourceTriggerExtension : SimpleDataSourceBaseTriggerExtension {
		#region Data
		[Category("Data")]
		[DXTypedStyleDescription(typeof(UnboundDataSource), "Count")]
		public int Count { get { return GetValue<int>(UnboundDataSource.CountProperty, typeof(UnboundDataSource)); } set { SetValue(UnboundDataSource.CountProperty, value); } }
		[DXTypedStyleDescription(typeof(UnboundDataSource), "Properties")]
		[Category("Data")]
		public System.Collections.ObjectModel.ObservableCollection<UnboundDataSourceProperty> Properties { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<UnboundDataSourceProperty>>(UnboundDataSource.PropertiesProperty, typeof(UnboundDataSource)); } set { SetValue(UnboundDataSource.PropertiesProperty, value); } }
		/// <summary>
		/// Only the trigger side exposes Data, typed as IListSource; the style class above has no
		/// Data or Data_Source member.
		/// </summary>
		[DXTypedStyleDescription(typeof(UnboundDataSource), "Data")]
		[Category("Data")]
		public System.ComponentModel.IListSource Data { get { return GetValue<System.ComponentModel.IListSource>(UnboundDataSource.DataProperty, typeof(UnboundDataSource)); } set { SetValue(UnboundDataSource.DataProperty, value); } }
		#endregion // Data
	}
}
