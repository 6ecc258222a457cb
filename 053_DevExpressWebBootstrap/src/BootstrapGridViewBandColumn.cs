/*
 * Adapts the grid band column to the Bootstrap grid. Style and customization-form members are
 * re-declared only to hide them from the designer, IntelliSense and markup serialization, and
 * their accessors pass straight through to the base. The header badge and CSS class settings are
 * created on first read and copied by Assign. Columns, Grid and ParentBand are narrowed to their
 * Bootstrap types, and CreateColumnCollection supplies the Bootstrap collection that the Columns
 * cast expects.
 */
using System.ComponentModel;
using DevExpress.Utils.Design;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewBandColumn : GridViewBandColumn, IBootstrapGridViewColumn {
        private BootstrapGridViewBandColumnCssClasses cssClasses;
        private BootstrapBadgeProperties badge;

        public BootstrapGridViewBandColumn() { }
        public BootstrapGridViewBandColumn(string caption) : base(caption) { }

        /// <summary>
        /// Overrides and new members in this group change only attributes, not behaviour; a member
        /// declared with new is still reached as the base member when called through a base-typed
        /// reference.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override GridViewHeaderStyle HeaderStyle {
            get { return base.HeaderStyle; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override GridViewCellStyle CellStyle {
            get { return base.CellStyle; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new GridViewFooterStyle FooterCellStyle {
            get { return base.FooterCellStyle; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new GridViewGroupFooterStyle GroupFooterCellStyle {
            get { return base.GroupFooterCellStyle; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override GridViewExportAppearance ExportCellStyle {
            get { return base.ExportCellStyle; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new GridViewColumnFixedStyle FixedStyle {
            get { return base.FixedStyle; }
            set { base.FixedStyle = value; }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool ShowInCustomizationForm {
            get { return base.ShowInCustomizationForm; }
            set { base.ShowInCustomizationForm = value; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Description("Gets settings of a badge displayed within the band column's header.")]
        [Category("Appearance")]
        [AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public BootstrapBadgeProperties HeaderBadge {
            // Created lazily on the first read, so the getter never returns null and an untouched
            // column never holds a badge object.
            get {
                if(badge == null)
                    badge = new BootstrapBadgeProperties(this);
                return badge;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Description("Provides access to CSS classes applied to visual elements of a Grid View band column.")]
        [Category("Appearance")]
        [AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public virtual BootstrapGridViewBandColumnCssClasses CssClasses {
            // Lazily created, like HeaderBadge, so Assign and the explicit interface member can
            // read it without a null check.
            get {
                if(cssClasses == null)
                    cssClasses = new BootstrapGridViewBandColumnCssClasses(this);
                return cssClasses;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Description("Provides access to a collection of columns that the current column combines.")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true)]
        [TypeConverter(typeof(UniversalCollectionTypeConverter))]
        public new BootstrapGridViewColumnCollection Columns {
            // The direct cast holds while the base builds its collection through
            // CreateColumnCollection below; any other collection type would throw
            // InvalidCastException here.
            get { return (BootstrapGridViewColumnCollection)base.Columns; }
        }

        [Browsable(false)]
        public new virtual BootstrapGridView Grid {
            // The direct cast throws InvalidCastException if the owning grid is not a
            // BootstrapGridView, unlike ParentBand, which uses as.
            get { return (BootstrapGridView)base.Grid; }
        }

        [Browsable(false)]
        public new BootstrapGridViewBandColumn ParentBand {
            // Yields null both when the column has no parent band and when the parent is a plain,
            // non-Bootstrap band.
            get { return base.ParentBand as BootstrapGridViewBandColumn; }
        }

        /// <summary>
        /// Base settings are copied first. The badge and CSS classes are copied only from another
        /// Bootstrap band column; any other source leaves them unchanged. Reading them on either
        /// side creates them if they were missing.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapGridViewBandColumn column = source as BootstrapGridViewBandColumn;
            if(column != null) {
                CssClasses.Assign(column.CssClasses);
                HeaderBadge.Assign(column.HeaderBadge);
            }
        }
        protected override GridViewColumnCollection CreateColumnCollection() {
            return new BootstrapGridViewColumnCollection(this);
        }

        /// <summary>
        /// Lets shared Bootstrap grid code reach this column's band-specific CSS classes through
        /// the interface's base class type.
        /// </summary>
        BootstrapGridViewColumnCssClasses IBootstrapGridViewColumn.CssClasses { get { return CssClasses; } }
    }
}
