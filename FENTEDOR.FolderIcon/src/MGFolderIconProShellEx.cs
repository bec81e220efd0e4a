/*
 * A SharpShell context-menu extension for folders adds one entry whenever at least one item is
 * selected. CanShowMenu calls UpdateMenu, which rebuilds the menu through CreateMenu. CreateMenu
 * stores the cursor position and the de-duplicated selected paths in fields, and the entry's Click
 * handler _OpenMenu reads them later. _OpenMenu writes those values to a randomly named temp file
 * and starts mgfip.exe from the assembly folder, passing that file's path. Exceptions are caught
 * and cleared, so a failure yields no menu or no launch instead of propagating.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using SharpShell.Attributes;
using SharpShell.SharpContextMenu;
using Microsoft.VisualBasic.CompilerServices;

namespace FENTEDOR.FolderIcon
{
    /// <summary>
    /// AssociationType.Directory with an empty extension array ties the handler to folders rather
    /// than to file types.
    /// </summary>
    [ComVisible(true), COMServerAssociation(AssociationType.Directory, new string[] { })]
    public class MGFolderIconProShellEx : SharpContextMenu
    {
        private ContextMenuStrip _menu;

        private ToolStripMenuItem _MainMenu;

        // Taken when the menu is built, not when the entry is clicked, and written as the first
        // line of the hand-off file.
        private Point MousePos;

        // Filled by CreateMenu and read by _OpenMenu, so a click only sees the selection from the
        // most recent build.
        private List<string> _List;

        // Set to false before a rebuild and back to true only after the entry has been added
        // successfully.
        private bool _IsCreated;

        public MGFolderIconProShellEx()
        {
            menu = new ContextMenuStrip();
            _List = new List<string>();
            _IsCreated = false;
        }

        private ContextMenuStrip menu
        {
            get
            {
                return _menu;
            }

            // A synchronized instance setter locks on the instance only while assigning; the
            // getter takes no lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _menu = value;
            }
        }

        private ToolStripMenuItem MainMenu
        {
            get
            {
                return _MainMenu;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MainMenu = value;
            }
        }

        protected override bool CanShowMenu()
        {
            // With an empty selection, the method returns false and leaves the menu unchanged.
            if (SelectedItemPaths.Count<string>() >= 1)
            {
                UpdateMenu();
                return true;
            }
            return false;
        }

        private void UpdateMenu()
        {
            try
            {
                _IsCreated = false;
                // Disposes the previous entry before building a new one, so each build holds one
                // live item and handler.
                if (MainMenu != null) MainMenu.Dispose();
                menu = CreateMenu();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                // On failure, menu keeps its earlier value.
                ProjectData.ClearProjectError();
            }
        }

        protected override ContextMenuStrip CreateMenu()
        {
            MousePos = Control.MousePosition;
            // Only the current selection is handed on, so the list starts empty on every build.
            _List.Clear();
            checked
            {
                // With zero paths, lastIndex is -1 and the loop does not run.
                int lastIndex = SelectedItemPaths.Count<string>() - 1;
                for (int i = 0; i <= lastIndex; i++)
                {
                    // Skips repeated paths, so a path that appears twice is written only once.
                    if (!_List.Contains(SelectedItemPaths.ElementAtOrDefault(i)))
                        _List.Add(SelectedItemPaths.ElementAtOrDefault(i));
                }
            }
            ContextMenuStrip result;
            try
            {
                if (menu == null)
                    menu = new ContextMenuStrip();
                if (MainMenu != null)
                    MainMenu.DropDownItems.Clear();
                menu.Items.Clear();
                MainMenu = new ToolStripMenuItem
                {
                    Text = "Change Folder Icon (v7)",
                    Image = FENTEDOR.FolderIcon.My.Resources.Resources.Folder_Icon_Logo_v5_01_16
                };
                // The handler goes on a freshly created item, so it is attached exactly once per
                // build.
                MainMenu.Click += _OpenMenu;
                menu.Items.Clear();
                menu.Items.Add(MainMenu);
                _IsCreated = true;
                result = menu;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                // A null menu on failure means the shell gets nothing to show.
                result = null;
                ProjectData.ClearProjectError();
            }
            return result;
        }

        public void _OpenMenu(object sender, EventArgs e)
        {
            try
            {
                string tempFolder = My.MyProject.Computer.FileSystem.SpecialDirectories.Temp;
                string path = Path.Combine(tempFolder, Path.GetRandomFileName());
                // For example, a cursor at (120, 340) with folders C:\A and C:\B gives "120;340",
                // then "C:\A", then "C:\B", separated by CRLF.
                string contents = Conversions.ToString(MousePos.X) + ";" + Conversions.ToString(MousePos.Y) + "\r\n" + String.Join("\r\n", _List.ToArray());
                if (My.MyProject.Computer.FileSystem.DirectoryExists(tempFolder))
                    My.MyProject.Computer.FileSystem.DirectoryExists(tempFolder);
                if (My.MyProject.Computer.FileSystem.FileExists(path))
                    My.MyProject.Computer.FileSystem.DeleteFile(path);
                // append is false, so any file at path is overwritten.
                Microsoft.VisualBasic.FileIO.FileSystem.WriteAllText(path, contents, false);
                Process process = new Process();
                ProcessStartInfo processStartInfo = process.StartInfo;
                processStartInfo.FileName = My.MyProject.Application.Info.DirectoryPath + "\\mgfip.exe";
                processStartInfo.WorkingDirectory = My.MyProject.Application.Info.DirectoryPath;
                processStartInfo.Verb = "";
                // The quotes keep a temp path that contains spaces as a single argument.
                processStartInfo.Arguments = "\"" + path + "\"";
                process.Start();
                // Dispose releases only this Process object; the started program keeps running.
                process.Dispose();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        public void RunProcess(string FilePath, bool RunAsAdmin)
        {
            try
            {
                Process process = new Process();
                // %WinDir% is expanded so explorer.exe is resolved from the Windows folder.
                string windows = Environment.ExpandEnvironmentVariables(@"%WinDir%");
                process.StartInfo.FileName = Path.Combine(windows, "explorer.exe");
                // The runas verb is chosen only when RunAsAdmin is true.
                if (RunAsAdmin)
                    process.StartInfo.Verb = @"runas";
                else
                    process.StartInfo.Verb = @"";
                process.StartInfo.Arguments = $"\"{FilePath}\"";
                process = null;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Debug.WriteLine(ex.Message);
                ProjectData.ClearProjectError();
            }
        }
    }
}
