using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using SharpShell.SharpContextMenu;
using Xunit;

namespace FolderIcon.Tests
{
    /// <summary>
    /// The two folder extensions as Explorer drives them: the host entry builds the menu for the
    /// selected folders, the item is clicked and the hand-off file is read back.
    /// </summary>
    public class ExtensionTests : IDisposable
    {
        private readonly string mRoot = Path.Combine(Path.GetTempPath(), "ext-" + Guid.NewGuid().ToString("N"));
        private readonly string mDataHome = Environment.GetEnvironmentVariable("XDG_DATA_HOME");
        private readonly string mA;
        private readonly string mB;

        public ExtensionTests()
        {
            mA = Directory.CreateDirectory(Path.Combine(mRoot, "folder a")).FullName;
            mB = Directory.CreateDirectory(Path.Combine(mRoot, "folder b")).FullName;
        }

        public void Dispose()
        {
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", mDataHome);
            Directory.Delete(mRoot, true);
        }

        /// <summary>Selects _Paths, checks the one item and clicks it; returns the file's expected text.</summary>
        private string Click(SharpContextMenu _Extension, string _Text, params string[] _Paths)
        {
            ContextMenuStrip menu = _Extension.QueryContextMenu(_Paths);
            ToolStripItem item = Assert.Single(menu.Items.Cast<ToolStripItem>());
            Assert.Equal(_Text, item.Text);
            Assert.NotNull(item.Image);
            item.PerformClick();
            return Control.MousePosition.X + ";" + Control.MousePosition.Y + "\r\n" + string.Join("\r\n", _Paths.Distinct());
        }

        /// <summary>The one hand-off file that has appeared in the temp folder since _Before; read and deleted.</summary>
        private string TakeHandOff(string[] _Before)
        {
            string handOff = Assert.Single(Directory.GetFiles(Path.GetTempPath()).Except(_Before),
                f => Path.GetFileName(f).Length == 12 && File.ReadAllText(f).Contains(mRoot));
            string text = File.ReadAllText(handOff);
            File.Delete(handOff);
            return text;
        }

        [Fact]
        public void WelbeVanWritesThePointerAndEachFolderOnceToTheCommandFile()
        {
            string data = Path.Combine(mRoot, "data");
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", data);
            string folder = Directory.CreateDirectory(Path.Combine(data, "TelvaLin Global Ltd", "FENTEDOR Folder Icon Pro")).FullName;
            Assert.Equal(data, Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData));
            var extension = new WelbeVan.MGFolderIconProShellEx();
            string expected = Click(extension, "Folder Icon Pro 5.0", mA, mB, mA);
            Assert.Equal(expected, File.ReadAllText(Path.Combine(folder, "Command.mst_cmd")));
            // A later right-click on the same extension hands on that selection alone.
            expected = Click(extension, "Folder Icon Pro 5.0", mB);
            Assert.Equal(expected, File.ReadAllText(Path.Combine(folder, "Command.mst_cmd")));
        }

        [Fact]
        public void FentedorWritesThePointerAndEachFolderOnceToANewTempFile()
        {
            var extension = new FENTEDOR.FolderIcon.MGFolderIconProShellEx();
            string[] before = Directory.GetFiles(Path.GetTempPath());
            string expected = Click(extension, "Change Folder Icon (v7)", mA, mB, mA);
            Assert.Equal(expected, TakeHandOff(before));
            // A later right-click on the same extension hands on that selection alone.
            expected = Click(extension, "Change Folder Icon (v7)", mB);
            Assert.Equal(expected, TakeHandOff(before));
        }

        [Fact]
        public void NoFolderSelectedGivesNoMenu()
        {
            Assert.Null(new WelbeVan.MGFolderIconProShellEx().QueryContextMenu(new string[0]));
            Assert.Null(new FENTEDOR.FolderIcon.MGFolderIconProShellEx().QueryContextMenu(new string[0]));
        }
    }
}
