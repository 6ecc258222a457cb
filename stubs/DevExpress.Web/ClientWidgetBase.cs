// Stand-in members that 053's client-widget base (BootstrapWebClientUIWidget) uses, written from that caller.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Web.UI;

namespace DevExpress.Web {
    public partial class ASPxDataWebControl : IPostBackDataHandler {
        DisabledStyle disabledStyle;
        LoadingPanelStyle loadingPanelStyle;
        ImageProperties loadingPanelImage;
        public virtual DisabledStyle DisabledStyle { get { return disabledStyle ?? (disabledStyle = new DisabledStyle()); } }
        protected LoadingPanelStyle LoadingPanelStyle { get { return loadingPanelStyle ?? (loadingPanelStyle = new LoadingPanelStyle()); } }
        protected ImageProperties LoadingPanelImage { get { return loadingPanelImage ?? (loadingPanelImage = new ImageProperties()); } }
        /// <summary>Whether the control renders native browser elements in place of its own.</summary>
        protected bool Native { get; set; }
        protected virtual bool HasLoadingPanel() { return true; }
        protected virtual bool HasClientInitialization() { return false; }
        /// <summary>The data the client object gets on creation; added only when the control has client initialization.</summary>
        protected virtual void GetCreateClientObjectData(IDictionary properties) { }
        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            if(HasClientInitialization()) GetCreateClientObjectData(properties);
        }
        /// <summary>Checks and readies the control before it renders; runs on PreRender.</summary>
        protected virtual void EnsurePreRender() { }
        protected override void OnPreRender(EventArgs e) {
            EnsurePreRender();
            base.OnPreRender(e);
        }
        /// <summary>Reads the control's posted values; true when they changed.</summary>
        protected virtual bool LoadPostData(NameValueCollection postCollection) { return false; }
        protected virtual void RaisePostDataChangedEvent() { }
        bool IPostBackDataHandler.LoadPostData(string postDataKey, NameValueCollection postCollection) { return LoadPostData(postCollection); }
        void IPostBackDataHandler.RaisePostDataChangedEvent() { RaisePostDataChangedEvent(); }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            PrepareControlHierarchy();
            base.Render(writer);
        }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>Script text that the JSON writer writes as it is (a function, an expression), not as a string.</summary>
    public class JSONScriptValue {
        public JSONScriptValue(string script) { Script = script; }
        public string Script { get; private set; }
        public string JSScript { get { return Script; } }
        public override string ToString() { return Script; }
    }
    /// <summary>An object whose properties a designer edits in place.</summary>
    public interface IDesignTimePropertiesOwner { }
}

namespace DevExpress.XtraCharts.Web.Internal { public static class ChartsWebInternalNamespace { } }

namespace DevExpress.Web.WebClientUIControl.Internal {
    /// <summary>Lets a handler supply the control shown in place of a client widget at design time.</summary>
    public class DesignModeControlEventArgs : EventArgs {
        public Control DesignModeControl { get; set; }
    }
}

namespace DevExpress.Web {
    /// <summary>How a pie chart joins its small slices into one.</summary>
    public enum SmallValuesGroupingMode { None, SmallValueThreshold, TopN }
}

namespace DevExpress.XtraScheduler.UI { public static class SchedulerUINamespace { } }

namespace DevExpress.Web.Internal.LayoutBuilder {
    /// <summary>An element of a dialog's layout.</summary>
    public partial interface IDialogLayoutElement { }
    /// <summary>A dialog's collection of layout elements, read as a sequence.</summary>
    public partial interface IDialogCollection<T> {
        IEnumerable<T> ToIEnumerable();
    }
    /// <summary>A dialog part that lays its elements out in a grid of ColCount columns.</summary>
    public interface IDialogElementContainer {
        int ColCount { get; set; }
        IDialogCollection<IDialogLayoutElement> GetLayoutElements();
    }
}
