using System.Drawing;

namespace WelbeVan.My.Resources
{
    /// <summary>
    /// The extension's images, embedded beside this file (Logo16.png is a blank 16x16 placeholder).
    /// </summary>
    internal static class Resources
    {
        internal static Bitmap Logo16
        {
            get { return new Bitmap(typeof(Resources), "Logo16.png"); }
        }
    }
}
