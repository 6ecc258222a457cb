/*
 * Keeps one MobileSimpleActionContainer per constructor category under a shared mobile container
 * Id. CreateControls collects components from each container that implements
 * IMobileActionContainerControlsCreator into a full-width StackPanel, and each creator appends to
 * one shared commands list returned through the out parameter.
 */
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Templates.ActionContainers;
using System.Collections.Generic;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    public class CommandsActionContainer {
        private ActionContainerCollection actionHolders = new ActionContainerCollection();
        public CommandsActionContainer(string mobileContainerId, params string[] categories) {
            foreach(string category in categories) {
                actionHolders.TryAdd(new MobileSimpleActionContainer(category, mobileContainerId));
            }
        }
        public Component CreateControls(ClientModelManager clientModel, out List<Command> commands) {
            var result = new List<Component>();
            commands = new List<Command>();
            // Containers that do not implement the creator interface are skipped and add no
            // components or commands.
            foreach(IActionContainer actionContainer in actionHolders) {
                if(actionContainer is IMobileActionContainerControlsCreator) {
                    result.AddRange(((IMobileActionContainerControlsCreator)actionContainer).CreateControls(clientModel, commands));
                }
            }
            var tableLayout = new StackPanel() { Components = result };
            tableLayout.AddStyle("width", "100%");
            return tableLayout;
        }
        public IList<IActionContainer> GetActionContainers() {
            // Returns the same collection instance the controls are built from, not a copy.
            return actionHolders;
        }
    }
}
