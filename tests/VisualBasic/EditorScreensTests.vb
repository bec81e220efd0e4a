Imports TelvaLin.Paint

''' <summary>
''' 004's editor screens as a program shows them: each is created, put in a form and shown, then
''' its designer's controls are looked up by name and by their place in the layout.
''' </summary>
Public Class EditorScreensTests

    ''' <summary>
    ''' The form takes the screen's size before the screen is docked to fill it, so the designer
    ''' layout keeps its size; DoEvents lets handle creation and layout run so positions are final
    ''' before the asserts. Disposing the returned form also disposes the screen.
    ''' </summary>
    Private Shared Function Shown(_Screen As Control) As Form
        Dim frm As New Form With {.ClientSize = _Screen.Size}
        _Screen.Dock = DockStyle.Fill
        frm.Controls.Add(_Screen)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Part(Of T As Control)(_Screen As Control, _Name As String) As T
        ' Find searches all descendants; Assert.Single fails on a missing or repeated name, and
        ' Assert.IsType demands the exact type, not a subclass.
        Return Assert.IsType(Of T)(Assert.Single(_Screen.Controls.Find(_Name, True)))
    End Function

    <Fact>
    Public Sub PaintShowsItsToolStripsCanvasLayersAndPropertyPanels()
        Dim screen As New TelvaLin.Paint.Paint
        Using Shown(screen)
            ' The border and simple-shape panels hold their own TableLayoutPanel1: take the screen's.
            Dim table = Assert.IsType(Of TableLayoutPanel)(screen.Controls("TableLayoutPanel1"))
            Dim canvas = Part(Of Canvas)(screen, "cvCanvas")
            ' Cell positions are (column, row): the canvas sits in column 1, row 2.
            Assert.Equal(New TableLayoutPanelCellPosition(1, 2), table.GetPositionFromControl(canvas))
            ' Checked after Shown so that layout has given the canvas a real size.
            Assert.True(canvas.Visible AndAlso canvas.Width > 0 AndAlso canvas.Height > 0)
            Assert.Equal(New TableLayoutPanelCellPosition(0, 0), table.GetPositionFromControl(Part(Of ToolStrip)(screen, "tsHome")))
            Assert.Equal(15, Part(Of ToolStrip)(screen, "tsHome").Items.Count)
            ' The layers list must be wired to this very canvas instance.
            Assert.Same(canvas, Part(Of LayerListBoxV2)(screen, "lstLayers").BaseCanvas)
            ' These lookups only assert that each panel exists once with its exact type.
            Part(Of ucTheme)(screen, "ucTemplates")
            Part(Of ucFonts)(screen, "ucT_Text")
            Part(Of ucBorder)(screen, "ucS_Border")
            Part(Of ucImage)(screen, "ucI_Image")
            Part(Of ucNormalShape)(screen, "ucNormalShape")
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarsShowsItsPropertyToolStripBesideTheCanvas()
        Dim screen As New Toolbars
        Using Shown(screen)
            Dim table = Part(Of TableLayoutPanel)(screen, "TableLayoutPanel1")
            Dim canvas = Part(Of Canvas)(screen, "cvCanvas")
            Dim tools = Part(Of ToolStrip)(screen, "tsTools")
            ' The property tool strip sits one column right of the canvas in the same row; the
            ' later Left check confirms it in laid-out pixels too.
            Assert.Equal(New TableLayoutPanelCellPosition(1, 2), table.GetPositionFromControl(canvas))
            Assert.Equal(New TableLayoutPanelCellPosition(2, 2), table.GetPositionFromControl(tools))
            Assert.True(tools.Left > canvas.Right)
            Assert.Equal(7, tools.Items.Count)
            ' Items 0 and 5 are asserted by exact type.
            Assert.IsType(Of ThemeToolStrip)(tools.Items(0))
            Assert.IsType(Of BorderToolStrip)(tools.Items(5))
            Assert.Same(canvas, Part(Of LayerListBoxV2)(screen, "lstLayers").BaseCanvas)
        End Using
    End Sub

    <Fact>
    Public Sub CanvasShowsItsScrollBarsAndOpensItsContextMenu()
        Dim canvas As New Canvas
        Using Shown(canvas)
            Assert.Single(canvas.Controls.OfType(Of HScrollBar))
            Assert.Single(canvas.Controls.OfType(Of VScrollBar))
            ' The canvas holds exactly one tool strip, with 7 items.
            Assert.Equal(7, Assert.Single(canvas.Controls.OfType(Of ToolStrip)).Items.Count)
            Dim menu As ContextMenuStrip = canvas.ContextMenuStrip
            Assert.Equal(20, menu.Items.Count)
            ' Items 12 and 13 must be submenus; DirectCast throws if either is a plain item.
            Assert.Equal(4, DirectCast(menu.Items(12), ToolStripMenuItem).DropDownItems.Count)
            Assert.Equal(10, DirectCast(menu.Items(13), ToolStripMenuItem).DropDownItems.Count)
            ' The hidden texts show their tokens.
            Assert.Equal("17266", menu.Items(0).Text)
            ' The point is relative to the canvas; DoEvents lets the menu open before Visible is
            ' checked, and Close hides it before the form is disposed.
            menu.Show(canvas, New Point(20, 20))
            Application.DoEvents()
            Assert.True(menu.Visible)
            menu.Close()
        End Using
    End Sub

End Class
