// Stand-in for the bar manager, bars, ribbon merging and document-manager views that the framework's office module 013 uses (with the rich-text editor's bars and ribbon pages).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.XtraBars {
    /// <summary>A toolbar of item links, docked at a row and column of its manager's form.</summary>
    public class Bar : Component {
        public Bar() { ItemLinks = new BarItemLinkCollection(); Visible = true; }
        public string BarName { get; set; }
        public string Text { get; set; }
        public bool Visible { get; set; }
        public int DockRow { get; set; }
        public int DockCol { get; set; }
        public BarManager Manager { get; internal set; }
        public BarItemLinkCollection ItemLinks { get; private set; }
        public void RemoveLink(BarItemLink link) { ItemLinks.Remove(link); }
        /// <summary>Puts the bar where DockRow and DockCol say (the manager's layout orders its bars by row, then column).</summary>
        public void ApplyDockRowCol() { AppliedDockRow = DockRow; AppliedDockCol = DockCol; }
        public int AppliedDockRow { get; private set; }
        public int AppliedDockCol { get; private set; }
        public override string ToString() { return BarName ?? Text; }
    }
    public class Bars : List<Bar> {
        readonly BarManager manager;
        internal Bars(BarManager manager) { this.manager = manager; }
        public new void Add(Bar bar) { bar.Manager = manager; base.Add(bar); }
        public Bar this[string barName] { get { return this.FirstOrDefault(b => b.BarName == barName); } }
        internal new void Sort() {
            List<Bar> ordered = this.OrderBy(b => b.DockRow).ThenBy(b => b.DockCol).ToList();
            Clear();
            AddRange(ordered);
        }
    }
    /// <summary>Keeps the bars of a form; their layout (name, visibility, row and column) saves to and restores from a stream.</summary>
    public class BarManager : Component {
        public BarManager() : this(new BarItems()) { }
        internal BarManager(BarItems items) { Bars = new Bars(this); Items = items; AllowQuickCustomization = true; }
        public Bars Bars { get; private set; }
        /// <summary>Every item of the manager's bars (an item removed here is gone from the menus).</summary>
        public BarItems Items { get; private set; }
        public Control Form { get; set; }
        public bool AllowQuickCustomization { get; set; }
        public event EventHandler StartCustomization;
        public event EventHandler EndCustomization;
        /// <summary>The user customized the bars (raises StartCustomization and EndCustomization).</summary>
        public void Customize(Action<BarManager> change) {
            if(StartCustomization != null) StartCustomization(this, EventArgs.Empty);
            change(this);
            if(EndCustomization != null) EndCustomization(this, EventArgs.Empty);
        }
        public void SaveLayoutToStream(Stream stream) {
            var layout = new XElement("BarManagerLayout", Bars.Select(b => new XElement("Bar", new XAttribute("Name", b.BarName ?? ""),
                new XAttribute("Visible", b.Visible), new XAttribute("DockRow", b.DockRow), new XAttribute("DockCol", b.DockCol))));
            layout.Save(stream);
        }
        /// <summary>Applies a saved layout to the bars of the same names; bars the layout does not name keep theirs.</summary>
        public void RestoreLayoutFromStream(Stream stream) {
            XElement layout = XElement.Load(stream);
            foreach(XElement saved in layout.Elements("Bar")) {
                Bar bar = Bars[(string)saved.Attribute("Name")];
                if(bar == null) continue;
                bar.Visible = (bool)saved.Attribute("Visible");
                bar.DockRow = (int)saved.Attribute("DockRow");
                bar.DockCol = (int)saved.Attribute("DockCol");
                bar.ApplyDockRowCol();
            }
            Bars.Sort();
        }
    }
    public partial class BarItemLinkCollection : IEnumerable<BarItemLink> {
        IEnumerator<BarItemLink> IEnumerable<BarItemLink>.GetEnumerator() { return InnerList.Cast<BarItemLink>().ToList().GetEnumerator(); }
    }
}

namespace DevExpress.XtraBars.Commands { internal static class NamespaceDoc { } }

namespace DevExpress.XtraBars.Ribbon {
    public partial class RibbonPageCollection : IEnumerable<RibbonPage> {
        IEnumerator<RibbonPage> IEnumerable<RibbonPage>.GetEnumerator() { return InnerList.Cast<RibbonPage>().ToList().GetEnumerator(); }
    }
    public partial class RibbonPageGroupCollection : IEnumerable<RibbonPageGroup> {
        IEnumerator<RibbonPageGroup> IEnumerable<RibbonPageGroup>.GetEnumerator() { return InnerList.Cast<RibbonPageGroup>().ToList().GetEnumerator(); }
    }
    public partial class RibbonPageCategoryCollection : IEnumerable<RibbonPageCategory> {
        IEnumerator<RibbonPageCategory> IEnumerable<RibbonPageCategory>.GetEnumerator() { return InnerList.Cast<RibbonPageCategory>().ToList().GetEnumerator(); }
        public RibbonPageCategory GetCategoryByText(string text) { return this.FirstOrDefault(c => c.Text == text); }
        public void Insert(int index, RibbonPageCategory category) { List.Insert(index, category); }
    }
    public partial class RibbonPageCategory {
        public RibbonPageCategory(string text, Color color, bool visible) : this(text, color) { Visible = visible; }
    }
    public partial class RibbonStatusBar {
        public RibbonStatusBar(RibbonControl ribbon) : this() { Ribbon = ribbon; }
    }
    /// <summary>Merging: a child ribbon's categories and pages show in this ribbon until it is unmerged.</summary>
    public partial class RibbonControl {
        BarManager manager;
        /// <summary>The bar manager of the ribbon's items.</summary>
        public BarManager Manager { get { return manager ?? (manager = new BarManager(Items)); } }
        /// <summary>Whether groups and pages with no visible items are hidden.</summary>
        public bool AutoHideEmptyItems { get; set; }
        public RibbonControl MergedRibbon { get; private set; }
        public void MergeRibbon(RibbonControl ribbon) { MergedRibbon = ribbon; }
        public void UnMergeRibbon() { MergedRibbon = null; }
        /// <summary>The categories shown: the merged ribbon's, else this ribbon's own.</summary>
        public RibbonPageCategoryCollection MergedCategories { get { return MergedRibbon != null ? MergedRibbon.PageCategories : PageCategories; } }
        /// <summary>The pages that belong to no category.</summary>
        public RibbonPageCategory DefaultPageCategory {
            get {
                var category = new RibbonPageCategory();
                foreach(RibbonPage page in Pages.Where(p => p.Category == null)) category.Pages.Add(page);
                return category;
            }
        }
        /// <summary>Every page shown, this ribbon's and the merged ribbon's.</summary>
        public RibbonPageCategory TotalPageCategory {
            get {
                var category = new RibbonPageCategory();
                foreach(RibbonPage page in Pages.ToList()) category.Pages.Add(page);
                if(MergedRibbon != null) foreach(RibbonPage page in MergedRibbon.Pages.ToList()) category.Pages.Add(page);
                return category;
            }
        }
    }
}

namespace DevExpress.XtraRichEdit.UI {
    public partial class RichEditBarController {
        /// <summary>The editor whose commands the bars run.</summary>
        public Control Control { get; set; }
        public Control RichEditControl { get { return Control; } set { Control = value; } }
    }
}

namespace DevExpress.XtraBars.Docking2010 {
    /// <summary>Shows the application's windows as documents of a view (tabbed or windowed).</summary>
    public class DocumentManager : Component {
        Views.BaseView view;
        public event Views.ViewEventHandler ViewChanging;
        public event Views.ViewEventHandler ViewChanged;
        public Views.BaseView View {
            get { return view; }
            set {
                if(view != null && ViewChanging != null) ViewChanging(this, new Views.ViewEventArgs(view));
                view = value;
                if(view != null && ViewChanged != null) ViewChanged(this, new Views.ViewEventArgs(view));
            }
        }
    }
}

namespace DevExpress.XtraBars.Docking2010.Views {
    public class BaseDocument {
        public BaseDocument(Control control) { Control = control; }
        public Control Control { get; private set; }
    }
    public class DocumentEventArgs : EventArgs {
        public DocumentEventArgs(BaseDocument document) { Document = document; }
        public BaseDocument Document { get; private set; }
    }
    public delegate void DocumentEventHandler(object sender, DocumentEventArgs e);
    public class ViewEventArgs : EventArgs {
        public ViewEventArgs(BaseView view) { View = view; }
        public BaseView View { get; private set; }
    }
    public delegate void ViewEventHandler(object sender, ViewEventArgs e);
    /// <summary>A view of the document manager: its documents, one of them active.</summary>
    public class BaseView {
        readonly List<BaseDocument> documents = new List<BaseDocument>();
        public event DocumentEventHandler DocumentActivated;
        public IList<BaseDocument> Documents { get { return documents; } }
        public BaseDocument ActiveDocument { get; private set; }
        public void ActivateDocument(Control control) {
            BaseDocument document = documents.FirstOrDefault(d => d.Control == control);
            if(document == null) documents.Add(document = new BaseDocument(control));
            ActiveDocument = document;
            if(DocumentActivated != null) DocumentActivated(this, new DocumentEventArgs(document));
        }
    }
}

namespace DevExpress.XtraBars.Docking2010.Customization { internal static class NamespaceDoc { } }
