/*
 * Builds a WPF storyboard that animates the fullscreen layout's scale between the bounds of one
 * dashboard item and the whole root layout, for maximizing or restoring that item.
 * GetMaximizeItemAnimation measures the item and the root in root-layout coordinates and derives a
 * scale origin from them. GetScaleTransform installs a fresh ScaleTransform on the fullscreen
 * layout and registers it by name in the control's name scope. Two DoubleAnimations then drive
 * ScaleX and ScaleY. The animations reach the transform only through that registered name, not by
 * direct reference. Null is returned when the item model offers no size service.
 */
using System;
using System.Linq;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Media;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.Editors.Flyout.Native;
using DevExpress.Mvvm.UI.Native.WeakReferencing;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.POCO;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardWpf;
namespace DevExpress.DashboardWpf.Internal {
	public class DashboardAnimator {
		const string TranslateName = "DashboardTranslateName";
		public Storyboard GetMaximizeItemAnimation(DashboardControl control, string itemName, Duration duration, bool isMaximize) {
			LayoutItemSizeService itemService = (LayoutItemSizeService)control.DashboardViewModel.GetItemModel(itemName).GetService<ILayoutItemSizeService>();
			if(itemService == null)
				return null;
			FrameworkElement element = itemService.AssociatedObject as FrameworkElement;
			FrameworkElement rootLayout = ((DockLayoutManager)control.GetLayoutManager()).LayoutRoot;
			FrameworkElement fullscreenLayout = control.GetFullscreenLayoutManager();
			ScaleTransform scaleTransform = GetScaleTransform(control, fullscreenLayout);
			if(scaleTransform == null)
				return null;
			Rect elementBounds = TranslateHelper.TranslateBounds(rootLayout, element);
			Rect rootBounds = TranslateHelper.TranslateBounds(rootLayout, rootLayout);
			double left, top;
			// The horizontal origin is anchored to whichever edge the item is nearer to, then
			// pushed outward by the item's share of the root width; e.g. root X 0 width 1000, item
			// X 100 width 200: 100 < 700, so left = 100 + 100 * 0.2 = 120.
			if(elementBounds.X - rootBounds.X < rootBounds.Right - elementBounds.Right) {
				left = elementBounds.X + (elementBounds.X - rootBounds.X) * (elementBounds.Width / rootBounds.Width);
			}
			else{
				left = elementBounds.Right + (elementBounds.Right - rootBounds.Right) * (elementBounds.Width / rootBounds.Width);
			}
			// The vertical origin follows the same rule using top and bottom distances and the
			// height ratio.
			if(elementBounds.Y - rootBounds.Y < rootBounds.Bottom - elementBounds.Bottom) {
				top = elementBounds.Y + (elementBounds.Y - rootBounds.Y) * (elementBounds.Height / rootBounds.Height);
			}
			else {
				top = elementBounds.Bottom + (elementBounds.Bottom - rootBounds.Bottom) * (elementBounds.Height / rootBounds.Height);
			}
			scaleTransform.CenterX = left;
			scaleTransform.CenterY = top;
			// Maximizing scales from the item/root ratio up to 1.0 and restoring runs the reverse;
			// an item 200 wide in a 1000-wide root animates ScaleX 0.2 to 1.0.
			Timeline widthTimeline = GetAnimation(isMaximize ? elementBounds.Width / rootBounds.Width : 1.0, isMaximize ? 1.0 : elementBounds.Width / rootBounds.Width, duration);
			Timeline heightTimeline = GetAnimation(isMaximize ? elementBounds.Height / rootBounds.Height : 1.0, isMaximize ? 1.0 : elementBounds.Height / rootBounds.Height, duration);
			Storyboard storyboard = CreateStoryboard(widthTimeline, heightTimeline);
			// With FillBehavior.Stop the transform returns to its base value when the animation
			// ends, instead of holding the last frame.
			storyboard.FillBehavior = FillBehavior.Stop;
			Storyboard.SetTargetProperty(widthTimeline, new PropertyPath(ScaleTransform.ScaleXProperty));
			Storyboard.SetTargetProperty(heightTimeline, new PropertyPath(ScaleTransform.ScaleYProperty));
			Storyboard.SetTargetName(widthTimeline, TranslateName);
			Storyboard.SetTargetName(heightTimeline, TranslateName);
			return storyboard;
		}
		/// <summary>
		/// Creates the control's name scope if it has none, then replaces both the name
		/// registration and the element's RenderTransform with a new ScaleTransform on every call.
		/// </summary>
		ScaleTransform GetScaleTransform(DashboardControl control, FrameworkElement animatedElement) {
			ScaleTransform scaleTransform = new ScaleTransform();
			INameScope scope = NameScope.GetNameScope(control);
			if(scope == null) {
				scope = new NameScope();
				NameScope.SetNameScope(control, scope);
			}
			// A registration left by an earlier call is removed first, because registering a name
			// that already exists in a NameScope throws.
			if(scope.FindName(TranslateName) != null) {
				scope.UnregisterName(TranslateName);
			}
			control.RegisterName(TranslateName, scaleTransform);
			animatedElement.RenderTransform = scaleTransform;
			return scaleTransform;
		}
		Timeline GetAnimation(double from, double to, Duration duration) {
			DoubleAnimation action = new DoubleAnimation() {
				From = from,
				To = to,
				Duration = duration
			};
			return action;
		}
		Storyboard CreateStoryboard(params Timeline[] timelines) {
			var story = new Storyboard();
			// Adds every timeline, in order, as a child of the new storyboard.
			timelines.Do(x => {
				Array.ForEach(x, timeline => {
					story.Children.Add(timeline);
				});
			});
			return story;
		}
	}
}
