/*
 * Model extension interfaces for mobile views, list views, view items, actions, layout element
 * styles and collapsible layout groups, together with a row-layout item, the ActionKind enum and a
 * state-restoring contract. Attributes carry the design-time behavior. DefaultValue marks each
 * property's default, Category and Browsable shape how the property grid shows it, and
 * ModelBrowsable ties a property's visibility to a calculator type.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Model;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public interface IModelViewMobile {
        [DefaultValue(false)]
        bool MobileVisible { get; set; }
    }

    public interface IModelOptionsMobile {
        [Category("Behavior")]
        [DefaultValue(CollectionSourceDataAccessMode.Server)]
        [TypeConverter(typeof(DataAccessModeConverter))]
        [DXDescription("DevExpress.ExpressApp.Model.IModelOptions,DataAccessMode")]
        [RefreshProperties(RefreshProperties.All)]
        CollectionSourceDataAccessMode DataAccessMode { get; set; }
    }

    public interface IModelListViewMobile {
        IModelListViewRowLayout RowLayout { get; }
    }

    public interface IModelViewItemMobile {
        [DefaultValue(DevExpress.ExpressApp.Templates.ActionItemPaintStyle.Default)]
        DevExpress.ExpressApp.Templates.ActionItemPaintStyle VariantShowItem { get; set; }
    }

    public interface IModelActionMobile {
        ActionKind Kind { get; set; }
    }

    public interface IModelLayoutElementStyle {
        [DefaultValue("400")]
        string FontWeight { get; set; }
        /// <summary>
        /// FontColor has no DefaultValue, unlike its two string siblings.
        /// </summary>
        Color FontColor { get; set; }
        [DefaultValue("14px")]
        string FontSize { get; set; }
    }

    public interface IModelLayoutCollapsibleGroupMobile {
        [ModelBrowsable(typeof(ModelLayoutGroupCollapsedVisibilityCalculator))]
        [Category("Behavior")]
        [DefaultValue(false)]
        bool IsCollapsed { get; set; }
        /// <summary>
        /// Changing this refreshes all properties in the grid, so dependent properties such as
        /// IsCollapsed can be re-evaluated for visibility.
        /// </summary>
        [ModelBrowsable(typeof(ModelLayoutGroupVisibilityCalculator))]
        [Category("Behavior")]
        [DefaultValue(false)]
        [RefreshProperties(RefreshProperties.All)]
        bool IsCollapsible { get; set; }
    }

    /// <summary>
    /// Creation in the model tree is filtered by the row-layout path and the view-layout type, and
    /// the node persists under the name RowLayoutItem.
    /// </summary>
    [ModelVirtualTreeCreatableItemsRequiredPathFilter(typeof(IModelListViewRowLayout), true)]
    [ModelVirtualTreeCreatableItemsFilter(new Type[] { typeof(IModelViewLayout) })]
    [ModelPersistentName("RowLayoutItem")]
    [DXDescription("DevExpress.ExpressApp.Mobile.SystemModule,IModelRowLayoutItem")]
    public interface IModelRowLayoutItem : IModelLayoutItem, IModelViewLayoutElement, IModelLayoutElementWithCaptionOptions, ISupportControlAlignment {
        // The column is picked from the Columns list, which is hidden from the grid and serves
        // only as the choice source.
        [DataSourceProperty("Columns")]
        [Category("Layout")]
        [DXDescription("DevExpress.ExpressApp.Model.IModelRowLayoutItem,Column")]
        IModelColumn Column { get; set; }
        [Browsable(false)]
        IModelList<IModelColumn> Columns { get; }
    }

    /// <summary>
    /// Normal has the underlying value 0, so it is what default(ActionKind) and an unset field
    /// yield.
    /// </summary>
    public enum ActionKind {
        Normal,
        Default,
        Back,
        Danger,
        Success
    }

    /// <summary>
    /// Lets an implementer rebuild its state from an IStateHolder's view model and object states.
    /// </summary>
    public interface IStateController {
        void RestoreState(IStateHolder stateHolder);
    }
}
