/*
 * Exposes the dependency properties of BaseLayoutItem as ordinary typed CLR properties on a class
 * derived from psvFrameworkElementTriggerExtension. Each member is a thin pair: the getter calls
 * the inherited GetValue<T> with a BaseLayoutItem dependency property and typeof(BaseLayoutItem),
 * and the setter calls the inherited SetValue with the same property and the incoming value. The
 * class declares no fields and does no computation, so any storage, lookup or validation happens
 * in the base class or in BaseLayoutItem, and this class imposes no order of calls.
 * System.ComponentModel attributes group members in a property grid or hide some of them from the
 * grid and from IntelliSense.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Docking.Base;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Docking;

namespace DevExpress.Xpf.Docking.TypedStyles {
    /// <summary>
    /// Every member follows one naming rule: the property named X carries
    /// DXTypedStyleDescription(typeof(BaseLayoutItem), "X") and forwards to
    /// BaseLayoutItem.XProperty. A new member should keep that name, the attribute string, the
    /// dependency property field and the generic argument of GetValue in step. The class has no
    /// explicit constructor, so it gets the compiler's public parameterless one, which calls the
    /// base parameterless constructor.
    /// </summary>
    public class BaseLayoutItemTriggerExtension : psvFrameworkElementTriggerExtension {
        /// <summary>
        /// The Allow* flags that follow are all bool and, except AllowDockToCurrentItem, sit in the
        /// "Behavior" category. Each one forwards to its own dependency property, so setting one
        /// flag here never changes another.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowActivate")]
        [Category("Behavior")]
        public bool AllowActivate
        {
            // The generic argument fixes the CLR type the getter hands back, so it must match the
            // property's declared type. Changing a member's type means editing both the signature
            // and this argument. The owner type passed with the property is always BaseLayoutItem
            // in this class, never the extension's own type.
            get { return GetValue<bool>(BaseLayoutItem.AllowActivateProperty, typeof(BaseLayoutItem)); }
            // The setter passes only the dependency property and the value, with no owner type,
            // unlike the getter above. The value goes through unchanged; this class neither clamps
            // nor checks it.
            set { SetValue(BaseLayoutItem.AllowActivateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowClose")]
        [Category("Behavior")]
        public bool AllowClose
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowCloseProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowCloseProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowContextMenu")]
        [Category("Behavior")]
        public bool AllowContextMenu
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowContextMenuProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowContextMenuProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDock")]
        [Category("Behavior")]
        public bool AllowDock
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowDockProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowDockProperty, value); }
        }
        /// <summary>
        /// With no Category attribute this flag falls into the property grid's default group, apart
        /// from the other Allow* flags.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDockToCurrentItem")]
        public bool AllowDockToCurrentItem
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowDockToCurrentItemProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowDockToCurrentItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDrag")]
        [Category("Behavior")]
        public bool AllowDrag
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowDragProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowDragProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowFloat")]
        [Category("Behavior")]
        public bool AllowFloat
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowFloatProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowFloatProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowHide")]
        [Category("Behavior")]
        public bool AllowHide
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowHideProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowHideProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMaximize")]
        [Category("Behavior")]
        public bool AllowMaximize
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowMaximizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowMaximizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMinimize")]
        [Category("Behavior")]
        public bool AllowMinimize
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowMinimizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowMinimizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMove")]
        [Category("Behavior")]
        public bool AllowMove
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowMoveProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowMoveProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowRename")]
        [Category("Behavior")]
        public bool AllowRename
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowRenameProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowRenameProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowRestore")]
        [Category("Behavior")]
        public bool AllowRestore
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowRestoreProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowRestoreProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowSelection")]
        [Category("Behavior")]
        public bool AllowSelection
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowSelectionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowSelectionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowSizing")]
        [Category("Behavior")]
        public bool AllowSizing
        {
            get { return GetValue<bool>(BaseLayoutItem.AllowSizingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowSizingProperty, value); }
        }
        /// <summary>
        /// The property shares its name with its type, so the type is written fully qualified. It
        /// belongs to the "Caption" category, which is unrelated to the "Appearance" category
        /// string used by ToolTip further down.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "Appearance")]
        [Category("Caption")]
        public DevExpress.Xpf.Docking.Appearance Appearance
        {
            get { return GetValue<DevExpress.Xpf.Docking.Appearance>(BaseLayoutItem.AppearanceProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AppearanceProperty, value); }
        }
        /// <summary>
        /// BindableName is a plain string with no category. Null and empty strings go to SetValue
        /// as they are.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "BindableName")]
        public string BindableName
        {
            get { return GetValue<string>(BaseLayoutItem.BindableNameProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.BindableNameProperty, value); }
        }
        /// <summary>
        /// Caption is typed object, so any content can be assigned, such as a string or a UI
        /// element. It is a separate dependency property from ActualCaption (string) and TabCaption
        /// (object), so writing Caption through this class does not write either of those.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "Caption")]
        [Category("Caption")]
        public object Caption
        {
            get { return GetValue<object>(BaseLayoutItem.CaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionAlignMode")]
        [Category("Caption")]
        public DevExpress.Xpf.Docking.CaptionAlignMode CaptionAlignMode
        {
            get { return GetValue<DevExpress.Xpf.Docking.CaptionAlignMode>(BaseLayoutItem.CaptionAlignModeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionAlignModeProperty, value); }
        }
        /// <summary>
        /// CaptionFormat is stored as given. No formatting is applied to Caption here; the getter
        /// returns the format string itself.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionFormat")]
        [Category("Caption")]
        public string CaptionFormat
        {
            get { return GetValue<string>(BaseLayoutItem.CaptionFormatProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionFormatProperty, value); }
        }
        /// <summary>
        /// HorizontalAlignment is the WPF enum with Left, Center, Right and Stretch. Its vertical
        /// counterpart, CaptionVerticalAlignment, is a separate member further down with the same
        /// pattern.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionHorizontalAlignment")]
        [Category("Caption")]
        public System.Windows.HorizontalAlignment CaptionHorizontalAlignment
        {
            get { return GetValue<System.Windows.HorizontalAlignment>(BaseLayoutItem.CaptionHorizontalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionHorizontalAlignmentProperty, value); }
        }
        /// <summary>
        /// CaptionImage takes any WPF ImageSource, such as a BitmapImage or a DrawingImage. Whether
        /// it is shown is held by the separate ShowCaptionImage and IsCaptionImageVisible members;
        /// this setter touches only CaptionImageProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionImage")]
        [Category("Caption")]
        public ImageSource CaptionImage
        {
            get { return GetValue<ImageSource>(BaseLayoutItem.CaptionImageProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionImageProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionImageLocation")]
        [Category("Caption")]
        public DevExpress.Xpf.Docking.ImageLocation CaptionImageLocation
        {
            get { return GetValue<DevExpress.Xpf.Docking.ImageLocation>(BaseLayoutItem.CaptionImageLocationProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionImageLocationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionLocation")]
        [Category("Caption")]
        public DevExpress.Xpf.Docking.CaptionLocation CaptionLocation
        {
            get { return GetValue<DevExpress.Xpf.Docking.CaptionLocation>(BaseLayoutItem.CaptionLocationProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionLocationProperty, value); }
        }
        /// <summary>
        /// CaptionTemplate and CaptionTemplateSelector carry no Category, unlike most caption
        /// members. They are independent properties, and this class does not choose between them.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionTemplate")]
        public DataTemplate CaptionTemplate
        {
            get { return GetValue<DataTemplate>(BaseLayoutItem.CaptionTemplateProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionTemplateSelector")]
        public DataTemplateSelector CaptionTemplateSelector
        {
            get { return GetValue<DataTemplateSelector>(BaseLayoutItem.CaptionTemplateSelectorProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionVerticalAlignment")]
        [Category("Caption")]
        public System.Windows.VerticalAlignment CaptionVerticalAlignment
        {
            get { return GetValue<System.Windows.VerticalAlignment>(BaseLayoutItem.CaptionVerticalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionVerticalAlignmentProperty, value); }
        }
        /// <summary>
        /// CaptionWidth is a double, so NaN and the infinities can be assigned as well as finite
        /// widths; this class passes any of them straight to SetValue. ActualCaptionWidth and
        /// DesiredCaptionWidth are distinct properties declared later.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionWidth")]
        [Category("Caption")]
        public double CaptionWidth
        {
            get { return GetValue<double>(BaseLayoutItem.CaptionWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionWidthProperty, value); }
        }
        /// <summary>
        /// CloseCommand and CloseCommandParameter are two separate dependency properties. Assigning
        /// the command does not assign a parameter, and each can be set or read alone.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CloseCommand")]
        [Category("Behavior")]
        public ICommand CloseCommand
        {
            get { return GetValue<ICommand>(BaseLayoutItem.CloseCommandProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CloseCommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CloseCommandParameter")]
        [Category("Behavior")]
        public object CloseCommandParameter
        {
            get { return GetValue<object>(BaseLayoutItem.CloseCommandParameterProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CloseCommandParameterProperty, value); }
        }
        /// <summary>
        /// Closed and IsClosed, declared much later, forward to two different dependency
        /// properties, ClosedProperty and IsClosedProperty. Setting one through this class leaves
        /// the other untouched.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "Closed")]
        public bool Closed
        {
            get { return GetValue<bool>(BaseLayoutItem.ClosedProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ClosedProperty, value); }
        }
        /// <summary>
        /// ClosingBehavior holds a DevExpress.Xpf.Docking.ClosingBehavior enum value and sits with
        /// the Behavior group.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ClosingBehavior")]
        [Category("Behavior")]
        public DevExpress.Xpf.Docking.ClosingBehavior ClosingBehavior
        {
            get { return GetValue<DevExpress.Xpf.Docking.ClosingBehavior>(BaseLayoutItem.ClosingBehaviorProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ClosingBehaviorProperty, value); }
        }
        /// <summary>
        /// ControlBoxContent (object) and ControlBoxContentTemplate (DataTemplate) form the only
        /// "Content" category here. Like the other content and template pairs, the two are stored
        /// independently.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ControlBoxContent")]
        [Category("Content")]
        public object ControlBoxContent
        {
            get { return GetValue<object>(BaseLayoutItem.ControlBoxContentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ControlBoxContentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ControlBoxContentTemplate")]
        [Category("Content")]
        public DataTemplate ControlBoxContentTemplate
        {
            get { return GetValue<DataTemplate>(BaseLayoutItem.ControlBoxContentTemplateProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ControlBoxContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "CustomizationCaption")]
        [Category("Caption")]
        public string CustomizationCaption
        {
            get { return GetValue<string>(BaseLayoutItem.CustomizationCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CustomizationCaptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "Description")]
        public string Description
        {
            get { return GetValue<string>(BaseLayoutItem.DescriptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.DescriptionProperty, value); }
        }
        /// <summary>
        /// FloatOnDoubleClick is a bool in the Behavior group and forwards only to its own
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "FloatOnDoubleClick")]
        [Category("Behavior")]
        public bool FloatOnDoubleClick
        {
            get { return GetValue<bool>(BaseLayoutItem.FloatOnDoubleClickProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.FloatOnDoubleClickProperty, value); }
        }
        /// <summary>
        /// WPF Size rejects negative dimensions in its constructor, so new Size(-1, 200) throws
        /// before this setter runs, while new Size(400, 300) passes a width of 400 and a height of
        /// 300 through unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "FloatSize")]
        [Category("Layout")]
        public System.Windows.Size FloatSize
        {
            get { return GetValue<System.Windows.Size>(BaseLayoutItem.FloatSizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.FloatSizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "FooterDescription")]
        public string FooterDescription
        {
            get { return GetValue<string>(BaseLayoutItem.FooterDescriptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.FooterDescriptionProperty, value); }
        }
        /// <summary>
        /// This is the one nullable member, so it has three states: null, true and false. The
        /// getter asks GetValue for bool?, so null comes back as null rather than as false; callers
        /// that need a plain bool must decide what null means.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "HeaderBarContainerControlAllowDrop")]
        public System.Nullable<bool> HeaderBarContainerControlAllowDrop
        {
            get { return GetValue<System.Nullable<bool>>(BaseLayoutItem.HeaderBarContainerControlAllowDropProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HeaderBarContainerControlAllowDropProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "HeaderBarContainerControlName")]
        public string HeaderBarContainerControlName
        {
            get { return GetValue<string>(BaseLayoutItem.HeaderBarContainerControlNameProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HeaderBarContainerControlNameProperty, value); }
        }
        /// <summary>
        /// ImageToTextDistance is a double in the Caption group, passed through as given, zero and
        /// negative numbers included.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ImageToTextDistance")]
        [Category("Caption")]
        public double ImageToTextDistance
        {
            get { return GetValue<double>(BaseLayoutItem.ImageToTextDistanceProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ImageToTextDistanceProperty, value); }
        }
        /// <summary>
        /// IsActive and IsSelectedItem have no Category. IsSelectedItem and the later IsSelected
        /// forward to two different dependency properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsActive")]
        public bool IsActive
        {
            get { return GetValue<bool>(BaseLayoutItem.IsActiveProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsActiveProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsSelectedItem")]
        public bool IsSelectedItem
        {
            get { return GetValue<bool>(BaseLayoutItem.IsSelectedItemProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsSelectedItemProperty, value); }
        }
        /// <summary>
        /// GridLength carries both a value and a unit. new GridLength(200) is 200 pixels, new
        /// GridLength(1, GridUnitType.Star) is one share of the remaining space, and
        /// GridLength.Auto sizes to content. ItemHeight and ItemWidth are independent, so a star
        /// height can pair with a pixel width.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ItemHeight")]
        [Category("Layout")]
        public System.Windows.GridLength ItemHeight
        {
            get { return GetValue<System.Windows.GridLength>(BaseLayoutItem.ItemHeightProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ItemHeightProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ItemWidth")]
        [Category("Layout")]
        public System.Windows.GridLength ItemWidth
        {
            get { return GetValue<System.Windows.GridLength>(BaseLayoutItem.ItemWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ItemWidthProperty, value); }
        }
        /// <summary>
        /// Thickness holds four sides: new Thickness(4) sets all of them to 4, and new Thickness(1,
        /// 2, 3, 4) means left 1, top 2, right 3, bottom 4. Margin and Padding here are distinct
        /// from ActualMargin and ActualPadding declared later.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "Margin")]
        [Category("Layout")]
        public System.Windows.Thickness Margin
        {
            get { return GetValue<System.Windows.Thickness>(BaseLayoutItem.MarginProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.MarginProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "Padding")]
        [Category("Layout")]
        public System.Windows.Thickness Padding
        {
            get { return GetValue<System.Windows.Thickness>(BaseLayoutItem.PaddingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.PaddingProperty, value); }
        }
        /// <summary>
        /// ShowCaption and ShowCaptionImage are bool flags in the Caption group. They are separate
        /// from IsCaptionVisible and IsCaptionImageVisible, which forward to their own properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCaption")]
        [Category("Caption")]
        public bool ShowCaption
        {
            get { return GetValue<bool>(BaseLayoutItem.ShowCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowCaptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCaptionImage")]
        [Category("Caption")]
        public bool ShowCaptionImage
        {
            get { return GetValue<bool>(BaseLayoutItem.ShowCaptionImageProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowCaptionImageProperty, value); }
        }
        /// <summary>
        /// ShowCloseButton and ShowControlBox are filed under "Layout" in the property grid. The
        /// matching IsCloseButtonVisible and IsControlBoxVisible members have no category at all.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCloseButton")]
        [Category("Layout")]
        public bool ShowCloseButton
        {
            get { return GetValue<bool>(BaseLayoutItem.ShowCloseButtonProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowCloseButtonProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowControlBox")]
        [Category("Layout")]
        public bool ShowControlBox
        {
            get { return GetValue<bool>(BaseLayoutItem.ShowControlBoxProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowControlBoxProperty, value); }
        }
        /// <summary>
        /// The TabCaption members mirror the Caption ones under a "TabHeader" category: TabCaption
        /// is object, TabCaptionFormat is string, and TabCaptionWidth is double.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaption")]
        [Category("TabHeader")]
        public object TabCaption
        {
            get { return GetValue<object>(BaseLayoutItem.TabCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionFormat")]
        [Category("TabHeader")]
        public string TabCaptionFormat
        {
            get { return GetValue<string>(BaseLayoutItem.TabCaptionFormatProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionFormatProperty, value); }
        }
        /// <summary>
        /// The two tab caption alignment members carry no Category, so they appear outside the
        /// TabHeader group. They use the same WPF alignment enums as the caption alignments above.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionHorizontalAlignment")]
        public System.Windows.HorizontalAlignment TabCaptionHorizontalAlignment
        {
            get { return GetValue<System.Windows.HorizontalAlignment>(BaseLayoutItem.TabCaptionHorizontalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionHorizontalAlignmentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionVerticalAlignment")]
        public System.Windows.VerticalAlignment TabCaptionVerticalAlignment
        {
            get { return GetValue<System.Windows.VerticalAlignment>(BaseLayoutItem.TabCaptionVerticalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionVerticalAlignmentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionWidth")]
        [Category("TabHeader")]
        public double TabCaptionWidth
        {
            get { return GetValue<double>(BaseLayoutItem.TabCaptionWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionWidthProperty, value); }
        }
        /// <summary>
        /// TextTrimming takes None, CharacterEllipsis or WordEllipsis, and TextWrapping, just
        /// below, takes NoWrap, Wrap or WrapWithOverflow. Both sit in the Caption group and are
        /// passed through unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "TextTrimming")]
        [Category("Caption")]
        public System.Windows.TextTrimming TextTrimming
        {
            get { return GetValue<System.Windows.TextTrimming>(BaseLayoutItem.TextTrimmingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TextTrimmingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "TextWrapping")]
        [Category("Caption")]
        public System.Windows.TextWrapping TextWrapping
        {
            get { return GetValue<System.Windows.TextWrapping>(BaseLayoutItem.TextWrappingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TextWrappingProperty, value); }
        }
        /// <summary>
        /// ToolTip is typed object, so a string or richer content can be assigned. Its "Appearance"
        /// category is only a grid label and does not refer to the Appearance member.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ToolTip")]
        [Category("Appearance")]
        public object ToolTip
        {
            get { return GetValue<object>(BaseLayoutItem.ToolTipProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ToolTipProperty, value); }
        }
        /// <summary>
        /// From here on, the Actual*, Desired*, Has* and Is* members wrap their own dependency
        /// properties in the same way, with public getters and setters. Browsable(false) removes
        /// this member from the property grid and EditorBrowsable(Advanced) marks it as advanced
        /// for IntelliSense. Neither attribute limits access from code or XAML.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ActualCaption")]
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        [Browsable(false)]
        [Category("Caption")]
        public string ActualCaption
        {
            get { return GetValue<string>(BaseLayoutItem.ActualCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ActualCaptionProperty, value); }
        }
        /// <summary>
        /// ActualCaptionWidth, unlike its neighbours, stays browsable and carries the Caption
        /// category. It forwards to ActualCaptionWidthProperty, not to CaptionWidthProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ActualCaptionWidth")]
        [Category("Caption")]
        public double ActualCaptionWidth
        {
            get { return GetValue<double>(BaseLayoutItem.ActualCaptionWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ActualCaptionWidthProperty, value); }
        }
        /// <summary>
        /// ActualMargin and, further down, ActualPadding carry no attributes beyond
        /// DXTypedStyleDescription. Each forwards to its own Actual* property, separate from Margin
        /// and Padding.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ActualMargin")]
        public System.Windows.Thickness ActualMargin
        {
            get { return GetValue<System.Windows.Thickness>(BaseLayoutItem.ActualMarginProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ActualMarginProperty, value); }
        }
        /// <summary>
        /// ActualMaxSize and ActualMinSize use EditorBrowsable(Never), a stronger hint than
        /// Advanced for hiding them from IntelliSense, and are also kept out of the property grid.
        /// Both are WPF Size values, so the negative-size rule noted for FloatSize applies here
        /// too.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ActualMaxSize")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public System.Windows.Size ActualMaxSize
        {
            get { return GetValue<System.Windows.Size>(BaseLayoutItem.ActualMaxSizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ActualMaxSizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ActualMinSize")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public System.Windows.Size ActualMinSize
        {
            get { return GetValue<System.Windows.Size>(BaseLayoutItem.ActualMinSizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ActualMinSizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ActualPadding")]
        public System.Windows.Thickness ActualPadding
        {
            get { return GetValue<System.Windows.Thickness>(BaseLayoutItem.ActualPaddingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ActualPaddingProperty, value); }
        }
        /// <summary>
        /// ActualTabCaption is a string, while TabCaption is object. The generic argument here must
        /// stay string to match the declared type.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "ActualTabCaption")]
        [Category("TabHeader")]
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        [Browsable(false)]
        public string ActualTabCaption
        {
            get { return GetValue<string>(BaseLayoutItem.ActualTabCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ActualTabCaptionProperty, value); }
        }
        /// <summary>
        /// DesiredCaptionWidth (double) and HasDesiredCaptionWidth (bool) are hidden the same way
        /// and forward to two separate properties. Setting the width here does not set the flag.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "DesiredCaptionWidth")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public double DesiredCaptionWidth
        {
            get { return GetValue<double>(BaseLayoutItem.DesiredCaptionWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.DesiredCaptionWidthProperty, value); }
        }
        /// <summary>
        /// HasCaption, HasCaptionTemplate and HasImage are plain bool members with no category.
        /// This class stores whatever is assigned and does not derive any of them from Caption,
        /// CaptionTemplate or CaptionImage.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "HasCaption")]
        public bool HasCaption
        {
            get { return GetValue<bool>(BaseLayoutItem.HasCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HasCaptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "HasCaptionTemplate")]
        public bool HasCaptionTemplate
        {
            get { return GetValue<bool>(BaseLayoutItem.HasCaptionTemplateProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HasCaptionTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "HasDesiredCaptionWidth")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool HasDesiredCaptionWidth
        {
            get { return GetValue<bool>(BaseLayoutItem.HasDesiredCaptionWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HasDesiredCaptionWidthProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "HasImage")]
        public bool HasImage
        {
            get { return GetValue<bool>(BaseLayoutItem.HasImageProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HasImageProperty, value); }
        }
        /// <summary>
        /// HasTabCaption is the only Has* member both hidden from the grid and placed in the
        /// TabHeader category. The category only matters where Browsable is honoured.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "HasTabCaption")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        [Category("TabHeader")]
        public bool HasTabCaption
        {
            get { return GetValue<bool>(BaseLayoutItem.HasTabCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HasTabCaptionProperty, value); }
        }
        /// <summary>
        /// The Is*Visible members below are bool flags with no category, each tied only to its own
        /// dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsCaptionImageVisible")]
        public bool IsCaptionImageVisible
        {
            get { return GetValue<bool>(BaseLayoutItem.IsCaptionImageVisibleProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsCaptionImageVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsCaptionVisible")]
        public bool IsCaptionVisible
        {
            get { return GetValue<bool>(BaseLayoutItem.IsCaptionVisibleProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsCaptionVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsCloseButtonVisible")]
        public bool IsCloseButtonVisible
        {
            get { return GetValue<bool>(BaseLayoutItem.IsCloseButtonVisibleProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsCloseButtonVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsClosed")]
        public bool IsClosed
        {
            get { return GetValue<bool>(BaseLayoutItem.IsClosedProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsClosedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsControlBoxVisible")]
        public bool IsControlBoxVisible
        {
            get { return GetValue<bool>(BaseLayoutItem.IsControlBoxVisibleProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsControlBoxVisibleProperty, value); }
        }
        /// <summary>
        /// IsControlItemsHost and IsFloatingRootItem are hidden from both the grid and
        /// IntelliSense, yet they remain public and settable through SetValue like every other
        /// member.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsControlItemsHost")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public bool IsControlItemsHost
        {
            get { return GetValue<bool>(BaseLayoutItem.IsControlItemsHostProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsControlItemsHostProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsFloatingRootItem")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsFloatingRootItem
        {
            get { return GetValue<bool>(BaseLayoutItem.IsFloatingRootItemProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsFloatingRootItemProperty, value); }
        }
        /// <summary>
        /// IsHidden and IsSelected are plain bool members. IsSelected is distinct from
        /// IsSelectedItem declared earlier.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsHidden")]
        public bool IsHidden
        {
            get { return GetValue<bool>(BaseLayoutItem.IsHiddenProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsHiddenProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsSelected")]
        public bool IsSelected
        {
            get { return GetValue<bool>(BaseLayoutItem.IsSelectedProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsSelectedProperty, value); }
        }
        /// <summary>
        /// IsTabPage follows the same bool pattern with no category.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "IsTabPage")]
        public bool IsTabPage
        {
            get { return GetValue<bool>(BaseLayoutItem.IsTabPageProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsTabPageProperty, value); }
        }
        /// <summary>
        /// LayoutSize closes the list. It is a WPF Size with no category, forwarded like FloatSize
        /// but to LayoutSizeProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseLayoutItem), "LayoutSize")]
        public System.Windows.Size LayoutSize
        {
            get { return GetValue<System.Windows.Size>(BaseLayoutItem.LayoutSizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.LayoutSizeProperty, value); }
        }
    }
}
