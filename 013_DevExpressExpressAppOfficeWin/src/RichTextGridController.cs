/*
 * Prepares the rich text in-place editors of a grid list view. When the view's controls are
 * created and its editor is a GridListEditor, the controller listens to the grid's ShownEditor
 * event. Each time a RichTextEdit becomes the active editor, its inner RichEditControl is attached
 * to an SVGIconsRemover and handed to the frame's RichTextServiceController for setup.
 */
using System;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Win.Editors;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.ExpressApp.Actions;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraEditors;
using DevExpress.XtraRichEdit;

namespace DevExpress.ExpressApp.Office.Win {
    public class RichTextGridController : ViewController<ListView> {
        GridView gridView;
        RichTextServiceController serviceController;
        SVGIconsRemover svgIconsRemover = new SVGIconsRemover();
        void GridView_ShownEditor(object sender, EventArgs e) {
            ColumnView view = sender as ColumnView;
            if(view != null) {
                RichTextEdit editor = view.ActiveEditor as RichTextEdit;
                if(editor != null) {
                    // Expects the editor's first child control to be the RichEditControl; the cast
                    // throws for any other control.
                    RichEditControl richEditControl = (RichEditControl)editor.Controls[0];
                    CustomizeRichEditControl(richEditControl);
                }
            }
        }
        /// <summary>
        /// Only grids of a GridListEditor are handled; other list editors leave gridView unset.
        /// </summary>
        void SubscribeGridEvent() {
            GridListEditor gridListEditor = View.Editor as GridListEditor;
            if(gridListEditor != null && gridListEditor.GridView != null) {
                this.gridView = gridListEditor.GridView;
                this.gridView.ShownEditor += new EventHandler(GridView_ShownEditor);
            }
        }
        void UnsubscribeGridEvent() {
            if(this.gridView != null) {
                this.gridView.ShownEditor -= new EventHandler(GridView_ShownEditor);
            }
        }
        protected virtual void CustomizeRichEditControl(RichEditControl richEditControl) {
            // The service controller is looked up in OnActivated, and Guard rejects the call when
            // the frame has none.
            Guard.ArgumentNotNull(serviceController, "RichTextServiceController");
            svgIconsRemover.Attach(richEditControl);
            this.serviceController.SetupRichEditControl(this, richEditControl);
        }
        protected override void OnActivated() {
            base.OnActivated();
            serviceController = Frame.GetController<RichTextServiceController>();
        }
        protected override void OnViewControlsDestroying() {
            // Unsubscribing happens both here and in OnDeactivated; removing a handler that is no
            // longer attached has no effect, so running both does no harm.
            this.UnsubscribeGridEvent();
            base.OnViewControlsDestroying();
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            SubscribeGridEvent();
        }
        protected override void OnDeactivated() {
            this.UnsubscribeGridEvent();
            base.OnDeactivated();
        }
    }
}
