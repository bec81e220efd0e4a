' Sets a folder's Explorer icon by writing a timestamp-named .ico file and a desktop.ini that
' points to it, and removes any icon the folder already has. Each ChangeFolderIcon overload first
' calls RemoveCurrentIcon. It then writes the icon and the ini, sets hidden, system and read-only
' attributes, and can tell the shell to refresh. RemoveCurrentIcon reads the IconResource entry,
' deletes that icon only if it resolves inside the folder, and then deletes desktop.ini.
' RefreshWindows and RefreshExplorer send shell change notifications and, through COM late
' binding, call Refresh on each open window named "Windows Explorer".
Imports System.IO
Imports System.Text
Imports System.Drawing.IconLib

Public Module Codes
    ''' <summary>
    ''' Copies an icon file from disk into the folder and can delete the source afterwards. Any
    ''' exception is swallowed, so a failure part-way can leave the old icon removed and the new one
    ''' missing.
    ''' </summary>
    Public Function ChangeFolderIcon(_Path As String, _Icon As String,
                                     _Refresh As Boolean, _Delete As Boolean)
        Try
            RemoveCurrentIcon(_Path, False)
            Dim IniPath As String = _Path & "\desktop.ini"
            ' The name follows the pattern year_month_day_hour_minute_second.ico. Two calls on one
            ' folder within the same second produce the same name, and WriteAllBytes with append
            ' False then overwrites it.
            Dim IcoName As String = Now.ToString("yyyy_MM_dd_HH_mm_ss") & ".ico"
            Dim sb As New StringBuilder
            With sb
                .AppendLine("[.ShellClassInfo]")
                ' The ",0" suffix is the resource index; RemoveCurrentIcon strips it when reading
                ' the entry back.
                .AppendLine("IconResource=" & IcoName & ",0")
                .AppendLine()
                .AppendLine("[ViewState]")
                .AppendLine("Mode=")
                .AppendLine("Vid=")
                .AppendLine("FolderType=Generic")
                .AppendLine()
                Dim bytes As Byte() = FileIO.FileSystem.ReadAllBytes(_Icon)
                FileIO.FileSystem.WriteAllBytes(_Path & "\" & IcoName, bytes, False)
                FileIO.FileSystem.WriteAllText(IniPath, .ToString, False, Encoding.Default)
            End With
            ' Attributes are replaced, not added. The read-only flag on the folder is what makes
            ' Explorer honour its desktop.ini, while hidden plus system hides the two helper
            ' files.
            ChangeFileAttribute(_Path & "\" & IcoName, FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.System)
            ChangeFileAttribute(IniPath, FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.System)
            ChangeFolderAttribute(_Path, FileAttributes.ReadOnly Or FileAttributes.Directory)
            If _Refresh = True Then
                RefreshWindows()
            End If
            If _Delete = True Then
                ' The source is deleted only after every write and attribute change has succeeded,
                ' because any earlier exception jumps past this line.
                FileIO.FileSystem.DeleteFile(_Icon, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Saves the first image of a MultiIcon and adds Pack, Code_1 and Code_2 keys to the ini.
    ''' </summary>
    Public Function ChangeFolderIcon(_Path As String, _Icon As MultiIcon,
                                     _Refresh As Boolean, _pack As String, _Code_1 As String, _Code_2 As String)
        Try
            RemoveCurrentIcon(_Path, False)
            Dim IniPath As String = _Path & "\desktop.ini"
            Dim IcoName As String = Now.ToString("yyyy_MM_dd_HH_mm_ss") & ".ico"
            Dim sb As New StringBuilder
            With sb
                ' Clears the folder attributes to plain Directory before the new files are
                ' written.
                ChangeFolderAttribute(_Path, FileAttributes.Directory)
                _Icon(0).Save(_Path & "\" & IcoName)

                ' The builder has no lines yet, so this creates or truncates desktop.ini to zero
                ' length. The OpenOrCreate stream below then writes the real content from offset 0
                ' into an empty file.
                FileIO.FileSystem.WriteAllText(IniPath, .ToString, False, Encoding.Default)
                ChangeFileAttribute(_Path & "\" & IcoName, FileAttributes.Hidden Or FileAttributes.System)
                ChangeFolderAttribute(_Path, FileAttributes.ReadOnly)


                .AppendLine("[.ShellClassInfo]")
                .AppendLine("IconResource=" & IcoName & ",0")
                .AppendLine()
                .AppendLine("[ViewState]")
                .AppendLine("Mode=")
                .AppendLine("Vid=")
                .AppendLine("FolderType=Generic")
                .AppendLine("Pack=" & _pack)
                .AppendLine("Code_1=" & _Code_1)
                .AppendLine("Code_2=" & _Code_2)
                .AppendLine()
                ' OpenOrCreate does not truncate. The content lands correctly only because the
                ' file was emptied above.
                Dim fs As FileStream = File.Open(IniPath, FileMode.OpenOrCreate, FileAccess.ReadWrite)
                Dim EncodedByte As Byte() = Encoding.Default.GetBytes(.ToString)
                fs.Write(EncodedByte, 0, EncodedByte.Length)
                fs.Close()
            End With

            ' The ini's attributes are set, reset to Normal, and then set again, so only the last
            ' call determines the final state.
            ChangeFileAttribute(IniPath, FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.System)
            ChangeFileAttribute(IniPath, FileAttributes.Normal)
            ChangeFileAttribute(IniPath, FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.System)
            If _Refresh = True Then
                RefreshWindows()
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Writes icon bytes supplied by the caller and adds Pack, Code_1, Code_2 and MOKEUP keys. The
    ''' folder attributes match the file-based overload.
    ''' </summary>
    Public Function ChangeFolderIcon(_Path As String, _Icon As Byte(),
                                     _Refresh As Boolean, _pack As String, _Code_1 As String, _Code_2 As String, _Mokeup As String)
        Try
            RemoveCurrentIcon(_Path, False)
            Dim IniPath As String = _Path & "\desktop.ini"
            Dim IcoName As String = Now.ToString("yyyy_MM_dd_HH_mm_ss") & ".ico"
            Dim sb As New StringBuilder
            With sb
                FileIO.FileSystem.WriteAllBytes(_Path & "\" & IcoName, _Icon, False)
                .AppendLine("[.ShellClassInfo]")
                .AppendLine("IconResource=" & IcoName & ",0")
                .AppendLine()
                .AppendLine("[ViewState]")
                .AppendLine("Mode=")
                .AppendLine("Vid=")
                .AppendLine("FolderType=Generic")
                .AppendLine("Pack=" & _pack)
                .AppendLine("Code_1=" & _Code_1)
                .AppendLine("Code_2=" & _Code_2)
                .AppendLine("MOKEUP=" & _Mokeup)
                .AppendLine()
                FileIO.FileSystem.WriteAllText(IniPath, .ToString, False, Encoding.Default)

            End With


            ChangeFileAttribute(_Path & "\" & IcoName, FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.System)
            ChangeFileAttribute(IniPath, FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.System)
            ChangeFolderAttribute(_Path, FileAttributes.ReadOnly Or FileAttributes.Directory)
            If _Refresh = True Then
                RefreshWindows()
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Does nothing when desktop.ini is absent. Otherwise it deletes every .ico named by an
    ''' IconResource line and then the ini itself, and any error skips the remaining steps silently.
    ''' </summary>
    Public Function RemoveCurrentIcon(_Path As String, _RefreshRequired As Boolean)
        Dim FolderIni As String = _Path & "\desktop.ini"
        If FileIO.FileSystem.FileExists(FolderIni) = True Then
            Try
                Dim IniReader() As String = IO.File.ReadAllLines(FolderIni)
                For i = 0 To IniReader.Count - 1
                    ' The comparison is case-insensitive and ignores leading spaces, so "
                    ' iconresource=" also matches.
                    If IniReader(i).ToLower.Trim.StartsWith("IconResource=".ToLower) Then
                        ' The line is lowercased before the key is stripped. For example,
                        ' "IconResource=Icons\A.ico,0" becomes "icons\a.ico", and every ",0" in
                        ' the value is removed, not only the trailing one.
                        Dim IconPath As String = IniReader(i).ToLower.Replace("IconResource=".ToLower, "").Trim.Replace(",0", "")
                        If IconPath.ToLower.EndsWith(".ico") Then
                            ' A value containing ":\" is treated as an absolute path; anything
                            ' else is resolved relative to the folder.
                            If IconPath.Contains(":\") Then
                                Try
                                    ' The containment check keeps an absolute IconResource from
                                    ' deleting a file outside the folder.
                                    If FileIO.FileSystem.FileExists(IconPath) = True AndAlso IsInsideFolder(_Path, IconPath) Then
                                        FileIO.FileSystem.DeleteFile(IconPath,
                                    FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                    End If
                                Catch ex As Exception

                                End Try
                            Else
                                Try
                                    ' A relative value such as "..\x.ico" still resolves outside
                                    ' the folder and fails the check, so it is kept.
                                    If FileIO.FileSystem.FileExists(_Path & "\" & IconPath) = True AndAlso IsInsideFolder(_Path, _Path & "\" & IconPath) Then
                                        FileIO.FileSystem.DeleteFile(_Path & "\" & IconPath,
                               FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        Else

                        End If
                    End If
                Next
                ' This runs even when no IconResource line exists, so the ini is always removed if
                ' the reads succeed.
                FileIO.FileSystem.DeleteFile(FolderIni,
                             FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                If _RefreshRequired = True Then
                    RefreshWindows()
                End If
            Catch ex As Exception

            End Try
        Else

        End If
    End Function

    ''' <summary>
    ''' Both paths are normalised with GetFullPath, and the folder gets exactly one trailing
    ''' separator. As a result, C:\Foo matches C:\Foo\a.ico but not C:\FooBar\a.ico, and the
    ''' comparison ignores case.
    ''' </summary>
    Private Function IsInsideFolder(_Folder As String, _File As String) As Boolean
        Dim baseFull As String = Path.GetFullPath(_Folder & "\").TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim fileFull As String = Path.GetFullPath(_File)
        Return fileFull.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Assigning Attributes overwrites all existing flags with attbs rather than combining them.
    ''' </summary>
    Public Sub ChangeFileAttribute(_Path As String, attbs As FileAttributes)
        FileIO.FileSystem.GetFileInfo(_Path).Attributes = attbs
        ' Refresh acts on a fresh FileInfo object, so it has no effect on the one that was
        ' assigned.
        FileIO.FileSystem.GetFileInfo(_Path).Refresh()
    End Sub
    Public Sub ChangeFolderAttribute(_Path As String, attbs As FileAttributes)
        FileIO.FileSystem.GetDirectoryInfo(_Path).Attributes = attbs
        FileIO.FileSystem.GetDirectoryInfo(_Path).Refresh()
    End Sub


    ''' <summary>
    ''' SHCNE_ASSOCCHANGED asks the shell to rebuild its icon and association caches. It is sent
    ''' twice here and once more inside RefreshExplorer.
    ''' </summary>
    Public Sub RefreshWindows()
        ExplorerTools.SHChangeNotify(ExplorerTools.HChangeNotifyEventID.SHCNE_ASSOCCHANGED, ExplorerTools.HChangeNotifyFlags.SHCNF_IDLIST, IntPtr.Zero, IntPtr.Zero)
        ExplorerTools.SHChangeNotify(ExplorerTools.HChangeNotifyEventID.SHCNE_ASSOCCHANGED, ExplorerTools.HChangeNotifyFlags.SHCNF_IDLIST, IntPtr.Zero, IntPtr.Zero)
        RefreshExplorer()
    End Sub
    Public Sub RefreshExplorer()
        ExplorerTools.SHChangeNotify(ExplorerTools.HChangeNotifyEventID.SHCNE_ASSOCCHANGED, ExplorerTools.HChangeNotifyFlags.SHCNF_IDLIST, IntPtr.Zero, IntPtr.Zero)

        Const Obj_Windows As String = "Windows Explorer"

        Const CLSID_ShellWindows As String = "13709620-C279-11CE-A49E-444553540000"
        ' Passing True makes GetTypeFromCLSID throw if the class is not registered, and nothing in
        ' this method catches that.
        Dim ShellWindows As Type = Type.GetTypeFromCLSID(New Guid(CLSID_ShellWindows), True)
        Dim ShellWindowsInstance As Object = Activator.CreateInstance(ShellWindows)
        ' All calls go through InvokeMember late binding, so no COM interop reference is needed at
        ' compile time.
        Dim windows As Object = ShellWindows.InvokeMember("Windows", Reflection.BindingFlags.InvokeMethod, Nothing, ShellWindowsInstance, New Object() {})
        Dim windowsType As Type = windows.GetType
        Dim count As Object = windowsType.InvokeMember("Count", Reflection.BindingFlags.GetProperty, Nothing, windows, Nothing)

        ' With no shell windows open there is nothing to refresh.
        If CInt(count) = 0 Then
            Exit Sub
        End If

        For d As Integer = 0 To CInt(count) - 1

            ' Each window is handled in its own Try, so a window that closes or fails mid-loop
            ' does not stop the others.
            Try
                Dim item As Object = windowsType.InvokeMember("Item", Reflection.BindingFlags.InvokeMethod, Nothing, windows, New Object() {d})
                If Not (item Is Nothing) Then
                    Dim itemType As Type = item.GetType
                    Dim itemName As String = DirectCast(itemType.InvokeMember("Name", Reflection.BindingFlags.GetProperty, Nothing, item, Nothing), String)
                    ' Only windows whose Name is exactly "Windows Explorer" are refreshed; others,
                    ' such as browser windows in the same collection, are skipped.
                    If itemName = Obj_Windows Then
                        itemType.InvokeMember("Refresh", Reflection.BindingFlags.InvokeMethod, Nothing, item, Nothing)
                    End If
                End If
            Catch ex As Exception
            End Try

        Next d

    End Sub

End Module
