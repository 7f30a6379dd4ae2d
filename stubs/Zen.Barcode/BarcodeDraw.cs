// Stand-in for the Zen.Barcode library (Zen.Barcode.Core.dll): only the QR drawing the program calls
// (BarcodeDrawFactory.CodeQr.Draw(text, size)). The QR symbol is encoded by the NuGet package QRCoder.
using System.Drawing;
using System.IO;
using QRCoder;

namespace Zen.Barcode
{
    /// <summary>Draws a barcode of one symbology as an image.</summary>
    public abstract class BarcodeDraw
    {
        /// <summary>Draws <paramref name="text"/>; <paramref name="maxBarHeight"/> sets the drawing size.</summary>
        public abstract Image Draw(string text, int maxBarHeight);
    }

    /// <summary>QR code drawing. Each module is maxBarHeight / 10 pixels wide (at least 2).</summary>
    public class CodeQrBarcodeDraw : BarcodeDraw
    {
        public override Image Draw(string text, int maxBarHeight)
        {
            using (var generator = new QRCodeGenerator())
            using (QRCodeData data = generator.CreateQrCode(text ?? "", QRCodeGenerator.ECCLevel.M))
            {
                byte[] png = new PngByteQRCode(data).GetGraphic(System.Math.Max(2, maxBarHeight / 10));
                using (var ms = new MemoryStream(png))
                using (var img = Image.FromStream(ms))
                    return new Bitmap(img);
            }
        }
    }

    /// <summary>Named only by an Imports line of the program; nothing draws Code 128.</summary>
    public class Code128BarcodeDraw
    {
    }

    /// <summary>The drawers by symbology.</summary>
    public static class BarcodeDrawFactory
    {
        private static readonly CodeQrBarcodeDraw codeQr = new CodeQrBarcodeDraw();

        public static CodeQrBarcodeDraw CodeQr
        {
            get { return codeQr; }
        }
    }
}
