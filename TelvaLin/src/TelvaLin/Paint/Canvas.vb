Namespace TelvaLin.Paint
Partial Public Class Canvas
    Inherits UserControl

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the whole child-control tree through InitializeComponent, so each WithEvents field
    ''' below is Nothing until this returns; the control ends up double buffered, white, and uses
    ''' cmsMenu as its right-click menu.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base UserControl still disposes its handle and children even
        ' if disposing the component container throws.
        Try
            ' Managed cleanup runs only when disposing is True and the container exists; cmsMenu
            ' was created with that container, so it is released here.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Docked to the bottom and 17 pixels high, so at the 543 by 394 design size it sits at y = 394
    ''' - 17 = 377 across the full width.
    ''' </summary>
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    ''' <summary>
    ''' Docked right at x = 543 - 17 = 526 and only 377 high, so it stops above the horizontal bar
    ''' rather than overlapping that corner.
    ''' </summary>
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ShortcutKeys also binds this item to Ctrl+Z, and the Redo item below to Ctrl+Y.
    ''' </summary>
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Starts with Visible set to False, so it shows in the menu only if code turns it on.
    ''' </summary>
    Friend WithEvents EditShapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplicateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Holds the four ordering items as a submenu; send backward and bring forward are bound to
    ''' Control with the open and close bracket keys.
    ''' </summary>
    Friend WithEvents OrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendToBackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendBackwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BringForewardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BringToFrontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignBottomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlignCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignCenterYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlignWidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignHeightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AspectRatioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveCoverToFrontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyCoverTransparencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveCoverTransparencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Created with Visible set to False, so its undo, redo and four ordering buttons stay hidden
    ''' unless code shows the strip; the same commands remain in cmsMenu.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSendToBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSendBackward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBringForward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBringToFront As System.Windows.Forms.ToolStripButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Canvas))
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditShapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuplicateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendToBackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendBackwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BringForewardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BringToFrontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignBottomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlignCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignCenterYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlignWidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignHeightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AspectRatioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveCoverToFrontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplyCoverTransparencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveCoverTransparencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnUndo = New System.Windows.Forms.ToolStripButton()
        Me.btnRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSendToBack = New System.Windows.Forms.ToolStripButton()
        Me.btnSendBackward = New System.Windows.Forms.ToolStripButton()
        Me.btnBringForward = New System.Windows.Forms.ToolStripButton()
        Me.btnBringToFront = New System.Windows.Forms.ToolStripButton()
        Me.cmsMenu.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HScrollBar1.Location = New System.Drawing.Point(0, 377)
        Me.HScrollBar1.Name = StringResources.GetString(17048)
        Me.HScrollBar1.Size = New System.Drawing.Size(543, 17)
        Me.HScrollBar1.TabIndex = 0
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.VScrollBar1.Location = New System.Drawing.Point(526, 0)
        Me.VScrollBar1.Name = StringResources.GetString(17074)
        Me.VScrollBar1.Size = New System.Drawing.Size(17, 377)
        Me.VScrollBar1.TabIndex = 1
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewTextToolStripMenuItem, Me.AddNewImageToolStripMenuItem, Me.SelectToolStripMenuItem, Me.ClearSelectionToolStripMenuItem, Me.ToolStripMenuItem1, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.EditTextToolStripMenuItem, Me.EditShapeToolStripMenuItem, Me.ChangeImageToolStripMenuItem, Me.DuplicateToolStripMenuItem, Me.ToolStripMenuItem2, Me.OrderToolStripMenuItem, Me.AlignSelectionToolStripMenuItem, Me.AspectRatioToolStripMenuItem, Me.MoveCoverToFrontToolStripMenuItem, Me.ApplyCoverTransparencyToolStripMenuItem, Me.RemoveCoverTransparencyToolStripMenuItem, Me.ToolStripMenuItem3, Me.DeleteToolStripMenuItem})
        Me.cmsMenu.Name = StringResources.GetString(17100)
        Me.cmsMenu.Size = New System.Drawing.Size(279, 418)
        '
        'AddNewTextToolStripMenuItem
        '
        Me.AddNewTextToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(17138)), System.Drawing.Image)
        Me.AddNewTextToolStripMenuItem.Name = StringResources.GetString(17208)
        Me.AddNewTextToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.AddNewTextToolStripMenuItem.Text = StringResources.GetString(17266)
        '
        'AddNewImageToolStripMenuItem
        '
        Me.AddNewImageToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(17294)), System.Drawing.Image)
        Me.AddNewImageToolStripMenuItem.Name = StringResources.GetString(17366)
        Me.AddNewImageToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.AddNewImageToolStripMenuItem.Text = StringResources.GetString(17426)
        '
        'SelectToolStripMenuItem
        '
        Me.SelectToolStripMenuItem.Image = PaintIconResources.IconResources.checked_checkbox_16px
        Me.SelectToolStripMenuItem.Name = StringResources.GetString(17456)
        Me.SelectToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.SelectToolStripMenuItem.Text = StringResources.GetString(16788)
        '
        'ClearSelectionToolStripMenuItem
        '
        Me.ClearSelectionToolStripMenuItem.Image = PaintIconResources.IconResources.broom_16px
        Me.ClearSelectionToolStripMenuItem.Name = StringResources.GetString(17506)
        Me.ClearSelectionToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ClearSelectionToolStripMenuItem.Text = StringResources.GetString(17572)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = StringResources.GetString(17606)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(275, 6)
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(17646)), System.Drawing.Image)
        Me.UndoToolStripMenuItem.Name = StringResources.GetString(17704)
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.UndoToolStripMenuItem.Text = StringResources.GetString(4388)
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(17750)), System.Drawing.Image)
        Me.RedoToolStripMenuItem.Name = StringResources.GetString(17808)
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.RedoToolStripMenuItem.Text = StringResources.GetString(4448)
        '
        'EditTextToolStripMenuItem
        '
        Me.EditTextToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(17854)), System.Drawing.Image)
        Me.EditTextToolStripMenuItem.Name = StringResources.GetString(17920)
        Me.EditTextToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.EditTextToolStripMenuItem.Text = StringResources.GetString(5196)
        '
        'EditShapeToolStripMenuItem
        '
        Me.EditShapeToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(17974)), System.Drawing.Image)
        Me.EditShapeToolStripMenuItem.Name = StringResources.GetString(18042)
        Me.EditShapeToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.EditShapeToolStripMenuItem.Text = StringResources.GetString(8202)
        Me.EditShapeToolStripMenuItem.Visible = False
        '
        'ChangeImageToolStripMenuItem
        '
        Me.ChangeImageToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(18098)), System.Drawing.Image)
        Me.ChangeImageToolStripMenuItem.Name = StringResources.GetString(18170)
        Me.ChangeImageToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ChangeImageToolStripMenuItem.Text = StringResources.GetString(18230)
        '
        'DuplicateToolStripMenuItem
        '
        Me.DuplicateToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(18258)), System.Drawing.Image)
        Me.DuplicateToolStripMenuItem.Name = StringResources.GetString(18326)
        Me.DuplicateToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.DuplicateToolStripMenuItem.Text = StringResources.GetString(4968)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = StringResources.GetString(18382)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(275, 6)
        '
        'OrderToolStripMenuItem
        '
        Me.OrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendToBackToolStripMenuItem, Me.SendBackwardToolStripMenuItem, Me.BringForewardToolStripMenuItem, Me.BringToFrontToolStripMenuItem})
        Me.OrderToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(18422)), System.Drawing.Image)
        Me.OrderToolStripMenuItem.Name = StringResources.GetString(18482)
        Me.OrderToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.OrderToolStripMenuItem.Text = StringResources.GetString(18530)
        '
        'SendToBackToolStripMenuItem
        '
        Me.SendToBackToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(18554)), System.Drawing.Image)
        Me.SendToBackToolStripMenuItem.Name = StringResources.GetString(18624)
        Me.SendToBackToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SendToBackToolStripMenuItem.Text = StringResources.GetString(6422)
        '
        'SendBackwardToolStripMenuItem
        '
        Me.SendBackwardToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(18682)), System.Drawing.Image)
        Me.SendBackwardToolStripMenuItem.Name = StringResources.GetString(18756)
        Me.SendBackwardToolStripMenuItem.ShortcutKeyDisplayString = StringResources.GetString(18818)
        Me.SendBackwardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.OemOpenBrackets), System.Windows.Forms.Keys)
        Me.SendBackwardToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SendBackwardToolStripMenuItem.Text = StringResources.GetString(18834)
        '
        'BringForewardToolStripMenuItem
        '
        Me.BringForewardToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(18864)), System.Drawing.Image)
        Me.BringForewardToolStripMenuItem.Name = StringResources.GetString(18940)
        Me.BringForewardToolStripMenuItem.ShortcutKeyDisplayString = StringResources.GetString(19004)
        Me.BringForewardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.OemCloseBrackets), System.Windows.Forms.Keys)
        Me.BringForewardToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.BringForewardToolStripMenuItem.Text = StringResources.GetString(19020)
        '
        'BringToFrontToolStripMenuItem
        '
        Me.BringToFrontToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(19050)), System.Drawing.Image)
        Me.BringToFrontToolStripMenuItem.Name = StringResources.GetString(19124)
        Me.BringToFrontToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.BringToFrontToolStripMenuItem.Text = StringResources.GetString(6530)
        '
        'AlignSelectionToolStripMenuItem
        '
        Me.AlignSelectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlignXToolStripMenuItem, Me.AlignRightToolStripMenuItem, Me.AlignYToolStripMenuItem, Me.AlignBottomToolStripMenuItem, Me.ToolStripMenuItem5, Me.AlignCenterToolStripMenuItem, Me.AlignCenterYToolStripMenuItem, Me.ToolStripMenuItem4, Me.AlignWidthToolStripMenuItem, Me.AlignHeightToolStripMenuItem})
        Me.AlignSelectionToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(19186)), System.Drawing.Image)
        Me.AlignSelectionToolStripMenuItem.Name = StringResources.GetString(19264)
        Me.AlignSelectionToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.AlignSelectionToolStripMenuItem.Text = StringResources.GetString(19330)
        '
        'AlignXToolStripMenuItem
        '
        Me.AlignXToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(19364)), System.Drawing.Image)
        Me.AlignXToolStripMenuItem.Name = StringResources.GetString(19426)
        Me.AlignXToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignXToolStripMenuItem.Text = StringResources.GetString(6778)
        '
        'AlignRightToolStripMenuItem
        '
        Me.AlignRightToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(19476)), System.Drawing.Image)
        Me.AlignRightToolStripMenuItem.Name = StringResources.GetString(19546)
        Me.AlignRightToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignRightToolStripMenuItem.Text = StringResources.GetString(6854)
        '
        'AlignYToolStripMenuItem
        '
        Me.AlignYToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(19604)), System.Drawing.Image)
        Me.AlignYToolStripMenuItem.Name = StringResources.GetString(19666)
        Me.AlignYToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignYToolStripMenuItem.Text = StringResources.GetString(6924)
        '
        'AlignBottomToolStripMenuItem
        '
        Me.AlignBottomToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(19716)), System.Drawing.Image)
        Me.AlignBottomToolStripMenuItem.Name = StringResources.GetString(19788)
        Me.AlignBottomToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignBottomToolStripMenuItem.Text = StringResources.GetString(7002)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = StringResources.GetString(19848)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(177, 6)
        '
        'AlignCenterToolStripMenuItem
        '
        Me.AlignCenterToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(19888)), System.Drawing.Image)
        Me.AlignCenterToolStripMenuItem.Name = StringResources.GetString(19960)
        Me.AlignCenterToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignCenterToolStripMenuItem.Text = StringResources.GetString(20020)
        '
        'AlignCenterYToolStripMenuItem
        '
        Me.AlignCenterYToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(20056)), System.Drawing.Image)
        Me.AlignCenterYToolStripMenuItem.Name = StringResources.GetString(20130)
        Me.AlignCenterYToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignCenterYToolStripMenuItem.Text = StringResources.GetString(20192)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = StringResources.GetString(20228)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(177, 6)
        '
        'AlignWidthToolStripMenuItem
        '
        Me.AlignWidthToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(20268)), System.Drawing.Image)
        Me.AlignWidthToolStripMenuItem.Name = StringResources.GetString(20338)
        Me.AlignWidthToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignWidthToolStripMenuItem.Text = StringResources.GetString(7322)
        '
        'AlignHeightToolStripMenuItem
        '
        Me.AlignHeightToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(20396)), System.Drawing.Image)
        Me.AlignHeightToolStripMenuItem.Name = StringResources.GetString(20468)
        Me.AlignHeightToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AlignHeightToolStripMenuItem.Text = StringResources.GetString(7432)
        '
        'AspectRatioToolStripMenuItem
        '
        Me.AspectRatioToolStripMenuItem.Name = StringResources.GetString(20528)
        Me.AspectRatioToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.AspectRatioToolStripMenuItem.Text = StringResources.GetString(20588)
        '
        'MoveCoverToFrontToolStripMenuItem
        '
        Me.MoveCoverToFrontToolStripMenuItem.Image = PaintIconResources.IconResources.magazine_16px
        Me.MoveCoverToFrontToolStripMenuItem.Name = StringResources.GetString(20616)
        Me.MoveCoverToFrontToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.MoveCoverToFrontToolStripMenuItem.Text = StringResources.GetString(20686)
        '
        'ApplyCoverTransparencyToolStripMenuItem
        '
        Me.ApplyCoverTransparencyToolStripMenuItem.Image = PaintIconResources.IconResources.opacity_16px
        Me.ApplyCoverTransparencyToolStripMenuItem.Name = StringResources.GetString(20750)
        Me.ApplyCoverTransparencyToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ApplyCoverTransparencyToolStripMenuItem.Text = StringResources.GetString(20832)
        '
        'RemoveCoverTransparencyToolStripMenuItem
        '
        Me.RemoveCoverTransparencyToolStripMenuItem.Image = PaintIconResources.IconResources.opacity_16px
        Me.RemoveCoverTransparencyToolStripMenuItem.Name = StringResources.GetString(20906)
        Me.RemoveCoverTransparencyToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.RemoveCoverTransparencyToolStripMenuItem.Text = StringResources.GetString(20990)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = StringResources.GetString(21066)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(275, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject(StringResources.GetString(21106)), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = StringResources.GetString(21168)
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.DeleteToolStripMenuItem.Text = StringResources.GetString(21218)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator1, Me.btnSendToBack, Me.btnSendBackward, Me.btnBringForward, Me.btnBringToFront})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = StringResources.GetString(21234)
        Me.ToolStrip1.Size = New System.Drawing.Size(543, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = StringResources.GetString(21234)
        Me.ToolStrip1.Visible = False
        '
        'btnUndo
        '
        Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndo.Image = CType(resources.GetObject(StringResources.GetString(4340)), System.Drawing.Image)
        Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndo.Name = StringResources.GetString(4370)
        Me.btnUndo.Size = New System.Drawing.Size(23, 22)
        Me.btnUndo.Text = StringResources.GetString(4388)
        Me.btnUndo.ToolTipText = StringResources.GetString(21258)
        '
        'btnRedo
        '
        Me.btnRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRedo.Image = CType(resources.GetObject(StringResources.GetString(4400)), System.Drawing.Image)
        Me.btnRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRedo.Name = StringResources.GetString(4430)
        Me.btnRedo.Size = New System.Drawing.Size(23, 22)
        Me.btnRedo.Text = StringResources.GetString(4448)
        Me.btnRedo.ToolTipText = StringResources.GetString(21292)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = StringResources.GetString(4680)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnSendToBack
        '
        Me.btnSendToBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSendToBack.Image = CType(resources.GetObject(StringResources.GetString(6350)), System.Drawing.Image)
        Me.btnSendToBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSendToBack.Name = StringResources.GetString(6392)
        Me.btnSendToBack.Size = New System.Drawing.Size(23, 22)
        Me.btnSendToBack.Text = StringResources.GetString(21326)
        '
        'btnSendBackward
        '
        Me.btnSendBackward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSendBackward.Image = CType(resources.GetObject(StringResources.GetString(21354)), System.Drawing.Image)
        Me.btnSendBackward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSendBackward.Name = StringResources.GetString(21400)
        Me.btnSendBackward.Size = New System.Drawing.Size(23, 22)
        Me.btnSendBackward.Text = StringResources.GetString(21434)
        '
        'btnBringForward
        '
        Me.btnBringForward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBringForward.Image = CType(resources.GetObject(StringResources.GetString(21464)), System.Drawing.Image)
        Me.btnBringForward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBringForward.Name = StringResources.GetString(21510)
        Me.btnBringForward.Size = New System.Drawing.Size(23, 22)
        Me.btnBringForward.Text = StringResources.GetString(21544)
        '
        'btnBringToFront
        '
        Me.btnBringToFront.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBringToFront.Image = CType(resources.GetObject(StringResources.GetString(6450)), System.Drawing.Image)
        Me.btnBringToFront.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBringToFront.Name = StringResources.GetString(6496)
        Me.btnBringToFront.Size = New System.Drawing.Size(23, 22)
        Me.btnBringToFront.Text = StringResources.GetString(21574)
        '
        'Canvas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip = Me.cmsMenu
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DoubleBuffered = True
        Me.Name = StringResources.GetString(21606)
        Me.Size = New System.Drawing.Size(543, 394)
        Me.cmsMenu.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    ''' <summary>
    ''' These are auto-properties with no initializers, so each Allow flag starts False, ZoomFactor
    ''' starts at 0, and Image, AnnotatedImage and CurrgAnnotater start as Nothing until a caller
    ''' assigns them.
    ''' </summary>
    Public Property AllowAddElements As Boolean
    Public Property AllowClearSelection As Boolean
    Public Property AllowDelete As Boolean
    Public Property AllowOrder As Boolean
    Public Property AnnotatedImage As System.Drawing.Image
    Public Property BaseColor As String
    Public Property CurrgAnnotater As Annotater
    Public Property CustomBackColor As String
    Public Property CustomColor As Boolean
    ''' <summary>
    ''' Both lists start as Nothing, so a caller must assign a List before adding entries, or a
    ''' NullReferenceException follows.
    ''' </summary>
    Public Property DeletedList As System.Collections.Generic.List(Of String)
    Public Property HistoryList As System.Collections.Generic.List(Of String)
    Public Property Image As System.Drawing.Image
    Public Property MakingChange As Boolean
    Public Property ProjectMode As Enums.ProjectModes
    Public Property SkipHistory As Boolean
    Public Property Template As String
    Public Property ZoomFactor As Double

End Class

End Namespace
