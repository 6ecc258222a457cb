using System;
using System.ComponentModel;
using System.Linq.Expressions;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows;
#pragma warning disable 1591
namespace System.Windows.Controls.TypedStyles {
    /// <summary>
    /// Trigger-side wrapper for Frame. It derives from ContentControlTriggerExtension, matching
    /// Frame's own ContentControl base in WPF, and adds only Frame's four navigation-related
    /// properties. Like the other trigger extensions it exposes values only and has no _Source
    /// members.
    /// </summary>
    public class FrameTriggerExtension : ContentControlTriggerExtension {
        /// <summary>
        /// JournalOwnership is enum-typed, so the generic argument to GetValue below must name the
        /// same enum that Frame.JournalOwnershipProperty was registered with, because that argument
        /// alone types the returned value.
        /// </summary>
        [Description("Gets or sets whether a \"System.Windows.Controls.Frame\"  is responsible for managing its own navigation history, or" +
            " yields navigation history management to a parent navigator (\"System.Windows.Navig" +
            "ation.NavigationWindow\" , \"System.Windows.Controls.Frame\" ).")]
        public System.Windows.Navigation.JournalOwnership JournalOwnership {
            get {
                // The second argument names Frame as the class that declares the field. The setter
                // below does not pass this owner type.
                return GetValue<System.Windows.Navigation.JournalOwnership>(Frame.JournalOwnershipProperty,typeof(Frame));
            }
            set {
                // Writes pass only the dependency property field and the value. The getter and
                // setter stay consistent only while both name the same field, and this holds for
                // every property in the file.
                SetValue(Frame.JournalOwnershipProperty,value);
            }
        }
        [Description("Gets or sets when the \"System.Windows.Controls.Frame\"  can show its navigation UI. ")]
        public System.Windows.Navigation.NavigationUIVisibility NavigationUIVisibility {
            get {
                return GetValue<System.Windows.Navigation.NavigationUIVisibility>(Frame.NavigationUIVisibilityProperty,typeof(Frame));
            }
            set {
                SetValue(Frame.NavigationUIVisibilityProperty,value);
            }
        }
        /// <summary>
        /// GetValue&lt;bool&gt; returns a non-nullable bool, so through this getter a caller cannot
        /// tell a property that was never set from one explicitly set to false.
        /// </summary>
        [Description("Gets or sets whether a \"System.Windows.Controls.Frame\"  isolates external Extensible" +
            " Application Markup Language (XAML) content within a partial trust security sandb" +
            "ox (with the default Internet permission set). ")]
        public bool SandboxExternalContent {
            get {
                return GetValue<bool>(Frame.SandboxExternalContentProperty,typeof(Frame));
            }
            set {
                SetValue(Frame.SandboxExternalContentProperty,value);
            }
        }
        /// <summary>
        /// Carries a Category attribute as well as a Description. Designers that group by category
        /// list it under Navigation; the attributes are metadata only and do not change how the
        /// value is stored.
        /// </summary>
        [Description("Gets or sets the uniform resource identifier (URI) of the current content, or the U" +
            "RI of new content that is currently being navigated to. ")]
        [Category("Navigation")]
        public System.Uri Source {
            get {
                return GetValue<System.Uri>(Frame.SourceProperty,typeof(Frame));
            }
            set {
                SetValue(Frame.SourceProperty,value);
            }
        }
    }
    /// <summary>
    /// Derives directly from TypedStyleBase rather than from a FrameworkElement-based style, and it
    /// is the only Style class here that does not override GetTargetType.
    /// GridView.ColumnCollectionProperty is an attached property owned by GridView, which is why
    /// GridView is passed as the owner type.
    /// </summary>
    public class GridViewStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
        [Description("Gets or sets the attached property that contains the \"System.Windows.Controls.Grid" +
            "ViewColumnCollection\" .")]
        public System.Windows.Controls.GridViewColumnCollection ColumnCollection {
            get {
                return GetValue<System.Windows.Controls.GridViewColumnCollection>(GridView.ColumnCollectionProperty,typeof(GridView));
            }
            set {
                SetValue(GridView.ColumnCollectionProperty,value);
            }
        }
        /// <summary>
        /// MarkupExtension counterpart of ColumnCollection: assign a binding or resource extension
        /// here instead of a concrete collection. It is keyed by the same ColumnCollectionProperty
        /// field, so both forms address one dependency property. If both are set, the base class
        /// decides which one takes effect, not this property.
        /// </summary>
        [Description("Gets or sets the attached property that contains the \"System.Windows.Controls.Grid" +
            "ViewColumnCollection\" .")]
        public System.Windows.Markup.MarkupExtension ColumnCollection_Source {
            get {
                // Reads through GetSource_, which has a trailing underscore, while the setter uses
                // SetSource. Both receive only the property field, with no owner type.
                return GetSource_(GridView.ColumnCollectionProperty);
            }
            set {
                SetSource(GridView.ColumnCollectionProperty,value);
            }
        }
    }
    /// <summary>
    /// Trigger counterpart of GridViewStyle. It derives from TypedTriggerBaseExtension directly and
    /// offers ColumnCollection in value form only.
    /// </summary>
    public class GridViewTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
        [Description("Gets or sets the attached property that contains the \"System.Windows.Controls.Grid" +
            "ViewColumnCollection\" .")]
        public System.Windows.Controls.GridViewColumnCollection ColumnCollection {
            get {
                return GetValue<System.Windows.Controls.GridViewColumnCollection>(GridView.ColumnCollectionProperty,typeof(GridView));
            }
            set {
                SetValue(GridView.ColumnCollectionProperty,value);
            }
        }
    }
    /// <summary>
    /// Adds no properties of its own; everything settable comes from ButtonBaseStyle, which fits
    /// GridViewColumnHeader deriving from ButtonBase in WPF. Its only contribution is the target
    /// type.
    /// </summary>
    public class GridViewColumnHeaderStyle : System.Windows.Controls.Primitives.TypedStyles.ButtonBaseStyle {
        /// <summary>
        /// Reports GridViewColumnHeader in place of whatever target ButtonBaseStyle reports.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(GridViewColumnHeader);
        }
    }
    /// <summary>
    /// Extends ButtonBaseTriggerExtension with Column and Role, the two properties that WPF
    /// declares on GridViewColumnHeader itself rather than inheriting from ButtonBase.
    /// </summary>
    public class GridViewColumnHeaderTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.ButtonBaseTriggerExtension {
        /// <summary>
        /// Column and Role both pass GridViewColumnHeader as the owner type, because their fields
        /// are declared on that class and not on ButtonBase.
        /// </summary>
        [Description("Gets the \"System.Windows.Controls.GridViewColumn\"  that is associated with the \"Sy" +
            "stem.Windows.Controls.GridViewColumnHeader\" . ")]
        public System.Windows.Controls.GridViewColumn Column {
            get {
                return GetValue<System.Windows.Controls.GridViewColumn>(GridViewColumnHeader.ColumnProperty,typeof(GridViewColumnHeader));
            }
            set {
                SetValue(GridViewColumnHeader.ColumnProperty,value);
            }
        }
        [Category("Behavior")]
        [Description("Gets the role of a \"System.Windows.Controls.GridViewColumnHeader\" . ")]
        public System.Windows.Controls.GridViewColumnHeaderRole Role {
            get {
                return GetValue<System.Windows.Controls.GridViewColumnHeaderRole>(GridViewColumnHeader.RoleProperty,typeof(GridViewColumnHeader));
            }
            set {
                SetValue(GridViewColumnHeader.RoleProperty,value);
            }
        }
    }
}
namespace System.Windows.Controls.Primitives.TypedStyles {
    /// <summary>
    /// Shared base for the header-row and data-row presenter styles below. It reports
    /// GridViewRowPresenterBase as its target and holds the Columns pair, which both derived styles
    /// inherit instead of redeclaring.
    /// </summary>
    public class GridViewRowPresenterBaseStyle : System.Windows.TypedStyles.FrameworkElementStyle {
        protected override Type GetTargetType() {
            return typeof(GridViewRowPresenterBase);
        }
        /// <summary>
        /// Uses GridViewRowPresenterBase.ColumnsProperty with the base class as owner, so the same
        /// property serves both derived presenter styles unchanged.
        /// </summary>
        [Description("Gets or sets a \"System.Windows.Controls.GridViewColumnCollection\" . ")]
        public System.Windows.Controls.GridViewColumnCollection Columns {
            get {
                return GetValue<System.Windows.Controls.GridViewColumnCollection>(GridViewRowPresenterBase.ColumnsProperty,typeof(GridViewRowPresenterBase));
            }
            set {
                SetValue(GridViewRowPresenterBase.ColumnsProperty,value);
            }
        }
        [Description("Gets or sets a \"System.Windows.Controls.GridViewColumnCollection\" . ")]
        public System.Windows.Markup.MarkupExtension Columns_Source {
            get {
                return GetSource_(GridViewRowPresenterBase.ColumnsProperty);
            }
            set {
                SetSource(GridViewRowPresenterBase.ColumnsProperty,value);
            }
        }
    }
}
namespace System.Windows.Controls.TypedStyles {
    /// <summary>
    /// Style for GridViewHeaderRowPresenter. On top of the inherited Columns pair it adds seven
    /// header-related properties, each declared twice: once typed for a literal value and once as a
    /// MarkupExtension _Source twin.
    /// </summary>
    public class GridViewHeaderRowPresenterStyle : System.Windows.Controls.Primitives.TypedStyles.GridViewRowPresenterBaseStyle {
        /// <summary>
        /// Narrows the target reported by GridViewRowPresenterBaseStyle from the abstract base
        /// class to the concrete header row presenter.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(GridViewHeaderRowPresenter);
        }
        [Description("Gets or sets a value that indicates whether columns can change positions. ")]
        public bool AllowsColumnReorder {
            get {
                return GetValue<bool>(GridViewHeaderRowPresenter.AllowsColumnReorderProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.AllowsColumnReorderProperty,value);
            }
        }
        /// <summary>
        /// Lets a markup extension supply this bool, which the typed bool property above cannot
        /// hold. Both forms write to AllowsColumnReorderProperty.
        /// </summary>
        [Description("Gets or sets a value that indicates whether columns can change positions. ")]
        public System.Windows.Markup.MarkupExtension AllowsColumnReorder_Source {
            get {
                return GetSource_(GridViewHeaderRowPresenter.AllowsColumnReorderProperty);
            }
            set {
                SetSource(GridViewHeaderRowPresenter.AllowsColumnReorderProperty,value);
            }
        }
        [Description("Gets or sets the \"System.Windows.Style\"  to use for the column headers. ")]
        public System.Windows.Style ColumnHeaderContainerStyle {
            get {
                return GetValue<System.Windows.Style>(GridViewHeaderRowPresenter.ColumnHeaderContainerStyleProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderContainerStyleProperty,value);
            }
        }
        [Description("Gets or sets the \"System.Windows.Style\"  to use for the column headers. ")]
        public System.Windows.Markup.MarkupExtension ColumnHeaderContainerStyle_Source {
            get {
                return GetSource_(GridViewHeaderRowPresenter.ColumnHeaderContainerStyleProperty);
            }
            set {
                SetSource(GridViewHeaderRowPresenter.ColumnHeaderContainerStyleProperty,value);
            }
        }
        [Description("Gets or sets a \"System.Windows.Controls.ContextMenu\"  for the column headers.   ")]
        public System.Windows.Controls.ContextMenu ColumnHeaderContextMenu {
            get {
                return GetValue<System.Windows.Controls.ContextMenu>(GridViewHeaderRowPresenter.ColumnHeaderContextMenuProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderContextMenuProperty,value);
            }
        }
        [Description("Gets or sets a \"System.Windows.Controls.ContextMenu\"  for the column headers.   ")]
        public System.Windows.Markup.MarkupExtension ColumnHeaderContextMenu_Source {
            get {
                return GetSource_(GridViewHeaderRowPresenter.ColumnHeaderContextMenuProperty);
            }
            set {
                SetSource(GridViewHeaderRowPresenter.ColumnHeaderContextMenuProperty,value);
            }
        }
        /// <summary>
        /// A composite format string such as "{0:N2}" is handed to SetValue as given. Nothing in
        /// this property parses or validates it, and a null string is passed through unchanged.
        /// </summary>
        [Description("Gets or sets a composite string that specifies how to format the column headers if t" +
            "hey are displayed as strings.")]
        public string ColumnHeaderStringFormat {
            get {
                return GetValue<string>(GridViewHeaderRowPresenter.ColumnHeaderStringFormatProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderStringFormatProperty,value);
            }
        }
        [Description("Gets or sets a composite string that specifies how to format the column headers if t" +
            "hey are displayed as strings.")]
        public System.Windows.Markup.MarkupExtension ColumnHeaderStringFormat_Source {
            get {
                return GetSource_(GridViewHeaderRowPresenter.ColumnHeaderStringFormatProperty);
            }
            set {
                SetSource(GridViewHeaderRowPresenter.ColumnHeaderStringFormatProperty,value);
            }
        }
        /// <summary>
        /// ColumnHeaderTemplate and ColumnHeaderTemplateSelector below address separate dependency
        /// properties. This class allows both to be set at once; which one the presenter uses is
        /// decided by WPF, not here.
        /// </summary>
        [Description("Gets or sets the template to use to display the column headers. ")]
        public System.Windows.DataTemplate ColumnHeaderTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(GridViewHeaderRowPresenter.ColumnHeaderTemplateProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderTemplateProperty,value);
            }
        }
        [Description("Gets or sets the template to use to display the column headers. ")]
        public System.Windows.Markup.MarkupExtension ColumnHeaderTemplate_Source {
            get {
                return GetSource_(GridViewHeaderRowPresenter.ColumnHeaderTemplateProperty);
            }
            set {
                SetSource(GridViewHeaderRowPresenter.ColumnHeaderTemplateProperty,value);
            }
        }
        [Description("Gets or sets a \"System.Windows.Controls.DataTemplateSelector\"  that provides logic" +
            " that selects the data template to use to display a column header. ")]
        public System.Windows.Controls.DataTemplateSelector ColumnHeaderTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(GridViewHeaderRowPresenter.ColumnHeaderTemplateSelectorProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderTemplateSelectorProperty,value);
            }
        }
        [Description("Gets or sets a \"System.Windows.Controls.DataTemplateSelector\"  that provides logic" +
            " that selects the data template to use to display a column header. ")]
        public System.Windows.Markup.MarkupExtension ColumnHeaderTemplateSelector_Source {
            get {
                return GetSource_(GridViewHeaderRowPresenter.ColumnHeaderTemplateSelectorProperty);
            }
            set {
                SetSource(GridViewHeaderRowPresenter.ColumnHeaderTemplateSelectorProperty,value);
            }
        }
        /// <summary>
        /// Typed as object, so any tooltip content, from a string to a visual element, can be
        /// assigned through the value form.
        /// </summary>
        [Description("Gets or sets the content for a tooltip for the column header row. ")]
        public object ColumnHeaderToolTip {
            get {
                return GetValue<object>(GridViewHeaderRowPresenter.ColumnHeaderToolTipProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderToolTipProperty,value);
            }
        }
        /// <summary>
        /// The _Source twin matters most for object-typed properties. A MarkupExtension assigned to
        /// ColumnHeaderToolTip goes to SetValue as tooltip content, whereas one assigned here goes
        /// to SetSource.
        /// </summary>
        [Description("Gets or sets the content for a tooltip for the column header row. ")]
        public System.Windows.Markup.MarkupExtension ColumnHeaderToolTip_Source {
            get {
                return GetSource_(GridViewHeaderRowPresenter.ColumnHeaderToolTipProperty);
            }
            set {
                SetSource(GridViewHeaderRowPresenter.ColumnHeaderToolTipProperty,value);
            }
        }
    }
}
namespace System.Windows.Controls.Primitives.TypedStyles {
    /// <summary>
    /// Trigger-side base for the two presenter trigger extensions. It derives from
    /// FrameworkElementTriggerExtension and contributes Columns, mirroring
    /// GridViewRowPresenterBaseStyle but without the _Source twin.
    /// </summary>
    public class GridViewRowPresenterBaseTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
        [Description("Gets or sets a \"System.Windows.Controls.GridViewColumnCollection\" . ")]
        public System.Windows.Controls.GridViewColumnCollection Columns {
            get {
                return GetValue<System.Windows.Controls.GridViewColumnCollection>(GridViewRowPresenterBase.ColumnsProperty,typeof(GridViewRowPresenterBase));
            }
            set {
                SetValue(GridViewRowPresenterBase.ColumnsProperty,value);
            }
        }
    }
}
namespace System.Windows.Controls.TypedStyles {
    /// <summary>
    /// Repeats the seven header properties of GridViewHeaderRowPresenterStyle in value form only.
    /// The trigger and style hierarchies are separate, so each property is declared once in each,
    /// and a change to one must be copied to the other.
    /// </summary>
    public class GridViewHeaderRowPresenterTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.GridViewRowPresenterBaseTriggerExtension {
        [Description("Gets or sets a value that indicates whether columns can change positions. ")]
        public bool AllowsColumnReorder {
            get {
                return GetValue<bool>(GridViewHeaderRowPresenter.AllowsColumnReorderProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.AllowsColumnReorderProperty,value);
            }
        }
        [Description("Gets or sets the \"System.Windows.Style\"  to use for the column headers. ")]
        public System.Windows.Style ColumnHeaderContainerStyle {
            get {
                return GetValue<System.Windows.Style>(GridViewHeaderRowPresenter.ColumnHeaderContainerStyleProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderContainerStyleProperty,value);
            }
        }
        [Description("Gets or sets a \"System.Windows.Controls.ContextMenu\"  for the column headers.   ")]
        public System.Windows.Controls.ContextMenu ColumnHeaderContextMenu {
            get {
                return GetValue<System.Windows.Controls.ContextMenu>(GridViewHeaderRowPresenter.ColumnHeaderContextMenuProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderContextMenuProperty,value);
            }
        }
        [Description("Gets or sets a composite string that specifies how to format the column headers if t" +
            "hey are displayed as strings.")]
        public string ColumnHeaderStringFormat {
            get {
                return GetValue<string>(GridViewHeaderRowPresenter.ColumnHeaderStringFormatProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderStringFormatProperty,value);
            }
        }
        [Description("Gets or sets the template to use to display the column headers. ")]
        public System.Windows.DataTemplate ColumnHeaderTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(GridViewHeaderRowPresenter.ColumnHeaderTemplateProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderTemplateProperty,value);
            }
        }
        [Description("Gets or sets a \"System.Windows.Controls.DataTemplateSelector\"  that provides logic" +
            " that selects the data template to use to display a column header. ")]
        public System.Windows.Controls.DataTemplateSelector ColumnHeaderTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(GridViewHeaderRowPresenter.ColumnHeaderTemplateSelectorProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderTemplateSelectorProperty,value);
            }
        }
        /// <summary>
        /// With no _Source twin on the trigger side, a markup extension assigned to this
        /// object-typed property reaches SetValue as an ordinary value.
        /// </summary>
        [Description("Gets or sets the content for a tooltip for the column header row. ")]
        public object ColumnHeaderToolTip {
            get {
                return GetValue<object>(GridViewHeaderRowPresenter.ColumnHeaderToolTipProperty,typeof(GridViewHeaderRowPresenter));
            }
            set {
                SetValue(GridViewHeaderRowPresenter.ColumnHeaderToolTipProperty,value);
            }
        }
    }
    /// <summary>
    /// Style for the data-row presenter. It inherits Columns from the base style and adds Content,
    /// the data shown in the row.
    /// </summary>
    public class GridViewRowPresenterStyle : System.Windows.Controls.Primitives.TypedStyles.GridViewRowPresenterBaseStyle {
        protected override Type GetTargetType() {
            return typeof(GridViewRowPresenter);
        }
        /// <summary>
        /// Object-typed like ColumnHeaderToolTip, so the same rule applies: a MarkupExtension
        /// assigned here is passed to SetValue as row data, and Content_Source is the route to
        /// SetSource.
        /// </summary>
        [Description("Gets or sets the data content to display in a row. ")]
        public object Content {
            get {
                return GetValue<object>(GridViewRowPresenter.ContentProperty,typeof(GridViewRowPresenter));
            }
            set {
                SetValue(GridViewRowPresenter.ContentProperty,value);
            }
        }
        [Description("Gets or sets the data content to display in a row. ")]
        public System.Windows.Markup.MarkupExtension Content_Source {
            get {
                return GetSource_(GridViewRowPresenter.ContentProperty);
            }
            set {
                SetSource(GridViewRowPresenter.ContentProperty,value);
            }
        }
    }
    /// <summary>
    /// Data-row trigger counterpart, adding Content in value form on top of the inherited Columns.
    /// </summary>
    public class GridViewRowPresenterTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.GridViewRowPresenterBaseTriggerExtension {
        [Description("Gets or sets the data content to display in a row. ")]
        public object Content {
            get {
                return GetValue<object>(GridViewRowPresenter.ContentProperty,typeof(GridViewRowPresenter));
            }
            set {
                SetValue(GridViewRowPresenter.ContentProperty,value);
            }
        }
    }
    /// <summary>
    /// Inherits every member from ContentControlStyle and only changes the reported target to
    /// GroupItem, matching GroupItem's ContentControl base in WPF.
    /// </summary>
    public class GroupItemStyle : ContentControlStyle {
        protected override Type GetTargetType() {
            return typeof(GroupItem);
        }
    }
    /// <summary>
    /// Declares nothing but an explicit parameterless constructor with an empty body, which
    /// constructs the same way the implicit default would. All of its members come from
    /// ContentControlTriggerExtension.
    /// </summary>
    public class GroupItemTriggerExtension : ContentControlTriggerExtension {
        public GroupItemTriggerExtension() {}
    }
    /// <summary>
    /// The largest class here: nine InkCanvas properties, each with a _Source twin, plus six routed
    /// events. It is the only class in the file that exposes events, and it derives from
    /// FrameworkElementStyle just as InkCanvas derives from FrameworkElement.
    /// </summary>
    public class InkCanvasStyle : System.Windows.TypedStyles.FrameworkElementStyle {
        protected override Type GetTargetType() {
            return typeof(InkCanvas);
        }
        /// <summary>
        /// Uses InkCanvas.BackgroundProperty with InkCanvas as the owner, because InkCanvas
        /// declares its own Background field rather than taking it from Control.
        /// </summary>
        [Description("Gets or sets a \"System.Windows.Media.Brush\" . The brush is used to fill the border " +
            "area surrounding a \"System.Windows.Controls.InkCanvas\" .  ")]
        [Category("Appearance")]
        public System.Windows.Media.Brush Background {
            get {
                return GetValue<System.Windows.Media.Brush>(InkCanvas.BackgroundProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.BackgroundProperty,value);
            }
        }
        [Category("Appearance")]
        [Description("Gets or sets a \"System.Windows.Media.Brush\" . The brush is used to fill the border " +
            "area surrounding a \"System.Windows.Controls.InkCanvas\" .  ")]
        public System.Windows.Markup.MarkupExtension Background_Source {
            get {
                return GetSource_(InkCanvas.BackgroundProperty);
            }
            set {
                SetSource(InkCanvas.BackgroundProperty,value);
            }
        }
        [Description("Gets or sets the drawing attributes that are applied to new ink strokes made on the" +
            " \"System.Windows.Controls.InkCanvas\" .  ")]
        public System.Windows.Ink.DrawingAttributes DefaultDrawingAttributes {
            get {
                return GetValue<System.Windows.Ink.DrawingAttributes>(InkCanvas.DefaultDrawingAttributesProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.DefaultDrawingAttributesProperty,value);
            }
        }
        [Description("Gets or sets the drawing attributes that are applied to new ink strokes made on the" +
            " \"System.Windows.Controls.InkCanvas\" .  ")]
        public System.Windows.Markup.MarkupExtension DefaultDrawingAttributes_Source {
            get {
                return GetSource_(InkCanvas.DefaultDrawingAttributesProperty);
            }
            set {
                SetSource(InkCanvas.DefaultDrawingAttributesProperty,value);
            }
        }
        /// <summary>
        /// EditingMode and EditingModeInverted take the same InkCanvasEditingMode enum but target
        /// separate fields. The first applies to the normal pointing device and the second when the
        /// stylus is inverted, so setting one leaves the other unchanged.
        /// </summary>
        [Description("Gets or sets the user editing mode used by an active pointing device.  ")]
        public System.Windows.Controls.InkCanvasEditingMode EditingMode {
            get {
                return GetValue<System.Windows.Controls.InkCanvasEditingMode>(InkCanvas.EditingModeProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.EditingModeProperty,value);
            }
        }
        [Description("Gets or sets the user editing mode used by an active pointing device.  ")]
        public System.Windows.Markup.MarkupExtension EditingMode_Source {
            get {
                return GetSource_(InkCanvas.EditingModeProperty);
            }
            set {
                SetSource(InkCanvas.EditingModeProperty,value);
            }
        }
        [Description("Gets or sets the user editing mode if the stylus is inverted when it interacts with" +
            " the \"System.Windows.Controls.InkCanvas\" .  ")]
        public System.Windows.Controls.InkCanvasEditingMode EditingModeInverted {
            get {
                return GetValue<System.Windows.Controls.InkCanvasEditingMode>(InkCanvas.EditingModeInvertedProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.EditingModeInvertedProperty,value);
            }
        }
        [Description("Gets or sets the user editing mode if the stylus is inverted when it interacts with" +
            " the \"System.Windows.Controls.InkCanvas\" .  ")]
        public System.Windows.Markup.MarkupExtension EditingModeInverted_Source {
            get {
                return GetSource_(InkCanvas.EditingModeInvertedProperty);
            }
            set {
                SetSource(InkCanvas.EditingModeInvertedProperty,value);
            }
        }
        [Description("Gets or sets the collection of ink \"System.Windows.Ink.Stroke\"  objects collected" +
            " by the \"System.Windows.Controls.InkCanvas\" .  ")]
        public System.Windows.Ink.StrokeCollection Strokes {
            get {
                return GetValue<System.Windows.Ink.StrokeCollection>(InkCanvas.StrokesProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.StrokesProperty,value);
            }
        }
        [Description("Gets or sets the collection of ink \"System.Windows.Ink.Stroke\"  objects collected" +
            " by the \"System.Windows.Controls.InkCanvas\" .  ")]
        public System.Windows.Markup.MarkupExtension Strokes_Source {
            get {
                return GetSource_(InkCanvas.StrokesProperty);
            }
            set {
                SetSource(InkCanvas.StrokesProperty,value);
            }
        }
        /// <summary>
        /// Bottom, Left, Right and Top are InkCanvas attached properties with double values. Set in
        /// a style for an InkCanvas, they position that canvas inside a parent InkCanvas; they do
        /// not position its own children.
        /// </summary>
        [Description("Gets or sets the distance between the bottom of an element and the bottom of its pa" +
            "rent \"System.Windows.Controls.InkCanvas\" . ")]
        public double Bottom {
            get {
                return GetValue<double>(InkCanvas.BottomProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.BottomProperty,value);
            }
        }
        [Description("Gets or sets the distance between the bottom of an element and the bottom of its pa" +
            "rent \"System.Windows.Controls.InkCanvas\" . ")]
        public System.Windows.Markup.MarkupExtension Bottom_Source {
            get {
                return GetSource_(InkCanvas.BottomProperty);
            }
            set {
                SetSource(InkCanvas.BottomProperty,value);
            }
        }
        /// <summary>
        /// Like Bottom, Left passes InkCanvas as the owner type even though the value lives on the
        /// positioned element. WPF's InkCanvas uses NaN as the default for these offsets, meaning
        /// no offset.
        /// </summary>
        [Description("Gets or sets the distance between the left side of an element and the left side of " +
            "its parent \"System.Windows.Controls.InkCanvas\" . ")]
        public double Left {
            get {
                return GetValue<double>(InkCanvas.LeftProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.LeftProperty,value);
            }
        }
        [Description("Gets or sets the distance between the left side of an element and the left side of " +
            "its parent \"System.Windows.Controls.InkCanvas\" . ")]
        public System.Windows.Markup.MarkupExtension Left_Source {
            get {
                return GetSource_(InkCanvas.LeftProperty);
            }
            set {
                SetSource(InkCanvas.LeftProperty,value);
            }
        }
        [Description("Gets or sets the distance between the right side of an element and the right side o" +
            "f its parent \"System.Windows.Controls.InkCanvas\" . ")]
        public double Right {
            get {
                return GetValue<double>(InkCanvas.RightProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.RightProperty,value);
            }
        }
        [Description("Gets or sets the distance between the right side of an element and the right side o" +
            "f its parent \"System.Windows.Controls.InkCanvas\" . ")]
        public System.Windows.Markup.MarkupExtension Right_Source {
            get {
                return GetSource_(InkCanvas.RightProperty);
            }
            set {
                SetSource(InkCanvas.RightProperty,value);
            }
        }
        /// <summary>
        /// Top is the last of the four offsets. Each offset has its own _Source twin, so a single
        /// side can be bound while the others keep literal values.
        /// </summary>
        [Description("Gets or sets the distance between the top of an element and the top of its parent " +
            "\"System.Windows.Controls.InkCanvas\" . ")]
        public double Top {
            get {
                return GetValue<double>(InkCanvas.TopProperty,typeof(InkCanvas));
            }
            set {
                SetValue(InkCanvas.TopProperty,value);
            }
        }
        [Description("Gets or sets the distance between the top of an element and the top of its parent " +
            "\"System.Windows.Controls.InkCanvas\" . ")]
        public System.Windows.Markup.MarkupExtension Top_Source {
            get {
                return GetSource_(InkCanvas.TopProperty);
            }
            set {
                SetSource(InkCanvas.TopProperty,value);
            }
        }
        /// <summary>
        /// The event accessors forward the caller's delegate and the routed event identifier to the
        /// base AddHandler and RemoveHandler. Add and remove stay paired only while both name the
        /// same event field.
        /// </summary>
        [Description("Occurs when the current editing mode changes.")]
        [Category("Behavior")]
        public event System.Windows.RoutedEventHandler ActiveEditingModeChanged {
            add {
                AddHandler(InkCanvas.ActiveEditingModeChangedEvent,value);
            }
            remove {
                RemoveHandler(InkCanvas.ActiveEditingModeChangedEvent,value);
            }
        }
        /// <summary>
        /// EditingModeChanged and ActiveEditingModeChanged are distinct routed events. The first is
        /// tied to the EditingMode property, the second to whichever mode is currently in effect.
        /// </summary>
        [Description("Occurs when the \"System.Windows.Controls.InkCanvas.EditingMode\"  property of an \"S" +
            "ystem.Windows.Controls.InkCanvas\"  object has been changed. ")]
        [Category("Behavior")]
        public event System.Windows.RoutedEventHandler EditingModeChanged {
            add {
                AddHandler(InkCanvas.EditingModeChangedEvent,value);
            }
            remove {
                RemoveHandler(InkCanvas.EditingModeChangedEvent,value);
            }
        }
        [Category("Behavior")]
        [Description("Occurs when the \"System.Windows.Controls.InkCanvas.EditingModeInverted\"  property" +
            " of an \"System.Windows.Controls.InkCanvas\"  object has been changed. ")]
        public event System.Windows.RoutedEventHandler EditingModeInvertedChanged {
            add {
                AddHandler(InkCanvas.EditingModeInvertedChangedEvent,value);
            }
            remove {
                RemoveHandler(InkCanvas.EditingModeInvertedChangedEvent,value);
            }
        }
        /// <summary>
        /// Gesture and StrokeCollected use their own delegate types, InkCanvasGestureEventHandler
        /// and InkCanvasStrokeCollectedEventHandler, rather than RoutedEventHandler, so their
        /// handlers receive the matching argument types. The forwarding through AddHandler is
        /// otherwise the same.
        /// </summary>
        [Category("Behavior")]
        [Description("Occurs when the \"System.Windows.Controls.InkCanvas\"  detects a gesture.")]
        public event System.Windows.Controls.InkCanvasGestureEventHandler Gesture {
            add {
                AddHandler(InkCanvas.GestureEvent,value);
            }
            remove {
                RemoveHandler(InkCanvas.GestureEvent,value);
            }
        }
        [Category("Behavior")]
        [Description("Occurs when a stroke drawn by the user is added to the \"System.Windows.Controls.In" +
            "kCanvas.Strokes\"  property. ")]
        public event System.Windows.Controls.InkCanvasStrokeCollectedEventHandler StrokeCollected {
            add {
                AddHandler(InkCanvas.StrokeCollectedEvent,value);
            }
            remove {
                RemoveHandler(InkCanvas.StrokeCollectedEvent,value);
            }
        }
        /// <summary>
        /// StrokeErased is the last of the six events and, like the other RoutedEventHandler
        /// events, gives its handlers plain RoutedEventArgs. Nothing in this class raises any of
        /// these events; it only registers and unregisters handlers.
        /// </summary>
        [Category("Behavior")]
        [Description("Occurs when user erases a stroke. ")]
        public event System.Windows.RoutedEventHandler StrokeErased {
            add {
                AddHandler(InkCanvas.StrokeErasedEvent,value);
            }
            remove {
                RemoveHandler(InkCanvas.StrokeErasedEvent,value);
            }
        }
    }
}
#pragma warning restore 1591
