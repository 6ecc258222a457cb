/*
 * Gives triggers strongly typed access to three data-category dependency properties of
 * PLinqServerModeDataSource, on top of what the inherited PLinq trigger extension already offers.
 * Each member reads through the base GetValue with the dependency property and owner type, and
 * writes through SetValue. Unlike the style classes, this class has no _Source members for
 * markup-extension values and no target-type override.
 */
using System;
using DevExpress.Utils;
using System.ComponentModel;
using DevExpress.Xpf.Data;
using DevExpress.Xpf.Core;
using System.Windows.Markup;
using System.Windows;
using DevExpress.Data.Filtering.Helpers;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.ServerMode;
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles
{
	public class PLinqServerModeDataSourceTriggerExtension : DevExpress.Xpf.Core.DataSources.TypedStyles.PLinqDataSourceBaseTriggerExtension {
		/// <summary>
		/// Category("Data") groups this member with the others under one heading in property grids.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<System.String>(PLinqServerModeDataSource.DefaultSortingProperty, typeof(PLinqServerModeDataSource)); } set { SetValue(PLinqServerModeDataSource.DefaultSortingProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "ElementType")]
		public System.Type ElementType { get { return GetValue<System.Type>(PLinqServerModeDataSource.ElementTypeProperty, typeof(PLinqServerModeDataSource)); } set { SetValue(PLinqServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "ListSource")]
		[Category("Data")]
		public System.ComponentModel.IListSource ListSource { get { return GetValue<System.ComponentModel.IListSource>(PLinqServerModeDataSource.ListSourceProperty, typeof(PLinqServerModeDataSource)); } set { SetValue(PLinqServerModeDataSource.ListSourceProperty, value); } }
	}
}
