using System.Drawing;

namespace FENTEDOR.FolderIcon.My.Resources
{
    /// <summary>
    /// The extension's images, embedded beside this file (a blank 16x16 placeholder).
    /// </summary>
    internal static class Resources
    {
        internal static Bitmap Folder_Icon_Logo_v5_01_16
        {
            get { return new Bitmap(typeof(Resources), "Folder_Icon_Logo_v5_01_16.png"); }
        }
    }
}
