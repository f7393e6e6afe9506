// Stand-in for FontAwesome.WPF (not served as a package): ImageAwesome with Icon and Spin, as
// 016_LKSaveTo's MainWindow uses it. Without the icon font it shows a turning gear character.
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Media;
using System.Windows.Media.Animation;

[assembly: XmlnsDefinition("http://schemas.fontawesome.io/icons/", "FontAwesome.WPF")]

namespace FontAwesome.WPF
{
    public enum FontAwesomeIcon { None = 0, Cog }

    public class ImageAwesome : Viewbox
    {
        private readonly RotateTransform giro = new RotateTransform();
        private bool spin;

        public ImageAwesome()
        {
            Child = new TextBlock { Text = "\u2699" };
            RenderTransformOrigin = new Point(0.5, 0.5);
            RenderTransform = giro;
        }

        public FontAwesomeIcon Icon { get; set; }

        /// <summary>True turns the icon once a second until set back to false.</summary>
        public bool Spin
        {
            get { return spin; }
            set
            {
                spin = value;
                var vuelta = value ? new DoubleAnimation(0, 360, TimeSpan.FromSeconds(1)) { RepeatBehavior = RepeatBehavior.Forever } : null;
                giro.BeginAnimation(RotateTransform.AngleProperty, vuelta);
            }
        }
    }
}
