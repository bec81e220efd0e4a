Imports System.Diagnostics
Imports System.Drawing.IconLib
Imports mgfic

''' <summary>
''' mgfic as its users start it: mgfic.exe with one instruction file, then the folder is read back.
''' </summary>
Public Class MgficTests

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own temp root and the folders a
    ''' to f never clash.
    ''' </summary>
    Private ReadOnly mRoot As String = Path.Combine(Path.GetTempPath(), "mgfic-" & Guid.NewGuid.ToString("N"))

    Private Function NewFolder(_Name As String) As String
        Dim folder As String = Path.Combine(mRoot, _Name)
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Function NewIcon(_Name As String) As String
        Dim iconPath As String = Path.Combine(mRoot, _Name)
        ' A blank 16x16 bitmap becomes an icon through its HICON and is saved as an .ico file; the
        ' stream closes before the path is used.
        Using bmp As New Bitmap(16, 16), stream As FileStream = File.Create(iconPath)
            Icon.FromHandle(bmp.GetHicon).Save(stream)
        End Using
        Return iconPath
    End Function

    Private Function RunMgfic(ParamArray _Args As String()) As Integer
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mgfic.exe")
        ' Arguments are joined with spaces, so a path with spaces must arrive quoted, as
        ' RunInstruction does; UseShellExecute False starts the exe directly, and a run past 30 s
        ' fails the test instead of hanging it.
        Using p As Process = Process.Start(New ProcessStartInfo(exe, String.Join(" ", _Args)) With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(30000), "mgfic did not exit")
            Return p.ExitCode
        End Using
    End Function

    Private Function RunInstruction(_Instruction As String) As Integer
        ' Each instruction goes into a fresh .txt file whose quoted path is mgfic's only argument.
        Dim file As String = Path.Combine(mRoot, Guid.NewGuid.ToString("N") & ".txt")
        IO.File.WriteAllText(file, _Instruction)
        Return RunMgfic("""" & file & """")
    End Function

    Private Shared Function IconOf(_Folder As String) As String
        Dim ini As String = IO.File.ReadAllText(Path.Combine(_Folder, "desktop.ini"))
        ' Splitting on CRLF or LF handles either line ending; Single fails when the ini has no
        ' IconResource line or several.
        Dim line As String = ini.Split({vbCrLf, vbLf}, StringSplitOptions.None).Single(Function(l) l.StartsWith("IconResource="))
        ' Replace strips every ",0", so "IconResource=old.ico,0" yields "old.ico".
        Return line.Substring("IconResource=".Length).Replace(",0", "")
    End Function

    <Fact>
    Public Sub FourPartFormCopiesTheIconWritesDesktopIniAndDeletesTheSource()
        Dim folder As String = NewFolder("a")
        Dim source As String = NewIcon("source.ico")
        Dim sourceBytes As Byte() = IO.File.ReadAllBytes(source)
        ' Four parts: target folder, source icon, False, and a final True that has the source
        ' deleted.
        Assert.Equal(0, RunInstruction(folder & "|" & source & "|False|True"))
        Dim ini As String = IO.File.ReadAllText(Path.Combine(folder, "desktop.ini"))
        Dim iconName As String = IconOf(folder)
        ' The copied icon is renamed to four digits and five two-digit groups joined by
        ' underscores.
        Assert.Matches("^\d{4}_\d\d_\d\d_\d\d_\d\d_\d\d\.ico$", iconName)
        ' The copy must match the source byte for byte; the bytes were read before the run because
        ' the source is then gone.
        Assert.Equal(sourceBytes, IO.File.ReadAllBytes(Path.Combine(folder, iconName)))
        Assert.Contains("[.ShellClassInfo]", ini)
        ' Environment.NewLine is used, so these lines must be written with the platform's line
        ' ending, in this order, with Mode and Vid empty.
        Assert.Contains("[ViewState]" & Environment.NewLine & "Mode=" & Environment.NewLine & "Vid=" & Environment.NewLine & "FolderType=Generic", ini)
        Assert.False(IO.File.Exists(source))
    End Sub

    <Fact>
    Public Sub WithoutTheDeleteFlagTheSourceIsKeptAndAnEarlierIconIsReplaced()
        Dim folder As String = NewFolder("b")
        IO.File.WriteAllText(Path.Combine(folder, "old.ico"), "old")
        ' A previous icon and a desktop.ini naming it are set up first; the run must delete
        ' old.ico and point IconResource at the new copy.
        IO.File.WriteAllText(Path.Combine(folder, "desktop.ini"), "[.ShellClassInfo]" & vbCrLf & "IconResource=old.ico,0" & vbCrLf)
        Dim source As String = NewIcon("kept.ico")
        Assert.Equal(0, RunInstruction(folder & "|" & source & "|False|False"))
        Assert.True(IO.File.Exists(source))
        Assert.False(IO.File.Exists(Path.Combine(folder, "old.ico")))
        Assert.Equal(IO.File.ReadAllBytes(source), IO.File.ReadAllBytes(Path.Combine(folder, IconOf(folder))))
    End Sub

    <Fact>
    Public Sub SevenPartFormRecordsPackCodesAndMokeupAndKeepsTheSource()
        Dim folder As String = NewFolder("c")
        Dim source As String = NewIcon("pack.ico")
        ' Seven parts: folder, source, False, pack name, two codes and a mokeup value; there is no
        ' delete flag, so the source stays.
        Assert.Equal(0, RunInstruction(folder & "|" & source & "|False|Animals|C1|C2|M3"))
        Dim ini As String = IO.File.ReadAllText(Path.Combine(folder, "desktop.ini"))
        ' The extra keys follow FolderType=Generic directly, in this order.
        Assert.Contains("FolderType=Generic" & Environment.NewLine & "Pack=Animals" & Environment.NewLine & "Code_1=C1" & Environment.NewLine & "Code_2=C2" & Environment.NewLine & "MOKEUP=M3", ini)
        Assert.True(IO.File.Exists(Path.Combine(folder, IconOf(folder))))
        Assert.True(IO.File.Exists(source))
    End Sub

    <Fact>
    Public Sub PathAloneRemovesDesktopIniAndItsIcon()
        Dim folder As String = NewFolder("d")
        Dim source As String = NewIcon("removed.ico")
        ' This first run only prepares an icon; its exit code is not checked.
        RunInstruction(folder & "|" & source & "|False|False")
        Dim iconName As String = IconOf(folder)
        ' Passing the folder alone removes desktop.ini and the icon it names.
        Assert.Equal(0, RunInstruction(folder))
        Assert.False(IO.File.Exists(Path.Combine(folder, "desktop.ini")))
        Assert.False(IO.File.Exists(Path.Combine(folder, iconName)))
    End Sub

    <Fact>
    Public Sub AnIconResourceOutsideTheFolderIsNotDeleted()
        Dim folder As String = NewFolder("e")
        Dim sharedIcon As String = NewIcon("shared.ico")
        ' ..\shared.ico resolves to the temp root, outside the folder, so only desktop.ini must
        ' go.
        IO.File.WriteAllText(Path.Combine(folder, "desktop.ini"), "[.ShellClassInfo]" & vbCrLf & "IconResource=..\shared.ico,0" & vbCrLf)
        Assert.Equal(0, RunInstruction(folder))
        Assert.False(IO.File.Exists(Path.Combine(folder, "desktop.ini")))
        Assert.True(IO.File.Exists(sharedIcon))
    End Sub

    <Fact>
    Public Sub NoArgumentExitsAtOnce()
        Dim watch As Stopwatch = Stopwatch.StartNew
        ' With no argument mgfic must return 0 well inside RunMgfic's 30 s limit.
        Assert.Equal(0, RunMgfic())
        Assert.True(watch.Elapsed.TotalSeconds < 10)
    End Sub

    <Fact>
    Public Sub MultiIconOverloadSavesTheFirstIconAsARealIco()
        Dim folder As String = NewFolder("f")
        Dim icons As New MultiIcon
        Using bmp As New Bitmap(32, 32)
            icons.Add(New SingleIcon(Icon.FromHandle(bmp.GetHicon)))
        End Using
        ' Calls the library directly with a MultiIcon instead of running the exe; the saved file
        ' must open as an Icon of width 32, so it is a genuine .ico.
        Codes.ChangeFolderIcon(folder, icons, False, "Pack1", "A", "B")
        Dim saved As New Icon(Path.Combine(folder, IconOf(folder)))
        Assert.Equal(32, saved.Width)
        Dim ini As String = IO.File.ReadAllText(Path.Combine(folder, "desktop.ini"))
        Assert.Contains("Pack=Pack1" & Environment.NewLine & "Code_1=A" & Environment.NewLine & "Code_2=B", ini)
    End Sub

End Class
