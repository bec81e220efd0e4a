Imports Paint
Imports TelvaLin.ColorPicker
Imports TelvaLin.Toolbox

''' <summary>
''' Points LocalApplicationData (XDG_DATA_HOME under Mono) at a folder of the tests' own before
''' AppDir is read, so 005 never writes into the user's data folder.
''' </summary>
Friend Module PaintDataFolder
    ''' <summary>
    ''' Module-level, so all tests in a run share one temp home, and the GUID keeps separate runs
    ''' apart.
    ''' </summary>
    Private ReadOnly mHome As String = Path.Combine(Path.GetTempPath(), "paint-" & Guid.NewGuid.ToString("N"))

    Friend Sub Use()
        ' Must run before AppDir is first read; the assert stops the test before any file is
        ' touched if AppDir still resolves elsewhere.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", mHome)
        Assert.StartsWith(mHome, AppDir)
    End Sub
End Module

''' <summary>
''' The recent-projects list as the product keeps it, written and read back through AppDir.
''' </summary>
Public Class PaintRecentTests

    ''' <summary>
    ''' xUnit runs the constructor before each test, so the redirect is in place for every test in
    ''' the class.
    ''' </summary>
    Public Sub New()
        PaintDataFolder.Use()
    End Sub

    <Fact>
    Public Sub FirstRunStartsTheListARepeatedPathMovesToTheFrontAndTenAreKept()
        ' Deleting the saved list makes this a first run, whatever earlier tests left behind.
        If IO.File.Exists(AppDir & "RecentProjects.xml") Then IO.File.Delete(AppDir & "RecentProjects.xml")
        Dim recent As New Recent
        ' Twelve paths, then p5 again: the newest come first, the repeated p5 moves to the front
        ' instead of appearing twice, and only ten stay, so p2 and p1 drop out.
        For i As Integer = 1 To 12
            recent.AddRecentItem("C:\p" & i)
        Next
        recent.AddRecentItem("C:\p5")
        recent.SaveRecent()
        ' A new Recent reads the saved file, so the order is checked after a round trip.
        Dim back As List(Of RecentItem) = New Recent().RecentItems
        Assert.Equal({"C:\p5", "C:\p12", "C:\p11", "C:\p10", "C:\p9", "C:\p8", "C:\p7", "C:\p6", "C:\p4", "C:\p3"}, back.Select(Function(r) r.Path))
        ' The date is stored as CStr(Date.Today), the current culture's short form.
        Assert.Equal(CStr(Date.Today), back(0).Date)
    End Sub

End Class

''' <summary>
''' Each table record stored, loaded by ID (settings also by title) and deleted.
''' </summary>
Public Class PaintRecordTests

    Public Sub New()
        PaintDataFolder.Use()
    End Sub

    <Fact>
    Public Sub ProjectRecord()
        Dim a As New tblProject_SingleItem With {.clmTitle = "a", .clmPath = "C:\a.tvp", .clmTag = "t", .clmPreview = {1, 2, 3}}
        a.Save()
        ' The ID constructor loads the stored row; every column, the preview bytes included, must
        ' round-trip.
        Dim back As New tblProject_SingleItem(a.ID)
        Assert.Equal({"a", "C:\a.tvp", "t"}, {back.clmTitle, back.clmPath, back.clmTag})
        Assert.Equal(New Byte() {1, 2, 3}, back.clmPreview)
        back.Delete()
        ' Loading a deleted ID gives a record whose ID is 0.
        Assert.Equal(0, New tblProject_SingleItem(a.ID).ID)
    End Sub

    <Fact>
    Public Sub SettingsRecordByIdAndTitleReplacedOnSaveAndNextFreeIdAfterADelete()
        Dim a As New tblSettings_SingleItem With {.clmTitle = "Zoom", .clmValue = "1"}
        Dim b As New tblSettings_SingleItem With {.clmTitle = "Grid", .clmValue = "on"}
        a.Save()
        b.Save()
        ' Two saves in a row take consecutive IDs.
        Assert.Equal(a.ID + 1, b.ID)
        ' Settings can also be loaded by title.
        Dim byTitle As New tblSettings_SingleItem("Zoom")
        Assert.Equal(a.ID, byTitle.ID)
        byTitle.clmValue = "2"
        ' Saving a loaded record rewrites its row at the same ID rather than adding one, as the
        ' next assert reads back.
        byTitle.Save()
        Assert.Equal({"Zoom", "2"}, {New tblSettings_SingleItem(a.ID).clmTitle, New tblSettings_SingleItem(a.ID).clmValue})
        a.Delete()
        ' Deleting a, which shares byTitle's row, removes the title, so the title lookup then
        ' gives ID 0.
        Assert.Equal(0, New tblSettings_SingleItem("Zoom").ID)
        Dim c As New tblSettings_SingleItem With {.clmTitle = "Theme"}
        c.Save()
        ' A new record takes the ID after b even though a's is free: with a and b at n and n+1, c
        ' gets n+2.
        Assert.Equal(b.ID + 1, c.ID)
        ' b's row is untouched by the update and the delete of the other row.
        Assert.Equal("on", New tblSettings_SingleItem(b.ID).clmValue)
    End Sub

    <Fact>
    Public Sub ShapesRecord()
        Dim a As New tblShapes_SingleItem With {.clmPack = "Basic", .clmTitle = "Star", .clmData = "M0 0", .clmSerialNo = "10", .clmPreview = {7}}
        a.Save()
        Dim back As New tblShapes_SingleItem(a.ID)
        Assert.Equal({"Basic", "Star", "M0 0", "10"}, {back.clmPack, back.clmTitle, back.clmData, back.clmSerialNo})
        Assert.Equal(New Byte() {7}, back.clmPreview)
        back.Delete()
        Assert.Equal(0, New tblShapes_SingleItem(a.ID).ID)
    End Sub

    <Fact>
    Public Sub SizesRecord()
        Dim a As New tblSizes_SingleItem With {.clmMedia = "Print", .clmTitle = "A4", .clmSizeW = 2480, .clmSizeH = 3508}
        a.Save()
        Dim back As New tblSizes_SingleItem(a.ID)
        ' Integer sizes are compared as text through CStr.
        Assert.Equal({"Print", "A4", "2480", "3508"}, {back.clmMedia, back.clmTitle, CStr(back.clmSizeW), CStr(back.clmSizeH)})
        back.Delete()
        Assert.Equal(0, New tblSizes_SingleItem(a.ID).ID)
    End Sub

    <Fact>
    Public Sub TemplateRecord()
        Dim a As New tblTemplate_SingleItem With {.clmTitle = "Card", .clmSizeW = 300, .clmSizeH = 200, .clmMedia = "Web", .clmProject = "<p/>", .clmSerialNo = "9", .clmPreview = {4, 5}}
        a.Save()
        Dim back As New tblTemplate_SingleItem(a.ID)
        Assert.Equal({"Card", "300", "200", "Web", "<p/>", "9"}, {back.clmTitle, CStr(back.clmSizeW), CStr(back.clmSizeH), back.clmMedia, back.clmProject, back.clmSerialNo})
        Assert.Equal(New Byte() {4, 5}, back.clmPreview)
        back.Delete()
        Assert.Equal(0, New tblTemplate_SingleItem(a.ID).ID)
    End Sub

End Class

''' <summary>
''' DisableParallelization keeps this collection from running beside any other collection's tests;
''' both modal-dialog classes join it.
''' </summary>
<CollectionDefinition("ColorDialog", DisableParallelization:=True)>
Public Class ColorDialogCollection
End Class

''' <summary>
''' 005's colour picker driven through its own controls on a shown form. Its colour dialog is
''' modal, so these run alone: beside other tests' windows Mono's message loop can stall.
''' </summary>
<Collection("ColorDialog")>
Public Class PaintColorPickerTests
    Implements IDisposable

    ''' <summary>
    ''' A new form and picker for each test; Dispose below disposes the form and the picker with it.
    ''' </summary>
    Private ReadOnly mForm As New Form
    Private ReadOnly mPicker As New ucColorPicker
    Private ReadOnly mRaised As New List(Of Color)

    Public Sub New()
        mForm.Controls.Add(mPicker)
        ' Shown so the picker's controls get handles before the dialog is opened from them.
        mForm.Show()
        AddHandler mPicker.ColorChanged, Sub(c) mRaised.Add(c)
    End Sub

    Private Function Part(Of T As Control)(_Name As String) As T
        ' Find searches all descendants; Single fails unless the name occurs once, and DirectCast
        ' throws on a different type.
        Return DirectCast(mPicker.Controls.Find(_Name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Picks _c in ecpColor as a user does: its colour dialog opens on _c and OK is pressed.
    ''' </summary>
    Private Sub Pick(_c As Color)
        Dim ecp As EyedropColorPicker = Part(Of EyedropColorPicker)("ecpColor")
        ecp.SelectedColor = _c
        ' A WinForms Timer ticks from the message loop the modal dialog runs, so it can answer the
        ' dialog while UpdateColor is still blocked in it; that is why it starts first.
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     ' Polls every 50 ms until a modal form is open, then stops so
                                     ' it answers only once.
                                     Dim dlg As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                     If dlg Is Nothing Then Return
                                     tmr.Stop()
                                     Dim ok As Button = dlg.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "OK")
                                     ' Clicks OK to accept the colour; if no OK button is found,
                                     ' Close dismisses the dialog instead.
                                     If ok IsNot Nothing Then ok.PerformClick() Else dlg.Close()
                                 End Sub
            tmr.Start()
            ecp.UpdateColor()
        End Using
    End Sub

    <Fact>
    Public Sub PickedColourSetsTheSwatchAndRaisesColorChangedUnlessLoading()
        Pick(Color.Red)
        Assert.Equal({Color.Red}, mRaised)
        Assert.Equal(Color.Red, mPicker.SelectedColor)
        ' The second pick, made while IsLoding is True, is expected to leave both the raised list
        ' and the swatch on Red.
        mPicker.IsLoding = True
        Pick(Color.Blue)
        Assert.Equal({Color.Red}, mRaised)
        Assert.Equal(Color.Red, mPicker.SelectedColor)
    End Sub

    <Fact>
    Public Sub WithTransparentCheckedSwatchAndEventCarryTransparentAndUncheckingBringsThePickBack()
        Dim transparent = Part(Of CheckBox)("chkTransparent")
        ' Checking the box alone is expected to set the swatch and raise one Transparent event.
        transparent.Checked = True
        Assert.Equal(Color.Transparent, mPicker.SelectedColor)
        Assert.Equal({Color.Transparent}, mRaised)
        Pick(Color.Green)
        Assert.Equal({Color.Transparent, Color.Transparent}, mRaised)
        Assert.Equal(Color.Transparent, mPicker.SelectedColor)
        ' Unchecking is expected to bring back the last pick, Green, and raise it.
        transparent.Checked = False
        Assert.Equal(Color.Green, mPicker.SelectedColor)
        Assert.Equal({Color.Transparent, Color.Transparent, Color.Green}, mRaised)
    End Sub

    <Fact>
    Public Sub SwatchClickRaisesItsColourAndMColorChangedRaisesNothing()
        mPicker.mColorChanged(Color.Olive)
        Assert.Empty(mRaised)
        Part(Of Button)("btnColor").PerformClick()
        Assert.Equal({Color.Olive}, mRaised)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mForm.Dispose()
    End Sub

End Class

''' <summary>
''' ShowDevMessage's message box, answered from a timer as a user would press a button. Modal too,
''' so it runs with the colour dialog tests.
''' </summary>
<Collection("ColorDialog")>
Public Class PaintDevMessageTests

    <Fact>
    Public Sub ShowDevMessageShowsTheTextAndReturnsTheButtonPressed()
        Dim shown As String = Nothing
        Using tmr As New Timer With {.Interval = 50}
            ' The tick records the box's caption and every child control's text in Controls order,
            ' joined with |, then presses No; Single throws unless there is exactly one No button.
            AddHandler tmr.Tick, Sub()
                                     Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                     If box Is Nothing Then Return
                                     tmr.Stop()
                                     shown = box.Text & "|" & String.Join("|", box.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                     box.Controls.OfType(Of Button).Single(Function(b) b.Text = "No").PerformClick()
                                 End Sub
            tmr.Start()
            ' ShowDevMessage blocks until the timer presses No and returns that result.
            Assert.Equal(DialogResult.No, ShowDevMessage("Dev", "Not yet", MessageBoxButtons.YesNo))
        End Using
        ' Checked after the call returns, by which time the tick has filled shown.
        Assert.Equal("Dev|Yes|No", shown)
    End Sub

End Class
