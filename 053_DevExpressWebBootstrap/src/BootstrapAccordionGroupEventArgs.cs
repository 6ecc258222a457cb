/*
 * Event-argument classes for accordion groups and items. Each one derives from the matching
 * navigation-bar argument type and passes its constructor arguments straight to that base. Each
 * also hides the base Group or Item property with a new property of the same name. That property
 * casts the stored value back to the Bootstrap accordion type, so handlers get the concrete type
 * without a cast of their own.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Web.UI;
	using System.Web.UI.WebControls;

	public class BootstrapAccordionGroupCommandEventArgs : NavBarGroupCommandEventArgs {
		public BootstrapAccordionGroupCommandEventArgs(BootstrapAccordionGroup group, object commandSource, CommandEventArgs originalArgs)
			: base(group, commandSource, originalArgs) { }
		/// <summary>
		/// The constructor accepts only a BootstrapAccordionGroup, so this cast succeeds for
		/// instances built here. Code holding the base type still reads the untyped base property,
		/// because new hides it rather than overriding it.
		/// </summary>
		public new BootstrapAccordionGroup Group { get { return (BootstrapAccordionGroup)base.Group; } }
	}

	public class BootstrapAccordionGroupEventArgs : NavBarGroupEventArgs {
		public BootstrapAccordionGroupEventArgs(BootstrapAccordionGroup group) : base(group) { }
		public new BootstrapAccordionGroup Group { get { return (BootstrapAccordionGroup)base.Group; } }
	}

	public class BootstrapAccordionGroupCancelEventArgs : NavBarGroupCancelEventArgs {
		public BootstrapAccordionGroupCancelEventArgs(BootstrapAccordionGroup group) : base(group) { }
		public new BootstrapAccordionGroup Group { get { return (BootstrapAccordionGroup)base.Group; } }
	}

	public class BootstrapAccordionItemCommandEventArgs : NavBarItemCommandEventArgs {
		public BootstrapAccordionItemCommandEventArgs(BootstrapAccordionItem item, object commandSource, CommandEventArgs originalArgs)
			: base(item, commandSource, originalArgs) { }
		public new BootstrapAccordionItem Item { get { return (BootstrapAccordionItem)base.Item; } }
	}

	public class BootstrapAccordionItemEventArgs : NavBarItemEventArgs {
		public BootstrapAccordionItemEventArgs(BootstrapAccordionItem item) : base(item) { }
		public new BootstrapAccordionItem Item { get { return (BootstrapAccordionItem)base.Item; } }
	}
}
