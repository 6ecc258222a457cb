/*
 * Adapts the token-box client events, event arguments, Bootstrap settings and token collection to
 * tag naming for the Bootstrap tag box. TagsChanged keeps no handler of its own: it reads and
 * writes the handler stored under TokensChanged, and TokensChanged is re-declared hidden so only
 * the tag name shows in designers and markup. The converter lets a designer persist a tag
 * collection as a constructor call that takes a string array. The Bootstrap settings class stores
 * one render option in the property bag, and Assign copies it between instances.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.ComponentModel.Design.Serialization;
	using System.Drawing.Design;
	using System.Globalization;
	using System.Linq;
	using System.Reflection;
	using System.Web.UI;
	using DevExpress.Utils;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public class BootstrapTagBoxClientSideEvents : TokenBoxClientSideEvents {
		public BootstrapTagBoxClientSideEvents()
			: base() {
		}
		public BootstrapTagBoxClientSideEvents(IPropertiesOwner owner)
			: base(owner) {
		}
		/// <summary>
		/// Setting either TagsChanged or TokensChanged sets the same client handler, because this
		/// getter and setter go straight through TokensChanged.
		/// </summary>
		[ DefaultValue(""), NotifyParentProperty(true), Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"), DescriptionAttribute("TagsChanged"), LocalizableAttribute(false)]
		public string TagsChanged {
			get { return TokensChanged; }
			set { TokensChanged = value; }
		}
		/// <summary>
		/// The base names are added first and "TagsChanged" is appended after them, so the list
		/// holds the tag name as well as whatever names the base adds.
		/// </summary>
		protected override void AddEventNames(List<string> names) {
			base.AddEventNames(names);
			names.Add("TagsChanged");
		}
		/// <summary>
		/// Re-declared only to hide the token-named handler from the property grid, IntelliSense
		/// and designer serialization; the value still lives in the base.
		/// </summary>
		[ EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new string TokensChanged {
			get { return base.TokensChanged; }
			set { base.TokensChanged = value; }
		}
	}
	/// <summary>
	/// Holds the sequence exactly as passed, so a lazily evaluated sequence is enumerated each time
	/// CustomTags is read.
	/// </summary>
	public class BootstrapTagBoxCustomTagsAddedEventArgs : EventArgs {
		private IEnumerable<string> customTags;
		public BootstrapTagBoxCustomTagsAddedEventArgs(IEnumerable<string> customTags) {
			this.customTags = customTags;
		}
		public IEnumerable<string> CustomTags {
			get { return customTags; }
		}
	}
	public class BootstrapTagBoxBootstrapSpecificSettings : PropertiesBase {
		public BootstrapTagBoxBootstrapSpecificSettings(IPropertiesOwner owner) : base(owner) { }
		[ AutoFormatEnable, Category("Appearance"), NotifyParentProperty(true), DefaultValue(BootstrapRenderOption.Default), Description("Specifies the Bootstrap label appearance style applied to a tag element.")]
		public BootstrapRenderOption TagRenderOption {
			// When nothing has been stored, GetEnumProperty returns BootstrapRenderOption.Default,
			// which matches the DefaultValue attribute.
			get { return (BootstrapRenderOption)GetEnumProperty("TagRenderOption", BootstrapRenderOption.Default); }
			set {
				// The value is stored first and Changed() runs afterwards, so the owner is
				// notified only once the new option can already be read.
				SetEnumProperty("TagRenderOption", BootstrapRenderOption.Default, value);
				Changed();
			}
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			// A source of any other PropertiesBase type gets only the base copy, and
			// TagRenderOption keeps its current value.
			var props = source as BootstrapTagBoxBootstrapSpecificSettings;
			if(props != null) {
				TagRenderOption = props.TagRenderOption;
			}
		}
	}
	public class BootstrapTagCollection : TokenCollection {
		public BootstrapTagCollection() : base() { }
		public BootstrapTagCollection(string[] items) : base(items) { }
		public BootstrapTagCollection(BootstrapTagBoxProperties properties) : base(properties) { }
	}
	public class BootstrapTagCollectionConverter : TokenCollectionConverter {
		/// <summary>
		/// The base converter uses this hook for empty collections, so it produces
		/// BootstrapTagCollection instances instead of plain token collections.
		/// </summary>
		protected override TokenCollection CreateEmptyTokenCollection() {
			return new BootstrapTagCollection();
		}
		public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object destinationObj, Type destinationType) {
			if(destinationObj is BootstrapTagCollection) {
				BootstrapTagCollection tags = (BootstrapTagCollection)destinationObj;
				// For an InstanceDescriptor request, the descriptor names the string[] constructor
				// and passes the tags as an array, so designer code rebuilds the collection with
				// that constructor. Any other destination type or source object goes to the base
				// converter.
				if(destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor)) {
					System.Reflection.ConstructorInfo ci = typeof(BootstrapTagCollection).GetConstructor(new[] { typeof(string[]) });
					return new InstanceDescriptor(ci, new object[] {
						tags.ToArray()
					});
				}
			}
			return base.ConvertTo(context, culture, destinationObj, destinationType);
		}
	}
}
