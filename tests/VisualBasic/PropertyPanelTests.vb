Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports TelvaLin.ColorPicker
Imports TelvaLin.Paint

''' <summary>
''' 004's property panels, colour picker, object list and speech balloon, each given the object it
''' edits and used through its own controls: a slider pressed, a number typed, a combo item picked,
''' a click.
''' </summary>
Public Class PropertyPanelTests

    ''' <summary>
    ''' Reaches non-public instance members: the panels' child controls, read as properties, and the
    ''' protected On* methods that WinForms calls when the user acts.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Function Part(Of T)(_Panel As Control, _Name As String) As T
        ' Looks the property up on the runtime type, so a subclass's own controls are found. A
        ' misspelt name makes GetProperty return Nothing, and the test then fails with a
        ' NullReferenceException instead of an assertion.
        Return _Panel.GetType().GetProperty(_Name, Hidden).GetValue(_Panel)
    End Function

    ''' <summary>A user's click, press or commit, as the control receives it.</summary>
    Private Shared Sub Raise(_Control As Control, _Method As String, Optional _e As EventArgs = Nothing)
        ' With no EventArgs passed, EventArgs.Empty is sent, which is what a plain click or commit
        ' carries. The handlers then run as if the user had acted.
        _Control.GetType().GetMethod(_Method, Hidden).Invoke(_Control, {If(_e, EventArgs.Empty)})
    End Sub

    Private Shared Sub Press(_Bar As gTrackBar, _X As Integer)
        ' Left button, one click, at height 2. The tests rely on a press at x = 0 landing on the
        ' bar's minimum and at x = Width landing on its maximum.
        Raise(_Bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, _X, 2, 0))
    End Sub

    ''' <summary>What the modal colour dialog leaves: the eyedrop picker's colour and its ColorChanged.</summary>
    Private Shared Sub Pick(_Picker As ucColorPicker, _Color As Color)
        ' The eyedrop control inside the picker holds the chosen colour. Setting it here stands
        ' for what the user leaves in the dialog.
        Dim ecp = Part(Of EyedropColorPicker)(_Picker, "ecpColor")
        ecp.SelectedColor = _Color
        ' VB keeps an event's handlers in a hidden field named after the event plus "Event".
        ' Invoking that delegate runs the picker's handler as the real event would. If nothing has
        ' subscribed, the field is Nothing and this line throws.
        DirectCast(GetType(EyedropColorPicker).GetField("ColorChangedEvent", Hidden).GetValue(ecp), [Delegate]).DynamicInvoke(ecp, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub FiltersShowsObjWritesMovesAndClampedTypedValuesBack()
        ' Radius 50 lies past the radius slider's end. Opacity is a fraction, shown as a
        ' percentage, so 0.29 appears as "29".
        Dim obj As New Annotater With {.Radius = 50, .StrokeWidth = 3, .Opacity = 0.29}
        Dim panel As New ucBorder With {.Obj = obj}
        Dim events As New List(Of String)
        AddHandler panel.BorderDetailsChanged, Sub(s, st) events.Add(s & "," & st)
        panel.SetProperties()
        Dim txtRadius = Part(Of TextBox)(panel, "txtRadius"), txtSize = Part(Of TextBox)(panel, "txtSize"), txtOpacity = Part(Of TextBox)(panel, "txtOpacity")
        ' A radius past the slider's end stays Obj's own and shows in its box.
        Assert.Equal({"50", "3", "29"}, {txtRadius.Text, txtSize.Text, txtOpacity.Text})
        ' The box keeps 50, but the slider stops at its end value of 20. Opacity 0.29 maps to 29.
        Assert.Equal({20, 29}, {Part(Of gTrackBar)(panel, "tbRadius").Value, Part(Of gTrackBar)(panel, "tbOpacity").Value})
        ' Showing values raises no BorderDetailsChanged and writes nothing back, so Obj keeps its
        ' 50 even though the slider reads 20.
        Assert.Empty(events)
        Assert.Equal({0.29, 50}, {obj.Opacity, obj.Radius})

        ' A value set in code stays quiet; the user's press goes to Obj.
        Dim tbSize = Part(Of gTrackBar)(panel, "tbSize")
        ' Assigning Value in code must not reach Obj; only a press counts as the user's change.
        tbSize.Value = 5
        Assert.Equal(3, obj.StrokeWidth)
        ' A press at the right end sets the maximum of 20. That value goes to StrokeWidth and into
        ' the text box.
        Press(tbSize, tbSize.Width)
        Assert.Equal(20, obj.StrokeWidth)
        Assert.Equal("20", txtSize.Text)
        ' The handler joins the event's two arguments with a comma, so the single press raised
        ' exactly one event.
        Assert.Equal({"True,False"}, events)

        ' Typed values are clamped before they reach Obj. "150" percent becomes 1.0, 20000 becomes
        ' the radius limit of 10000, and -3 becomes 0.
        txtOpacity.Text = ""
        txtOpacity.Text = "150"
        txtRadius.Text = "20000"
        txtSize.Text = "-3"
        Assert.Equal({1.0, 10000, 0}, {obj.Opacity, obj.Radius, obj.StrokeWidth})
        ' Four events in all, counting the earlier press, so not every one of these four edits
        ' raises BorderDetailsChanged.
        Assert.Equal(4, events.Count)
    End Sub

    <Fact>
    Public Sub FiltersCollapsesExpandsAndCancels()
        Dim panel As New ucFilters
        ' Counts are kept over the whole sequence, including SetProperties with no Obj and the
        ' cancel click.
        Dim changes = 0, closes = 0
        AddHandler panel.BorderDetailsChanged, Sub(s, st) changes += 1
        AddHandler panel.CloseMe, Sub() closes += 1
        ' With no Obj yet, showing the values changes nothing.
        panel.SetProperties()
        ' The first call collapses the panel to its 50-pixel header; the second restores the full
        ' 268-pixel height. Width stays 305 throughout.
        panel.ChangeState()
        Assert.Equal(New Size(305, 50), panel.Size)
        panel.ChangeState()
        Assert.Equal(New Size(305, 268), panel.Size)
        Raise(Part(Of Button)(panel, "btnCancel"), "OnClick")
        ' The cancel click raises CloseMe once. Two change events are counted over the whole run.
        Assert.Equal({2, 1}, {changes, closes})
    End Sub

    <Fact>
    Public Sub LineShapesShowsBorderPropertiesAndWritesEachPickBack()
        Dim obj As New Annotater
        ' StartLineCap is left unset, so it keeps the LineCap default, Flat.
        With obj.BorderProperties
            .BorderColor = Color.Red : .BorderTransparency = 0.25 : .BorderSize = 4
            .LineType = DashStyle.Dot : .EndLineCap = LineCap.ArrowAnchor
        End With
        Dim panel As New ucLineShapes With {.Obj = obj}
        ' Every control stands in the table, inside the panel.
        Dim table = Part(Of TableLayoutPanel)(panel, "TableLayoutPanel1")
        ' Each listed control must sit in the table and fit inside the panel. This catches a
        ' control left outside the layout or pushed past the panel's edge.
        For Each member In {"Label6", "Label1", "cpLineType", "CustomLabel3", "cpcColor", "Label2", "txtOpacity", "tbOpacity", "Label3", "txtSize", "tbSize", "cbcStartCap", "cbEndCap", "btnCancel", "Label5"}
            Dim child = Part(Of Control)(panel, member)
            Assert.Same(table, child.Parent)
            Dim bounds = child.Bounds
            ' Child bounds are in the table's coordinates. Offsetting by the table's location puts
            ' them in the panel's client coordinates.
            bounds.Offset(table.Location)
            Assert.True(panel.ClientRectangle.Contains(bounds), member & " " & bounds.ToString)
        Next
        Dim cpcColor = Part(Of ucColorPicker)(panel, "cpcColor"), tbOpacity = Part(Of gTrackBar)(panel, "tbOpacity"), tbSize = Part(Of gTrackBar)(panel, "tbSize")
        Dim cpLineType = Part(Of ComboBox)(panel, "cpLineType"), cbcStartCap = Part(Of ComboBox)(panel, "cbcStartCap"), cbEndCap = Part(Of ComboBox)(panel, "cbEndCap")
        Assert.Equal(Color.Red, cpcColor.SelectedColor)
        ' BorderTransparency 0.25 shows as 25 on the slider; BorderSize 4 shows as is.
        Assert.Equal({25, 4}, {tbOpacity.Value, tbSize.Value})
        Assert.Equal({DashStyle.Dot, LineCap.Flat, LineCap.ArrowAnchor}, {cpLineType.SelectedItem, cbcStartCap.SelectedItem, cbEndCap.SelectedItem})

        ' The second event argument names the changed property, so the list records the order of
        ' writes.
        Dim names As New List(Of String)
        AddHandler panel.BorderDetailsChanged, Sub(s, n) names.Add(n)
        cpLineType.SelectedIndex = cpLineType.Items.IndexOf(DashStyle.DashDot)
        cbcStartCap.SelectedIndex = cbcStartCap.Items.IndexOf(LineCap.RoundAnchor)
        cbEndCap.SelectedIndex = cbEndCap.Items.IndexOf(LineCap.Square)
        ' A press at the left end gives transparency 0. A press at the right end gives the size
        ' maximum of 40.
        Press(tbOpacity, 0)
        Press(tbSize, tbSize.Width)
        Pick(cpcColor, Color.Blue)
        With obj.BorderProperties
            Assert.Equal({DashStyle.DashDot, LineCap.RoundAnchor, LineCap.Square}, { .LineType, .StartLineCap, .EndLineCap})
            Assert.Equal({0.0, 40}, { .BorderTransparency, .BorderSize})
            Assert.Equal(Color.Blue, .BorderColor)
            ' Cancel clears the border colour, the fill colour and the picker's shown colour to
            ' Transparent.
            Raise(Part(Of Button)(panel, "btnCancel"), "OnClick")
            Assert.Equal({Color.Transparent, Color.Transparent, Color.Transparent}, { .BorderColor, .FillColor, cpcColor.SelectedColor})
        End With
        ' There is one name per pick, in pick order. Cancel then adds FillColor followed by
        ' BorderColor.
        Assert.Equal({"LineType", "StartLineCap", "EndLineCap", "BorderTransparency", "BorderSize", "BorderColor", "FillColor", "BorderColor"}, names)
    End Sub

    <Fact>
    Public Sub PolygonShapesShowsBorderPropertiesWritesChangesBackClearsAndCloses()
        ' In this panel Opacity is a whole number shown as typed, unlike the fraction used by the
        ' border panel.
        Dim props As New BorderProperties With {.BorderSize = 6, .Opacity = 3, .BorderColor = Color.Red, .FillColor = Color.Blue, .Shape = "Ellipse"}
        Dim panel As New ucNormalShape With {.BorderProperties = props}
        Dim changes = 0, closes = 0
        AddHandler panel.BorderDetailsChanged, Sub(s, e) changes += 1
        AddHandler panel.CloseMe, Sub(s, e) closes += 1
        panel.SetProperties()
        Dim tbOpacity = Part(Of gTrackBar)(panel, "tbOpacity"), tbSize = Part(Of gTrackBar)(panel, "tbSize")
        Dim cpcBorder = Part(Of ucColorPicker)(panel, "cpcBorder"), cpcFill = Part(Of ucColorPicker)(panel, "cpcFill"), shape = Part(Of ComboBox)(panel, "ComboBox1")
        Assert.Equal({"3", "6"}, {Part(Of TextBox)(panel, "txtOpacity").Text, Part(Of TextBox)(panel, "txtSize").Text})
        Assert.Equal({Color.Red, Color.Blue}, {cpcBorder.SelectedColor, cpcFill.SelectedColor})
        Assert.Equal("Ellipse", shape.SelectedItem)
        Assert.Equal(0, changes)

        Press(tbOpacity, tbOpacity.Width)
        Press(tbSize, 0)
        ' Index 2 of the shape combo is "Triangle", as the later assertion shows.
        shape.SelectedIndex = 2
        Pick(cpcFill, Color.Green)
        ' Right end of the opacity bar is 5; left end of the size bar is 1.
        Assert.Equal({5, 1}, {props.Opacity, props.BorderSize})
        Assert.Equal("Triangle", props.Shape)
        Assert.Equal({Color.Red, Color.Green}, {props.BorderColor, props.FillColor})
        ' One change each for the two presses, the shape pick and the fill pick. The border colour
        ' stays Red.
        Assert.Equal(4, changes)

        Raise(Part(Of Button)(panel, "btnCancel"), "OnClick")
        Assert.Equal({Color.Transparent, Color.Transparent}, {props.BorderColor, props.FillColor})
        ' Cancel clears both colours and raises one more change, but does not close the panel.
        Assert.Equal({5, 0}, {changes, closes})
        ' Closing comes from the Label6 click, not from cancel.
        Raise(Part(Of Label)(panel, "Label6"), "OnClick")
        Assert.Equal(1, closes)
    End Sub

    <Fact>
    Public Sub ColorPickerShowsThePickAndTheTransparentBranch()
        Dim obj As New Annotater With {.aColor = Color.Red}
        Dim picker As New ucColorPicker With {.aObject = obj}
        ' The eyedrop picker that the swatch opens is one of the picker's own controls.
        Assert.Same(picker, Part(Of EyedropColorPicker)(picker, "ecpColor").Parent)
        Dim sender As Object = Nothing, picked As ColorEventArgs = Nothing
        AddHandler picker.ColorChanged, Sub(s, e)
                                            sender = s
                                            picked = e
                                        End Sub
        ' The event is re-raised with the picker itself as sender, and the colour is carried in
        ' ColorEventArgs.
        Pick(picker, Color.Blue)
        Assert.Same(picker, sender)
        Assert.Equal({Color.Blue, Color.Blue}, {picked.Color, picker.SelectedColor})

        Dim transparent = Part(Of CheckBox)(picker, "chkTransparent")
        transparent.Checked = True
        Assert.Equal(Color.Transparent, picker.SelectedColor)
        ' Unchecking brings back Red, the object's aColor, so the Blue pick never wrote to the
        ' object.
        transparent.Checked = False
        Assert.Equal(Color.Red, picker.SelectedColor)
        ' mColorChanged writes both the object's colour and the shown colour.
        picker.mColorChanged(Color.Green)
        Assert.Equal({Color.Green, Color.Green}, {obj.aColor, picker.SelectedColor})
    End Sub

    <Fact>
    Public Sub FontDropDownClosesOnEscapeOrAClickOutsideButNotWhenFocusMoves()
        ' The drop-down type is not public. The True argument lets Activator use its non-public
        ' constructor.
        Using dropDown As ToolStripDropDown = Activator.CreateInstance(GetType(ucFonts).Assembly.GetType("FontPicker.FontDropDown"), True)
            dropDown.Items.Add("Tahoma")
            Dim cancels As New List(Of Boolean)
            AddHandler dropDown.Closing, Sub(s, e) cancels.Add(e.Cancel)
            dropDown.Show(0, 0)
            ' A focus change is cancelled in Closing, so the list stays open while focus moves.
            dropDown.Close(ToolStripDropDownCloseReason.AppFocusChange)
            Assert.True(dropDown.Visible)
            ' Escape closes the list.
            dropDown.Close(ToolStripDropDownCloseReason.Keyboard)
            Assert.False(dropDown.Visible)
            dropDown.Show(0, 0)
            ' A click elsewhere in the application also closes it.
            dropDown.Close(ToolStripDropDownCloseReason.AppClicked)
            Assert.False(dropDown.Visible)
            ' Closing fires once per Close call. Only the focus-change close is cancelled.
            Assert.Equal({True, False, False}, cancels)
        End Using
    End Sub

    <Fact>
    Public Sub ObjectsListsTheSvgFilesOfTheChosenFolderAndRaisesTheClickedPath()
        PaintDataFolder.Use()
        ' The GUID suffix keeps each run's folder apart, so leftovers from earlier runs never
        ' match.
        Dim name = "Shapes " & Guid.NewGuid().ToString("N")
        ' The name is joined with no separator, so AppDir must already end with one.
        Dim folder = TelvaLin.Toolbox.AppDir & name
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "\star.svg", "<svg/>")
        File.WriteAllText(folder & "\notes.txt", "")
        Try
            Using frm As New Form, panel As New ucObjects
                frm.Controls.Add(panel)
                frm.Show()
                Dim cbPath = Part(Of ComboBox)(panel, "cbPath"), lvItems = Part(Of ListView)(panel, "lvItems")
                Dim chosen As String = Nothing
                AddHandler panel.SvgFileSelected, Sub(s, e) chosen = e.FilePath
                ' The combo lists folder paths; the entry ending with the new folder's name is
                ' chosen. FindIndex gives -1 when no entry matches, which leaves nothing selected.
                cbPath.SelectedIndex = cbPath.Items.Cast(Of String).ToList().FindIndex(Function(f) f.EndsWith(name))
                ' Setting SelectedIndex in code does not raise SelectionChangeCommitted. The
                ' commit is raised directly so the panel loads the folder.
                Raise(cbPath, "OnSelectionChangeCommitted")
                ' Only the .svg file is listed; notes.txt is left out.
                Dim item = Assert.Single(lvItems.Items.Cast(Of ListViewItem))
                Assert.Equal("star.svg", item.Text)
                item.Selected = True
                Raise(lvItems, "OnClick")
                ' The raised path points to the real file, as its content read back shows.
                Assert.Equal("<svg/>", File.ReadAllText(chosen))

                ' A folder that does not exist empties the list without throwing.
                panel.LoadFiles(folder & "\missing")
                Assert.Empty(lvItems.Items)
            End Using
        Finally
            ' Deleting recursively removes the folder with both files even when an assertion
            ' fails.
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub SpeechBalloonFillsItsShapeAndDrawsBorderAndText()
        ' Each case gives the shape, the corner radius, and whether the point 4 pixels inside the
        ' bottom-right corner is filled.
        For Each c In {(BalloonShape.RoundedRectangle, 0, True), (BalloonShape.RoundedRectangle, 20, False), (BalloonShape.Ellipse, 0, False)}
            Using bmp As New Bitmap(100, 80), g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Dim balloon As New SpeechBalloon With {.Bounds = New Rectangle(10, 10, 80, 60), .Shape = c.Item1, .RectangleCornerRadius = c.Item2,
                    .FillColor = Color.Red, .BorderColor = Color.Blue, .BorderWidth = 3, .Text = "W", .TextColor = Color.Lime, .Font = New Font(FontFamily.GenericSansSerif, 20, FontStyle.Bold)}
                balloon.Draw(g)
                ' (70,50) lies inside every shape, so it shows the red fill.
                Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(70, 50).ToArgb())
                ' (5,5) lies outside the 10-to-90 by 10-to-70 bounds, so it stays white.
                Assert.Equal(Color.White.ToArgb(), bmp.GetPixel(5, 5).ToArgb())
                ' A square rectangle reaches its corner; a 20-pixel radius or an ellipse leaves
                ' (86,66) white.
                Assert.Equal(If(c.Item3, Color.Red, Color.White).ToArgb(), bmp.GetPixel(86, 66).ToArgb())
                ' (10,40) sits on the left edge at mid-height, where the 3-pixel blue border is
                ' drawn.
                Dim border = bmp.GetPixel(10, 40)
                Assert.True(border.B > 200 AndAlso border.R < 60, border.ToString)
                ' Searches x 10 to 49 and y 10 to 39 for a lime pixel from the "W". Its exact
                ' place is left to font metrics.
                Assert.Contains(Enumerable.Range(10, 40).SelectMany(Function(x) Enumerable.Range(10, 30).Select(Function(y) bmp.GetPixel(x, y))),
                                Function(p) p.G > 200 AndAlso p.R < 60 AndAlso p.B < 60)
            End Using
        Next
        ' A hidden border leaves no blue anywhere.
        Using bmp As New Bitmap(100, 80), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' The border is hidden and the text is empty, so only the red fill is drawn.
            Dim balloon As New SpeechBalloon With {.Bounds = New Rectangle(10, 10, 80, 60), .FillColor = Color.Red, .BorderColor = Color.Blue, .BorderWidth = 3, .BorderVisible = False, .Text = ""}
            balloon.Draw(g)
            ' Any pixel with more blue than red would be border; white and red both give zero such
            ' pixels.
            Assert.Equal(0, Enumerable.Range(0, 100).SelectMany(Function(x) Enumerable.Range(0, 80).Select(Function(y) bmp.GetPixel(x, y))).Count(Function(p) p.B > p.R))
        End Using
    End Sub

End Class
