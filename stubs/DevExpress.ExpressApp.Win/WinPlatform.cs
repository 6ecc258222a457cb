// Stand-in for the application framework's WinForms platform: the WinForms application and its system module, its model options, the grid list editor and layout control, the printing controller, the form templates and the export formats' captions, written from the callers in 013 and 056.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Templates.ActionContainers;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.ExpressApp.Win {
    /// <summary>The application of the WinForms platform: it asks the user with message boxes.</summary>
    public class WinApplication : XafApplication {
        public override ConfirmationResult AskConfirmation(ConfirmationType confirmationType) {
            if(ConfirmationHandler != null) return base.AskConfirmation(confirmationType);
            string text = confirmationType == ConfirmationType.NeedSaveChanges ? "Do you want to save changes?" : "Do you want to cancel your changes?";
            DialogResult result = MessageBox.Show(text, ApplicationName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question);
            return result == DialogResult.Yes ? ConfirmationResult.Yes : result == DialogResult.No ? ConfirmationResult.No : ConfirmationResult.Cancel;
        }
    }
}

namespace DevExpress.ExpressApp.Win.SystemModule {
    /// <summary>The WinForms platform's system module: it adds the WinForms options to the model's Options node.</summary>
    public sealed class SystemWindowsFormsModule : ModuleBase {
        public override void ExtendModelInterfaces(ModelInterfaceExtenders extenders) {
            base.ExtendModelInterfaces(extenders);
            extenders.Add<IModelOptions, IModelOptionsWin>();
        }
        protected override IEnumerable<Type> GetDeclaredControllerTypes() { return new[] { typeof(PrintingController) }; }
    }
    public enum RibbonFormStyle { Standard, Ribbon }
    public enum UIType { SingleWindowSDI, StandardMDI, TabbedMDI }
    /// <summary>The WinForms options of the model: the form style and the kind of window hosting.</summary>
    public interface IModelOptionsWin : IModelOptions {
        [DefaultValue(RibbonFormStyle.Ribbon)]
        RibbonFormStyle FormStyle { get; set; }
        [DefaultValue(UIType.TabbedMDI)]
        UIType UIType { get; set; }
    }
    public class CustomShowPrintPreviewEventArgs : HandledEventArgs { }
    /// <summary>Print, preview and page setup of the current view; a handler of CustomPrint or CustomShowPrintPreview may do the work instead.</summary>
    public class PrintingController : ViewController {
        public PrintingController() {
            PrintAction = new SimpleAction(this, "Print", "Print") { Caption = "Print" };
            PrintPreviewAction = new SimpleAction(this, "PrintPreview", "Print") { Caption = "Print Preview" };
            PageSetupAction = new SimpleAction(this, "PageSetup", "Print") { Caption = "Page Setup" };
            PrintAction.Execute += (s, e) => Print();
            PrintPreviewAction.Execute += (s, e) => ShowPrintPreview();
        }
        public SimpleAction PrintAction { get; private set; }
        public SimpleAction PrintPreviewAction { get; private set; }
        public SimpleAction PageSetupAction { get; private set; }
        public event EventHandler<HandledEventArgs> CustomPrint;
        public event EventHandler<CustomShowPrintPreviewEventArgs> CustomShowPrintPreview;
        /// <summary>Prints the view's control (a handler may take it over); false when nothing printed it.</summary>
        public bool Print() {
            var e = new HandledEventArgs();
            if(CustomPrint != null) CustomPrint(this, e);
            return e.Handled;
        }
        public bool ShowPrintPreview() {
            var e = new CustomShowPrintPreviewEventArgs();
            if(CustomShowPrintPreview != null) CustomShowPrintPreview(this, e);
            return e.Handled;
        }
    }
}

namespace DevExpress.ExpressApp.Win.Editors {
    /// <summary>A property editor that can also edit its member inside a grid cell, with a repository item.</summary>
    public interface IInplaceEditSupport {
        RepositoryItem CreateRepositoryItem();
    }
    /// <summary>The list editor that shows a list view in a grid: its grid control and main view.</summary>
    public class GridListEditor : ListEditor {
        public GridListEditor(IModelListView model) : base(model) { }
        public DevExpress.XtraGrid.GridControl Grid { get; private set; }
        public DevExpress.XtraGrid.Views.Grid.GridView GridView { get; private set; }
        protected override object CreateControlsCore() {
            Grid = new DevExpress.XtraGrid.GridControl();
            GridView = new DevExpress.XtraGrid.Views.Grid.GridView();
            Grid.MainView = GridView;
            return Grid;
        }
        protected override void AssignDataSourceToControl(object dataSource) { if(Grid != null) Grid.DataSource = dataSource; }
    }
}

namespace DevExpress.ExpressApp.Win.Templates {
    /// <summary>The form of a popup window.</summary>
    public class PopupForm : DevExpress.XtraEditors.XtraForm, IFrameTemplate {
        public ICollection<IActionContainer> GetContainers() { return new IActionContainer[0]; }
        public IActionContainer DefaultContainer { get { return null; } }
        public void SetView(View view) { Text = view != null ? view.Caption : ""; }
    }
    /// <summary>A main form that hosts the application's windows as documents.</summary>
    public interface IDocumentsHostWindow {
        DevExpress.XtraBars.Docking2010.DocumentManager DocumentManager { get; }
    }
}

namespace DevExpress.ExpressApp.Win.Utils {
    public static class ImageOptionsHelper {
        /// <summary>Gives the menu item the image (scaled to the size when asked); an empty image info leaves it without one.</summary>
        public static void AssignImage(DevExpress.Utils.Menu.DXMenuItemImageOptions imageOptions, ImageInfo imageInfo, System.Drawing.Size size, bool scale) {
            if(imageInfo == null || imageInfo.Image == null) { imageOptions.Image = null; return; }
            imageOptions.Image = scale && imageInfo.Image.Size != size ? new System.Drawing.Bitmap(imageInfo.Image, size) : imageInfo.Image;
        }
    }
}

namespace DevExpress.ExpressApp.Win.Layout {
    /// <summary>The control that lays out a detail view's item controls, one under another.</summary>
    public class XafLayoutControl : DevExpress.XtraEditors.XtraUserControl { }
}

namespace DevExpress.ExpressApp.Utils {
    /// <summary>The caption and image name of an export format.</summary>
    public static class ExportTargetHelper {
        public static string GetCaption(DevExpress.XtraPrinting.ExportTarget target, string defaultCaption) {
            switch(target) {
                case DevExpress.XtraPrinting.ExportTarget.Pdf: return "PDF File";
                case DevExpress.XtraPrinting.ExportTarget.Image: return "Image File";
                case DevExpress.XtraPrinting.ExportTarget.Xls: return "XLS File";
                case DevExpress.XtraPrinting.ExportTarget.Xlsx: return "XLSX File";
                case DevExpress.XtraPrinting.ExportTarget.Csv: return "CSV File";
                case DevExpress.XtraPrinting.ExportTarget.Html: return "HTML File";
                case DevExpress.XtraPrinting.ExportTarget.Rtf: return "RTF File";
                case DevExpress.XtraPrinting.ExportTarget.Text: return "Text File";
                default: return defaultCaption;
            }
        }
        public static string GetImage(DevExpress.XtraPrinting.ExportTarget target) { return "Action_Export_To" + target; }
    }
}
