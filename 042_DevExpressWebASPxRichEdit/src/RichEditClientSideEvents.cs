/*
 * Exposes the rich edit control's client-side event handlers as string properties, one per event
 * name. Each getter and setter passes its fixed event name to the base class's GetEventHandler or
 * SetEventHandler. The stored handler therefore lives in the base class, not in fields here.
 * AddEventNames reports the same twenty names to the base class, and the attributes on each
 * property control how designers and the property grid treat it.
 */
using DevExpress.Web.ASPxRichEdit;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Design;
namespace DevExpress.Web.ASPxRichEdit
{
	/// <summary>
	/// Every property follows one pattern, so adding an event means a new property and a matching
	/// name in AddEventNames, spelled identically.
	/// </summary>
	public class RichEditClientSideEvents : CallbackClientSideEventsBase
	{
		/// <summary>
		/// Localizable(false) keeps the handler out of localized resources, and DefaultValue("")
		/// marks an empty string as the unset value. NotifyParentProperty(true) reports changes to
		/// the owning property, and the editor attribute names a design-time editor type by string.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("CustomCommandExecuted")]
		public string CustomCommandExecuted
		{
			get
			{
				// The same literal is used by the getter, the setter and AddEventNames; all three
				// must stay identical for the handler to be found.
				return base.GetEventHandler("CustomCommandExecuted");
			}
			set
			{
				base.SetEventHandler("CustomCommandExecuted", value);
			}
		}
		/// <summary>
		/// DefaultValue("") makes an empty handler count as the default, so designers treat an
		/// unset handler and an empty one alike.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("BeginSynchronization")]
		public string BeginSynchronization
		{
			get
			{
				return base.GetEventHandler("BeginSynchronization");
			}
			set
			{
				base.SetEventHandler("BeginSynchronization", value);
			}
		}
		/// <summary>
		/// Only the key differs from the property above; in AddEventNames it follows
		/// BeginSynchronization directly.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("EndSynchronization")]
		public string EndSynchronization
		{
			get
			{
				return base.GetEventHandler("EndSynchronization");
			}
			set
			{
				base.SetEventHandler("EndSynchronization", value);
			}
		}
		/// <summary>
		/// Description carries just the event name, which is what the property grid shows for this
		/// property.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("DocumentLoaded")]
		public string DocumentLoaded
		{
			get
			{
				return base.GetEventHandler("DocumentLoaded");
			}
			set
			{
				base.SetEventHandler("DocumentLoaded", value);
			}
		}
		/// <summary>
		/// Getter and setter read and write the base class's handler entry under DocumentChanged;
		/// no value is cached in this class.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("DocumentChanged")]
		public string DocumentChanged
		{
			get
			{
				return base.GetEventHandler("DocumentChanged");
			}
			set
			{
				base.SetEventHandler("DocumentChanged", value);
			}
		}
		/// <summary>
		/// The key has no prefix or suffix; it is the exact property name, as with every event in
		/// this class.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("ActiveSubDocumentChanged")]
		public string ActiveSubDocumentChanged
		{
			get
			{
				return base.GetEventHandler("ActiveSubDocumentChanged");
			}
			set
			{
				base.SetEventHandler("ActiveSubDocumentChanged", value);
			}
		}
		/// <summary>
		/// PointerDown and PointerUp are listed together in AddEventNames, directly followed by
		/// PopupMenuShowing and HyperlinkClick.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("PointerDown")]
		public string PointerDown
		{
			get
			{
				return base.GetEventHandler("PointerDown");
			}
			set
			{
				base.SetEventHandler("PointerDown", value);
			}
		}
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("PointerUp")]
		public string PointerUp
		{
			get
			{
				return base.GetEventHandler("PointerUp");
			}
			set
			{
				base.SetEventHandler("PointerUp", value);
			}
		}
		/// <summary>
		/// In AddEventNames KeyDown comes after HyperlinkClick, though it is declared before it
		/// here.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("KeyDown")]
		public string KeyDown
		{
			get
			{
				return base.GetEventHandler("KeyDown");
			}
			set
			{
				base.SetEventHandler("KeyDown", value);
			}
		}
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("KeyUp")]
		public string KeyUp
		{
			get
			{
				return base.GetEventHandler("KeyUp");
			}
			set
			{
				base.SetEventHandler("KeyUp", value);
			}
		}
		/// <summary>
		/// The handler text is passed to SetEventHandler as given; this class does not inspect or
		/// validate the string.
		/// </summary>
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("ContentInserted")]
		public string ContentInserted
		{
			get
			{
				return base.GetEventHandler("ContentInserted");
			}
			set
			{
				base.SetEventHandler("ContentInserted", value);
			}
		}
		[Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), DefaultValue(""), Description("ContentRemoved")]
		public string ContentRemoved
		{
			get
			{
				return base.GetEventHandler("ContentRemoved");
			}
			set
			{
				base.SetEventHandler("ContentRemoved", value);
			}
		}
		/// <summary>
		/// From here the attributes are written in a different order than above; attribute order
		/// has no effect in C#, so the property behaves like the others.
		/// </summary>
		[EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), Localizable(false), DefaultValue(""), Description("CharacterPropertiesChanged")]
		public string CharacterPropertiesChanged
		{
			get
			{
				return base.GetEventHandler("CharacterPropertiesChanged");
			}
			set
			{
				base.SetEventHandler("CharacterPropertiesChanged", value);
			}
		}
		[NotifyParentProperty(true), Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), DefaultValue(""), Description("ParagraphPropertiesChanged")]
		public string ParagraphPropertiesChanged
		{
			get
			{
				return base.GetEventHandler("ParagraphPropertiesChanged");
			}
			set
			{
				base.SetEventHandler("ParagraphPropertiesChanged", value);
			}
		}
		[DefaultValue(""), Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), NotifyParentProperty(true), Description("AutoCorrect")]
		public string AutoCorrect
		{
			get
			{
				return base.GetEventHandler("AutoCorrect");
			}
			set
			{
				base.SetEventHandler("AutoCorrect", value);
			}
		}
		/// <summary>
		/// Its name is added to AddEventNames between PointerUp and HyperlinkClick, earlier than
		/// its declaration position here; the set of names, not their order, matches the
		/// properties.
		/// </summary>
		[NotifyParentProperty(true), Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), DefaultValue(""), Description("PopupMenuShowing")]
		public string PopupMenuShowing
		{
			get
			{
				return base.GetEventHandler("PopupMenuShowing");
			}
			set
			{
				base.SetEventHandler("PopupMenuShowing", value);
			}
		}
		[DefaultValue(""), NotifyParentProperty(true), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), Localizable(false), Description("HyperlinkClick")]
		public string HyperlinkClick
		{
			get
			{
				return base.GetEventHandler("HyperlinkClick");
			}
			set
			{
				base.SetEventHandler("HyperlinkClick", value);
			}
		}
		/// <summary>
		/// The literal SelectionChanged is passed to both base calls. Renaming the property alone
		/// would leave the key and the AddEventNames entry unchanged.
		/// </summary>
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), Description("SelectionChanged")]
		public string SelectionChanged
		{
			get
			{
				return base.GetEventHandler("SelectionChanged");
			}
			set
			{
				base.SetEventHandler("SelectionChanged", value);
			}
		}
		/// <summary>
		/// GotFocus and LostFocus are the last two names appended in AddEventNames.
		/// </summary>
		[DefaultValue(""), NotifyParentProperty(true), Description("GotFocus"), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), Localizable(false)]
		public string GotFocus
		{
			get
			{
				return base.GetEventHandler("GotFocus");
			}
			set
			{
				base.SetEventHandler("GotFocus", value);
			}
		}
		[NotifyParentProperty(true), DefaultValue(""), EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)), Localizable(false), Description("LostFocus")]
		public string LostFocus
		{
			get
			{
				return base.GetEventHandler("LostFocus");
			}
			set
			{
				base.SetEventHandler("LostFocus", value);
			}
		}
		/// <summary>
		/// Adds one name for each of the twenty properties above, each matching that property's key
		/// exactly.
		/// </summary>
		protected override void AddEventNames(List<string> names)
		{
			// Runs before the appends, so inherited event names stay at the front of the list and
			// these follow them.
			base.AddEventNames(names);
			names.Add("CustomCommandExecuted");
			names.Add("BeginSynchronization");
			names.Add("EndSynchronization");
			names.Add("DocumentLoaded");
			names.Add("DocumentChanged");
			names.Add("ActiveSubDocumentChanged");
			names.Add("PointerDown");
			names.Add("PointerUp");
			names.Add("PopupMenuShowing");
			names.Add("HyperlinkClick");
			names.Add("KeyDown");
			names.Add("KeyUp");
			names.Add("ContentInserted");
			names.Add("ContentRemoved");
			names.Add("CharacterPropertiesChanged");
			names.Add("ParagraphPropertiesChanged");
			names.Add("AutoCorrect");
			names.Add("SelectionChanged");
			names.Add("GotFocus");
			names.Add("LostFocus");
		}
	}
}
