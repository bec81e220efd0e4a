/*
 * Adds one entry to the shell context menu for folders; clicking it writes a command file with the
 * cursor position from menu build time and the selected paths, for another process to read.
 * CanShowMenu runs when at least one item is selected and calls UpdateMenu, which disposes the
 * previous top item and stores the result of CreateMenu in menu. CreateMenu fills _List and
 * MousePos, which _OpenMenu reads later, so a click uses the selection and position from the
 * latest build. Exceptions at each stage are caught and shown in a message box instead of reaching
 * the shell.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using Microsoft.VisualBasic;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using SharpShell.Attributes;
using SharpShell.SharpContextMenu;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace WelbeVan
{
    // ReSharper disable InconsistentNaming
    #pragma warning disable IDE1006

    [ComVisible(true),
     COMServerAssociation(AssociationType.Directory)]
    public class MGFolderIconProShellEx : SharpContextMenu
    {

        /// <summary>
        /// Holds the strip that CreateMenu refills. If CreateMenu fails it returns null, which
        /// UpdateMenu stores here, and the next CreateMenu then makes a new strip.
        /// </summary>
        private System.Windows.Forms.ContextMenuStrip _menu;

        private ContextMenuStrip menu
        {
            get { return _menu; }
            // Only the setter is synchronized, so it locks on this instance while the getter does
            // not.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _menu = value; }
        }

        private ToolStripMenuItem _MainMenu;

        private ToolStripMenuItem MainMenu
        {
            get { return _MainMenu; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _MainMenu = value; }
        }

        /// <summary>
        /// Screen coordinates of the cursor when the menu was built, not when the item is clicked;
        /// they form the first line of the command file.
        /// </summary>
        private Point MousePos;

        /// <summary>
        /// The paths of the current selection, rebuilt on every menu build; duplicates are skipped.
        /// </summary>
        private List<string> _List = new List<string>(0);

        /// <summary>
        /// Cleared at the start of UpdateMenu and set only after CreateMenu has put the item on the
        /// strip.
        /// </summary>
        private bool _IsCreated = false;

        public MGFolderIconProShellEx()
        {
            menu = new System.Windows.Forms.ContextMenuStrip();
        }

        protected override bool CanShowMenu()
        {
            // An empty selection hides the menu without building anything.
            if (SelectedItemPaths.Count() >= 1)
            {
                UpdateMenu();
                return true;
            }
            else
            {
                return false;
            }
        }

        void UpdateMenu()
        {
            try
            {
                _IsCreated = false;
                // The old top item is disposed before the rebuild; CreateMenu then replaces the
                // reference with a new item.
                if (MainMenu != null)
                    MainMenu.Dispose();
                menu = CreateMenu();

            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                MessageBox.Show("Unable to change the icon" + "\r\n" + ex.Message);
                ProjectData.ClearProjectError();
            }
        }

        protected override ContextMenuStrip CreateMenu()
        {
            MousePos = Control.MousePosition;
            int numItems = SelectedItemPaths.Count();
            // SelectedItemPaths is enumerated once per index here; the list starts empty, so only
            // this selection is written, and each path is added only if not already present.
            _List.Clear();
            for (int i = 0; i < numItems; i++)
                if (!(_List.Contains(SelectedItemPaths.ElementAtOrDefault(i))))
                    _List.Add(SelectedItemPaths.ElementAtOrDefault(i));

            try
            {
                if (menu == null)
                    menu = new ContextMenuStrip();

                if (MainMenu != null)
                    MainMenu.DropDownItems.Clear();

                menu.Items.Clear();

                // A new top item is made on each build, so the Click handler below is attached
                // once to a fresh item rather than stacked on an old one.
                MainMenu = new ToolStripMenuItem
                {
                    Text = "Folder Icon Pro 5.0",
                    Image = My.Resources.Resources.Logo16
                };

                try
                {
                    // Both branches attach _OpenMenu, so a click writes the command file whether
                    // or not a process with either name is running.
                    if (Process.GetProcessesByName("TelvaLinFolderIconPro").Count() == 0 &
                        Process.GetProcessesByName("TelvaLinFolderIconPro.vshost").Count() == 0)
                    {
                        if (menu == null)
                            MainMenu = new ToolStripMenuItem
                            {
                                Text = "Folder Icon Pro v5.0",
                                Image = My.Resources.Resources.Logo16
                            };
                        MainMenu.Click += _OpenMenu;

                    }

                    else
                    {
                        if (menu == null)
                            MainMenu = new ToolStripMenuItem
                            {
                                Text = "Folder Icon Pro v5.0",
                                Image = My.Resources.Resources.Logo16
                            };
                        MainMenu.Click += _OpenMenu;

                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show(Conversions.ToString(136) + "\r\n" +
                                    ex.Message);
                    ProjectData.ClearProjectError();
                }

                // Cleared again so the strip ends up holding exactly the one top item.
                menu.Items.Clear();
                menu.Items.Add(MainMenu);
                _IsCreated = true;
                if (menu != null) return menu;

            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                MessageBox.Show(Conversions.ToString(45) + "\r\n" + ex.Message);
                ProjectData.ClearProjectError();
            }
            // Reached when an exception was caught above; UpdateMenu then stores this null in
            // menu.
            return null;
        }

        public void _OpenMenu(object sender, System.EventArgs e)
        {
            try
            {
                // The file sits at a fixed path under the current user's local application data
                // folder.
                var commandPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) +
                                  @"\TelvaLin Global Ltd\FENTEDOR Folder Icon Pro\Command.mst_cmd";
                // For a cursor at (120, 340) and two selected folders, the text is "120;340", a
                // line break, then each path on its own line, with no trailing line break.
                var commandText = Conversions.ToString(MousePos.X) + ";" + MousePos.Y + "\r\n" +
                                  Strings.Join(_List.ToArray(), "\r\n");
                // Any existing file is deleted permanently, not sent to the recycle bin, and the
                // write below uses append false, so the file holds only this command.
                if (Microsoft.VisualBasic.FileIO.FileSystem.FileExists(commandPath))
                    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(commandPath,
                        Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                        Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently);
                Microsoft.VisualBasic.FileIO.FileSystem.WriteAllText(commandPath, commandText, false);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                // Failures to delete or write the file are shown once and not retried.
                MessageBox.Show(ex.Message, "Unable to change the Icon");
                ProjectData.ClearProjectError();
            }

        }
        #pragma warning disable IDE1006

    }
}
