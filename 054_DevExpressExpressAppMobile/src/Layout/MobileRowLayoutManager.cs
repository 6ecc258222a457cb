/*
 * Turns a layout model tree into a nested tree of client components for mobile views.
 * LayoutControls is the entry point: it returns early for split layouts, then calls LayoutItem,
 * which recurses through LayoutGroup and LayoutTabbedGroup and ends in LayoutViewItem, where each
 * view item's control is created and given its title. Groups drop children that come back null,
 * and a group returns null itself when no child is left, so empty branches vanish from the tree.
 * Captions go through the CustomizeLocalizedValue event so handlers can replace them, and the
 * finished root is kept as the container that GetContainerCore returns.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using DevExpress.ExpressApp.Layout;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.Utils;
using DevExpress.Xpo;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.ExpressApp.Localization;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.DetailViewMarkup;

namespace DevExpress.ExpressApp.Mobile.Layout {
	public class MobileRowLayoutManager: LayoutManager, ISupportViewEditMode, ISupportLocalizationCustomization {
		/// <summary>
		/// Holds the root component from the last LayoutControls call; it is null before that call,
		/// or when the layout produced nothing.
		/// </summary>
		private object components;
		protected override object GetContainerCore() {
			return components;
		}
		#region ISupportLocalizationCustomization Members
		private EventHandler<LocalizeValueEventArgs> customizeLocalizedValue;
		/// <summary>
		/// Handlers may overwrite LocalizedValue on the args, and whatever value is left after all
		/// handlers run becomes the caption.
		/// </summary>
		public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue {
			add { customizeLocalizedValue = (EventHandler<LocalizeValueEventArgs>)Delegate.Combine(customizeLocalizedValue, value); }
			remove { customizeLocalizedValue = (EventHandler<LocalizeValueEventArgs>)Delegate.Remove(customizeLocalizedValue, value); }
		}
		protected virtual void OnCustomizeLocalizedValue(LocalizeValueEventArgs args) {
			if (customizeLocalizedValue != null) {
				customizeLocalizedValue(this, args);
			}
		}
		#endregion
		/// <summary>
		/// Finds the model node for the item: the editor's or static text's own model, or else the
		/// entry in the view's Items keyed by the item Id. When a node is found, the caption goes
		/// through the localization event; otherwise the base class decides.
		/// </summary>
		protected override string CustomizeItemCaption(ViewItem viewItem) {
			object model = null;
			if(viewItem is PropertyEditor) {
				model = ((PropertyEditor)viewItem).Model as ModelNode;
			}
			else if(viewItem is StaticText) {
				model = ((StaticText)viewItem).Model as ModelNode;
			} else if(viewItem.View != null) {
				model = ((IModelCompositeView)((View)viewItem.View).Model).Items[viewItem.Id] as ModelNode;
			}
			if(model != null) {
				return CustomizeCaptionCore((ModelNode)model, "Caption", viewItem.Caption);
			}
			return base.CustomizeItemCaption(viewItem);
		}

		/// <summary>
		/// The args start with the default caption, so when no handler is attached the default
		/// comes back unchanged.
		/// </summary>
		private string CustomizeCaptionCore(ModelNode sourceNode, string propertyName, string defaultValue) {
			LocalizeModelValueEventArgs args = new LocalizeModelValueEventArgs(propertyName, defaultValue, sourceNode);
			OnCustomizeLocalizedValue(args);
			return args.LocalizedValue;
		}

		#region Creation

		/// <summary>
		/// Lays out a horizontal group as one row. A nonzero RelativeSize becomes a percentage
		/// width, so 50 gives width 50%. Each component except the one returned by LastOrDefault
		/// gets a 10px right margin as a gap before its neighbour.
		/// </summary>
		private TitledComponent CreateRowComponent(Dictionary<Component, IModelViewLayoutElement> componentsWithModel, string groupId) {
			List<Component> components = new List<Component>();
			double relativeSize;
			foreach (KeyValuePair<Component, IModelViewLayoutElement> pair in componentsWithModel) {
				relativeSize = pair.Value.RelativeSize;
				if(relativeSize != 0) {
					pair.Key.AddStyle("width", relativeSize + "%" );
				}
				if(!ReferenceEquals(pair.Key, componentsWithModel.LastOrDefault().Key)) {
					pair.Key.AddStyle("marginRight", "10px");
				}
				components.Add(pair.Key);
			}
			StackPanel stackPanel = new StackPanel() { Components = components, Id = groupId, Orientation = "horizontal" };
			stackPanel.AddStyle("width", "inherit");
			return stackPanel;
		}
		#endregion
		/// <summary>
		/// Applies alignment and size limits from the model node. Alignment needs a StackPanel, so
		/// a result that is not a panel is wrapped in a new panel whose Id is the result's Id plus
		/// a suffix, and the ref parameter hands the wrapper back. Size limits go on the component
		/// argument, not on the wrapper, and only positive sizes are written; for example, a
		/// MinSize width of 120 gives minWidth 120px.
		/// </summary>
		public void AddStyle(Component component, IModelNode layoutNode, ref Component result) {
			ISupportControlAlignment alignNode = layoutNode as ISupportControlAlignment;
			if (alignNode != null) {
				StaticHorizontalAlign horzAlign = alignNode.HorizontalAlign;
				StaticVerticalAlign vertAlign = alignNode.VerticalAlign;
				// When both alignments are NotSet, nothing is wrapped.
				if (horzAlign != StaticHorizontalAlign.NotSet || vertAlign != StaticVerticalAlign.NotSet) {
					if (!(result is StackPanel)) {
						result = new StackPanel() { Id = result.Id + "ExternalStackPanel", Components = new List<Component>() { result } };
						result.AddStyle("width", "auto");
					}
					// Enum names are lowercased before they are set on the panel.
					if (horzAlign != StaticHorizontalAlign.NotSet) {
						((StackPanel)result).HorizontalAlign = horzAlign.ToString().ToLowerInvariant();
					}
					if (vertAlign != StaticVerticalAlign.NotSet) {
						((StackPanel)result).VerticalAlign = vertAlign.ToString().ToLowerInvariant();
					}
				}
			}
			IModelLayoutItem layoutItem = layoutNode as IModelLayoutItem;
			if(layoutItem != null) {
				if(layoutItem.MinSize.Width > 0) {
					component.AddStyle("minWidth", layoutItem.MinSize.Width + "px");
				}
				if(layoutItem.MinSize.Height > 0) {
					component.AddStyle("minHeight", layoutItem.MinSize.Height + "px");
				} 
				if(layoutItem.MaxSize.Width > 0) {
					component.AddStyle("maxWidth", layoutItem.MaxSize.Width + "px");
				} 
				if(layoutItem.MaxSize.Height > 0) {
					component.AddStyle("maxHeight", layoutItem.MaxSize.Height + "px");
				}
			}
		}
		/// <summary>
		/// A split layout skips all layout logic and returns the first view item's control,
		/// creating the control if needed; this expects the collection to hold at least one item.
		/// For any other layout, the tree is built from the root node and given outer padding (less
		/// vertical padding for list view row layouts) and full width. The result is then stored as
		/// the container, even when it is null, and returned.
		/// </summary>
		public override object LayoutControls(IModelNode layoutNode, ViewItemsCollection detailViewItems) {
			if(layoutNode is IModelSplitLayout) {
				if(detailViewItems[0].Control == null) {
					detailViewItems[0].CreateControl();
				}
				return ((Component)detailViewItems[0].Control);
			}
			if(layoutNode is IModelViewLayout) {
				InitializeLayoutOptions(layoutNode as IModelViewLayout);
			}
			base.LayoutControls(layoutNode, detailViewItems);
			Component result = LayoutItem(layoutNode, detailViewItems);
			if (result != null) {
				if(layoutNode is IModelListViewRowLayout) {
					result.AddStyle("padding", "5px 10px 5px 10px");
				} else {
					result.AddStyle("padding", "10px");
				}
				result.AddStyle("width", "100%");
			}
			OnLayoutCreated();
			components = result;
			return result;
		}
		/// <summary>
		/// Chooses the path by node kind: layout items become item components with the model's font
		/// styles, nodes that are lists of layout elements become groups, tabbed groups become tab
		/// forms, and any other node throws NotSupportedException. AddStyle then runs on the result
		/// and may replace it with an alignment wrapper.
		/// </summary>
		public Component LayoutItem(IModelNode layoutNode, ViewItemsCollection availableViewItems) {
			Component result = null;
			if (layoutNode is IModelLayoutItem) {
				result = LayoutViewItem((IModelLayoutItem)layoutNode, availableViewItems);
				if (result != null) {
					IModelLayoutElementStyle layoutElementStyle = layoutNode as IModelLayoutElementStyle;
					if (layoutElementStyle != null) {
						// Component types marked with DisableDefaultStylesApplyingAttribute skip
						// the model's font settings.
						if(XafTypesInfo.Instance.FindTypeInfo(result.GetType()).FindAttribute<DisableDefaultStylesApplyingAttribute>() == null) {
							if(layoutElementStyle.FontSize != null) {
								result.AddStyle("fontSize", layoutElementStyle.FontSize);
							}
							if(layoutElementStyle.FontWeight != null) {
								result.AddStyle("fontWeight", layoutElementStyle.FontWeight);
							}
							if(layoutElementStyle.FontColor != null) {
								// ColorTranslator.ToHtml turns the model color into an HTML color
								// string.
								result.AddStyle("color", ColorTranslator.ToHtml(layoutElementStyle.FontColor));
							}
						}
					}
					// For a panel, the font size is copied down to each child, and then the
					// panel's own font size is set to 0px, so only the children set the text size.
					// The 0px is written even when no font size was set.
					StackPanel stackPanelControl = result as StackPanel;
					if(stackPanelControl != null && stackPanelControl.Components != null) {
						string fontSizeValue;
						if(stackPanelControl.Style.TryGetValue("fontSize", out fontSizeValue)) {
							foreach(Component childElement in stackPanelControl.Components) {
								childElement.AddStyle("fontSize", fontSizeValue);
							}
						}
						stackPanelControl.AddStyle("fontSize", "0px");
					}
				}
			} else if (layoutNode is IModelList<IModelViewLayoutElement>) {
				result = LayoutGroup((IModelList<IModelViewLayoutElement>)layoutNode, availableViewItems);
			} else if (layoutNode is IModelTabbedGroup) {
				result = LayoutTabbedGroup((IModelTabbedGroup)layoutNode, availableViewItems);
			} else {
				throw new NotSupportedException();
			}
			if (result != null) {
				// The same result is passed both as the component to size and by reference. Size
				// limits therefore stay on the original component, while an alignment wrapper, if
				// one is made, becomes the returned value.
				AddStyle(result, layoutNode, ref result);
			}
			return result;
		}
		/// <summary>
		/// Finds the view item key: a row item uses its column Id and a view layout item uses its
		/// view item Id, each falling back to the layout element's own Id. In View edit mode,
		/// link-to-list editors are left out by returning null, and a key with no matching view
		/// item also returns null, so the caller drops the item. The control is cast to
		/// TitledComponent, so every item control must be one.
		/// </summary>
		private TitledComponent LayoutViewItem(IModelLayoutItem layoutItemInfo, ViewItemsCollection availableViewItems) {
			string propertyRowViewItemKey = null;
			if (layoutItemInfo is IModelRowLayoutItem) {
				IModelColumn column = ((IModelRowLayoutItem)layoutItemInfo).Column;
				propertyRowViewItemKey = column != null ? column.Id : ((IModelViewLayoutElement)layoutItemInfo).Id;
			} else if(layoutItemInfo is IModelLayoutViewItem) {
				IModelViewItem viewItem = ((IModelLayoutViewItem)layoutItemInfo).ViewItem;
				IModelPropertyEditor propertyEditorInfo = viewItem as IModelPropertyEditor;
				if(propertyEditorInfo != null) {
					if(ViewEditMode == ViewEditMode.View && typeof(MobileLinkToListPropertyEditor).IsAssignableFrom(propertyEditorInfo.PropertyEditorType)) {
						return null;
					}
				}
				propertyRowViewItemKey = viewItem != null ? viewItem.Id : ((IModelViewLayoutElement)layoutItemInfo).Id;
			}
			ViewItem viewItemo = availableViewItems[propertyRowViewItemKey];
			if (viewItemo == null) {
				return null;
			}
			if (viewItemo.Control == null) {
				viewItemo.CreateControl();
			}
			// Subscribes to visibility changes so that later changes reach the client model.
			if(viewItemo is PropertyEditor) {
				((PropertyEditor)viewItemo).VisibilityChanged += MobileLayoutManager_VisibilityChanged;
			}
			TitledComponent result = (TitledComponent)viewItemo.Control;
			result.Id = propertyRowViewItemKey;
			// Handlers of the required-field event decide whether a mark is needed and which mark
			// to use; both are passed to BuildItemCaption.
			MarkRequiredFieldCaptionEventArgs markRequiredFieldCaptionEventArgs = new MarkRequiredFieldCaptionEventArgs(viewItemo, false);
			OnMarkRequiredFieldCaption(markRequiredFieldCaptionEventArgs);
			result.Title = GetIsLayoutItemCaptionVisible(layoutItemInfo, viewItemo) ? BuildItemCaption(viewItemo, markRequiredFieldCaptionEventArgs.NeedMarkRequiredField, markRequiredFieldCaptionEventArgs.RequiredFieldMark) : string.Empty;
			// A null caption becomes empty, so Title is never left null for this item.
			if(result.Title == null) {
				result.Title = string.Empty;
			}
			return result;
		}
		/// <summary>
		/// Copies the editor's visibility into a client model property named from the editor's
		/// client identifier plus _Visible. Its default is false only when the visibility is Hide.
		/// The control's Visible is then bound to that property instead of being set to a fixed
		/// value.
		/// </summary>
		private void MobileLayoutManager_VisibilityChanged(object sender, EventArgs e) {
			IAppearanceVisibility viewItem = sender as IAppearanceVisibility;
			if(viewItem != null) {
				MobilePropertyEditor propertyEditor = sender as MobilePropertyEditor;
				if(propertyEditor != null) {
					bool fieldVisible = viewItem.Visibility != ViewItemVisibility.Hide;
					ModelProperty modelProperty = propertyEditor.ClientModelManager.RegisterProperty(propertyEditor.Id.ToClientIdentifier() + "_" + "Visible");
					modelProperty.DefaultValue = fieldVisible;
					if(propertyEditor.Control != null && propertyEditor.Control is Component) {
						((Component)propertyEditor.Control).Visible = propertyEditor.ClientModelManager.BindToModel(modelProperty.Name);
					}
				}
			}
		}
		/// <summary>
		/// Lays out each child and keeps the ones that are not null; if none are left, the tab
		/// group is dropped. The children that remain go into a full-width Form with the group's
		/// label location.
		/// </summary>
		private Component LayoutTabbedGroup(IModelTabbedGroup groupNode, ViewItemsCollection layoutingControls) {
			List<Component> controls = new List<Component>(groupNode.Count);
			Component item;
			foreach (IModelViewLayoutElement item0 in groupNode) {
				item = LayoutItem(item0, layoutingControls);
				if (item != null) {
					controls.Add(item);
				}
			}
			if (controls.Count == 0) {
				return null;
			}
			Form form = new Form() { Id = groupNode.Id, Items = controls, LabelLocation = GetLabelLocation(groupNode.CaptionLocation) };
			form.AddStyle("width", "100%");
			form.AddStyle("padding", "0px 0px");
			return form;
		}
		/// <summary>
		/// Builds a group from its children, keyed by component so that each component keeps its
		/// model element for RelativeSize. A list that is not an IModelLayoutGroup uses vertical
		/// flow, the Id Layout and labels on the left. A horizontal group with two or more children
		/// becomes a row. Otherwise the group becomes a Form if any child has a title, or else a
		/// plain full-width StackPanel.
		/// </summary>
		private Component LayoutGroup(IModelList<IModelViewLayoutElement> groupNode, ViewItemsCollection layoutingControls) {
			Dictionary<Component, IModelViewLayoutElement> controls = new Dictionary<Component, IModelViewLayoutElement>();
			Component item;
			foreach (IModelViewLayoutElement item0 in groupNode) {
				item = LayoutItem(item0, layoutingControls);
				if (item != null) {
					controls.Add(item, item0);
				}
			}
			if (controls.Keys.Count == 0) {
				return null;
			}
			FlowDirection flowDirection = FlowDirection.Vertical;
			IModelLayoutGroup modelLayoutGroup = groupNode as IModelLayoutGroup;
			string id = "Layout";
			string labelLocation = Locations.Left.ToString().ToLower();
			if(modelLayoutGroup != null) {
				flowDirection = modelLayoutGroup.Direction;
				id = modelLayoutGroup.Id;
				labelLocation = GetLabelLocation(modelLayoutGroup.CaptionLocation);
			}
			Component result;
			if (flowDirection == FlowDirection.Horizontal && controls.Count > 1) {
				result = CreateRowComponent(controls, id);
			} else {
				if(NeedForm(controls.Keys.ToArray())) {
					Form form = new Form() { Id = id, Items = controls.Keys.ToList(), LabelLocation = labelLocation };
					form.AddStyle("width", "100%");
					form.AddStyle("padding", "0px 0px");
					result = form;
				} else {
					result = new StackPanel() { Id = id, Components = controls.Keys.ToList() };
					result.AddStyle("width", "100%");
				}
			}
			// Only TitledComponent results get a group caption, and only when ShowCaption is true;
			// a null ShowCaption counts as hidden.
			if(modelLayoutGroup != null && result is TitledComponent) {
				((TitledComponent)result).Title = modelLayoutGroup.ShowCaption.GetValueOrDefault() == true ? EnsureCaptionColon(CustomizeCaptionCore(modelLayoutGroup as ModelNode, "Caption", modelLayoutGroup.Caption)) : string.Empty;
			}
			return result;
		}
		/// <summary>
		/// A null view item hides the caption; an explicit ShowCaption on the layout model comes
		/// next; otherwise the view item's own IsCaptionVisible decides.
		/// </summary>
		protected bool GetIsLayoutItemCaptionVisible(IModelLayoutItem layoutItemModel, ViewItem viewItem) {
			if(viewItem == null) {
				return false;
			}
			IModelLayoutElementWithCaptionOptions withCaptionOptions = layoutItemModel as IModelLayoutElementWithCaptionOptions;
			if(withCaptionOptions == null) {
				return viewItem.IsCaptionVisible;
			}
			if(!withCaptionOptions.ShowCaption.HasValue) {
				return viewItem.IsCaptionVisible;
			}
			return withCaptionOptions.ShowCaption.Value;
		}
		/// <summary>
		/// Only Top and Bottom pass through, lowercased to top or bottom; every other location maps
		/// to left.
		/// </summary>
		private string GetLabelLocation(Locations locations) {
			if(locations == Locations.Top || locations == Locations.Bottom) {
				return locations.ToString().ToLower();
			}
			return Locations.Left.ToString().ToLower();
		}
		/// <summary>
		/// Returns true as soon as one component has a non-empty title, so a Form is used only when
		/// some label will show. Each component is cast to TitledComponent.
		/// </summary>
		private bool NeedForm(Component[] components) {
			foreach(Component item in components) {
				TitledComponent titledComponent = (TitledComponent)item;
				if(!string.IsNullOrEmpty(titledComponent.Title)) {
					return true;
				}
			}
			return false;
		}
		public ViewEditMode ViewEditMode { get; set; }
	}
}
