using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.Devices;

namespace FENTEDOR.FolderIcon.My
{
    /// <summary>
    /// The Visual Basic My objects that the extension reads, from Microsoft.VisualBasic.
    /// </summary>
    internal static class MyProject
    {
        private static readonly Computer m_Computer = new Computer();

        private static readonly ApplicationBase m_Application = new ApplicationBase();

        internal static Computer Computer
        {
            get { return m_Computer; }
        }

        internal static ApplicationBase Application
        {
            get { return m_Application; }
        }
    }
}
