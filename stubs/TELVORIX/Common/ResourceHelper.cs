// Stand-in for the TELVORIX control suite's ResourceHelper: loads bitmaps embedded as manifest resources of a type's assembly.
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace TELVORIX.Common
{
    public static class ResourceHelper
    {
        /// <summary>Loads a bitmap; the colour of the pixel at transparentPixel becomes transparent (Point.Empty: none).</summary>
        public static Bitmap LoadBitmap(Type assemblyType, string imageName, Point transparentPixel)
        {
            Stream stream = assemblyType.Assembly.GetManifestResourceStream(imageName);
            if (stream == null)
                throw new ArgumentException("No resource " + imageName + " in " + assemblyType.Assembly.GetName().Name, "imageName");

            Bitmap image;
            using (stream)
            using (Bitmap loaded = new Bitmap(stream))
                image = new Bitmap(loaded);

            if (transparentPixel != Point.Empty)
                image.MakeTransparent(image.GetPixel(transparentPixel.X, transparentPixel.Y));

            return image;
        }

        /// <summary>Loads a bitmap strip and cuts it into an ImageList of images of the given size.</summary>
        public static ImageList LoadBitmapStrip(Type assemblyType, string imageName, Size imageSize, Point transparentPixel)
        {
            Bitmap strip = LoadBitmap(assemblyType, imageName, transparentPixel);
            ImageList images = new ImageList();
            images.ColorDepth = ColorDepth.Depth32Bit;
            images.ImageSize = imageSize;
            images.Images.AddStrip(strip);
            return images;
        }
    }
}
