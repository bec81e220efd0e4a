// Stand-in for DevExpress (XtraEditors), which no package registry serves. It holds only what
// frmInputBox and XtraForm1 call, on plain Windows Forms: the form, the button and the text field.
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.Utils
{
    public enum DefaultBoolean
    {
        Default,
        True,
        False
    }

    public enum Locations
    {
        Default,
        Left,
        Top
    }
}

namespace DevExpress.XtraEditors
{
    /// <summary>Something that lends its look to editors; the LayoutControl is one.</summary>
    public interface IStyleController
    {
    }

    public class XtraForm : Form
    {
    }

    public class SimpleButton : Button
    {
        public IStyleController StyleController { get; set; }
    }

    public class TextEdit : TextBox
    {
        public IStyleController StyleController { get; set; }

        public RepositoryItemTextEdit Properties { get; } = new RepositoryItemTextEdit();
    }
}

namespace DevExpress.XtraEditors.Repository
{
    /// <summary>The settings of a TextEdit; the designer brackets them with BeginInit/EndInit.</summary>
    public class RepositoryItemTextEdit : ISupportInitialize
    {
        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
