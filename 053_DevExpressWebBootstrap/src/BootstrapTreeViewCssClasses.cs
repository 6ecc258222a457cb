/*
 * Holds the CSS class settings for the tree view. Each property reads and writes a string under
 * its own key through GetCssClass and SetCssClass. PopulateCssClassesList registers the five keys:
 * Node, NodeList and the three icon classes. PopulateDefaultCssClasses supplies the control's
 * system class and the default icons for the expand, collapse and loading states. The render
 * controls use the same string values as literals, for example "expand-btn" and "collapsed", so a
 * change to a constant here does not change the markup they produce.
 */
using DevExpress.Web.Bootstrap.Internal;

using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTreeViewCssClasses : BootstrapCssClasses {
		/// <summary>
		/// System class names that are added to the rendered markup; they are not settable
		/// properties.
		/// </summary>
		public const string TreeViewSystemCssClass = "dxbs-tree";
		public const string ExpandButtonSystemCssClass = "expand-btn";
		public const string ExpandButtonSampleSystemCssClass = "sample";
		public const string NodeLoadingPanelSystemCssClass = "node-lp";
		public const string CollapsedSystemCssClass = "collapsed";
		public const string InvisibleSystemCssClass = "invisible";
		public BootstrapTreeViewCssClasses(ASPxWebControl control) : base(control) { }
		[AutoFormatEnable]
		[DefaultValue("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		[Description("Gets or sets the name of a CSS class applied to a node element.")]
		public string Node {
			get { return GetCssClass("Node"); }
			set { SetCssClass("Node", value); }
		}
		[DefaultValue("")]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets the name of a CSS class applied to the node list element.")]
		[Localizable(false)]
		public string NodeList {
			get { return GetCssClass("NodeList"); }
			set { SetCssClass("NodeList", value); }
		}
		[DefaultValue("")]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("The CSS class of an icon displayed by a Expand Node button.")]
		[Localizable(false)]
		public string IconExpandNode {
			get { return GetCssClass("IconExpandNode"); }
			set { SetCssClass("IconExpandNode", value); }
		}
		[DefaultValue("")]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("The CSS class of an icon displayed by a Collapse Node button.")]
		[Localizable(false)]
		public string IconCollapseNode {
			get { return GetCssClass("IconCollapseNode"); }
			set { SetCssClass("IconCollapseNode", value); }
		}
		[DefaultValue("")]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("The CSS class of an icon displayed by a node whose child nodes are being loaded via a callback.")]
		[Localizable(false)]
		public string IconLoadingNode {
			get { return GetCssClass("IconLoadingNode"); }
			set { SetCssClass("IconLoadingNode", value); }
		}
		/// <summary>
		/// Dictionary.Add throws if a key already exists, so the base must not already populate
		/// these four keys. The control key maps to "dxbs-tree", and the expand, collapse and
		/// loading icons default to the Plus, Minus and Refresh Bootstrap icons.
		/// </summary>
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			cssClasses.Add(ControlCssClassKey, TreeViewSystemCssClass);
			cssClasses.Add("IconExpandNode", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Plus));
			cssClasses.Add("IconCollapseNode", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Minus));
			cssClasses.Add("IconLoadingNode", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Refresh));
		}
		/// <summary>
		/// Node and NodeList have no defaults here, so they stay empty unless they are set.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() {
				"Node",
				"NodeList",
				"IconExpandNode",
				"IconCollapseNode",
				"IconLoadingNode",
			});
		}
	}
}
