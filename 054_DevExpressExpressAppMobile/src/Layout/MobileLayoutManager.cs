/*
 * Builds a tree of mobile UI components (forms, groups, tabs, accordions) from an
 * application-model layout node and the detail view's view items. LayoutControls is the entry
 * point: it prepares options and then calls LayoutItem, which dispatches recursively over view
 * items, groups, tabbed groups and the root view layout, then applies min/max size styles. A root
 * layout that contains a collapsible group anywhere is flattened into a stack of accordions and
 * forms; otherwise all top-level components go into one form. Captions pass through the
 * CustomizeLocalizedValue event. ViewEditMode should be set before layout because it decides
 * whether link-to-list editors appear; the global caption location is cached in a field after the
 * first lookup.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Layout;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.Utils;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Mobile.Layout {
	public class MobileLayoutManager : LayoutManager, ISupportViewEditMode, ISupportLocalizationCustomization {
		public MobileLayoutManager() {
		}
		/// <summary>
		/// Turns the layout item's min/max size into CSS pixel styles, e.g. MinSize width 120 adds
		/// minWidth "120px"; a zero or negative dimension means unset and adds nothing. Nodes that
		/// are not IModelLayoutItem get no size styles.
		/// </summary>
		private void SetUpItemSize(Component item, IModelNode layoutNode) {
			IModelLayoutItem layoutItemInfo = layoutNode as IModelLayoutItem;
			if (layoutItemInfo != null) {
				if (layoutItemInfo.MinSize.Width > 0) {
					item.AddStyle("minWidth", layoutItemInfo.MinSize.Width + "px");
				}
				if (layoutItemInfo.MinSize.Height > 0) {
					item.AddStyle("minHeight", layoutItemInfo.MinSize.Height + "px");
				}
				if (layoutItemInfo.MaxSize.Width > 0) {
					item.AddStyle("maxWidth", layoutItemInfo.MaxSize.Width + "px");
				}
				if (layoutItemInfo.MaxSize.Height > 0) {
					item.AddStyle("maxHeight", layoutItemInfo.MaxSize.Height + "px");
				}
			}
		}
		/// <summary>
		/// Resolves the view item id for the node, makes sure its control exists, and returns that
		/// control with id, label location and caption applied. Returns null when no view item
		/// matches the id; CreateLayoutSubItems then simply omits the element.
		/// </summary>
		private TitledComponent LayoutViewItem(IModelLayoutViewItem layoutItemInfo, ViewItemsCollection detailViewItems) {
			string id = null;
			// Row layout items take their id from the bound column and fall back to the element's
			// own id when there is no column.
			if (layoutItemInfo is IModelRowLayoutItem) {
				var column = ((IModelRowLayoutItem)layoutItemInfo).Column;
				id = (column != null) ? column.Id : ((IModelViewLayoutElement)layoutItemInfo).Id;
			} else if (layoutItemInfo != null) {
				IModelViewItem viewItem = layoutItemInfo.ViewItem;
				IModelPropertyEditor propertyEditorModel = viewItem as IModelPropertyEditor;
				// In View mode, link-to-list editors (including subclasses, via IsAssignableFrom)
				// are left out of the layout entirely.
				if (propertyEditorModel != null && ViewEditMode == ViewEditMode.View && typeof(MobileLinkToListPropertyEditor).IsAssignableFrom(propertyEditorModel.PropertyEditorType)) {
					return null;
				}
				id = (viewItem != null) ? viewItem.Id : ((IModelViewLayoutElement)layoutItemInfo).Id;
			}
			ViewItem viewItemById = detailViewItems[id];
			if (viewItemById == null) {
				return null;
			}
			// The control is created here if the view has not created it yet; the cast below
			// requires it to be a TitledComponent.
			if (viewItemById.Control == null) {
				viewItemById.CreateControl();
			}
			PropertyEditor pe = viewItemById as PropertyEditor;
			if (pe != null) {
				// Lets appearance rules that hide or show the editor update its client-side
				// visibility binding.
				pe.VisibilityChanged += new EventHandler(MobileLayoutManager_VisibilityChanged);
			}
			TitledComponent result = (TitledComponent)viewItemById.Control;
			result.Id = id;
			// Handlers of OnMarkRequiredFieldCaption decide whether the caption gets a required
			// mark, so they must run before BuildItemCaption reads args.
			MarkRequiredFieldCaptionEventArgs args = new MarkRequiredFieldCaptionEventArgs(viewItemById, false);
			OnMarkRequiredFieldCaption(args);
			SetupLayoutItemLabelLocation(layoutItemInfo, result);
			if (GetIsLayoutItemCaptionVisible(layoutItemInfo, viewItemById)) {
				result.Title = BuildItemCaption(viewItemById, args.NeedMarkRequiredField, args.RequiredFieldMark);
				// A null caption becomes an empty string so a visible-caption item still carries a
				// title.
				if (result.Title == null) {
					result.Title = string.Empty;
				}
			}
			return result;
		}
		/// <summary>
		/// Only layout view items that also implement ISupportControlAlignment report an alignment;
		/// groups and everything else count as Default, i.e. unaligned.
		/// </summary>
		private StaticHorizontalAlign GetComponentHorizontalAlign(IModelViewLayoutElement componentInfo) {
			if (componentInfo is IModelLayoutViewItem && componentInfo is ISupportControlAlignment) {
				return ((ISupportControlAlignment)componentInfo).HorizontalAlign;
			}
			return StaticHorizontalAlign.Default;
		}
		/// <summary>
		/// Groups consecutive components with the same non-default horizontal alignment into one
		/// StackPanel; a Default component ends the run. Example: alignments [Left, Left, Default,
		/// Left, Right] for A..E give [panel1(A,B), C, panel2(D), panel3(E)]. Panel ids are
		/// numbered from 1 within each call.
		/// </summary>
		private List<Component> WrapGroupComponents(Dictionary<Component, IModelViewLayoutElement> componentsWithModel) {
			List<Component> result = new List<Component>(componentsWithModel.Count);
			StackPanel alignPanel = null;
			int alignPanelIndex = 0;
			foreach (KeyValuePair<Component, IModelViewLayoutElement> pair in componentsWithModel) {
				StaticHorizontalAlign horAlign = GetComponentHorizontalAlign(pair.Value);
				if (horAlign != StaticHorizontalAlign.Default) {
					string horAlignString = horAlign.ToString().ToLower();
					// A new panel starts when there is no open run or the alignment differs from
					// the current panel's.
					if (alignPanel == null || alignPanel.HorizontalAlign != horAlignString) {
						alignPanel = new StackPanel() {
							Components = new List<Component>(),
							Id = "groupWrapPanel_" + (++alignPanelIndex),
							HorizontalAlign = horAlignString
						};
						alignPanel.AddStyle("width", "inherit");
						result.Add(alignPanel);
					}
					alignPanel.Components.Add(pair.Key);
				}
				else {
					alignPanel = null;
					result.Add(pair.Key);
				}
			}
			return result;
		}
		/// <summary>
		/// Builds a GroupItem from the laid-out children. It returns null when no child produced a
		/// component and the caption is not explicitly shown, unless createEmptyGroup is set;
		/// ShowCaption is nullable, so null counts as not shown.
		/// </summary>
		private Component LayoutGroup(IModelLayoutGroup groupModel, ViewItemsCollection detailViewItems, bool createEmptyGroup = false) {
			Dictionary<Component, IModelViewLayoutElement> subitems = CreateLayoutSubItems(groupModel, detailViewItems);
			if (!createEmptyGroup && (subitems.Count == 0) && !(groupModel.ShowCaption == true)) {
				return null;
			}
			// Horizontal groups get one column per child, vertical ones a single column. Only
			// multi-column groups turn RelativeSize into a percent width, e.g. RelativeSize 50
			// gives width "50%".
			int columnsCount = groupModel.Direction == FlowDirection.Horizontal ? subitems.Count : 1;
			if (columnsCount > 1) {
				foreach (var subitem in subitems) {
					if (subitem.Value.RelativeSize > 0.0) {
						subitem.Key.AddStyle("width", subitem.Value.RelativeSize + "%");
					}
				}
			}
			GroupItem result = new GroupItem() {
				Items = WrapGroupComponents(subitems),
				ColCount = columnsCount,
				Id = groupModel.Id,
			};
			result.AddStyle("width", "inherit");
#pragma warning disable 618 
			if (groupModel.ShowCaption == true) {
				// The caption goes through CustomizeCaptionCore so CustomizeLocalizedValue
				// handlers can replace it.
				result.Caption = CustomizeCaptionCore(groupModel as ModelNode, "Caption", groupModel.Caption);
			}
#pragma warning restore 618
			// Hard cast: every group model reaching here must implement
			// IModelLayoutCollapsibleGroupMobile or an InvalidCastException follows. Collapse
			// flags are copied only when the model enables collapsing and the calculator allows
			// it; otherwise the group stays non-collapsible.
			var collapsibleGroupModel = (IModelLayoutCollapsibleGroupMobile)groupModel;
			if (collapsibleGroupModel.IsCollapsible && new ModelLayoutGroupVisibilityCalculator().CanCollapseLayoutGroup(groupModel)) {
				result.IsCollapsible = collapsibleGroupModel.IsCollapsible;
				result.IsCollapsed = collapsibleGroupModel.IsCollapsed;
			}
			return result;
		}
		/// <summary>
		/// A group whose only child is a link-to-list editor (exact type match) is not put on a
		/// tab; groups with zero or several children, or a single child of another kind, can be.
		/// The cast assumes the element is a group.
		/// </summary>
		protected virtual bool CanCreateTab(IModelViewLayoutElement layoutItem) {
			if(((IModelLayoutGroup)layoutItem).NodeCount == 1) {
				var item = ((IModelLayoutGroup)layoutItem)[0] as IModelLayoutViewItem;
				if(item != null) {
					IModelViewItem viewItemModel = item.ViewItem;
					var propertyModel = viewItemModel as IModelPropertyEditor;
					if(propertyModel != null) {
						if(propertyModel.PropertyEditorType == typeof(MobileLinkToListPropertyEditor)) {
							return false;
						}
					}
				}
			}
			return true;
		}
		/// <summary>
		/// Lays out each page and keeps only those that produced a component that is either not a
		/// components holder or holds at least one component. Tabs are built only when at least two
		/// pages are tab-eligible. Example: pages A and B eligible, C holding one link-to-list
		/// editor gives wrapper [C, tabs(A,B)]; with only A eligible plus C, no tabs are made and
		/// the wrapper holds both pages in their original order. Returns null when no page
		/// survives.
		/// </summary>
		private Component LayoutTabbedGroup(IModelTabbedGroup groupModel, ViewItemsCollection detailViewItems) {
			List<IModelLayoutGroup> groupsWithoutTabbed = new List<IModelLayoutGroup>(groupModel.Count);
			groupsWithoutTabbed.AddRange(groupModel);
			Dictionary<Component, IModelViewLayoutElement> layoutedGroups = new Dictionary<Component, IModelViewLayoutElement>();
			foreach (IModelLayoutGroup item in groupsWithoutTabbed) {
				var layoutedGroup = LayoutGroup(item, detailViewItems);
				if (layoutedGroup != null && (!(layoutedGroup is IComponentsHolder) || ((IComponentsHolder)layoutedGroup).Components.Count > 0)) {
					layoutedGroups.Add(layoutedGroup, item);
				}
			}
			if (layoutedGroups.Count == 0) {
				return null;
			}
			Dictionary<Component, IModelViewLayoutElement> groups = new Dictionary<Component, IModelViewLayoutElement>();
			List<Component> componentsNotInTabs = new List<Component>();
			foreach (var pair in layoutedGroups) {
				if (CanCreateTab(pair.Value)) {
					groups.Add(pair.Key, pair.Value);
				}
				else {
					componentsNotInTabs.Add(pair.Key);
				}
			}
			TabbedItem tabs = null;
			if (groups.Count > 1) {
				List<Tab> tabsList = new List<Tab>();
				foreach (var pair in groups) {
					var tabPage = new Tab();
					// The group caption moves to the tab title (a single space when empty) and is
					// removed from the group so it is not shown twice. The GroupItem cast holds
					// because LayoutGroup only returns GroupItem or null.
					tabPage.Id = pair.Value.Id + "_Tab";
					string imageName = ((IModelLayoutGroup)pair.Value).ImageName;
					if(!string.IsNullOrEmpty(imageName)) {
						tabPage.Icon = ImageHelper.GetImageBase64(imageName);
					}
					tabPage.Items = new List<GroupItem>();
					string tabTitleCaption = ((GroupItem)pair.Key).Caption;
					tabPage.Title = !string.IsNullOrEmpty(tabTitleCaption) ? tabTitleCaption : " ";
					pair.Key.Remove("caption");
					tabPage.Items.Add((GroupItem)pair.Key);
					tabsList.Add(tabPage);
				}
				tabs = new TabbedItem() {
					Id = groupModel.Id,
					Tabs = tabsList,
				};
				tabs.AddStyle("width", "inherit");
			}
			else {
				// With fewer than two eligible pages, every laid-out page is stacked in the
				// wrapper group instead.
				groups.Clear();
				componentsNotInTabs.Clear();
				foreach (TitledComponent pair in layoutedGroups.Keys) {
					componentsNotInTabs.Add(pair);
				}
			}
			GroupItem notTabWrapperGroup = null;
			if (componentsNotInTabs.Count > 0) {
				notTabWrapperGroup = new GroupItem() {
					Items = new List<Component>(),
					ColCount = 1,
					Id = groupModel.Id
				};
				notTabWrapperGroup.AddStyle("width", "inherit");
				notTabWrapperGroup.Items.AddRange(componentsNotInTabs);
				if (tabs != null) {
					notTabWrapperGroup.Items.Add(tabs);
				}
			}
			// When tabs exist and every page was eligible, the TabbedItem itself is returned with
			// no wrapper.
			return notTabWrapperGroup ?? (Component)tabs;
		}
		/// <summary>
		/// Depth-first search through components holders; stops and returns true at the first
		/// collapsible GroupItem found at any depth.
		/// </summary>
		bool IsCollapsibleGroupsExist(List<Component> layoutRootLevelComponents) {
			bool collapsibleGroupsFound = false;
			foreach (Component component in layoutRootLevelComponents) {
				if (IsCollapsibleComponent(component)) {
					collapsibleGroupsFound = true;
				}
				if (collapsibleGroupsFound) {
					break;
				}
				IComponentsHolder componentsHolder = component as IComponentsHolder;
				if (componentsHolder != null) {
					collapsibleGroupsFound = IsCollapsibleGroupsExist(componentsHolder.Components);
				}
				if (collapsibleGroupsFound) {
					break;
				}
			}
			return collapsibleGroupsFound;
		}
		private bool IsCollapsibleComponent(Component component) {
			return (component is GroupItem && (((GroupItem)component).IsCollapsible));
		}
		/// <summary>
		/// Returns the container whose direct items include a collapsible group. At each level it
		/// descends only into the first GroupItem child, so a collapsible group that sits under a
		/// later sibling is not reached and null comes back.
		/// </summary>
		private GroupItem GetCollapsibleMainGroup(GroupItem container) {
			foreach (Component item in container.Items) {
				if (item is GroupItem && ((GroupItem)item).IsCollapsible) {
					return container;
				}
			}
			foreach (Component item in container.Items) {
				if (item is GroupItem) {
					return GetCollapsibleMainGroup((GroupItem)item);
				}
			}
			return null;
		}
		/// <summary>
		/// Chooses the entries for the accordion layout. If any top-level component is collapsible,
		/// the top level is used as is. Otherwise a single top component is unwrapped through
		/// single-child holders, and each root group containing collapsible descendants is replaced
		/// by the items of its main group.
		/// </summary>
		private List<Component> GetRootLevelComponentsForCollapsibleLayout(Dictionary<Component, IModelViewLayoutElement> componentsWithModel) {
			var result = new List<Component>();
			var hasCollapsibleGroups = false;
			foreach (Component layotuComponent in componentsWithModel.Keys) {
				if (IsCollapsibleComponent(layotuComponent)) {
					hasCollapsibleGroups = true;
					break;
				}
			}
			if (hasCollapsibleGroups) {
				result.AddRange(componentsWithModel.Keys);
			}
			else {
				IList<Component> rootLevelComponents;
				if (componentsWithModel.Count == 1) {
					IComponentsHolder subItemsHolder = componentsWithModel.Keys.First() as IComponentsHolder;
					// Descent is capped at 50 levels. It stops at a holder without exactly one
					// child or whose sole child is a collapsible group; if the sole child is not a
					// holder, subItemsHolder becomes null.
					for (int i = 50; subItemsHolder != null && subItemsHolder.Components.Count == 1 && i > 0; --i) {
						if (subItemsHolder.Components.Count == 1) {
							GroupItem subItem = subItemsHolder.Components[0] as GroupItem;
							if (subItem != null && subItem.IsCollapsible) {
								break;
							}
						}
						subItemsHolder = subItemsHolder.Components[0] as IComponentsHolder;
					}
					// A null holder at this point yields an empty root list.
					rootLevelComponents = (subItemsHolder != null) ? subItemsHolder.Components : new List<Component>();
				}
				else {
					rootLevelComponents = componentsWithModel.Keys.ToList();
				}
				foreach (Component rootLevelComponent in rootLevelComponents) {
					if (rootLevelComponent is GroupItem) {
						// If GetCollapsibleMainGroup returns null, this group contributes nothing
						// to the result.
						if (IsCollapsibleGroupsExist(((GroupItem)rootLevelComponent).Items)) {
							var mainGroup = GetCollapsibleMainGroup((GroupItem)rootLevelComponent);
							if (mainGroup != null) {
								result.AddRange(mainGroup.Items);
							}
						}
						else {
							result.Add(rootLevelComponent);
						}
					}
					else {
						result.Add(rootLevelComponent);
					}
				}
			}
			return result;
		}
		/// <summary>
		/// Walks the root components in order. Consecutive collapsible groups share one Accordion,
		/// with each group wrapped in its own form and panel; consecutive other components share
		/// one form. Example: [G1, X, Y, G2] with G1 and G2 collapsible gives [accordion(G1),
		/// form(X,Y), accordion(G2)], each container after the first padded 20px at the top.
		/// </summary>
		private StackPanel CreateCollapsibleLayout(List<Component> rootLevelComponents, IModelViewLayout layoutModel) {
			int accordionIndex = 0;
			var layoutRootContainer = new StackPanel() {
				Id = "LayoutRootPanel",
				Components = new List<Component>()
			};
			layoutRootContainer.AddStyle("width", "100%");
			layoutRootContainer.AddStyle("padding", "0px");
			IComponentsHolder subContainer = null;
			for (int index = 0; index < rootLevelComponents.Count; index++) {
				int paddingTopBetweenRootSubitems = 0;
				Component rootLevelComponent = rootLevelComponents[index];
				// The padding is decided by the index of the component that opens a container, so
				// only a container opened at index 0 gets no top gap.
				if (index > 0) {
					paddingTopBetweenRootSubitems = 20;
				}
				if (IsCollapsibleComponent(rootLevelComponent)) {
					Form form = CreateLayoutForm(GetGlobalCaptionLocation(layoutModel), new Dictionary<string, string>() {
						{ "width", "100%" },
						{ "padding", "0px 0px" },
					});
					form.Items.Add(rootLevelComponent);
					// The panel title falls back to the component id when the caption is empty.
					// The group's caption is then removed because the panel header shows it.
					Panel panel = new Panel() {
						Id = rootLevelComponent.Id,
						Title = !string.IsNullOrEmpty(((GroupItem)rootLevelComponent).Caption) ? ((GroupItem)rootLevelComponent).Caption : rootLevelComponent.Id,
						Components = new List<Component>(),
					};
					if (rootLevelComponent is GroupItem) {
						// The panel is expanded exactly when the group is not marked collapsed.
						panel.Expanded = !((GroupItem)rootLevelComponent).IsCollapsed;
					}
					rootLevelComponent.Remove("caption");
					if (subContainer == null || !(subContainer is Accordion)) {
						Accordion accordion = new Accordion();
						accordion.AddStyle("width", "100%");
						accordion.AddStyle("padding", CreatePaddingStyle(paddingTopBetweenRootSubitems));
						accordion.AddStyle("fontWeight", "bold");
						accordion.Id = "accordion_" + (++accordionIndex);
						accordion.Panels = new List<Panel>();
						accordion.Multiple = true;
						accordion.Collapsible = true;
						subContainer = accordion;
						layoutRootContainer.Components.Add((Component)subContainer);
					}
					panel.Components.Add(form);
					((Accordion)subContainer).Panels.Add(panel);
				}
				else {
					if (subContainer == null || !(subContainer is Form)) {
						subContainer = CreateLayoutForm(GetGlobalCaptionLocation(layoutModel), new Dictionary<string, string>() {
							{ "width", "100%" },
							{ "padding", CreatePaddingStyle(paddingTopBetweenRootSubitems) },
						});
						layoutRootContainer.Components.Add((Component)subContainer);
					}
					((Form)subContainer).Components.Add(rootLevelComponent);
				}
			}
			return layoutRootContainer;
		}
		/// <summary>
		/// A positive value becomes top-only padding, e.g. 20 gives "20px 0px 0px 0px"; zero or
		/// less gives "0px".
		/// </summary>
		string CreatePaddingStyle(int paddingTopBetweenRootSubitems) {
			if (paddingTopBetweenRootSubitems > 0) {
				return paddingTopBetweenRootSubitems + "px 0px 0px 0px";
			}
			return "0px";
		}
		/// <summary>
		/// The accordion path is taken only if a collapsible group exists at any depth; otherwise
		/// all top-level components go into one full-width form.
		/// </summary>
		private Component LayoutMainContainer(IModelViewLayout layoutModel, ViewItemsCollection detailViewItems) {
			var layoutedComponents = CreateLayoutSubItems(layoutModel, detailViewItems);
			if (IsCollapsibleGroupsExist(layoutedComponents.Keys.ToList())) {
				var rootLevelComponents = GetRootLevelComponentsForCollapsibleLayout(layoutedComponents);
				return CreateCollapsibleLayout(rootLevelComponents, layoutModel);
			}
			else {
				Form form = CreateLayoutForm(GetGlobalCaptionLocation(layoutModel), new Dictionary<string, string>() {
					{ "width", "100%" },
					{ "padding", "0px 0px" },
				});
				form.Items.AddRange(layoutedComponents.Keys);
				return form;
			}
		}
		/// <summary>
		/// Every form gets the id "Form", so several forms in one collapsible layout share it. The
		/// label location is set only when it differs from the default marker.
		/// </summary>
		Form CreateLayoutForm(string labelLocation, Dictionary<string, string> style) {
			Form layoutRootWidget = new Form();
			foreach (var item in style) {
				layoutRootWidget.AddStyle(item.Key, item.Value);
			}
			layoutRootWidget.Id = "Form";
			layoutRootWidget.Items = new List<Component>();
			if (labelLocation != defaultCaptionLocation) {
				layoutRootWidget.LabelLocation = labelLocation;
			}
			return layoutRootWidget;
		}
		/// <summary>
		/// Marker meaning "use the component's own label position"; GetLocation maps Right and
		/// Default to it.
		/// </summary>
		const string defaultCaptionLocation = "default";
		/// <summary>
		/// Lays out each child through LayoutItem and keeps only non-null results, keyed by
		/// component so callers can look up the model element behind each one.
		/// </summary>
		private Dictionary<Component, IModelViewLayoutElement> CreateLayoutSubItems(IList<IModelViewLayoutElement> parentContainer, ViewItemsCollection layoutingControls) {
			Dictionary<Component, IModelViewLayoutElement> result = new Dictionary<Component, IModelViewLayoutElement>();
			foreach (IModelViewLayoutElement viewLayoutElementInfo in parentContainer) {
				var subitem = LayoutItem(viewLayoutElementInfo, layoutingControls);
				if (subitem != null) {
					result.Add(subitem, viewLayoutElementInfo);
				}
			}
			return result;
		}
		/// <summary>
		/// Registers a client-model property named after the editor id plus "_Visible", sets its
		/// default to whether the editor is not hidden, and binds the control's Visible to it. Only
		/// Hide counts as invisible.
		/// </summary>
		private void MobileLayoutManager_VisibilityChanged(object sender, EventArgs e) {
			IAppearanceVisibility supportVisibility = sender as IAppearanceVisibility;
			if (supportVisibility != null) {
				MobilePropertyEditor mpe = sender as MobilePropertyEditor;
				if (mpe != null) {
					bool isVisible = !(supportVisibility.Visibility == ViewItemVisibility.Hide);
					var property = mpe.ClientModelManager.RegisterProperty(((ViewItem)mpe).Id.ToClientIdentifier() + "_" + "Visible");
					property.DefaultValue = isVisible;
					if (mpe.Control != null && mpe.Control is Component) {
						((Component)mpe.Control).Visible = mpe.ClientModelManager.BindToModel(property.Name);
					}
				}
			}
		}
		/// <summary>
		/// Sets a per-item label location only when the model's caption location maps to something
		/// other than the default marker.
		/// </summary>
		private void SetupLayoutItemLabelLocation(IModelLayoutItem itemModel, TitledComponent component) {
			if (itemModel is IModelLayoutElementWithCaptionOptions) {
				Locations loaction = ((IModelLayoutElementWithCaptionOptions)itemModel).CaptionLocation;
				var captionLocation = GetLocation(loaction);
				if (captionLocation != defaultCaptionLocation) {
					component.Label = new TitledComponentLabelSetting();
					component.Label.Location = captionLocation;
				}
			}
		}
		/// <summary>
		/// Cached after the first call, so later calls ignore the node passed and keep the first
		/// application's option value.
		/// </summary>
		string captionLocation;
		private string GetGlobalCaptionLocation(IModelNode layoutNode) {
			if (string.IsNullOrEmpty(captionLocation)) {
				IModelOptions options = layoutNode.Application.Options;
				captionLocation = GetLocation(options.LayoutManagerOptions.CaptionLocation);
			}
			return captionLocation;
		}
		/// <summary>
		/// Right and Default map to the default marker; any other value becomes its lowercase name,
		/// e.g. Top gives "top".
		/// </summary>
		private string GetLocation(DevExpress.Utils.Locations loaction) {
			if (loaction == Locations.Right || loaction == Locations.Default) {
				return defaultCaptionLocation;
			}
			return loaction.ToString().ToLower();
		}
		/// <summary>
		/// Holds the last layout built by LayoutControls, returned as the container.
		/// </summary>
		object components;
		protected override object GetContainerCore() {
			return components;
		}
		/// <summary>
		/// Finds the model node to localize against: the editor's or static text's own model, or
		/// else the item with this id in the view's composite model. Falls back to the base caption
		/// when no node is found.
		/// </summary>
		protected override string CustomizeItemCaption(ViewItem viewItem) {
			ModelNode node = null;
			if (viewItem is PropertyEditor) {
				node = ((PropertyEditor)viewItem).Model as ModelNode;
			}
			else if (viewItem is StaticText) {
				node = ((StaticText)viewItem).Model as ModelNode;
			}
			else if (viewItem.View != null) {
				node = ((IModelCompositeView)((View)viewItem.View).Model).Items[viewItem.Id] as ModelNode;
			}
			if (node != null) {
				return CustomizeCaptionCore(node, "Caption", ((ViewItem)viewItem).Caption);
			}
			return base.CustomizeItemCaption(viewItem);
		}
		/// <summary>
		/// Read by LayoutViewItem; set it before calling LayoutControls.
		/// </summary>
		public ViewEditMode ViewEditMode {
			get; set;
		}
		/// <summary>
		/// An explicit ShowCaption in the layout model wins; null defers to the view item's own
		/// setting.
		/// </summary>
		protected bool GetIsLayoutItemCaptionVisible(IModelLayoutViewItem layoutItemModel, ViewItem viewItem) {
			if (viewItem == null) {
				return false;
			}
			if (layoutItemModel.ShowCaption == null) {
				return viewItem.IsCaptionVisible;
			}
			return layoutItemModel.ShowCaption.Value;
		}
		/// <summary>
		/// Dispatches on the node type and throws NotSupportedException for any other kind. Size
		/// styles are applied to every non-null result, groups included.
		/// </summary>
		public Component LayoutItem(IModelNode layoutNode, ViewItemsCollection detailViewItems) {
			// Nested groups are never forced to appear when empty.
			const bool createEmptyGroup = false;
			Component result = null;
			if (layoutNode is IModelLayoutViewItem) {
				result = LayoutViewItem((IModelLayoutViewItem)layoutNode, detailViewItems);
				if (result != null) {
					var styleLayoutNode = layoutNode as IModelLayoutElementStyle;
					if (styleLayoutNode != null) {
						var processStylesForComponent =
							XafTypesInfo.Instance.FindTypeInfo(result.GetType()).FindAttribute<DisableDefaultStylesApplyingAttribute>() == null;
						if (processStylesForComponent) {
							if (styleLayoutNode.FontSize != null) {
								result.AddStyle("fontSize", styleLayoutNode.FontSize);
							}
							if (styleLayoutNode.FontWeight != null) {
								result.AddStyle("fontWeight", styleLayoutNode.FontWeight);
							}
							result.AddStyle("color", ColorTranslator.ToHtml(styleLayoutNode.FontColor));
						}
					}
				}
			}
			else if (layoutNode is IModelLayoutGroup) {
				result = LayoutGroup((IModelLayoutGroup)layoutNode, detailViewItems, createEmptyGroup);
			}
			else if (layoutNode is IModelTabbedGroup) {
				result = LayoutTabbedGroup((IModelTabbedGroup)layoutNode, detailViewItems);
			} else if (layoutNode is IModelViewLayout) {
				result = LayoutMainContainer((IModelViewLayout)layoutNode, detailViewItems);
			}
			else {
				throw new NotSupportedException();
			}
			if (result != null) {
				SetUpItemSize(result, layoutNode);
			}
			return result;
		}
		/// <summary>
		/// A split layout returns the first view item's control directly, with no layout tree.
		/// Otherwise options are initialized and the base runs before the tree is built. The outer
		/// padding is tighter for list row layouts, and OnLayoutCreated fires even when the result
		/// is null.
		/// </summary>
		public override object LayoutControls(IModelNode layoutNode, ViewItemsCollection detailViewItems) {
			if (layoutNode is IModelSplitLayout) {
				if (detailViewItems[0].Control == null) {
					detailViewItems[0].CreateControl();
				}
				return (Component)detailViewItems[0].Control;
			}
			if (layoutNode is IModelViewLayout) {
				InitializeLayoutOptions(layoutNode as IModelViewLayout);
			}
			base.LayoutControls(layoutNode, detailViewItems);
			Component layout = LayoutItem(layoutNode, detailViewItems);
			if (layout != null) {
				if (layoutNode is IModelListViewRowLayout) {
					layout.AddStyle("padding", "5px 10px 5px 10px");
				}
				else {
					layout.AddStyle("padding", "10px");
				}
				layout.AddStyle("width", "100%");
			}
			OnLayoutCreated();
			components = layout;
			return layout;
		}
		/// <summary>
		/// Returns whatever LocalizedValue the event args hold after CustomizeLocalizedValue
		/// handlers have run.
		/// </summary>
		private string CustomizeCaptionCore(ModelNode sourceNode, string propertyName, string defaultValue) {
			var args = new LocalizeModelValueEventArgs(propertyName, defaultValue, sourceNode);
			OnCustomizeLocalizedValue(args);
			return args.LocalizedValue;
		}
		public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
		/// <summary>
		/// Raised only when there are subscribers.
		/// </summary>
		protected virtual void OnCustomizeLocalizedValue(LocalizeValueEventArgs args) {
			if (CustomizeLocalizedValue != null) {
				CustomizeLocalizedValue(this, args);
			}
		}
	}
}
