/*
 * Holds the settings shared by chart axes: the min and max bounds, position, title text, and the
 * collections of breaks, strips and constant lines. Scalar options go through the base property
 * helpers, each with a key and a default. The three collections are created on first access. They
 * join view state through GetStateManagedObjects, and Assign fills them in place. Derived axes
 * change the default position by overriding GetDefaultPosition. They can react to type changes by
 * overriding the virtual MinValue and MaxValue.
 */
using DevExpress.Utils;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Web;
using System.Web.UI;
using System.Security.Permissions;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapChartAxisSettings: BootstrapChartAxisSettingsBase {        
        /// <summary>
        /// Min and max are both unset by default; a null bound is serialized as absent at its
        /// default.
        /// </summary>
        internal const object DefaultMaxValue = null;
        internal const object DefaultMinValue = null;
        internal const string DefaultTitleText = "";
        internal const UIElementPosition DefaultPosition = UIElementPosition.Left;

        BootstrapAxisBreaksCollection bootstrapAxisBreaksCollection;
        BootstrapChartStripCollection stripCollection;
        BootstrapChartConstantLineCollection constantLineCollection;

        /// <summary>
        /// Initializes a new instance of the BootstrapChartAxisSettings class.
        /// </summary>
        public BootstrapChartAxisSettings(){ }

        #region FromObject

        [DefaultValue(null)]
        [JsonBasicProperty("max")]
        [Category("Settings")]
        [AutoFormatDisable]
        [Description("Coupled with the BootstrapChartAxisSettings.MinValue option, focuses the widget on a specific chart segment. Applies only to the axes of the \"continuous\" and \"logarithmic\" type.")]
        [TypeConverter(typeof(StringToObjectTypeConverter))]
        [NotifyParentProperty(true)]
        public virtual object MaxValue {
            // Stored as an untyped object, so the argument axis can hold numbers, dates or strings
            // here after converting them with its ArgumentType. It is serialized as "max".
            get { return GetObjectProperty("MaxValue", DefaultMaxValue); }
            set {
                SetObjectProperty("MaxValue", DefaultMaxValue, value);
                
            }
        }

        [Description("Coupled with the BootstrapChartAxisSettings.MaxValue option, focuses the widget on a specific chart segment. Applies only to the axes of the \"continuous\" and \"logarithmic\" type.")]
        [AutoFormatDisable]
        [NotifyParentProperty(true)]
        [TypeConverter(typeof(StringToObjectTypeConverter))]
        [JsonBasicProperty("min")]
        [Category("Settings")]
        [DefaultValue(null)]
        public virtual object MinValue {
            // The same storage rules as MaxValue apply; it is serialized as "min".
            get { return GetObjectProperty("MinValue", DefaultMinValue); }
            set {
                SetObjectProperty("MinValue", DefaultMinValue, value);
            }
        }
      [AutoFormatDisable]
        [JsonBasicProperty]
        [Description("Relocates the axis.")]   
        [Category("Layout")]
        [DefaultValue(UIElementPosition.Left)]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        public virtual UIElementPosition Position {
            // The default comes from the virtual GetDefaultPosition, so the argument axis reads
            // Bottom as its default while this base class reads Left.
            get { return (UIElementPosition)GetEnumProperty("Position", GetDefaultPosition());  }
            set { SetEnumProperty("Position", GetDefaultPosition(), value); }
        }


        [NotifyParentProperty(true)]
        [AutoFormatDisable]       
        [Description("Specifies the text of the axis title.")]
        [Category("Appearance")]
        [Localizable(true)]
        [DefaultValue(DefaultTitleText)]
        public String TitleText{
            // Not marked JsonBasicProperty; CollectCustomProperties writes it nested as
            // title.text.
            get { return GetStringProperty("TitleText", DefaultTitleText); }
            set { SetStringProperty("TitleText", DefaultTitleText, value); }
        }
        #endregion fromObject
        
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [AutoFormatEnable]
        [JsonBasicProperty]
        [Description("")]
        [Category("Appearance")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [MergableProperty(false)]
        [NotifyParentProperty(true)]
        public BootstrapAxisBreaksCollection Breaks {
            get {
                // Created on first access; unlike strips and constant lines, this collection is
                // not given the axis as its owner.
                if(bootstrapAxisBreaksCollection == null) {
                    bootstrapAxisBreaksCollection = new BootstrapAxisBreaksCollection();
                }
                return bootstrapAxisBreaksCollection;
            }
        }

        [Category("Appearance")]
        [JsonBasicProperty("constantLines")]
        [Description("")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [MergableProperty(false)]
        [NotifyParentProperty(true)]
        [AutoFormatEnable]
        public BootstrapChartConstantLineCollection ConstantLineCollection {
            get {
                if(constantLineCollection == null) {
                    // The axis is passed to the collection's constructor, so each line can reach
                    // the owning axis.
                    constantLineCollection = new BootstrapChartConstantLineCollection(this);
                }
                return constantLineCollection;
            }
        }

        [Description("")]
        [NotifyParentProperty(true)]
        [Category("Appearance")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [MergableProperty(false)]
        [AutoFormatEnable]
        [JsonBasicProperty("strips")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public BootstrapChartStripCollection StripCollection {
            get {
                if(stripCollection == null) {
                    // Strips also receive the owning axis, matching the constant-line collection.
                    stripCollection = new BootstrapChartStripCollection(this);
                }
                return stripCollection;
            }
        }

        protected override IStateManager[] GetStateManagedObjects() {
            // The three collections are added to the base's state-managed objects, so they take
            // part in view-state tracking, saving and loading. Calling their getters here creates
            // them if they are still null.
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Breaks, StripCollection, ConstantLineCollection });
        }

        /// <summary>
        /// Scalar settings are copied through their setters, so overrides in derived axes also run
        /// during Assign.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            var src = source as BootstrapChartAxisSettings;
            if (src != null) {
                this.MaxValue = src.MaxValue;
                this.MinValue = src.MinValue;
                this.Position = src.Position;
                this.TitleText = src.TitleText;
                // The collections are getter-only, so their contents are copied with each
                // collection's Assign rather than by replacing the instance.
                Breaks.Assign(src.Breaks);
                StripCollection.Assign(src.StripCollection);
                ConstantLineCollection.Assign(src.ConstantLineCollection);
            }
        }

        public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
            base.CollectCustomProperties(jsonPropertiesInfo);
            // Produces a nested "title" object whose "text" entry defaults to an empty string.
            jsonPropertiesInfo.Add(new JsonPropertyInfo(
                "title",
                new JsonNestedProperties(new List<JsonPropertyInfo> {
                        new JsonPropertyInfo("text", () => this.TitleText, "")
                })
            ));
        }

        /// <summary>
        /// Derived axes override this to change the Position default without changing its stored
        /// key.
        /// </summary>
        protected virtual UIElementPosition GetDefaultPosition() {
            return UIElementPosition.Left;
        }
    }
}
