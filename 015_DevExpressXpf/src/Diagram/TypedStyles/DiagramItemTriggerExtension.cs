/*
 * Declares trigger extension classes that give XAML triggers strongly typed members for diagram
 * item dependency properties. DiagramItemTriggerExtension builds on ControlTriggerExtension with
 * members for DiagramItem properties. DiagramContentItemTriggerExtension adds the four
 * DiagramContentItem content properties. MasterDetailColumnDiagramItemTriggerExtension inherits
 * both sets and adds nothing. Every member follows one pattern: the getter calls GetValue with the
 * dependency property and its owner type, and the setter passes that same dependency property to
 * the inherited SetValue. Unlike the typed style classes, these trigger classes declare no _Source
 * members that take a MarkupExtension.
 */
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Diagram.Core;
using DevExpress.Xpf.DataAccess.Native.Editors;
using DevExpress.Xpf.Diagram;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Diagram.TypedStyles {
    /// <summary>
    /// The attributes on these members affect design-time display only. Category groups a member in
    /// a property grid, Browsable(false) hides it there, and EditorBrowsable(Never) hides it from
    /// code completion. None of them changes what the getter or setter does.
    /// </summary>
    public class DiagramItemTriggerExtension : ControlTriggerExtension {
        /// <summary>
        /// Typed as plain bool, so a trigger that sets it supplies true or false; unlike the bool?
        /// members below, it has no null state.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "AffectedByLayoutAlgorithms"), Category("Behavior")]
        public bool AffectedByLayoutAlgorithms {
            get { return this.GetValue<bool>(DiagramItem.AffectedByLayoutAlgorithmsProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.AffectedByLayoutAlgorithmsProperty, value); }
        }
        [Category("Layout"), DXTypedStyleDescription(typeof(DiagramItem), "Anchors")]
        public Sides Anchors {
            get { return this.GetValue<Sides>(DiagramItem.AnchorsProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.AnchorsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "Angle"), Category("Size & Position")]
        public double Angle {
            get { return this.GetValue<double>(DiagramItem.AngleProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.AngleProperty, value); }
        }
        /// <summary>
        /// Nullable, so null is an assignable value alongside the DiagramThemeColorId values;
        /// Browsable(false) keeps it out of the property grid while it stays settable from XAML.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "BackgroundId"), Browsable(false)]
        public DiagramThemeColorId? BackgroundId {
            get { return this.GetValue<DiagramThemeColorId?>(DiagramItem.BackgroundIdProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.BackgroundIdProperty, value); }
        }
        /// <summary>
        /// The Can* members are split between bool and bool?. The nullable ones admit null as a
        /// third value distinct from false, while CanCopy, CanDelete and CanHideSubordinates accept
        /// only true or false.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "CanAttachConnectorBeginPoint"), Category("Behavior")]
        public bool? CanAttachConnectorBeginPoint {
            get { return this.GetValue<bool?>(DiagramItem.CanAttachConnectorBeginPointProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanAttachConnectorBeginPointProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanAttachConnectorEndPoint"), Category("Behavior")]
        public bool? CanAttachConnectorEndPoint {
            get { return this.GetValue<bool?>(DiagramItem.CanAttachConnectorEndPointProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanAttachConnectorEndPointProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanChangeParent"), Category("Behavior")]
        public bool? CanChangeParent {
            get { return this.GetValue<bool?>(DiagramItem.CanChangeParentProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanChangeParentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanCopy"), Category("Behavior")]
        public bool CanCopy {
            get { return this.GetValue<bool>(DiagramItem.CanCopyProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanCopyProperty, value); }
        }
        /// <summary>
        /// Nullable although CanCopy above is not, so a null assignment reaches SetValue for this
        /// member but cannot be expressed for CanCopy.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "CanCopyWithoutParent"), Category("Behavior")]
        public bool? CanCopyWithoutParent {
            get { return this.GetValue<bool?>(DiagramItem.CanCopyWithoutParentProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanCopyWithoutParentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanDelete"), Category("Behavior")]
        public bool CanDelete {
            get { return this.GetValue<bool>(DiagramItem.CanDeleteProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanDeleteProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanDeleteWithoutParent"), Category("Behavior")]
        public bool? CanDeleteWithoutParent {
            get { return this.GetValue<bool?>(DiagramItem.CanDeleteWithoutParentProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanDeleteWithoutParentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanEdit"), Category("Behavior")]
        public bool? CanEdit {
            get { return this.GetValue<bool?>(DiagramItem.CanEditProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanEditProperty, value); }
        }
        /// <summary>
        /// Grouped under Expand &amp; Collapse with the collapse-button members that follow; this
        /// one is a plain bool.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "CanHideSubordinates"), Category("Expand & Collapse")]
        public bool CanHideSubordinates {
            get { return this.GetValue<bool>(DiagramItem.CanHideSubordinatesProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanHideSubordinatesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanMove"), Category("Behavior")]
        public bool? CanMove {
            get { return this.GetValue<bool?>(DiagramItem.CanMoveProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanMoveProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanResize"), Category("Behavior")]
        public bool? CanResize {
            get { return this.GetValue<bool?>(DiagramItem.CanResizeProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanResizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanRotate"), Category("Behavior")]
        public bool? CanRotate {
            get { return this.GetValue<bool?>(DiagramItem.CanRotateProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanRotateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanSelect"), Category("Behavior")]
        public bool? CanSelect {
            get { return this.GetValue<bool?>(DiagramItem.CanSelectProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanSelectProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanSnapToOtherItems"), Category("Behavior")]
        public bool? CanSnapToOtherItems {
            get { return this.GetValue<bool?>(DiagramItem.CanSnapToOtherItemsProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanSnapToOtherItemsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CanSnapToThisItem"), Category("Behavior")]
        public bool? CanSnapToThisItem {
            get { return this.GetValue<bool?>(DiagramItem.CanSnapToThisItemProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CanSnapToThisItemProperty, value); }
        }
        /// <summary>
        /// The horizontal and vertical collapse-button alignments share the Alignment type but
        /// write separate dependency properties, so setting one leaves the other untouched.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "CollapseButtonHorizontalAlignment"), Category("Expand & Collapse")]
        public Alignment CollapseButtonHorizontalAlignment {
            get { return this.GetValue<Alignment>(DiagramItem.CollapseButtonHorizontalAlignmentProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CollapseButtonHorizontalAlignmentProperty, value); }
        }
        /// <summary>
        /// CollapseButtonOffset and CollapseButtonPosition are both Point values written to
        /// separate dependency properties; these setters pass each Point through on its own without
        /// combining the two.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "CollapseButtonOffset"), Category("Expand & Collapse")]
        public Point CollapseButtonOffset {
            get { return this.GetValue<Point>(DiagramItem.CollapseButtonOffsetProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CollapseButtonOffsetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CollapseButtonPosition"), Category("Expand & Collapse")]
        public Point CollapseButtonPosition {
            get { return this.GetValue<Point>(DiagramItem.CollapseButtonPositionProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CollapseButtonPositionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CollapseButtonVerticalAlignment"), Category("Expand & Collapse")]
        public Alignment CollapseButtonVerticalAlignment {
            get { return this.GetValue<Alignment>(DiagramItem.CollapseButtonVerticalAlignmentProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CollapseButtonVerticalAlignmentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "CollapseButtonVisibilityMode"), Category("Expand & Collapse")]
        public CollapseButtonVisibilityMode CollapseButtonVisibilityMode {
            get { return this.GetValue<CollapseButtonVisibilityMode>(DiagramItem.CollapseButtonVisibilityModeProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CollapseButtonVisibilityModeProperty, value); }
        }
        /// <summary>
        /// The whole DiagramPointCollection object is handed to SetValue as the value for
        /// ConnectionPointsProperty; there is no null check, so null is passed on as is.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "ConnectionPoints"), Browsable(false)]
        public DiagramPointCollection ConnectionPoints {
            get { return this.GetValue<DiagramPointCollection>(DiagramItem.ConnectionPointsProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.ConnectionPointsProperty, value); }
        }
        /// <summary>
        /// Typed object, so a value of any type can be assigned; nothing in this setter checks what
        /// it receives.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramItem), "CustomStyleId"), Browsable(false)]
        public object CustomStyleId {
            get { return this.GetValue<object>(DiagramItem.CustomStyleIdProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.CustomStyleIdProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "ForegroundId"), Browsable(false)]
        public DiagramThemeColorId? ForegroundId {
            get { return this.GetValue<DiagramThemeColorId?>(DiagramItem.ForegroundIdProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.ForegroundIdProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "MoveWithSubordinates"), Category("Behavior")]
        public bool MoveWithSubordinates {
            get { return this.GetValue<bool>(DiagramItem.MoveWithSubordinatesProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.MoveWithSubordinatesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "Position"), Category("Layout")]
        public Point Position {
            get { return this.GetValue<Point>(DiagramItem.PositionProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.PositionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "SelectionLayer"), Browsable(false)]
        public ISelectionLayer SelectionLayer {
            get { return this.GetValue<ISelectionLayer>(DiagramItem.SelectionLayerProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.SelectionLayerProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "Stroke"), Browsable(false), Category("Appearance")]
        public System.Windows.Media.Brush Stroke {
            get { return this.GetValue<System.Windows.Media.Brush>(DiagramItem.StrokeProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.StrokeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "StrokeDashArray"), Browsable(false), Category("Appearance")]
        public System.Windows.Media.DoubleCollection StrokeDashArray {
            get { return this.GetValue<System.Windows.Media.DoubleCollection>(DiagramItem.StrokeDashArrayProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.StrokeDashArrayProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "StrokeId"), Browsable(false)]
        public DiagramThemeColorId? StrokeId {
            get { return this.GetValue<DiagramThemeColorId?>(DiagramItem.StrokeIdProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.StrokeIdProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "StrokeThickness"), Browsable(false), Category("Appearance")]
        public double StrokeThickness {
            get { return this.GetValue<double>(DiagramItem.StrokeThicknessProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.StrokeThicknessProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "TemplateCondition"), Browsable(false)]
        public string TemplateCondition {
            get { return this.GetValue<string>(DiagramItem.TemplateConditionProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.TemplateConditionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "TemplateName"), Browsable(false)]
        public string TemplateName {
            get { return this.GetValue<string>(DiagramItem.TemplateNameProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.TemplateNameProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "TextAlignment")]
        public TextAlignment TextAlignment {
            get { return this.GetValue<TextAlignment>(DiagramItem.TextAlignmentProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.TextAlignmentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "TextDecorations")]
        public TextDecorationCollection TextDecorations {
            get { return this.GetValue<TextDecorationCollection>(DiagramItem.TextDecorationsProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.TextDecorationsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "ThemeStyleId"), Browsable(false)]
        public DiagramItemStyleId ThemeStyleId {
            get { return this.GetValue<DiagramItemStyleId>(DiagramItem.ThemeStyleIdProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.ThemeStyleIdProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "Weight")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double Weight {
            get { return this.GetValue<double>(DiagramItem.WeightProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.WeightProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "ActualConnectionPoints"), Browsable(false)]
        public DiagramPointCollection ActualConnectionPoints {
            get { return this.GetValue<DiagramPointCollection>(DiagramItem.ActualConnectionPointsProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.ActualConnectionPointsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "ActualPadding"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Thickness ActualPadding {
            get { return this.GetValue<Thickness>(DiagramItem.ActualPaddingProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.ActualPaddingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "AreSubordinatesVisible"), Browsable(false), Category("Expand & Collapse")]
        public bool AreSubordinatesVisible {
            get { return this.GetValue<bool>(DiagramItem.AreSubordinatesVisibleProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.AreSubordinatesVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "IsSelected"), Browsable(false)]
        public bool IsSelected {
            get { return this.GetValue<bool>(DiagramItem.IsSelectedProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.IsSelectedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramItem), "IsTextEditMode"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsTextEditMode {
            get { return this.GetValue<bool>(DiagramItem.IsTextEditModeProperty, typeof(DiagramItem)); }
            set { SetValue(DiagramItem.IsTextEditModeProperty, value); }
        }
    }
    /// <summary>
    /// Getters here pass typeof(DiagramContentItem) instead of typeof(DiagramItem) as the owner
    /// type, matching the class that declares these dependency properties; every inherited
    /// DiagramItem member is still available.
    /// </summary>
    public class DiagramContentItemTriggerExtension : DiagramItemTriggerExtension {
        /// <summary>
        /// Typed object, so any content value, including null, is handed to SetValue. The template
        /// and template-selector members below write separate properties, and nothing in this class
        /// decides which of them applies.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContentItem), "Content")]
        public object Content {
            get { return this.GetValue<object>(DiagramContentItem.ContentProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.ContentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "ContentTemplate")]
        public DataTemplate ContentTemplate {
            get { return this.GetValue<DataTemplate>(DiagramContentItem.ContentTemplateProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.ContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "ContentTemplateSelector")]
        public DataTemplateSelector ContentTemplateSelector {
            get { return this.GetValue<DataTemplateSelector>(DiagramContentItem.ContentTemplateSelectorProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.ContentTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DiagramContentItem), "CornerRadius")]
        public CornerRadius CornerRadius {
            get { return this.GetValue<CornerRadius>(DiagramContentItem.CornerRadiusProperty, typeof(DiagramContentItem)); }
            set { SetValue(DiagramContentItem.CornerRadiusProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
    using DevExpress.Xpf.DataAccess.Native.Editors;
    using DevExpress.Xpf.Diagram;
    using DevExpress.Xpf.Diagram.TypedStyles;
    /// <summary>
    /// Declares no members. It inherits every DiagramItem and DiagramContentItem member from its
    /// base, so triggers for the master-detail column item use exactly those setters under this
    /// class name.
    /// </summary>
    public class MasterDetailColumnDiagramItemTriggerExtension : DiagramContentItemTriggerExtension {
    }
}
