// Stand-in for the BarcodeLib library (not served by NuGet): only the members the program calls
// (Barcode.Encode, EncodedImage, IncludeLabel, TYPE). The symbols are drawn by ZXing.Net.
using System.Drawing;
using ZXing;
using ZXing.Common;

namespace BarcodeLib
{
    public enum TYPE { UNSPECIFIED, CODE128 = 27 }

    public class Barcode
    {
        /// <summary>Whether the encoded text is printed under the bars.</summary>
        public bool IncludeLabel { get; set; }

        /// <summary>The image of the last Encode call.</summary>
        public Image EncodedImage { get; private set; }

        public Image Encode(TYPE type, string data, Color foreColor, Color backColor, int width, int height)
        {
            var writer = new BarcodeWriter
            {
                Format = BarcodeFormat.CODE_128,
                Options = new EncodingOptions { Width = width, Height = height, PureBarcode = !IncludeLabel, Margin = 0 }
            };
            writer.Renderer = new ZXing.Rendering.BitmapRenderer { Foreground = foreColor, Background = backColor };
            EncodedImage = writer.Write(data);
            return EncodedImage;
        }
    }
}
