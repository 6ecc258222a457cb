/*
 * Renders the popup's modal markup as a chain of nested divs. An optional modal element or scroll
 * wrapper comes first, then the dialog, then the content holding the header, body and footer. Each
 * main-control class overrides how the dialog div is placed and what classes and sizes it gets. A
 * dialog sizing setting is mapped onto the general Bootstrap sizing that the base rendering reads.
 * The dialog control then applies its own dialog sizing after all base preparation.
 * CreateControlHierarchy must set DialogControl before anything else is added to it, and
 * PrepareControlHierarchy assumes that hierarchy exists.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	#region BootstrapDialogPopupControlBootstrapSpecificSettings
	/// <summary>
	/// Adds a dialog-specific size that is kept alongside the general Bootstrap sizing of the base
	/// settings.
	/// </summary>
	public class BootstrapDialogPopupControlBootstrapSpecificSettings : BootstrapPopupControlBootstrapSpecificSettings {
		/// <summary>
		/// The default is set on the field without going through the setter, so the base Sizing
		/// keeps its own default NotSet until Sizing is assigned.
		/// </summary>
		BootstrapDialogSizing sizing = BootstrapDialogSizing.Medium;
		public BootstrapDialogPopupControlBootstrapSpecificSettings(BootstrapDialogPopupControl pc) : base(pc) {
		}
		public BootstrapDialogSizing Sizing {
			get { return sizing; }
			set {
				sizing = value;
				// Small maps to Small, Large and ExtraLarge both map to Large, and Medium maps to
				// Normal. Any other value updates only the dialog field and leaves the base sizing
				// as it was.
				switch(value) {
					case BootstrapDialogSizing.Small:
						base.Sizing = BootstrapSizing.Small;
						break;
					case BootstrapDialogSizing.Large:
					case BootstrapDialogSizing.ExtraLarge:
						base.Sizing = BootstrapSizing.Large;
						break;
					case BootstrapDialogSizing.Medium:
						base.Sizing = BootstrapSizing.Normal;
						break;
				}
			}
		}
		public override void Assign(PropertiesBase source) {
			// The base copy runs first. Assigning the dialog sizing afterward then replaces the
			// base sizing with the mapped value, so an ExtraLarge source leaves the base at Large.
			base.Assign(source);
			BootstrapDialogPopupControlBootstrapSpecificSettings src = source as BootstrapDialogPopupControlBootstrapSpecificSettings;
			if(src != null) {
				Sizing = src.Sizing;
			}
		}
	}
	#endregion

	#region BSPCControlBase
	[ToolboxItem(false)]
	public class BSPCControlBase : ASPxInternalWebControl {
		public ASPxPopupControlBase PopupControl { get; private set; }
		public PopupWindow Window { get { return PopupControl.DefaultWindow; } }
		/// <summary>
		/// Null when the popup control does not implement IBootstrapPopupCssClassesOwner, so
		/// callers must check for null.
		/// </summary>
		public BootstrapPopupControlCssClasses CssClasses { 
			get {
				return PopupControl is IBootstrapPopupCssClassesOwner ? ((IBootstrapPopupCssClassesOwner)PopupControl).CssClasses : null;
			} 
		}
		public BSPCControlBase(ASPxPopupControlBase popupControl) : base() {
			PopupControl = popupControl;
		}
	}
	#endregion
	#region BSPCMainControlBase
	public class BSPCMainControlBase : BSPCControlBase {
		public BSPCMainControlBase(ASPxPopupControlBase popupControl) : base(popupControl) {
		}
		protected WebControl DialogControl { get; set; }
		protected WebControl ContentControl { get; private set; }
		/// <summary>
		/// Drops the control references so the next hierarchy build starts fresh.
		/// </summary>
		protected override void ClearControlFields() {
			DialogControl = null;
			ContentControl = null;
		}
		/// <summary>
		/// CreateDialogControlHierarchy has to set DialogControl first, because the content div is
		/// added to it right after. Header and footer are added only when the popup reports them
		/// visible for the default window. The body is always added.
		/// </summary>
		protected override void CreateControlHierarchy() {
			CreateDialogControlHierarchy();
			ContentControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			DialogControl.Controls.Add(ContentControl);
			if(PopupControl.IsHeaderVisible(Window)) ContentControl.Controls.Add(new BSPCHeaderControl(PopupControl));
			ContentControl.Controls.Add(new BSPCBodyControl(PopupControl));
			if(PopupControl.IsFooterVisible(Window)) ContentControl.Controls.Add(new BSPCFooterControl(PopupControl));
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(PopupControl, DialogControl);
			// The control CSS class is appended only when CssClasses is available.
			if(CssClasses != null) RenderUtils.AppendDefaultDXClassName(DialogControl, CssClasses.GetControlCssClassForRender());
			RenderUtils.SetVisibility(this, PopupControl.IsClientVisible(), true);
			if(PopupControl.IsWindowDragging())
				RenderUtils.AppendDefaultDXClassName(DialogControl, "drag");
			// Marks the dialog div with the sizing from the virtual Sizing property, which the
			// base class fixes at Normal.
			DialogControl.SetRenderElement(BootstrapRenderElement.ModalDialog, Sizing);
			ContentControl.SetRenderElement(BootstrapRenderElement.ModalContent);
			if(PopupControl.IsAccessibilityCompliantRender()) {
				RenderUtils.SetStringAttribute(DialogControl, "role", "dialog");
				RenderUtils.SetStringAttribute(ContentControl, "role", "document");
			}
		}
		/// <summary>
		/// By default the dialog div goes straight under this control; subclasses may nest it
		/// inside wrappers.
		/// </summary>
		protected virtual void CreateDialogControlHierarchy() {
			DialogControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			Controls.Add(DialogControl);
		}
		protected virtual BootstrapSizing Sizing { get { return BootstrapSizing.Normal; } }
	}
	#endregion
	#region BSPCMainControl	
	public class BSPCMainControl : BSPCMainControlBase {
		public BSPCMainControl(BootstrapPopupControl popupControl) : base(popupControl) { }
		protected WebControl Wrapper { get; private set; }
		protected WebControl WrapperScroll { get; private set; }
		protected WebControl ModalElement { get; private set; }
		public new BootstrapPopupControl PopupControl { get { return (BootstrapPopupControl)base.PopupControl; } }
		protected override void ClearControlFields() {
			base.ClearControlFields();
			Wrapper = null;
			WrapperScroll = null;
			ModalElement = null;
		}
		/// <summary>
		/// Outside design mode, an enabled adaptivity mode puts the dialog inside a modal div.
		/// Otherwise, if the window can scroll the viewport, the dialog goes inside a wrapper div
		/// and then a scroll div. In every other case, design mode included, the dialog sits
		/// directly under this control.
		/// </summary>
		protected override void CreateDialogControlHierarchy() {
			Control parent = this;
			if(!DesignMode) {
				if(PopupControl.SettingsAdaptivity.Mode != PopupControlAdaptivityMode.Disabled) {
					ModalElement = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
					parent.Controls.Add(ModalElement);
					parent = ModalElement;
				} else if(Window.CanScrollViewPort()) {
					Wrapper = RenderUtils.CreateDiv();
					WrapperScroll = RenderUtils.CreateDiv();
					Wrapper.Controls.Add(WrapperScroll);
					Controls.Add(Wrapper);
					parent = WrapperScroll;
				}
			}
			DialogControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			parent.Controls.Add(DialogControl);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			var width = PopupControl.GetWindowWidth(Window);
			DialogControl.Width = width;
			// The fixed-width class is added only when BootstrapMode, taken as an integer, is
			// above 3 and a width is set.
			if((int)BootstrapRenderUtils.BootstrapMode > 3) {
				if(width.IsEmpty == false) RenderUtils.AppendDefaultDXClassName(DialogControl, "dxbs-popup-fixed-width");
			}
			DialogControl.Height = PopupControl.GetWindowHeight(Window);
			if(DesignMode) {
				// In design mode an empty width falls back to 200 so the dialog still has a
				// visible size.
				if(DialogControl.Width.IsEmpty)
					DialogControl.Width = 200;
			}
			// Wrapper and ModalElement exist only if CreateDialogControlHierarchy created them, so
			// their classes are applied conditionally.
			if(Wrapper != null) {
				RenderUtils.AppendDefaultDXClassName(Wrapper, "dxbs-popup-wrapper");
				RenderUtils.AppendDefaultDXClassName(WrapperScroll, "dxbs-popup-wrapper-scroll");
			}
			if(ModalElement != null) {
				ModalElement.SetRenderElement(BootstrapRenderElement.Modal);
				RenderUtils.AppendDefaultDXClassName(ModalElement, "dxbs-modal");
			}
		}
		/// <summary>
		/// Returns the general Bootstrap sizing from the popup's settings. For a dialog popup this
		/// is the value mapped from its dialog sizing.
		/// </summary>
		protected override BootstrapSizing Sizing { get { return PopupControl.SettingsBootstrap.Sizing; } }
	}
	#endregion
	#region BSDialogPCMainControl	
	public class BSDialogPCMainControl : BSPCMainControl {
		public BSDialogPCMainControl(BootstrapDialogPopupControl pc) : base(pc) { }
		public new BootstrapDialogPopupControl PopupControl { get { return (BootstrapDialogPopupControl)base.PopupControl; } }
		/// <summary>
		/// Runs after all base preparation so the dialog sizing, for example ExtraLarge, is applied
		/// on top of the general sizing already set on the dialog div.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			DialogControl.SetDialogSizing(PopupControl.SettingsBootstrap.Sizing);
		}
	}
	#endregion
}
