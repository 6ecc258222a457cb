/*
 * Defines dialog fields that produce an ASPxWebControl when their layout item is built. The base
 * class turns a subclass-supplied factory delegate into CreateControl. The concrete container
 * stores that delegate, set either by SetupControl, which builds a new TControl and runs optional
 * init and item actions, or by SetControl, which calls a factory with the item's form layout.
 * Assign shares the delegate with copies.
 */
using System;
using System.Linq.Expressions;
using System.Web.UI;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapDialogWebControlContainerBase : BootstrapDialogFieldBase, IDialogWebControlContainerBase {
		protected abstract Func<BootstrapLayoutItem, ASPxWebControl> GetCreateControlInLayoutItemDelegate();
		protected internal ASPxWebControl CreateControl(BootstrapLayoutItem container) {
			// If neither SetupControl nor SetControl has run, the delegate is null and Invoke
			// throws NullReferenceException.
			return GetCreateControlInLayoutItemDelegate().Invoke(container);
		}
		ASPxWebControl IDialogWebControlContainerBase.CreateControl(ILayoutItem item) {
			// The "as" cast passes null for items that are not a BootstrapLayoutItem, and that
			// null reaches the delegate unchanged.
			return CreateControl(item as BootstrapLayoutItem);
		}
	}
	public class BootstrapDialogWebControlContainer : BootstrapDialogWebControlContainerBase, IDialogWebControlContainer {
		Func<BootstrapLayoutItem, ASPxWebControl> createControlInLayoutItemDelegate;
		protected internal BootstrapDialogWebControlContainer() { }
		public void SetupControl<TControl>() where TControl : ASPxWebControl, new() {
			SetupControl<TControl>(null);
		}
		public void SetupControl<TControl>(Action<TControl> initAction) where TControl : ASPxWebControl, new() {
			SetupControl<TControl>(initAction, null);
		}
		/// <summary>
		/// Each call replaces any earlier delegate, so the last setup wins. Each invocation creates
		/// a fresh control, and initAction runs before prepareItemAction.
		/// </summary>
		public void SetupControl<TControl>(Action<TControl> initAction, Action<BootstrapLayoutItem> prepareItemAction) where TControl : ASPxWebControl, new() {
			createControlInLayoutItemDelegate = (layoutItem) => {
				var control = new TControl(); 
				if(initAction != null) 
					initAction(control); 
				if(prepareItemAction != null) 
					prepareItemAction(layoutItem); 
				return control;
			};
		}
		public void SetControl<TControl>(Func<ASPxFormLayout, TControl> createControlDelegate) where TControl : ASPxWebControl {
			createControlInLayoutItemDelegate = (layoutItem) => {
				// Only the item's FormLayout reaches the factory, and the item itself is not
				// otherwise prepared.
				TControl control = createControlDelegate(layoutItem.FormLayout);
				return control;
			};
		}
		protected override Func<BootstrapLayoutItem, ASPxWebControl> GetCreateControlInLayoutItemDelegate() {
			return createControlInLayoutItemDelegate;
		}
		/// <summary>
		/// Copies the delegate reference, so the copy shares the same captured actions or factory.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceItem = source as BootstrapDialogWebControlContainer;
			if(sourceItem != null)
				createControlInLayoutItemDelegate = sourceItem.createControlInLayoutItemDelegate;
		}
	}
}
