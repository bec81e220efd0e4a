// Stand-in for IconLib (System.Drawing.IconLib), which no package registry serves.
// It holds only what the product calls: a MultiIcon lists icons from index 0, and each
// icon saves itself as a real .ico file.
using System.Collections.Generic;
using System.IO;

namespace System.Drawing.IconLib
{
    public class MultiIcon : List<SingleIcon>
    {
    }

    public class SingleIcon
    {
        private readonly Icon mIcon;

        public SingleIcon(Icon icon)
        {
            mIcon = icon;
        }

        public void Save(string fileName)
        {
            using (FileStream stream = File.Create(fileName))
                mIcon.Save(stream);
        }
    }
}
