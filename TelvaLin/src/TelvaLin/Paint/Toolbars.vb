Imports System.ComponentModel

Namespace TelvaLin.Paint
Partial Public Class Toolbars
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Constructor: InitializeComponent must run before any field such as cvCanvas, lstLayers or
    ''' txtZoom is used, because every WithEvents field below stays Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        ' Base construction comes first because InitializeComponent then adds TableLayoutPanel1 to
        ' Me.Controls and sets Size and font scaling on this base control.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base UserControl still disposes its child controls even if
        ' disposing the component container throws.
        Try
            ' Managed components are released only when disposing is True; on the finalizer path
            ' it is False. _components stays Nothing if construction failed before
            ' InitializeComponent assigned it, hence the check.
            If disposing AndAlso _components IsNot Nothing Then
                ' InitializeComponent creates this container but registers nothing in it, so the
                ' toolbar items and controls are not released here.
                _components.Dispose()
            End If
        Finally
            ' Base Dispose tears down the control tree, which includes TableLayoutPanel1 and every
            ' strip, the canvas and the layer list inside it.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Toolbars))
        Dim ThemeProperties1 As TelvaLin.Paint.ThemeProperties = New TelvaLin.Paint.ThemeProperties()
        Dim FontProperties1 As TelvaLin.Paint.FontProperties = New TelvaLin.Paint.FontProperties()
        Dim ImageProperties1 As TelvaLin.Paint.ImageProperties = New TelvaLin.Paint.ImageProperties()
        Dim BackgroundProperties1 As TelvaLin.Paint.BackgroundProperties = New TelvaLin.Paint.BackgroundProperties()
        Dim MaskProperties1 As TelvaLin.Paint.MaskProperties = New TelvaLin.Paint.MaskProperties()
        Dim BorderProperties1 As TelvaLin.Paint.BorderProperties = New TelvaLin.Paint.BorderProperties()
        Me.tsHome = New System.Windows.Forms.ToolStrip()
        Me.btnNewImage = New System.Windows.Forms.ToolStripButton()
        Me.btnOpenImage = New System.Windows.Forms.ToolStripButton()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnUndo = New System.Windows.Forms.ToolStripButton()
        Me.btnRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAddText = New System.Windows.Forms.ToolStripButton()
        Me.btnAddImage = New System.Windows.Forms.ToolStripButton()
        Me.btnAddShape = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDeleteSelectedLayers = New System.Windows.Forms.ToolStripButton()
        Me.btnDuplicateLayer = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteAllLayers = New System.Windows.Forms.ToolStripButton()
        Me.btnTextEdit = New System.Windows.Forms.ToolStripButton()
        Me.tbZoom = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.txtZoom = New TelvaLin.Paint.ToolStripTrackBar()
        Me.btnFit = New System.Windows.Forms.ToolStripButton()
        Me.btn100p = New System.Windows.Forms.ToolStripButton()
        Me.btn075p = New System.Windows.Forms.ToolStripButton()
        Me.btn050p = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.txtX = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.txtY = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblPath = New System.Windows.Forms.ToolStripLabel()
        Me.tsOrder = New System.Windows.Forms.ToolStrip()
        Me.btnSendToBack = New System.Windows.Forms.ToolStripButton()
        Me.btnBringToFront = New System.Windows.Forms.ToolStripButton()
        Me.btnBackward = New System.Windows.Forms.ToolStripButton()
        Me.btnForeward = New System.Windows.Forms.ToolStripButton()
        Me.btnLeft = New System.Windows.Forms.ToolStripButton()
        Me.btnRight = New System.Windows.Forms.ToolStripButton()
        Me.btnTop = New System.Windows.Forms.ToolStripButton()
        Me.btnBottom = New System.Windows.Forms.ToolStripButton()
        Me.btnMiddX = New System.Windows.Forms.ToolStripButton()
        Me.btnMiddY = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.tsGeneral = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.txtAngle = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.txtX_ = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.txtY_ = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.txtWidth = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.txtHeight = New System.Windows.Forms.ToolStripTextBox()
        Me.btnKeepRatio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEditSvg = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tsTools = New System.Windows.Forms.ToolStrip()
        Me.btnTemplate = New TelvaLin.Paint.ThemeToolStrip()
        Me.btnFontDetails = New TelvaLin.Paint.FontToolStrip()
        Me.btnImageDetails = New TelvaLin.Paint.ImageToolStrip()
        Me.btnBackgroundDetails = New TelvaLin.Paint.BackgroundToolStrip()
        Me.btnMaskDetails = New TelvaLin.Paint.MaskToolStrip()
        Me.btnBorderDetails = New TelvaLin.Paint.BorderToolStrip()
        Me.btnEditShape = New System.Windows.Forms.ToolStripButton()
        Me.lstLayers = New TelvaLin.Paint.LayerListBoxV2()
        Me.cvCanvas = New TelvaLin.Paint.Canvas()
        Me.lblText = New TelvaLin.Paint.CustomLabel()
        Me.tsObjects = New System.Windows.Forms.ToolStrip()
        Me.btnLine = New System.Windows.Forms.ToolStripButton()
        Me.btnCloudeOne = New System.Windows.Forms.ToolStripButton()
        Me.btnCloudeTwo = New System.Windows.Forms.ToolStripButton()
        Me.btnCloudeThree = New System.Windows.Forms.ToolStripButton()
        Me.btnRect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.btnRoundRect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.btnHexa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.btnPenta = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.btnTriangle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.btnEllipse = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.btnCircle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton()
        Me.tsHome.SuspendLayout()
        Me.tbZoom.SuspendLayout()
        Me.tsOrder.SuspendLayout()
        Me.tsGeneral.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tsTools.SuspendLayout()
        Me.tsObjects.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsHome
        '
        Me.tsHome.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.tsHome, 3)
        Me.tsHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsHome.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsHome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewImage, Me.btnOpenImage, Me.btnSave, Me.btnSaveAs, Me.ToolStripSeparator2, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator6, Me.btnAddText, Me.btnAddImage, Me.btnAddShape, Me.ToolStripSeparator1, Me.btnDeleteSelectedLayers, Me.btnDuplicateLayer, Me.btnDeleteAllLayers})
        Me.tsHome.Location = New System.Drawing.Point(3, 3)
        Me.tsHome.Margin = New System.Windows.Forms.Padding(1)
        Me.tsHome.Name = "tsHome"
        Me.tsHome.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsHome.Size = New System.Drawing.Size(923, 26)
        Me.tsHome.TabIndex = 0
        Me.tsHome.Text = "ToolStrip1"
        '
        'btnNewImage
        '
        Me.btnNewImage.Image = CType(resources.GetObject("btnNewImage.Image"), System.Drawing.Image)
        Me.btnNewImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewImage.Name = "btnNewImage"
        Me.btnNewImage.Size = New System.Drawing.Size(51, 23)
        Me.btnNewImage.Text = "&New"
        '
        'btnOpenImage
        '
        Me.btnOpenImage.Image = CType(resources.GetObject("btnOpenImage.Image"), System.Drawing.Image)
        Me.btnOpenImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpenImage.Name = "btnOpenImage"
        Me.btnOpenImage.Size = New System.Drawing.Size(56, 23)
        Me.btnOpenImage.Text = "&Open"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(51, 23)
        Me.btnSave.Text = "Save"
        '
        'btnSaveAs
        '
        Me.btnSaveAs.Image = CType(resources.GetObject("btnSaveAs.Image"), System.Drawing.Image)
        Me.btnSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.Size = New System.Drawing.Size(77, 23)
        Me.btnSaveAs.Text = "SaveAs"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'btnUndo
        '
        Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndo.Image = CType(resources.GetObject("btnUndo.Image"), System.Drawing.Image)
        Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(23, 23)
        Me.btnUndo.Text = "t"
        '
        'btnRedo
        '
        Me.btnRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRedo.Image = CType(resources.GetObject("btnRedo.Image"), System.Drawing.Image)
        Me.btnRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(23, 23)
        Me.btnRedo.Text = "d"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 26)
        '
        'btnAddText
        '
        Me.btnAddText.Image = Global.PaintIconResources.IconResources.rename_16px
        Me.btnAddText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddText.Name = "btnAddText"
        Me.btnAddText.Size = New System.Drawing.Size(73, 23)
        Me.btnAddText.Text = "Add Text"
        '
        'btnAddImage
        '
        Me.btnAddImage.Image = Global.PaintIconResources.IconResources.picture_16px
        Me.btnAddImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddImage.Name = "btnAddImage"
        Me.btnAddImage.Size = New System.Drawing.Size(85, 23)
        Me.btnAddImage.Text = "Add Image"
        '
        'btnAddShape
        '
        Me.btnAddShape.Image = CType(resources.GetObject("btnAddShape.Image"), System.Drawing.Image)
        Me.btnAddShape.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddShape.Name = "btnAddShape"
        Me.btnAddShape.Size = New System.Drawing.Size(84, 23)
        Me.btnAddShape.Text = "Add Shape"
        Me.btnAddShape.ToolTipText = "Add Shape"
        Me.btnAddShape.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 26)
        '
        'btnDeleteSelectedLayers
        '
        Me.btnDeleteSelectedLayers.Image = CType(resources.GetObject("btnDeleteSelectedLayers.Image"), System.Drawing.Image)
        Me.btnDeleteSelectedLayers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteSelectedLayers.Name = "btnDeleteSelectedLayers"
        Me.btnDeleteSelectedLayers.Size = New System.Drawing.Size(138, 23)
        Me.btnDeleteSelectedLayers.Text = "Delete Selected Objs"
        '
        'btnDuplicateLayer
        '
        Me.btnDuplicateLayer.Image = CType(resources.GetObject("btnDuplicateLayer.Image"), System.Drawing.Image)
        Me.btnDuplicateLayer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicateLayer.Name = "btnDuplicateLayer"
        Me.btnDuplicateLayer.Size = New System.Drawing.Size(108, 23)
        Me.btnDuplicateLayer.Text = "Duplicate Objs"
        '
        'btnDeleteAllLayers
        '
        Me.btnDeleteAllLayers.Image = CType(resources.GetObject("btnDeleteAllLayers.Image"), System.Drawing.Image)
        Me.btnDeleteAllLayers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteAllLayers.Name = "btnDeleteAllLayers"
        Me.btnDeleteAllLayers.Size = New System.Drawing.Size(113, 23)
        Me.btnDeleteAllLayers.Text = "Delete All Objs"
        '
        'btnTextEdit
        '
        Me.btnTextEdit.Image = CType(resources.GetObject("btnTextEdit.Image"), System.Drawing.Image)
        Me.btnTextEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTextEdit.Name = "btnTextEdit"
        Me.btnTextEdit.Size = New System.Drawing.Size(71, 23)
        Me.btnTextEdit.Text = "Edit Text"
        '
        'tbZoom
        '
        Me.tbZoom.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.tbZoom, 3)
        Me.tbZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbZoom.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tbZoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel9, Me.txtZoom, Me.btnFit, Me.btn100p, Me.btn075p, Me.btn050p, Me.ToolStripSeparator7, Me.ToolStripLabel14, Me.txtX, Me.ToolStripLabel15, Me.txtY, Me.ToolStripSeparator5, Me.lblPath})
        Me.tbZoom.Location = New System.Drawing.Point(3, 490)
        Me.tbZoom.Margin = New System.Windows.Forms.Padding(1)
        Me.tbZoom.Name = "tbZoom"
        Me.tbZoom.Size = New System.Drawing.Size(923, 26)
        Me.tbZoom.TabIndex = 0
        Me.tbZoom.Text = "tbZoom"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(39, 23)
        Me.ToolStripLabel9.Text = "Zoom:"
        '
        'txtZoom
        '
        Me.txtZoom.Animate = False
        Me.txtZoom.AnimateSpeed = 5
        Me.txtZoom.AutoSize = False
        Me.txtZoom.AValuePrecision = TelvaLin.Paint.ToolStripTrackBar.eValuePrecision.e1
        Me.txtZoom.BackColor = System.Drawing.SystemColors.Window
        Me.txtZoom.BarWidth = 50
        Me.txtZoom.Increment = 1
        Me.txtZoom.Maximum = 800
        Me.txtZoom.Minimum = 0
        Me.txtZoom.Name = "txtZoom"
        Me.txtZoom.ResetValue = 100
        Me.txtZoom.Size = New System.Drawing.Size(112, 23)
        Me.txtZoom.Value = 100
        Me.txtZoom.ValueAdjusted = 100.0!
        Me.txtZoom.ValueBoxWidth = 38
        Me.txtZoom.ValueStrFormat = "0'%'"
        Me.txtZoom.ValueToDisplay = TelvaLin.Paint.ToolStripTrackBar.eValueToDisplay.Value
        '
        'btnFit
        '
        Me.btnFit.Image = CType(resources.GetObject("btnFit.Image"), System.Drawing.Image)
        Me.btnFit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFit.Name = "btnFit"
        Me.btnFit.Size = New System.Drawing.Size(99, 23)
        Me.btnFit.Text = "Fit Canvas"
        '
        'btn100p
        '
        Me.btn100p.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn100p.Image = CType(resources.GetObject("btn100p.Image"), System.Drawing.Image)
        Me.btn100p.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn100p.Name = "btn100p"
        Me.btn100p.Size = New System.Drawing.Size(39, 23)
        Me.btn100p.Text = "100%"
        '
        'btn075p
        '
        Me.btn075p.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn075p.Image = CType(resources.GetObject("btn075p.Image"), System.Drawing.Image)
        Me.btn075p.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn075p.Name = "btn075p"
        Me.btn075p.Size = New System.Drawing.Size(33, 23)
        Me.btn075p.Text = "75%"
        '
        'btn050p
        '
        Me.btn050p.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn050p.Image = CType(resources.GetObject("btn050p.Image"), System.Drawing.Image)
        Me.btn050p.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn050p.Name = "btn050p"
        Me.btn050p.Size = New System.Drawing.Size(33, 23)
        Me.btn050p.Text = "50%"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 26)
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(20, 23)
        Me.ToolStripLabel14.Text = "X: "
        '
        'txtX
        '
        Me.txtX.Name = "txtX"
        Me.txtX.ReadOnly = True
        Me.txtX.Size = New System.Drawing.Size(50, 26)
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(20, 23)
        Me.ToolStripLabel15.Text = "Y: "
        '
        'txtY
        '
        Me.txtY.Name = "txtY"
        Me.txtY.ReadOnly = True
        Me.txtY.Size = New System.Drawing.Size(50, 26)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 26)
        '
        'lblPath
        '
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(55, 23)
        Me.lblPath.Text = "lblPath"
        '
        'tsOrder
        '
        Me.tsOrder.BackColor = System.Drawing.Color.White
        Me.tsOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsOrder.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOrder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSendToBack, Me.btnBringToFront, Me.btnBackward, Me.btnForeward, Me.btnLeft, Me.btnRight, Me.btnTop, Me.btnBottom, Me.btnMiddX, Me.btnMiddY, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.tsOrder.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tsOrder.Location = New System.Drawing.Point(3, 59)
        Me.tsOrder.Margin = New System.Windows.Forms.Padding(1)
        Me.tsOrder.MinimumSize = New System.Drawing.Size(32, 95)
        Me.tsOrder.Name = "tsOrder"
        Me.tsOrder.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TableLayoutPanel1.SetRowSpan(Me.tsOrder, 7)
        Me.tsOrder.Size = New System.Drawing.Size(47, 145)
        Me.tsOrder.TabIndex = 0
        '
        'btnSendToBack
        '
        Me.btnSendToBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSendToBack.Image = CType(resources.GetObject("btnSendToBack.Image"), System.Drawing.Image)
        Me.btnSendToBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSendToBack.Name = "btnSendToBack"
        Me.btnSendToBack.Size = New System.Drawing.Size(23, 20)
        Me.btnSendToBack.Text = "d"
        '
        'btnBringToFront
        '
        Me.btnBringToFront.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBringToFront.Image = CType(resources.GetObject("btnBringToFront.Image"), System.Drawing.Image)
        Me.btnBringToFront.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBringToFront.Name = "btnBringToFront"
        Me.btnBringToFront.Size = New System.Drawing.Size(23, 20)
        Me.btnBringToFront.Text = "t"
        '
        'btnBackward
        '
        Me.btnBackward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBackward.Image = CType(resources.GetObject("btnBackward.Image"), System.Drawing.Image)
        Me.btnBackward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBackward.Name = "btnBackward"
        Me.btnBackward.Size = New System.Drawing.Size(23, 20)
        Me.btnBackward.Text = "d"
        '
        'btnForeward
        '
        Me.btnForeward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnForeward.Image = CType(resources.GetObject("btnForeward.Image"), System.Drawing.Image)
        Me.btnForeward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnForeward.Name = "btnForeward"
        Me.btnForeward.Size = New System.Drawing.Size(23, 20)
        Me.btnForeward.Text = "t"
        '
        'btnLeft
        '
        Me.btnLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLeft.Image = CType(resources.GetObject("btnLeft.Image"), System.Drawing.Image)
        Me.btnLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(23, 20)
        Me.btnLeft.Text = "l"
        '
        'btnRight
        '
        Me.btnRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(23, 20)
        Me.btnRight.Text = "r"
        '
        'btnTop
        '
        Me.btnTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTop.Image = CType(resources.GetObject("btnTop.Image"), System.Drawing.Image)
        Me.btnTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTop.Name = "btnTop"
        Me.btnTop.Size = New System.Drawing.Size(23, 20)
        Me.btnTop.Text = "t"
        '
        'btnBottom
        '
        Me.btnBottom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBottom.Image = CType(resources.GetObject("btnBottom.Image"), System.Drawing.Image)
        Me.btnBottom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBottom.Name = "btnBottom"
        Me.btnBottom.Size = New System.Drawing.Size(23, 20)
        Me.btnBottom.Text = "b"
        '
        'btnMiddX
        '
        Me.btnMiddX.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMiddX.Image = CType(resources.GetObject("btnMiddX.Image"), System.Drawing.Image)
        Me.btnMiddX.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMiddX.Name = "btnMiddX"
        Me.btnMiddX.Size = New System.Drawing.Size(23, 20)
        Me.btnMiddX.Text = "m"
        '
        'btnMiddY
        '
        Me.btnMiddY.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMiddY.Image = CType(resources.GetObject("btnMiddY.Image"), System.Drawing.Image)
        Me.btnMiddY.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMiddY.Name = "btnMiddY"
        Me.btnMiddY.Size = New System.Drawing.Size(23, 20)
        Me.btnMiddY.Text = "m"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton1.Text = "l"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton2.Text = "d"
        '
        'tsGeneral
        '
        Me.tsGeneral.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.tsGeneral, 3)
        Me.tsGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.txtAngle, Me.ToolStripSeparator8, Me.ToolStripLabel16, Me.txtX_, Me.ToolStripLabel17, Me.txtY_, Me.ToolStripSeparator4, Me.ToolStripLabel5, Me.txtWidth, Me.ToolStripLabel6, Me.txtHeight, Me.btnKeepRatio, Me.ToolStripSeparator3, Me.btnEditSvg, Me.btnTextEdit})
        Me.tsGeneral.Location = New System.Drawing.Point(3, 31)
        Me.tsGeneral.Margin = New System.Windows.Forms.Padding(1)
        Me.tsGeneral.Name = "tsGeneral"
        Me.tsGeneral.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsGeneral.Size = New System.Drawing.Size(923, 26)
        Me.tsGeneral.TabIndex = 0
        Me.tsGeneral.Text = "ToolStrip1"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Image = CType(resources.GetObject("ToolStripLabel7.Image"), System.Drawing.Image)
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(57, 23)
        Me.ToolStripLabel7.Text = "Angle: "
        '
        'txtAngle
        '
        Me.txtAngle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAngle.Name = "txtAngle"
        Me.txtAngle.Size = New System.Drawing.Size(50, 26)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 26)
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(20, 23)
        Me.ToolStripLabel16.Text = "X: "
        '
        'txtX_
        '
        Me.txtX_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtX_.Name = "txtX_"
        Me.txtX_.Size = New System.Drawing.Size(50, 26)
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(20, 23)
        Me.ToolStripLabel17.Text = "Y: "
        '
        'txtY_
        '
        Me.txtY_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtY_.Name = "txtY_"
        Me.txtY_.Size = New System.Drawing.Size(50, 26)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 26)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Image = CType(resources.GetObject("ToolStripLabel5.Image"), System.Drawing.Image)
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(37, 23)
        Me.ToolStripLabel5.Text = "Size: "
        Me.ToolStripLabel5.ToolTipText = "W, H"
        '
        'txtWidth
        '
        Me.txtWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(50, 26)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Image = CType(resources.GetObject("ToolStripLabel6.Image"), System.Drawing.Image)
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(35, 23)
        Me.ToolStripLabel6.Text = "Size: "
        Me.ToolStripLabel6.ToolTipText = "W, H"
        '
        'txtHeight
        '
        Me.txtHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(50, 26)
        '
        'btnKeepRatio
        '
        Me.btnKeepRatio.AutoSize = False
        Me.btnKeepRatio.Image = Global.PaintIconResources.IconResources.unchecked
        Me.btnKeepRatio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnKeepRatio.Name = "btnKeepRatio"
        Me.btnKeepRatio.Size = New System.Drawing.Size(83, 23)
        Me.btnKeepRatio.Text = "Keep ratio"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 26)
        '
        'btnEditSvg
        '
        Me.btnEditSvg.Image = CType(resources.GetObject("btnEditSvg.Image"), System.Drawing.Image)
        Me.btnEditSvg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditSvg.Name = "btnEditSvg"
        Me.btnEditSvg.Size = New System.Drawing.Size(82, 23)
        Me.btnEditSvg.Text = "Edit SVG"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tsTools, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lstLayers, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.tbZoom, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.tsOrder, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tsGeneral, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tsHome, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cvCanvas, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblText, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.tsObjects, 0, 9)
        Me.TableLayoutPanel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.RowCount = 13
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(929, 519)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'tsTools
        '
        Me.tsTools.BackColor = System.Drawing.Color.White
        Me.tsTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsTools.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsTools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnTemplate, Me.btnFontDetails, Me.btnImageDetails, Me.btnBackgroundDetails, Me.btnMaskDetails, Me.btnBorderDetails, Me.btnEditShape})
        Me.tsTools.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsTools.Location = New System.Drawing.Point(728, 59)
        Me.tsTools.Margin = New System.Windows.Forms.Padding(1)
        Me.tsTools.Name = "tsTools"
        Me.tsTools.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TableLayoutPanel1.SetRowSpan(Me.tsTools, 8)
        Me.tsTools.Size = New System.Drawing.Size(198, 205)
        Me.tsTools.TabIndex = 15
        Me.tsTools.Text = "ToolStrip1"
        '
        'btnTemplate
        '
        Me.btnTemplate.Image = CType(resources.GetObject("btnTemplate.Image"), System.Drawing.Image)
        Me.btnTemplate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTemplate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTemplate.Margin = New System.Windows.Forms.Padding(1)
        Me.btnTemplate.Name = "btnTemplate"
        Me.btnTemplate.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.btnTemplate.Size = New System.Drawing.Size(194, 26)
        Me.btnTemplate.TemplateProperties = ThemeProperties1
        Me.btnTemplate.Text = "Template"
        Me.btnTemplate.ToClose = True
        '
        'btnFontDetails
        '
        FontProperties1.Bold = False
        FontProperties1.FontColor = System.Drawing.Color.Black
        FontProperties1.FontName = "Arial"
        FontProperties1.Italic = False
        FontProperties1.Margin = New System.Windows.Forms.Padding(0)
        FontProperties1.Opacity = 100.0!
        FontProperties1.Strikethrough = False
        FontProperties1.Stroke = 0!
        FontProperties1.StrokeColor = System.Drawing.Color.Black
        FontProperties1.StrokeOpacity = 100.0!
        FontProperties1.Underline = False
        Me.btnFontDetails.FontDetails = FontProperties1
        Me.btnFontDetails.Image = CType(resources.GetObject("btnFontDetails.Image"), System.Drawing.Image)
        Me.btnFontDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFontDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFontDetails.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFontDetails.Name = "btnFontDetails"
        Me.btnFontDetails.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.btnFontDetails.Size = New System.Drawing.Size(194, 26)
        Me.btnFontDetails.Text = "Font details"
        Me.btnFontDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFontDetails.ToClose = True
        '
        'btnImageDetails
        '
        ImageProperties1.Bold = False
        ImageProperties1.FontColor = System.Drawing.Color.Black
        ImageProperties1.FontName = "Arial"
        ImageProperties1.Italic = False
        ImageProperties1.Margin = New System.Windows.Forms.Padding(0)
        ImageProperties1.Opacity = 100.0!
        ImageProperties1.Strikethrough = False
        ImageProperties1.Stroke = 0!
        ImageProperties1.StrokeColor = System.Drawing.Color.Black
        ImageProperties1.StrokeOpacity = 100.0!
        ImageProperties1.Underline = False
        Me.btnImageDetails.FontDetails = ImageProperties1
        Me.btnImageDetails.Image = CType(resources.GetObject("btnImageDetails.Image"), System.Drawing.Image)
        Me.btnImageDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImageDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImageDetails.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImageDetails.Name = "btnImageDetails"
        Me.btnImageDetails.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.btnImageDetails.Size = New System.Drawing.Size(194, 26)
        Me.btnImageDetails.Text = "Image details"
        '
        'btnBackgroundDetails
        '
        BackgroundProperties1.BackColor = System.Drawing.SystemColors.Control
        BackgroundProperties1.Opacity = 100.0!
        Me.btnBackgroundDetails.BackgroundDetails = BackgroundProperties1
        Me.btnBackgroundDetails.Image = Global.PaintIconResources.IconResources.opacity_16px
        Me.btnBackgroundDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBackgroundDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBackgroundDetails.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBackgroundDetails.Name = "btnBackgroundDetails"
        Me.btnBackgroundDetails.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.btnBackgroundDetails.Size = New System.Drawing.Size(194, 26)
        Me.btnBackgroundDetails.Text = "Background"
        Me.btnBackgroundDetails.ToolTipText = "Background"
        '
        'btnMaskDetails
        '
        Me.btnMaskDetails.Image = CType(resources.GetObject("btnMaskDetails.Image"), System.Drawing.Image)
        Me.btnMaskDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMaskDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMaskDetails.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMaskDetails.MaskDetails = MaskProperties1
        Me.btnMaskDetails.Name = "btnMaskDetails"
        Me.btnMaskDetails.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.btnMaskDetails.Size = New System.Drawing.Size(194, 26)
        Me.btnMaskDetails.Text = "Background Image"
        Me.btnMaskDetails.ToolTipText = "Mask"
        '
        'btnBorderDetails
        '
        Me.btnBorderDetails.BorderDetails = BorderProperties1
        Me.btnBorderDetails.Image = CType(resources.GetObject("btnBorderDetails.Image"), System.Drawing.Image)
        Me.btnBorderDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBorderDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBorderDetails.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBorderDetails.Name = "btnBorderDetails"
        Me.btnBorderDetails.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.btnBorderDetails.Size = New System.Drawing.Size(194, 26)
        Me.btnBorderDetails.Text = "Border details"
        '
        'btnEditShape
        '
        Me.btnEditShape.Enabled = False
        Me.btnEditShape.Image = CType(resources.GetObject("btnEditShape.Image"), System.Drawing.Image)
        Me.btnEditShape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditShape.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditShape.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEditShape.Name = "btnEditShape"
        Me.btnEditShape.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.btnEditShape.Size = New System.Drawing.Size(194, 30)
        Me.btnEditShape.Text = "Edit SVG"
        '
        'lstLayers
        '
        Me.lstLayers.BaseCanvas = Me.cvCanvas
        Me.lstLayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLayers.GridColor = System.Drawing.Color.White
        Me.lstLayers.Location = New System.Drawing.Point(730, 293)
        Me.lstLayers.Name = "lstLayers"
        Me.lstLayers.Size = New System.Drawing.Size(194, 193)
        Me.lstLayers.TabIndex = 2
        '
        'cvCanvas
        '
        Me.cvCanvas.AllowAddElements = True
        Me.cvCanvas.AllowClearSelection = True
        Me.cvCanvas.AllowDelete = True
        Me.cvCanvas.AllowOrder = True
        Me.cvCanvas.AnnotatedImage = Nothing
        Me.cvCanvas.BackColor = System.Drawing.Color.White
        Me.cvCanvas.BaseColor = ""
        Me.cvCanvas.CurrgAnnotater = Nothing
        Me.cvCanvas.CustomBackColor = ""
        Me.cvCanvas.CustomColor = False
        Me.cvCanvas.DeletedList = CType(resources.GetObject("cvCanvas.DeletedList"), System.Collections.Generic.List(Of String))
        Me.cvCanvas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cvCanvas.HistoryList = CType(resources.GetObject("cvCanvas.HistoryList"), System.Collections.Generic.List(Of String))
        Me.cvCanvas.Image = Nothing
        Me.cvCanvas.Location = New System.Drawing.Point(66, 73)
        Me.cvCanvas.MakingChange = False
        Me.cvCanvas.Margin = New System.Windows.Forms.Padding(15)
        Me.cvCanvas.Name = "cvCanvas"
        Me.cvCanvas.ProjectMode = TelvaLin.Paint.Enums.ProjectModes.Template
        Me.TableLayoutPanel1.SetRowSpan(Me.cvCanvas, 10)
        Me.cvCanvas.Size = New System.Drawing.Size(646, 401)
        Me.cvCanvas.SkipHistory = False
        Me.cvCanvas.TabIndex = 1
        Me.cvCanvas.Template = ""
        Me.cvCanvas.ZoomFactor = 1.0R
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.Color.White
        Me.lblText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblText.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(730, 268)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(194, 19)
        Me.lblText.TabIndex = 9
        Me.lblText.Text = "Objects"
        '
        'tsObjects
        '
        Me.tsObjects.BackColor = System.Drawing.Color.White
        Me.tsObjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsObjects.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnLine, Me.btnCloudeOne, Me.btnCloudeTwo, Me.btnCloudeThree, Me.btnRect, Me.ToolStripButton4, Me.btnRoundRect, Me.ToolStripButton5, Me.btnHexa, Me.ToolStripButton6, Me.btnPenta, Me.ToolStripButton16, Me.btnTriangle, Me.ToolStripButton17, Me.btnEllipse, Me.ToolStripButton18, Me.btnCircle, Me.ToolStripButton19, Me.ToolStripButton21, Me.ToolStripButton22})
        Me.tsObjects.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tsObjects.Location = New System.Drawing.Point(3, 206)
        Me.tsObjects.Margin = New System.Windows.Forms.Padding(1)
        Me.tsObjects.Name = "tsObjects"
        Me.tsObjects.Padding = New System.Windows.Forms.Padding(0)
        Me.tsObjects.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TableLayoutPanel1.SetRowSpan(Me.tsObjects, 3)
        Me.tsObjects.Size = New System.Drawing.Size(47, 282)
        Me.tsObjects.TabIndex = 17
        Me.tsObjects.Text = "ToolStrip2"
        '
        'btnLine
        '
        Me.btnLine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLine.Image = CType(resources.GetObject("btnLine.Image"), System.Drawing.Image)
        Me.btnLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLine.Name = "btnLine"
        Me.btnLine.Size = New System.Drawing.Size(23, 20)
        Me.btnLine.Text = "line"
        '
        'btnCloudeOne
        '
        Me.btnCloudeOne.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCloudeOne.Image = CType(resources.GetObject("btnCloudeOne.Image"), System.Drawing.Image)
        Me.btnCloudeOne.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCloudeOne.Name = "btnCloudeOne"
        Me.btnCloudeOne.Size = New System.Drawing.Size(23, 20)
        Me.btnCloudeOne.Text = "line"
        '
        'btnCloudeTwo
        '
        Me.btnCloudeTwo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCloudeTwo.Image = CType(resources.GetObject("btnCloudeTwo.Image"), System.Drawing.Image)
        Me.btnCloudeTwo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCloudeTwo.Name = "btnCloudeTwo"
        Me.btnCloudeTwo.Size = New System.Drawing.Size(23, 20)
        Me.btnCloudeTwo.Text = "line"
        '
        'btnCloudeThree
        '
        Me.btnCloudeThree.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCloudeThree.Image = CType(resources.GetObject("btnCloudeThree.Image"), System.Drawing.Image)
        Me.btnCloudeThree.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCloudeThree.Name = "btnCloudeThree"
        Me.btnCloudeThree.Size = New System.Drawing.Size(23, 20)
        Me.btnCloudeThree.Text = "Cloude 3"
        '
        'btnRect
        '
        Me.btnRect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRect.Image = CType(resources.GetObject("btnRect.Image"), System.Drawing.Image)
        Me.btnRect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRect.Name = "btnRect"
        Me.btnRect.Size = New System.Drawing.Size(23, 20)
        Me.btnRect.Text = "r"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        '
        'btnRoundRect
        '
        Me.btnRoundRect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRoundRect.Image = CType(resources.GetObject("btnRoundRect.Image"), System.Drawing.Image)
        Me.btnRoundRect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRoundRect.Name = "btnRoundRect"
        Me.btnRoundRect.Size = New System.Drawing.Size(23, 20)
        Me.btnRoundRect.Text = "rr"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        '
        'btnHexa
        '
        Me.btnHexa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHexa.Image = CType(resources.GetObject("btnHexa.Image"), System.Drawing.Image)
        Me.btnHexa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHexa.Name = "btnHexa"
        Me.btnHexa.Size = New System.Drawing.Size(23, 20)
        Me.btnHexa.Text = "hex"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        '
        'btnPenta
        '
        Me.btnPenta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPenta.Image = CType(resources.GetObject("btnPenta.Image"), System.Drawing.Image)
        Me.btnPenta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPenta.Name = "btnPenta"
        Me.btnPenta.Size = New System.Drawing.Size(23, 20)
        Me.btnPenta.Text = "ptg"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton16.Text = "ToolStripButton16"
        '
        'btnTriangle
        '
        Me.btnTriangle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTriangle.Image = CType(resources.GetObject("btnTriangle.Image"), System.Drawing.Image)
        Me.btnTriangle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTriangle.Name = "btnTriangle"
        Me.btnTriangle.Size = New System.Drawing.Size(23, 20)
        Me.btnTriangle.Text = "tri"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton17.Text = "ToolStripButton17"
        '
        'btnEllipse
        '
        Me.btnEllipse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEllipse.Image = CType(resources.GetObject("btnEllipse.Image"), System.Drawing.Image)
        Me.btnEllipse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEllipse.Name = "btnEllipse"
        Me.btnEllipse.Size = New System.Drawing.Size(23, 20)
        Me.btnEllipse.Text = "0"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton18.Text = "ToolStripButton18"
        '
        'btnCircle
        '
        Me.btnCircle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCircle.Image = CType(resources.GetObject("btnCircle.Image"), System.Drawing.Image)
        Me.btnCircle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCircle.Name = "btnCircle"
        Me.btnCircle.Size = New System.Drawing.Size(23, 20)
        Me.btnCircle.Text = "cir"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton19.Text = "ToolStripButton19"
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton21.Text = "ToolStripButton21"
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton22.Text = "ToolStripButton22"
        '
        'Toolbars
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Name = "Toolbars"
        Me.Size = New System.Drawing.Size(929, 519)
        Me.tsHome.ResumeLayout(False)
        Me.tsHome.PerformLayout()
        Me.tbZoom.ResumeLayout(False)
        Me.tbZoom.PerformLayout()
        Me.tsOrder.ResumeLayout(False)
        Me.tsOrder.PerformLayout()
        Me.tsGeneral.ResumeLayout(False)
        Me.tsGeneral.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tsTools.ResumeLayout(False)
        Me.tsTools.PerformLayout()
        Me.tsObjects.ResumeLayout(False)
        Me.tsObjects.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Row 0 strip, spanning all three columns. It holds the file, undo and redo, add-object and
    ''' delete or duplicate buttons. WithEvents lets handlers bind to these items with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents tsHome As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNewImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOpenImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAddText As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAddImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAddShape As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDeleteSelectedLayers As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDuplicateLayer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteAllLayers As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTextEdit As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Bottom strip in row 12. txtZoom runs from 0 to 800 and resets to 100, and its format "0'%'"
    ''' shows a value of 100 as "100%".
    ''' </summary>
    Friend WithEvents tbZoom As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtZoom As TelvaLin.Paint.ToolStripTrackBar
    Friend WithEvents btnFit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn100p As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn075p As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn050p As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Read-only display boxes. The editable position boxes are txtX_ and txtY_ on tsGeneral.
    ''' </summary>
    Friend WithEvents txtX As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblPath As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Column 0 strip that starts at row 2 and spans 7 rows in flow layout. MinimumSize keeps it at
    ''' least 95 pixels tall.
    ''' </summary>
    Friend WithEvents tsOrder As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSendToBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBringToFront As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBackward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnForeward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBottom As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMiddX As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMiddY As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Row 1 strip holding the angle, position and size editors. btnTextEdit is placed here, at the
    ''' end of its item list.
    ''' </summary>
    Friend WithEvents tsGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtAngle As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Editable counterpart of the read-only txtX.
    ''' </summary>
    Friend WithEvents txtX_ As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtY_ As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtWidth As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtHeight As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' Starts with the unchecked icon. AutoSize is False, so the width stays at 83 whatever the
    ''' text.
    ''' </summary>
    Friend WithEvents btnKeepRatio As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEditSvg As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Columns are 49 px, 100% and 200 px. At width 929 with padding 2 per side, the middle column
    ''' gets 925-49-200 = 676, which is the canvas's 646 plus its margins of 15 on each side. The
    ''' twelve fixed rows sum to 316 px, so row 11 gets 515-316 = 199.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Vertical strip in column 2, spanning rows 2–9. Each details item is given its own property
    ''' object in InitializeComponent.
    ''' </summary>
    Friend WithEvents tsTools As System.Windows.Forms.ToolStrip
    Friend WithEvents btnTemplate As TelvaLin.Paint.ThemeToolStrip
    Friend WithEvents btnFontDetails As TelvaLin.Paint.FontToolStrip
    Friend WithEvents btnImageDetails As TelvaLin.Paint.ImageToolStrip
    Friend WithEvents btnBackgroundDetails As TelvaLin.Paint.BackgroundToolStrip
    Friend WithEvents btnMaskDetails As TelvaLin.Paint.MaskToolStrip
    Friend WithEvents btnBorderDetails As TelvaLin.Paint.BorderToolStrip
    Friend WithEvents btnEditShape As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' BaseCanvas is set to cvCanvas, binding this list to that canvas. It fills row 11, the only
    ''' percent row, so it absorbs any change in height.
    ''' </summary>
    Friend WithEvents lstLayers As TelvaLin.Paint.LayerListBoxV2
    ''' <summary>
    ''' Spans column 1 from row 2 through row 11. HistoryList and DeletedList are loaded from the
    ''' resource file. ZoomFactor 1.0 matches txtZoom's starting value of 100.
    ''' </summary>
    Friend WithEvents cvCanvas As TelvaLin.Paint.Canvas
    Friend WithEvents lblText As TelvaLin.Paint.CustomLabel
    ''' <summary>
    ''' Column 0 strip spanning rows 9–11 with flow layout. Its icon-only shape buttons wrap within
    ''' the 47 px width.
    ''' </summary>
    Friend WithEvents tsObjects As System.Windows.Forms.ToolStrip
    Friend WithEvents btnLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCloudeOne As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCloudeTwo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCloudeThree As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRoundRect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHexa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPenta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTriangle As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEllipse As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCircle As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton

End Class
End Namespace
