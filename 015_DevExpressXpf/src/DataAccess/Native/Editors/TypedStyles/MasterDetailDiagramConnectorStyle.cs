/*
 * Typed style that reports MasterDetailDiagramConnector as its target type and inherits every
 * connector property from DiagramConnectorStyle unchanged.
 */
using System;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
    public class MasterDetailDiagramConnectorStyle : DevExpress.Xpf.Diagram.TypedStyles.DiagramConnectorStyle {
        protected override Type GetTargetType() {
            return typeof(MasterDetailDiagramConnector);
        }
    }
}
