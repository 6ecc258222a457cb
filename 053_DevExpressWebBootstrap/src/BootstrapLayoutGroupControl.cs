/*
 * Builds the Bootstrap grid markup for a form layout group. The group's items become row divs,
 * each holding one column div per cell. Each column wraps the child item's own layout control,
 * sometimes inside a card with a caption header. Control creation fills dictionaries keyed by the
 * item's index in the group's Items collection. Preparation then walks those same keys to add
 * column spans, visibility, alignment, CSS classes and header text, so both passes depend on the
 * dictionaries being filled for the same keys.
 */
using System;
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Utils.Html.Internal;
using System.Text.RegularExpressions;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Base for group controls. It holds the per-item column divs and child layout controls that
    /// the creation and preparation passes share.
    /// </summary>
    public abstract class BootstrapLayoutGroupControlBase : BootstrapLayoutItemControlBase {
        public BootstrapLayoutGroupControlBase(LayoutGroupBase layoutGroup) : base(layoutGroup) {
            // Both maps use the child item's position in LayoutGroup.Items as the key, so
            // GroupControls[k] is the column div that hosts GroupLayoutControls[k].
            GroupControls = new Dictionary<int, WebControl>();
            GroupLayoutControls = new Dictionary<int, BootstrapLayoutItemControlBase>();
        }

        protected LayoutGroupBase LayoutGroup { get { return (LayoutGroupBase)LayoutItem; } }

        protected abstract void CreateContentControls(Control parent);
        protected Dictionary<int, WebControl> GroupControls { get; private set; }
        protected Dictionary<int, BootstrapLayoutItemControlBase> GroupLayoutControls { get; private set; }

        protected override void ClearControlFields() {
            GroupControls.Clear();
            GroupLayoutControls.Clear();
        }

        protected override void CreateControlHierarchy() {
            // A group with no visible items creates no rows, so the maps stay empty and
            // preparation has nothing to walk.
            if(LayoutGroup.Items.GetVisibleItemCount() != 0) {
                CreateContentControls(this);
            }
        }
        protected virtual void PrepareContentControls() {
            // Only keys that received a child layout control are prepared; empty placeholder cells
            // never enter the maps.
            foreach(var groupKey in GroupLayoutControls.Keys) {
                PrepareGroupContentControls(groupKey);
            }
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            PrepareContentControls();
        }
        /// <summary>
        /// Assumes GroupControls has an entry for every key in GroupLayoutControls, which holds
        /// because CreateContentControls sets both for the same key.
        /// </summary>
        protected virtual void PrepareGroupContentControls(int groupKey) {
            BootstrapLayoutItemControlBase layoutControl = GroupLayoutControls[groupKey];
            WebControl groupControl = GroupControls[groupKey];
            var layoutItemSettings = layoutControl.LayoutItem as IBootstrapLayoutItemBase;
            if (layoutItemSettings != null) {
                // Falls back to the default medium span when no breakpoint span is set, and
                // ColSpanXl counts only beyond Bootstrap 3. With Xs, Sm, Md and Lg all 0 and Xl =
                // 6, Bootstrap 3 takes this branch and uses DefaultColSpanMd. A later mode takes
                // the else branch and writes the extra-large span.
                if (layoutItemSettings.ColSpanXs == 0 && layoutItemSettings.ColSpanSm == 0 && layoutItemSettings.ColSpanMd == 0 && layoutItemSettings.ColSpanLg == 0 && (layoutItemSettings.ColSpanXl == 0 || BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3)) {
                    BootstrapRenderUtils.SetColumnElement(groupControl, BootstrapGridSizing.Medium, layoutItemSettings.DefaultColSpanMd);
                }
                else {
                    BootstrapRenderUtils.SetColumnElement(groupControl, BootstrapGridSizing.ExtraSmall, layoutItemSettings.ColSpanXs);
                    BootstrapRenderUtils.SetColumnElement(groupControl, BootstrapGridSizing.Small, layoutItemSettings.ColSpanSm);
                    BootstrapRenderUtils.SetColumnElement(groupControl, BootstrapGridSizing.Medium, layoutItemSettings.ColSpanMd);
                    BootstrapRenderUtils.SetColumnElement(groupControl, BootstrapGridSizing.Large, layoutItemSettings.ColSpanLg);
                    // Bootstrap 3 has no extra-large tier, so the XL span is written only for
                    // later modes.
                    if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3)
                        BootstrapRenderUtils.SetColumnElement(groupControl, BootstrapGridSizing.ExtraLarge, layoutItemSettings.ColSpanXl);
                }
            }
            else {
                // Items without per-breakpoint settings map their single ColumnSpan to the medium
                // tier.
                BootstrapRenderUtils.SetColumnElement(groupControl, BootstrapGridSizing.Medium, GroupLayoutControls[groupKey].LayoutItem.ColumnSpan);
            }

            // Items that are not client-visible get their column hidden, except in design mode.
            if (!layoutControl.LayoutItem.ClientVisible && !DesignMode) {
                RenderUtils.SetVisibility(groupControl, false, true);
            }

            // Right and center alignment of the item is applied as text alignment on its column
            // div; other values add nothing.
            if(layoutControl.LayoutItem.GetHorizontalAlign() == FormLayoutHorizontalAlign.Right) {
                BootstrapRenderUtils.SetTextAlign(groupControl, HorizontalAlign.Right);
            }
            if(layoutControl.LayoutItem.GetHorizontalAlign() == FormLayoutHorizontalAlign.Center) {
                BootstrapRenderUtils.SetTextAlign(groupControl, HorizontalAlign.Center);
            }
        }
    }

    /// <summary>
    /// Concrete group control that adds card decoration, card captions and group CSS classes on top
    /// of the base grid layout.
    /// </summary>
    public class BootstrapLayoutGroupControl : BootstrapLayoutGroupControlBase {
        public BootstrapLayoutGroupControl(LayoutGroup layoutGroup) : base(layoutGroup) {
            GroupContainers = new List<WebControl>();
            GroupDecorationControls = new Dictionary<int, WebControl>();
            GroupHeaders = new Dictionary<int, WebControl>();
            GroupHeaderLiterals = new Dictionary<int, LiteralControl>();
        }

        protected BootstrapFormLayoutGroupCssClasses CssClasses { get { return ((IBootstrapLayoutGroup)LayoutGroup).CssClasses; } }
        protected List<WebControl> GroupContainers { get; private set; }
        protected Dictionary<int, WebControl> GroupDecorationControls { get; private set; }
        protected Dictionary<int, WebControl> GroupHeaders { get; private set; }
        protected Dictionary<int, LiteralControl> GroupHeaderLiterals { get; private set; }

        /// <summary>
        /// Rows of cells from the render helper. A null cell produces an empty column div with no
        /// child control.
        /// </summary>
        protected List<List<LayoutItemBase>> RenderMatrix { get; private set; }

        protected override void ClearControlFields() {
            GroupContainers.Clear();
            GroupDecorationControls.Clear();
            GroupHeaders.Clear();
            GroupHeaderLiterals.Clear();
        }

        protected override void CreateContentControls(Control parent) {
            RenderMatrix = BootstrapFormLayoutRenderHelper.CreateRenderMatrix(LayoutGroup.Items);

            // Each matrix row becomes a Row div and is collected in GroupContainers, so
            // PrepareControlHierarchy can add the group content class later.
            for(int rowIndex = 0; rowIndex < RenderMatrix.Count; rowIndex++) {
                WebControl rowControl = RenderUtils.CreateDiv();
                BootstrapRenderUtils.SetRenderElement(rowControl, BootstrapRenderElement.Row);
                parent.Controls.Add(rowControl);
                GroupContainers.Add(rowControl);

                for(int colIndex = 0; colIndex < RenderMatrix[rowIndex].Count; colIndex++) {
                    LayoutItemBase layoutItem = RenderMatrix[rowIndex][colIndex];
                    WebControl groupControl = RenderUtils.CreateDiv();
                    // Null cells still get an empty div added to the row, which keeps the column
                    // positions.
                    if (layoutItem != null) {
                        // The key is the item's index in Items, so it matches across every
                        // dictionary of this control and its base.
                        int key = LayoutGroup.Items.IndexOf(layoutItem);
                        bool isGroup = layoutItem is IBootstrapLayoutGroup;
                        bool isTab = layoutItem is IBootstrapTabbedLayoutGroup;
                        // A card group is also a group, so it is tested first below and gets the
                        // decoration class instead of the plain group class.
                        bool isCardGroup = layoutItem is IBootstrapLayoutGroup && ((IBootstrapLayoutGroup)layoutItem).Decoration == BootstrapLayoutGroupDecoration.Card;
                        // The column div's ID is the item's Path.
                        groupControl.ID = layoutItem.Path;
                        GroupControls[key] = groupControl;
                        WebControl layoutControlContainer = groupControl;
                        // Card groups insert a Panel div between the column and the child control
                        // and record it in GroupDecorationControls, so group classes go on the
                        // card rather than on the column.
                        if (isCardGroup) {
                            WebControl cardControl = RenderUtils.CreateDiv();
                            BootstrapRenderUtils.SetRenderElement(cardControl, BootstrapRenderElement.Panel, BootstrapRenderOption.Default, false);

                            groupControl.Controls.Add(cardControl);
                            GroupDecorationControls[key] = cardControl;
                            layoutControlContainer = cardControl;

                            // The header and its literal are created only for captioned cards. The
                            // literal stays empty here and receives the caption in
                            // PrepareGroupContentControls.
                            if (layoutItem.HasCaption()) {
                                WebControl cardHeader = RenderUtils.CreateDiv();
                                BootstrapRenderUtils.SetRenderElement(cardHeader, BootstrapRenderElement.PanelHeading);
                                cardControl.Controls.Add(cardHeader);
                                GroupHeaders[key] = cardHeader;

                                LiteralControl cardHeaderLiteral = RenderUtils.CreateLiteralControl();
                                cardHeader.Controls.Add(cardHeaderLiteral);
                                GroupHeaderLiterals[key] = cardHeaderLiteral;
                            }
                        }

                        BootstrapLayoutItemControlBase layoutControl = BootstrapFormLayoutRenderHelper.CreateLayoutControl(layoutItem);
                        GroupLayoutControls[key] = layoutControl;

                        layoutControlContainer.Controls.Add(layoutControl);
                        // The row is marked for each group or tab cell it contains, so any row
                        // holding a nested group carries the row group class.
                        if (isGroup || isTab) {
                            RenderUtils.AppendDefaultDXClassName(rowControl, "dxbs-fl-gr");   
                        }
                        // The order decides the class: card first, then tabbed group, then plain
                        // group. Ordinary items get none.
                        if (isCardGroup) {
                            RenderUtils.AppendDefaultDXClassName(groupControl, "dxbs-fl-gd");
                        }
                        else if(isTab) {
                            RenderUtils.AppendDefaultDXClassName(groupControl, "dxbs-fl-gt");
                        }
                        else if(isGroup) {
                            RenderUtils.AppendDefaultDXClassName(groupControl, "dxbs-fl-g");
                        }
                    }
                    rowControl.Controls.Add(groupControl);
                }
            }
        }

        /// <summary>
        /// The base call runs PrepareContentControls, which dispatches to the override below for
        /// every key. Only after that are the group content classes added to the rows.
        /// </summary>
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            foreach(WebControl groupContainer in GroupContainers) {
                RenderUtils.AppendDefaultDXClassName(groupContainer, CssClasses.GroupContent);
            }
        }
        /// <summary>
        /// Runs after the base method has set the column span, visibility and alignment for the
        /// same key.
        /// </summary>
        protected override void PrepareGroupContentControls(int groupKey) {
            base.PrepareGroupContentControls(groupKey);

            BootstrapLayoutItemControlBase layoutControl = GroupLayoutControls[groupKey];
            IBootstrapLayoutGroup layoutItemSettings = layoutControl.LayoutItem as IBootstrapLayoutGroup;
            if (layoutItemSettings != null) {
                // Decorated cards take the group class on the card div; undecorated groups take it
                // on the column div.
                if (GroupDecorationControls.ContainsKey(groupKey)) {
                    RenderUtils.AppendDefaultDXClassName(GroupDecorationControls[groupKey], layoutItemSettings.CssClasses.Group);
                }
                else {
                    RenderUtils.AppendDefaultDXClassName(GroupControls[groupKey], layoutItemSettings.CssClasses.Group);
                }
                if (GroupHeaders.ContainsKey(groupKey)) {
                    RenderUtils.AppendDefaultDXClassName(GroupHeaders[groupKey], layoutItemSettings.CssClasses.GroupHeader);
                }
                // Only card headers have a literal, so captions of undecorated groups are not
                // written here.
                if (GroupHeaderLiterals.ContainsKey(groupKey)) {
                    GroupHeaderLiterals[groupKey].Text = ((LayoutGroupBase)layoutItemSettings).GetItemCaption();
                }
            }
        }
    }
}
