// Explorer's part for the folder extensions: ExplorerHost.exe welbevan|fentedor folder...
// hands the folders to the extension, prints the menu's item and clicks it.
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using SharpShell.SharpContextMenu;

internal static class Program
{
    private static int Main(string[] args)
    {
        SharpContextMenu extension;
        if (args.Length > 0 && args[0] == "welbevan")
        {
            // The companion program's install creates the folder that 001 writes Command.mst_cmd into.
            Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
                "TelvaLin Global Ltd", "FENTEDOR Folder Icon Pro"));
            extension = new WelbeVan.MGFolderIconProShellEx();
        }
        else if (args.Length > 0 && args[0] == "fentedor")
            extension = new FENTEDOR.FolderIcon.MGFolderIconProShellEx();
        else
        {
            Console.Error.WriteLine("usage: ExplorerHost.exe welbevan|fentedor folder...");
            return 2;
        }
        ContextMenuStrip menu = extension.QueryContextMenu(args.Skip(1));
        if (menu == null)
        {
            Console.WriteLine("no menu");
            return 1;
        }
        ToolStripItem item = menu.Items[0];
        Console.WriteLine(item.Text);
        item.PerformClick();
        return 0;
    }
}
