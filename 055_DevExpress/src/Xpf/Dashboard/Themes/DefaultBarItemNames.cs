/*
 * Holds string names for the bar items of the dashboard title toolbar and of the dashboard item
 * caption's toolbar and context menu as one shared set. Because they are const, each value is
 * copied into any assembly compiled against it. A changed value therefore reaches such an assembly
 * only after that assembly is rebuilt.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public static class DefaultBarItemNames {
        /// <summary>
        /// Title-bar names cover the toolbar itself, the parameters button, and an export button
        /// with PDF, image and Excel variants.
        /// </summary>
        public const string DashboardTitle_Toolbar = "DashboardTitle_Toolbar";
        public const string DashboardTitle_ParametersButton = "DashboardTitle_ParametersButton";
        public const string DashboardTitle_ExportToButton = "DashboardTitle_ExportToButton";
        public const string DashboardTitle_ExportToPdfButton = "DashboardTitle_ExportToPdfButton";
        public const string DashboardTitle_ExportToImageButton = "DashboardTitle_ExportToImageButton";
        public const string DashboardTitle_ExportToExcelButton = "DashboardTitle_ExportToExcelButton";

        /// <summary>
        /// Caption names cover the item's context menu and toolbar and its buttons: clearing the
        /// master filter, drilling up, the selection modes, export, initial extent, date-time
        /// period, and maximize and minimize.
        /// </summary>
        public const string DashboardItemCaption_ContextMenu = "DashboardItemCaption_ContextMenu";
        public const string DashboardItemCaption_Toolbar = "DashboardItemCaption_Toolbar";
        public const string DashboardItemCaption_ClearMasterFilterButton = "DashboardItemCaption_ClearMasterFilterButtonl";
        public const string DashboardItemCaption_DrillUpButton = "DashboardItemCaption_DrillUpButton";
        public const string DashboardItemCaption_MultiSelectButton = "DashboardItemCaption_MultiSelectButton";
        public const string DashboardItemCaption_SelectElementButton = "DashboardItemCaption_SelectElementButton";
        public const string DashboardItemCaption_ExportToButton = "DashboardItemCaption_ExportToButton";
        public const string DashboardItemCaption_ExportToPdfButton = "DashboardItemCaption_ExportToPdfButton";
        public const string DashboardItemCaption_ExportToImageButton = "DashboardItemCaption_ExportToImageButton";
        public const string DashboardItemCaption_ExportToExcelButton = "DashboardItemCaption_ExportToExcelButton";
        public const string DashboardItemCaption_InitialExtentButton = "DashboardItemCaption_InitialExtentButton";
        public const string DashboardItemCaption_SelectDateTimePeriod = "DashboardItemCaption_SelectDateTimePeriod";
        public const string DashboardItemCaption_MaximizeBarItemButton = "DashboardItemCaption_MaximizeBarItemButton";
        public const string DashboardItemCaption_MinimizeBarItemButton = "DashboardItemCaption_MinimizeBarItemButton";
        /// <summary>
        /// These export-dashboard entries sit under the item-caption prefix and repeat the
        /// title-bar export set: a general button plus PDF, image and Excel entries.
        /// </summary>
        public const string DashboardItemCaption_ExportDashboardButton = "DashboardItemCaption_ExportDashboardButton";
        public const string DashboardItemCaption_ExportDashboardToPdfButton = "DashboardItemCaption_ExportDashboardToPdfButton";
        public const string DashboardItemCaption_ExportDashboardToImageButton= "DashboardItemCaption_ExportDashboardToImageButton";
        public const string DashboardItemCaption_ExportDashboardToExcelButton = "DashboardItemCaption_ExportDashboardToExcelButton";
    }
}
