// Stand-in for the outside mobile platform's own types that fragment 054 uses and no folder holds (built into 054's assembly): the image property editor, the mobile modifications controller, the editors' context menu, the mobile action-container node, the system module and a resource-reader overload (the argument checks DevExpress.Utils.Guard come from stubs/DevExpress.Xpf/Utils.cs, linked in by 054's project).
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;

namespace DevExpress.ExpressApp.Mobile.Editors {
    /// <summary>A property editor of an image: the client keeps the picture, whether it changed, and the media object it is stored in.</summary>
    public class MobileImagePropertyEditor : MobilePropertyEditor {
        public MobileImagePropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        string Path(string suffix) { return "CurrentObject." + PropertyName + suffix; }
        /// <summary>The client value of the picture.</summary>
        public string BindToImageSourceValueProperty() { return clientModelManager.BindToModel(Path("")); }
        /// <summary>The client flag set when the user picked another picture.</summary>
        public string BindToImageSourceValueChangedProperty() { return clientModelManager.BindToModel(Path("_ValueChanged"), false); }
        /// <summary>The client's media resource object of the picture, or null when none is bound.</summary>
        public string BindToMediaResource() { return clientModelManager.BindToModelCheckForNull(Path("_MediaResource")); }
    }
}

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    /// <summary>The mobile detail view's save, save-and-close and cancel actions.</summary>
    public class MobileModificationsController : DevExpress.ExpressApp.SystemModule.ModificationsController { }
    /// <summary>The mobile model's action container node (the view item's container by id).</summary>
    public interface IModelActionContainer : DevExpress.ExpressApp.Model.IModelActionContainer { }
}

namespace DevExpress.ExpressApp.Mobile.Templates {
    /// <summary>The context menu of a detail view's editors: the actions of the given containers, offered on each property editor.</summary>
    public class ContextActionsMenu {
        readonly IActionContainer[] containers;
        readonly Dictionary<string, List<ActionBase>> editorActions = new Dictionary<string, List<ActionBase>>();
        public ContextActionsMenu(IFrameTemplate template, IActionContainer[] containers) {
            Template = template;
            this.containers = containers ?? new IActionContainer[0];
        }
        public IFrameTemplate Template { get; private set; }
        /// <summary>The active actions offered on each property editor, by the editor's id.</summary>
        public IDictionary<string, List<ActionBase>> EditorActions { get { return editorActions; } }
        public void CreateControls(View view) {
            editorActions.Clear();
            var compositeView = view as CompositeView;
            if(compositeView == null) return;
            var actions = containers.SelectMany(c => c.Actions).Where(a => a.Active.ResultValue).ToList();
            foreach(PropertyEditor editor in compositeView.GetItems<PropertyEditor>()) {
                editorActions[editor.Id] = new List<ActionBase>(actions);
            }
        }
    }
}

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    /// <summary>The mobile platform's system module: it declares the mobile controllers of this namespace.</summary>
    public class SystemMobileModule : ModuleBase {
        protected override IEnumerable<Type> GetDeclaredControllerTypes() {
            return typeof(SystemMobileModule).Assembly.GetTypes()
                .Where(t => t.Namespace == typeof(SystemMobileModule).Namespace && typeof(Controller).IsAssignableFrom(t) && !t.IsAbstract && !t.IsGenericTypeDefinition && t.IsPublic && t.GetConstructor(Type.EmptyTypes) != null)
                .OrderBy(t => t.FullName).ToList();
        }
    }
}

namespace DevExpress.ExpressApp.Mobile.ResourcesHttpHandler {
    public static class ResourcesReaderExtensions {
        /// <summary>Reads a resource into contents when it is found; contents keeps its value otherwise.</summary>
        public static bool TryReadResource(this FileDownloaderResourcesReader reader, string resourceName, ref byte[] contents) {
            byte[] read;
            if(!reader.TryReadResource(resourceName, out read)) return false;
            contents = read;
            return true;
        }
    }
}
