/*
 * Works out which reference paths the client's OData queries must expand so the displayed editors
 * get their related data. For list views it uses the group column and the row items of a
 * MobileListEditor. For detail views it uses the view's items. Only property editors whose control
 * exists count. AddToExpand adds each non-empty path to the "listViewDataSource" data source or to
 * the "CurrentObjectEdit" parameter of the window's view model manager.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.Templates;
using DevExpress.ExpressApp.Mobile.Tracing;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileDataExpandController : ViewController {
        public MobileDataExpandController() { }
        private void AssignExpand(IEnumerable<ViewItem> items) {
            PropertyEditor pr;
            foreach (ViewItem viewItem in items) {
                pr = viewItem as PropertyEditor;
                if (pr != null && pr.Control != null) {
                    AddToExpand(pr.MemberInfo);
                }
            }
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            if (View is ListView) {
                MobileListEditor listEditor = ((ListView)View).Editor as MobileListEditor;
                if (listEditor != null) {
                    if (listEditor.GroupItem.GroupColumn != null) {
                        AddToExpand(listEditor.GroupItem.GroupComponentPropertyEditor.MemberInfo);
                    }
                    AssignExpand(listEditor.RowItem.Items);
                }
            }
            if (View is DetailView) {
                AssignExpand(((DetailView)View).Items);
            }
        }
        /// <summary>
        /// An empty path adds nothing. A non-empty path in a view that is neither a list nor a
        /// detail view throws NotSupportedException.
        /// </summary>
        public void AddToExpand(IMemberInfo memberInfo) {
            string expand = CalculateExpand(memberInfo);
            if (!string.IsNullOrEmpty(expand)) {
                ViewModelManager viewModelManager = ((MobileWindow)Frame).ViewModelManager;
                if (View is ListView) {
                    DataSource ds = viewModelManager.DataSources["listViewDataSource"];
                    ds.AddExpand(expand);
                }
                else if (View is DetailView) {
                    Parameter p = (Parameter)viewModelManager.Properties["CurrentObjectEdit"];
                    p.AddExpand(expand);
                }
                else {
                    throw new NotSupportedException("Only ListView and DetailView are supported.");
                }
            }
        }
        /// <summary>
        /// Keeps only path members that are persistent and whose type is persistent, joined by "/".
        /// For "Customer.Address.City", where Customer and Address are persistent references and
        /// City is a string, the result is "Customer/Address". A plain scalar member yields "".
        /// </summary>
        protected internal static string CalculateExpand(IMemberInfo memberInfo) {
            string expand = "";
            IList<IMemberInfo> memberInfoPath = memberInfo.GetPath();
            foreach (IMemberInfo mi in memberInfoPath) {
                if (mi.IsPersistent && mi.MemberTypeInfo.IsPersistent) {
                    expand = expand + "/" + mi.Name;
                }
            }
            return expand.TrimStart('/');
        }
    }
}
