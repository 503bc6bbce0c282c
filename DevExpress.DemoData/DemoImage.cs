/*
 * Defines an attached Path property for WPF Image controls. Each change of Path resolves the image
 * through Linker with BackgroundHelper and then assigns the result to Image.Source.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData {
	public static class DemoImage {
		#region Path

		public static readonly DependencyProperty PathProperty =
			DependencyProperty.RegisterAttached("Path", typeof(string), typeof(DemoImage), new PropertyMetadata(string.Empty, RaisePathChanged));

		public static string GetPath(Image image) {
			return (string)image.GetValue(PathProperty);
		}
		public static void SetPath(Image image, string path) {
			image.SetValue(PathProperty, path);
		}
		static void RaisePathChanged(DependencyObject d, DependencyPropertyChangedEventArgs e) {
            GeneralizedUri uri = null;
			// The first delegate prepares the uri. The second creates the ImageSource from that
			// captured uri and casts the target to Image.
			BackgroundHelper.DoInBackground(
				() => { uri = Linker.GetImage((string)e.NewValue).PrepareToCreate<ImageSource>(); },
				() => { ((Image)d).Source = uri.Create<ImageSource>(); }, 0);
		}

		#endregion

	}
}
