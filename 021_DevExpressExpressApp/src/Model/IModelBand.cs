/*
 * Describes column bands for a list view. A layout node holds a list of bands, and each band, like
 * any banded layout item, can name an owner band, so bands nest into a tree. Enable switches bands
 * on. The virtual-tree attributes tell the model editor how to build children, and which band and
 * banded-column types can be added or dragged.
 */
using System;
using System.ComponentModel;
using System.Collections.Generic;
using DevExpress.ExpressApp.Model.DomainLogics;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Model {
	[ModelVirtualTreeParent(typeof(ModelVirtualTreeParentLogic))]
	[ModelVirtualTreeDragDropItem(typeof(IModelBand), typeof(IModelBandedColumn))]
    [ModelVirtualTree]
    [ModelHideLinks]
	[ModelVirtualTreeGetChildren(typeof(ModelVirtualTreeChildrenProvider))]
	[ModelVirtualTreeAddItem(typeof(IModelBandsLayout), typeof(IModelBand))]
	[ImageName("ModelEditor_Band")]
	[Description("The Band node defines a logical group (band) of columns. A band is visually represented by a header displayed above headers of the columns it combines.")]
	public interface IModelBand : IModelBandedLayoutItem {
		[Description("Specifies the band caption.")]
		[Localizable(true)]
		string Caption { get; set; }
	}
	/// <summary>
	/// Id and Index are hidden on the layout node itself, and
	/// ModelBandsLayoutChildrenVisibilityCalculator decides whether its children are shown.
	/// </summary>
	[ModelHideProperties("Id", "Index")]
	[ModelVirtualTreeParent(typeof(ModelVirtualTreeParentLogic))]
	[ModelVirtualTreeDragDropItem(typeof(IModelBand), typeof(IModelBandedColumn))]
	[ModelVirtualTreeHideChildren(typeof(ModelBandsLayoutChildrenVisibilityCalculator))]
	[ModelVirtualTreeGetChildren(typeof(ModelVirtualTreeChildrenProvider))]
	[ModelVirtualTree]
	[Description("The BandsLayout node provides access to a List View's bands layout.")]
	public interface IModelBandsLayout : IModelNode, IModelList<IModelBand> {
		/// <summary>
		/// RefreshProperties.All and ModelRefreshTreeNode make a change to Enable redraw the whole
		/// property list and the tree node.
		/// </summary>
		[RefreshProperties(RefreshProperties.All)]
		[Description("Enables bands (logical groups of columns) for the current List View. A band is visually represented by a header displayed above headers of the columns it combines.")]
		[ModelRefreshTreeNode]
		bool Enable { get; set; }
	}
	[ModelAbstractClass]
	[ModelVirtualTreeDisplayProperties("Id", "Index", "Caption")]
	public interface IModelBandedLayoutItem : IModelLayoutElement {
		/// <summary>
		/// OwnerBand takes its choices from the sibling Bands list; both properties are hidden from
		/// the property grid.
		/// </summary>
		[DataSourceProperty("Bands")]
		[Browsable(false)]
		IModelBand OwnerBand { get; set; }
		[Browsable(false)]
		IModelList<IModelBand> Bands { get; }
	}	
}
