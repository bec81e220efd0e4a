Namespace TelvaLin.Paint
Partial Public Class Paint
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim BorderProperties1 As New BorderProperties
        Dim MaskProperties1 As New MaskProperties
        Dim BackgroundProperties1 As New BackgroundProperties
        Dim ImageProperties1 As New ImageProperties
        Dim BorderProperties2 As New BorderProperties
        Dim MaskProperties2 As New MaskProperties
        Dim BackgroundProperties2 As New BackgroundProperties
        Dim ImageProperties2 As New ImageProperties
        Dim BorderProperties3 As New BorderProperties
        Dim MaskProperties3 As New MaskProperties
        Dim BackgroundProperties3 As New BackgroundProperties
        Dim FontProperties1 As New FontProperties
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Paint))
        Dim BorderProperties4 As New BorderProperties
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
        Me.txtZoom = New ToolStripTrackBar()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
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
        Me.BufferedPannel1 = New TelvaLin.Paint.BufferedPannel()
        Me.tpSettings = New System.Windows.Forms.TabControl()
        Me.tpTemplate = New System.Windows.Forms.TabPage()
        Me.ucTemplates = New TelvaLin.Paint.ucTheme()
        Me.tpProperties = New System.Windows.Forms.TabPage()
        Me.tpShape = New System.Windows.Forms.Panel()
        Me.ucS_Border = New TelvaLin.Paint.ucBorder()
        Me.ucS_Mask = New TelvaLin.Paint.ucMask()
        Me.ucS_Background = New TelvaLin.Paint.ucBackground()
        Me.ucS_Image = New TelvaLin.Paint.ucImage()
        Me.ucS_Colors = New TelvaLin.Paint.ucEditSvg()
        Me.tpImage = New System.Windows.Forms.Panel()
        Me.ucI_Border = New TelvaLin.Paint.ucBorder()
        Me.ucI_Mask = New TelvaLin.Paint.ucMask()
        Me.ucI_Background = New TelvaLin.Paint.ucBackground()
        Me.ucI_Image = New TelvaLin.Paint.ucImage()
        Me.tpText = New System.Windows.Forms.Panel()
        Me.ucT_Border = New TelvaLin.Paint.ucBorder()
        Me.ucT_Mask = New TelvaLin.Paint.ucMask()
        Me.ucT_Background = New TelvaLin.Paint.ucBackground()
        Me.ucT_Text = New TelvaLin.Paint.ucFonts()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lstLayers = New TelvaLin.Paint.LayerListBoxV2()
        Me.cvCanvas = New TelvaLin.Paint.Canvas()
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
        Me.tpSimpleShape = New System.Windows.Forms.Panel()
        Me.ucNormalShape = New TelvaLin.Paint.ucNormalShape()
        Me.tsHome.SuspendLayout()
        Me.tbZoom.SuspendLayout()
        Me.tsOrder.SuspendLayout()
        Me.tsGeneral.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.BufferedPannel1.SuspendLayout()
        Me.tpSettings.SuspendLayout()
        Me.tpTemplate.SuspendLayout()
        Me.tpProperties.SuspendLayout()
        Me.tpShape.SuspendLayout()
        Me.tpImage.SuspendLayout()
        Me.tpText.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tsObjects.SuspendLayout()
        Me.tpSimpleShape.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsHome
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.tsHome, 2)
        Me.tsHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsHome.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.tsHome.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsHome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewImage, Me.btnOpenImage, Me.btnSave, Me.btnSaveAs, Me.ToolStripSeparator2, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator6, Me.btnAddText, Me.btnAddImage, Me.btnAddShape, Me.ToolStripSeparator1, Me.btnDeleteSelectedLayers, Me.btnDuplicateLayer, Me.btnDeleteAllLayers})
        Me.tsHome.Location = New System.Drawing.Point(2, 2)
        Me.tsHome.Name = "tsHome"
        Me.tsHome.Size = New System.Drawing.Size(605, 28)
        Me.tsHome.TabIndex = 0
        Me.tsHome.Text = "Trang chủ"
        '
        'btnNewImage
        '
        Me.btnNewImage.Image = CType(resources.GetObject("btnNewImage.Image"), System.Drawing.Image)
        Me.btnNewImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewImage.Name = "btnNewImage"
        Me.btnNewImage.Size = New System.Drawing.Size(48, 25)
        Me.btnNewImage.Text = "Mới"
        '
        'btnOpenImage
        '
        Me.btnOpenImage.Image = CType(resources.GetObject("btnOpenImage.Image"), System.Drawing.Image)
        Me.btnOpenImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpenImage.Name = "btnOpenImage"
        Me.btnOpenImage.Size = New System.Drawing.Size(53, 25)
        Me.btnOpenImage.Text = "Mở"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(51, 25)
        Me.btnSave.Text = "Lưu"
        '
        'btnSaveAs
        '
        Me.btnSaveAs.Image = CType(resources.GetObject("btnSaveAs.Image"), System.Drawing.Image)
        Me.btnSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.Size = New System.Drawing.Size(80, 25)
        Me.btnSaveAs.Text = "Lưu thành"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 28)
        '
        'btnUndo
        '
        Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndo.Image = CType(resources.GetObject("btnUndo.Image"), System.Drawing.Image)
        Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(23, 25)
        Me.btnUndo.Text = "Quay lại"
        '
        'btnRedo
        '
        Me.btnRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRedo.Image = CType(resources.GetObject("btnRedo.Image"), System.Drawing.Image)
        Me.btnRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(23, 25)
        Me.btnRedo.Text = "Lặp lại"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 28)
        '
        'btnAddText
        '
        Me.btnAddText.Image = Global.PaintIconResources.IconResources.rename_16px
        Me.btnAddText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddText.Name = "btnAddText"
        Me.btnAddText.Size = New System.Drawing.Size(71, 25)
        Me.btnAddText.Text = "Thêm Text"
        '
        'btnAddImage
        '
        Me.btnAddImage.Image = Global.PaintIconResources.IconResources.picture_16px
        Me.btnAddImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddImage.Name = "btnAddImage"
        Me.btnAddImage.Size = New System.Drawing.Size(79, 25)
        Me.btnAddImage.Text = "Thêm hình"
        '
        'btnAddShape
        '
        Me.btnAddShape.Image = CType(resources.GetObject("btnAddShape.Image"), System.Drawing.Image)
        Me.btnAddShape.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddShape.Name = "btnAddShape"
        Me.btnAddShape.Size = New System.Drawing.Size(79, 25)
        Me.btnAddShape.Text = "Thêm hình"
        Me.btnAddShape.ToolTipText = "Thêm hình"
        Me.btnAddShape.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 28)
        Me.ToolStripSeparator1.Visible = False
        '
        'btnDeleteSelectedLayers
        '
        Me.btnDeleteSelectedLayers.Image = CType(resources.GetObject("btnDeleteSelectedLayers.Image"), System.Drawing.Image)
        Me.btnDeleteSelectedLayers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteSelectedLayers.Name = "btnDeleteSelectedLayers"
        Me.btnDeleteSelectedLayers.Size = New System.Drawing.Size(132, 25)
        Me.btnDeleteSelectedLayers.Text = "Xóa layer đã chọn"
        Me.btnDeleteSelectedLayers.Visible = False
        '
        'btnDuplicateLayer
        '
        Me.btnDuplicateLayer.Image = CType(resources.GetObject("btnDuplicateLayer.Image"), System.Drawing.Image)
        Me.btnDuplicateLayer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicateLayer.Name = "btnDuplicateLayer"
        Me.btnDuplicateLayer.Size = New System.Drawing.Size(101, 25)
        Me.btnDuplicateLayer.Text = "Nhân đôi layer"
        Me.btnDuplicateLayer.Visible = False
        '
        'btnDeleteAllLayers
        '
        Me.btnDeleteAllLayers.Image = CType(resources.GetObject("btnDeleteAllLayers.Image"), System.Drawing.Image)
        Me.btnDeleteAllLayers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteAllLayers.Name = "btnDeleteAllLayers"
        Me.btnDeleteAllLayers.Size = New System.Drawing.Size(107, 25)
        Me.btnDeleteAllLayers.Text = "Xóa tất cả layer"
        Me.btnDeleteAllLayers.Visible = False
        '
        'btnTextEdit
        '
        Me.btnTextEdit.Image = CType(resources.GetObject("btnTextEdit.Image"), System.Drawing.Image)
        Me.btnTextEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTextEdit.Name = "btnTextEdit"
        Me.btnTextEdit.Size = New System.Drawing.Size(70, 25)
        Me.btnTextEdit.Text = "Sửa Text"
        Me.btnTextEdit.Visible = False
        '
        'tbZoom
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.tbZoom, 3)
        Me.tbZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbZoom.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.tbZoom.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tbZoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel9, Me.txtZoom, Me.ToolStripButton3, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton9, Me.btnFit, Me.btn100p, Me.btn075p, Me.btn050p, Me.ToolStripSeparator7, Me.ToolStripLabel14, Me.txtX, Me.ToolStripLabel15, Me.txtY, Me.ToolStripSeparator5, Me.lblPath})
        Me.tbZoom.Location = New System.Drawing.Point(2, 489)
        Me.tbZoom.Name = "tbZoom"
        Me.tbZoom.Size = New System.Drawing.Size(925, 28)
        Me.tbZoom.TabIndex = 0
        Me.tbZoom.Text = "ToolStrip3"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(33, 25)
        Me.ToolStripLabel9.Text = "Zoom"
        '
        'txtZoom
        '
        Me.txtZoom.Animate = False
        Me.txtZoom.AnimateSpeed = 5
        Me.txtZoom.AutoSize = False
        Me.txtZoom.AValuePrecision = ToolStripTrackBar.eValuePrecision.e1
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
        Me.txtZoom.ValueStrFormat = "{0:#.0}%"
        Me.txtZoom.ValueToDisplay = ToolStripTrackBar.eValueToDisplay.Value
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(27, 25)
        Me.ToolStripButton3.Text = "►"
        Me.ToolStripButton3.ToolTipText = "Phóng to"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 25)
        Me.ToolStripButton7.Text = "+"
        Me.ToolStripButton7.ToolTipText = "Thu nhỏ"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(25, 25)
        Me.ToolStripButton8.Text = "Original"
        Me.ToolStripButton8.ToolTipText = "Nguyên bản"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(31, 25)
        Me.ToolStripButton9.Text = "Fit"
        Me.ToolStripButton9.ToolTipText = "Vừa trong"
        '
        'btnFit
        '
        Me.btnFit.Image = CType(resources.GetObject("btnFit.Image"), System.Drawing.Image)
        Me.btnFit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFit.Name = "btnFit"
        Me.btnFit.Size = New System.Drawing.Size(91, 25)
        Me.btnFit.Text = "Vừa khung"
        '
        'btn100p
        '
        Me.btn100p.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn100p.Image = CType(resources.GetObject("btn100p.Image"), System.Drawing.Image)
        Me.btn100p.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn100p.Name = "btn100p"
        Me.btn100p.Size = New System.Drawing.Size(40, 25)
        Me.btn100p.Text = "100%"
        '
        'btn075p
        '
        Me.btn075p.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn075p.Image = CType(resources.GetObject("btn075p.Image"), System.Drawing.Image)
        Me.btn075p.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn075p.Name = "btn075p"
        Me.btn075p.Size = New System.Drawing.Size(34, 25)
        Me.btn075p.Text = "75%"
        '
        'btn050p
        '
        Me.btn050p.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn050p.Image = CType(resources.GetObject("btn050p.Image"), System.Drawing.Image)
        Me.btn050p.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn050p.Name = "btn050p"
        Me.btn050p.Size = New System.Drawing.Size(34, 25)
        Me.btn050p.Text = "50%"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(20, 25)
        Me.ToolStripLabel14.Text = "X:"
        '
        'txtX
        '
        Me.txtX.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.txtX.Name = "txtX"
        Me.txtX.ReadOnly = True
        Me.txtX.Size = New System.Drawing.Size(50, 28)
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(20, 25)
        Me.ToolStripLabel15.Text = "Y:"
        '
        'txtY
        '
        Me.txtY.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.txtY.Name = "txtY"
        Me.txtY.ReadOnly = True
        Me.txtY.Size = New System.Drawing.Size(50, 28)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 28)
        '
        'lblPath
        '
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(52, 25)
        Me.lblPath.Text = "lblPath"
        '
        'tsOrder
        '
        Me.tsOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsOrder.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOrder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSendToBack, Me.btnBringToFront, Me.btnBackward, Me.btnForeward, Me.btnLeft, Me.btnRight, Me.btnTop, Me.btnBottom, Me.btnMiddX, Me.btnMiddY, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.tsOrder.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tsOrder.Location = New System.Drawing.Point(2, 58)
        Me.tsOrder.MinimumSize = New System.Drawing.Size(32, 95)
        Me.tsOrder.Name = "tsOrder"
        Me.tsOrder.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TableLayoutPanel1.SetRowSpan(Me.tsOrder, 7)
        Me.tsOrder.Size = New System.Drawing.Size(47, 147)
        Me.tsOrder.TabIndex = 0
        Me.tsOrder.Text = "ToolStrip2"
        '
        'btnSendToBack
        '
        Me.btnSendToBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSendToBack.Image = CType(resources.GetObject("btnSendToBack.Image"), System.Drawing.Image)
        Me.btnSendToBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSendToBack.Name = "btnSendToBack"
        Me.btnSendToBack.Size = New System.Drawing.Size(23, 20)
        Me.btnSendToBack.Text = "SendToBack"
        '
        'btnBringToFront
        '
        Me.btnBringToFront.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBringToFront.Image = CType(resources.GetObject("btnBringToFront.Image"), System.Drawing.Image)
        Me.btnBringToFront.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBringToFront.Name = "btnBringToFront"
        Me.btnBringToFront.Size = New System.Drawing.Size(23, 20)
        Me.btnBringToFront.Text = "BringToFront"
        '
        'btnBackward
        '
        Me.btnBackward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBackward.Image = CType(resources.GetObject("btnBackward.Image"), System.Drawing.Image)
        Me.btnBackward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBackward.Name = "btnBackward"
        Me.btnBackward.Size = New System.Drawing.Size(23, 20)
        Me.btnBackward.Text = "Move Backward"
        '
        'btnForeward
        '
        Me.btnForeward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnForeward.Image = CType(resources.GetObject("btnForeward.Image"), System.Drawing.Image)
        Me.btnForeward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnForeward.Name = "btnForeward"
        Me.btnForeward.Size = New System.Drawing.Size(23, 20)
        Me.btnForeward.Text = "Move Forward"
        '
        'btnLeft
        '
        Me.btnLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLeft.Image = CType(resources.GetObject("btnLeft.Image"), System.Drawing.Image)
        Me.btnLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(23, 20)
        Me.btnLeft.Text = "Left"
        '
        'btnRight
        '
        Me.btnRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(23, 20)
        Me.btnRight.Text = "Right"
        '
        'btnTop
        '
        Me.btnTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTop.Image = CType(resources.GetObject("btnTop.Image"), System.Drawing.Image)
        Me.btnTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTop.Name = "btnTop"
        Me.btnTop.Size = New System.Drawing.Size(23, 20)
        Me.btnTop.Text = "Top"
        '
        'btnBottom
        '
        Me.btnBottom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBottom.Image = CType(resources.GetObject("btnBottom.Image"), System.Drawing.Image)
        Me.btnBottom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBottom.Name = "btnBottom"
        Me.btnBottom.Size = New System.Drawing.Size(23, 20)
        Me.btnBottom.Text = "Bottom"
        '
        'btnMiddX
        '
        Me.btnMiddX.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMiddX.Image = CType(resources.GetObject("btnMiddX.Image"), System.Drawing.Image)
        Me.btnMiddX.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMiddX.Name = "btnMiddX"
        Me.btnMiddX.Size = New System.Drawing.Size(23, 20)
        Me.btnMiddX.Text = "Center Vertical"
        '
        'btnMiddY
        '
        Me.btnMiddY.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMiddY.Image = CType(resources.GetObject("btnMiddY.Image"), System.Drawing.Image)
        Me.btnMiddY.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMiddY.Name = "btnMiddY"
        Me.btnMiddY.Size = New System.Drawing.Size(23, 20)
        Me.btnMiddY.Text = "Center Horizontal"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton1.Text = "Flip Horizontal"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton2.Text = "Flip Vertical"
        '
        'tsGeneral
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.tsGeneral, 2)
        Me.tsGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsGeneral.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.tsGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.txtAngle, Me.ToolStripSeparator8, Me.ToolStripLabel16, Me.txtX_, Me.ToolStripLabel17, Me.txtY_, Me.ToolStripSeparator4, Me.ToolStripLabel5, Me.txtWidth, Me.ToolStripLabel6, Me.txtHeight, Me.btnKeepRatio, Me.ToolStripSeparator3, Me.btnEditSvg, Me.btnTextEdit})
        Me.tsGeneral.Location = New System.Drawing.Point(2, 30)
        Me.tsGeneral.Name = "tsGeneral"
        Me.tsGeneral.Size = New System.Drawing.Size(605, 28)
        Me.tsGeneral.TabIndex = 0
        Me.tsGeneral.Text = "ToolStrip2"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Image = CType(resources.GetObject("ToolStripLabel7.Image"), System.Drawing.Image)
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(54, 25)
        Me.ToolStripLabel7.Text = "Góc quay"
        '
        'txtAngle
        '
        Me.txtAngle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAngle.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.txtAngle.Name = "txtAngle"
        Me.txtAngle.Size = New System.Drawing.Size(50, 28)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(20, 25)
        Me.ToolStripLabel16.Text = "X:"
        '
        'txtX_
        '
        Me.txtX_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtX_.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.txtX_.Name = "txtX_"
        Me.txtX_.Size = New System.Drawing.Size(50, 28)
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(20, 25)
        Me.ToolStripLabel17.Text = "Y:"
        '
        'txtY_
        '
        Me.txtY_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtY_.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.txtY_.Name = "txtY_"
        Me.txtY_.Size = New System.Drawing.Size(50, 28)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 28)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Image = CType(resources.GetObject("ToolStripLabel5.Image"), System.Drawing.Image)
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(37, 25)
        Me.ToolStripLabel5.Text = "Rộng"
        Me.ToolStripLabel5.ToolTipText = "Chiều rộng"
        '
        'txtWidth
        '
        Me.txtWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWidth.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(50, 28)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Image = CType(resources.GetObject("ToolStripLabel6.Image"), System.Drawing.Image)
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(34, 25)
        Me.ToolStripLabel6.Text = "Cao"
        Me.ToolStripLabel6.ToolTipText = "Chiều cao"
        '
        'txtHeight
        '
        Me.txtHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeight.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(50, 28)
        '
        'btnKeepRatio
        '
        Me.btnKeepRatio.AutoSize = False
        Me.btnKeepRatio.Image = Global.PaintIconResources.IconResources.unchecked
        Me.btnKeepRatio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnKeepRatio.Name = "btnKeepRatio"
        Me.btnKeepRatio.Size = New System.Drawing.Size(83, 23)
        Me.btnKeepRatio.Text = "Giữ tỷ lệ"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 28)
        Me.ToolStripSeparator3.Visible = False
        '
        'btnEditSvg
        '
        Me.btnEditSvg.Image = CType(resources.GetObject("btnEditSvg.Image"), System.Drawing.Image)
        Me.btnEditSvg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditSvg.Name = "btnEditSvg"
        Me.btnEditSvg.Size = New System.Drawing.Size(78, 20)
        Me.btnEditSvg.Text = "Sửa SVG"
        Me.btnEditSvg.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BufferedPannel1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbZoom, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.tsOrder, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tsGeneral, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tsHome, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cvCanvas, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tsObjects, 0, 9)
        Me.TableLayoutPanel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.RowCount = 13
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(929, 519)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'BufferedPannel1
        '
        Me.BufferedPannel1.BackColor = System.Drawing.SystemColors.Control
        Me.BufferedPannel1.Controls.Add(Me.tpSettings)
        Me.BufferedPannel1.Controls.Add(Me.TabControl1)
        Me.BufferedPannel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BufferedPannel1.Location = New System.Drawing.Point(607, 2)
        Me.BufferedPannel1.Margin = New System.Windows.Forms.Padding(0)
        Me.BufferedPannel1.Name = "BufferedPannel1"
        Me.TableLayoutPanel1.SetRowSpan(Me.BufferedPannel1, 12)
        Me.BufferedPannel1.Size = New System.Drawing.Size(320, 487)
        Me.BufferedPannel1.TabIndex = 4
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.tpTemplate)
        Me.tpSettings.Controls.Add(Me.tpProperties)
        Me.tpSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpSettings.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpSettings.Location = New System.Drawing.Point(0, 194)
        Me.tpSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.SelectedIndex = 0
        Me.tpSettings.Size = New System.Drawing.Size(320, 293)
        Me.tpSettings.TabIndex = 18
        '
        'tpTemplate
        '
        Me.tpTemplate.AutoScroll = True
        Me.tpTemplate.BackColor = System.Drawing.SystemColors.Control
        Me.tpTemplate.Controls.Add(Me.ucTemplates)
        Me.tpTemplate.Location = New System.Drawing.Point(4, 22)
        Me.tpTemplate.Name = "tpTemplate"
        Me.tpTemplate.Size = New System.Drawing.Size(312, 267)
        Me.tpTemplate.TabIndex = 3
        Me.tpTemplate.Text = "Mẩu"
        '
        'ucTemplates
        '
        Me.ucTemplates.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucTemplates.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTemplates.IsOpen = False
        Me.ucTemplates.Location = New System.Drawing.Point(0, 0)
        Me.ucTemplates.MinimumSize = New System.Drawing.Size(280, 600)
        Me.ucTemplates.Name = "ucTemplates"
        Me.ucTemplates.Obj = Nothing
        Me.ucTemplates.Size = New System.Drawing.Size(295, 600)
        Me.ucTemplates.TabIndex = 0
        Me.ucTemplates.TemplateProperties = Nothing
        '
        'tpProperties
        '
        Me.tpProperties.AutoScroll = True
        Me.tpProperties.Controls.Add(Me.tpSimpleShape)
        Me.tpProperties.Controls.Add(Me.tpShape)
        Me.tpProperties.Controls.Add(Me.tpImage)
        Me.tpProperties.Controls.Add(Me.tpText)
        Me.tpProperties.Location = New System.Drawing.Point(4, 22)
        Me.tpProperties.Name = "tpProperties"
        Me.tpProperties.Size = New System.Drawing.Size(312, 267)
        Me.tpProperties.TabIndex = 4
        Me.tpProperties.Text = "Thuộc tính"
        Me.tpProperties.UseVisualStyleBackColor = True
        '
        'tpShape
        '
        Me.tpShape.AutoScroll = True
        Me.tpShape.BackColor = System.Drawing.SystemColors.Control
        Me.tpShape.Controls.Add(Me.ucS_Border)
        Me.tpShape.Controls.Add(Me.ucS_Mask)
        Me.tpShape.Controls.Add(Me.ucS_Background)
        Me.tpShape.Controls.Add(Me.ucS_Image)
        Me.tpShape.Controls.Add(Me.ucS_Colors)
        Me.tpShape.Dock = System.Windows.Forms.DockStyle.Top
        Me.tpShape.Location = New System.Drawing.Point(0, 223)
        Me.tpShape.Name = "tpShape"
        Me.tpShape.Size = New System.Drawing.Size(295, 134)
        Me.tpShape.TabIndex = 5
        Me.tpShape.Visible = False
        '
        'ucS_Border
        '
        Me.ucS_Border.BorderProperties = BorderProperties1
        Me.ucS_Border.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucS_Border.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucS_Border.IsCollapsable = True
        Me.ucS_Border.Location = New System.Drawing.Point(0, 104)
        Me.ucS_Border.Name = "ucS_Border"
        Me.ucS_Border.Obj = Nothing
        Me.ucS_Border.Size = New System.Drawing.Size(295, 26)
        Me.ucS_Border.TabIndex = 18
        '
        'ucS_Mask
        '
        Me.ucS_Mask.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucS_Mask.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucS_Mask.IsCollapsable = True
        Me.ucS_Mask.Location = New System.Drawing.Point(0, 78)
        Me.ucS_Mask.MaskProperties = MaskProperties1
        Me.ucS_Mask.Name = "ucS_Mask"
        Me.ucS_Mask.Obj = Nothing
        Me.ucS_Mask.Size = New System.Drawing.Size(295, 26)
        Me.ucS_Mask.TabIndex = 16
        '
        'ucS_Background
        '
        BackgroundProperties1.BackColor = System.Drawing.SystemColors.Control
        BackgroundProperties1.Opacity = 100.0!
        Me.ucS_Background.BackgroundProperties = BackgroundProperties1
        Me.ucS_Background.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucS_Background.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucS_Background.IsCollapsable = True
        Me.ucS_Background.Location = New System.Drawing.Point(0, 52)
        Me.ucS_Background.Name = "ucS_Background"
        Me.ucS_Background.Obj = Nothing
        Me.ucS_Background.Size = New System.Drawing.Size(295, 26)
        Me.ucS_Background.TabIndex = 14
        '
        'ucS_Image
        '
        Me.ucS_Image.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucS_Image.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ImageProperties1.Bold = False
        ImageProperties1.FontColor = System.Drawing.Color.Black
        ImageProperties1.FontName = "Arial"
        ImageProperties1.Italic = False
        ImageProperties1.Margin = New System.Windows.Forms.Padding(0)
        ImageProperties1.Opacity = 100.0!
        ImageProperties1.Strikethrough = False
        ImageProperties1.Stroke = 0.0!
        ImageProperties1.StrokeColor = System.Drawing.Color.Black
        ImageProperties1.StrokeOpacity = 100.0!
        ImageProperties1.Underline = False
        Me.ucS_Image.ImageProperties = ImageProperties1
        Me.ucS_Image.IsCollapsable = True
        Me.ucS_Image.Location = New System.Drawing.Point(0, 26)
        Me.ucS_Image.Name = "ucS_Image"
        Me.ucS_Image.Obj = Nothing
        Me.ucS_Image.Size = New System.Drawing.Size(295, 26)
        Me.ucS_Image.TabIndex = 12
        '
        'ucS_Colors
        '
        Me.ucS_Colors.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucS_Colors.IsCollapsable = True
        Me.ucS_Colors.Location = New System.Drawing.Point(0, 0)
        Me.ucS_Colors.Name = "ucS_Colors"
        Me.ucS_Colors.Obj = Nothing
        Me.ucS_Colors.Size = New System.Drawing.Size(295, 26)
        Me.ucS_Colors.TabIndex = 4
        '
        'tpImage
        '
        Me.tpImage.AutoScroll = True
        Me.tpImage.BackColor = System.Drawing.SystemColors.Control
        Me.tpImage.Controls.Add(Me.ucI_Border)
        Me.tpImage.Controls.Add(Me.ucI_Mask)
        Me.tpImage.Controls.Add(Me.ucI_Background)
        Me.tpImage.Controls.Add(Me.ucI_Image)
        Me.tpImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.tpImage.Location = New System.Drawing.Point(0, 113)
        Me.tpImage.Name = "tpImage"
        Me.tpImage.Size = New System.Drawing.Size(295, 110)
        Me.tpImage.TabIndex = 4
        Me.tpImage.Visible = False
        '
        'ucI_Border
        '
        Me.ucI_Border.BorderProperties = BorderProperties2
        Me.ucI_Border.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucI_Border.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucI_Border.IsCollapsable = True
        Me.ucI_Border.Location = New System.Drawing.Point(0, 78)
        Me.ucI_Border.Name = "ucI_Border"
        Me.ucI_Border.Obj = Nothing
        Me.ucI_Border.Size = New System.Drawing.Size(295, 26)
        Me.ucI_Border.TabIndex = 18
        '
        'ucI_Mask
        '
        Me.ucI_Mask.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucI_Mask.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucI_Mask.IsCollapsable = True
        Me.ucI_Mask.Location = New System.Drawing.Point(0, 52)
        Me.ucI_Mask.MaskProperties = MaskProperties2
        Me.ucI_Mask.Name = "ucI_Mask"
        Me.ucI_Mask.Obj = Nothing
        Me.ucI_Mask.Size = New System.Drawing.Size(295, 26)
        Me.ucI_Mask.TabIndex = 16
        '
        'ucI_Background
        '
        BackgroundProperties2.BackColor = System.Drawing.SystemColors.Control
        BackgroundProperties2.Opacity = 100.0!
        Me.ucI_Background.BackgroundProperties = BackgroundProperties2
        Me.ucI_Background.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucI_Background.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucI_Background.IsCollapsable = True
        Me.ucI_Background.Location = New System.Drawing.Point(0, 26)
        Me.ucI_Background.Name = "ucI_Background"
        Me.ucI_Background.Obj = Nothing
        Me.ucI_Background.Size = New System.Drawing.Size(295, 26)
        Me.ucI_Background.TabIndex = 14
        '
        'ucI_Image
        '
        Me.ucI_Image.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucI_Image.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ImageProperties2.Bold = False
        ImageProperties2.FontColor = System.Drawing.Color.Black
        ImageProperties2.FontName = "Arial"
        ImageProperties2.Italic = False
        ImageProperties2.Margin = New System.Windows.Forms.Padding(0)
        ImageProperties2.Opacity = 100.0!
        ImageProperties2.Strikethrough = False
        ImageProperties2.Stroke = 0.0!
        ImageProperties2.StrokeColor = System.Drawing.Color.Black
        ImageProperties2.StrokeOpacity = 100.0!
        ImageProperties2.Underline = False
        Me.ucI_Image.ImageProperties = ImageProperties2
        Me.ucI_Image.IsCollapsable = True
        Me.ucI_Image.Location = New System.Drawing.Point(0, 0)
        Me.ucI_Image.Name = "ucI_Image"
        Me.ucI_Image.Obj = Nothing
        Me.ucI_Image.Size = New System.Drawing.Size(295, 26)
        Me.ucI_Image.TabIndex = 12
        '
        'tpText
        '
        Me.tpText.AutoScroll = True
        Me.tpText.BackColor = System.Drawing.SystemColors.Control
        Me.tpText.Controls.Add(Me.ucT_Border)
        Me.tpText.Controls.Add(Me.ucT_Mask)
        Me.tpText.Controls.Add(Me.ucT_Background)
        Me.tpText.Controls.Add(Me.ucT_Text)
        Me.tpText.Dock = System.Windows.Forms.DockStyle.Top
        Me.tpText.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpText.Location = New System.Drawing.Point(0, 0)
        Me.tpText.Name = "tpText"
        Me.tpText.Size = New System.Drawing.Size(295, 113)
        Me.tpText.TabIndex = 4
        Me.tpText.Visible = False
        '
        'ucT_Border
        '
        Me.ucT_Border.BorderProperties = BorderProperties3
        Me.ucT_Border.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucT_Border.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucT_Border.IsCollapsable = True
        Me.ucT_Border.Location = New System.Drawing.Point(0, 78)
        Me.ucT_Border.Name = "ucT_Border"
        Me.ucT_Border.Obj = Nothing
        Me.ucT_Border.Size = New System.Drawing.Size(295, 26)
        Me.ucT_Border.TabIndex = 16
        '
        'ucT_Mask
        '
        Me.ucT_Mask.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucT_Mask.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucT_Mask.IsCollapsable = True
        Me.ucT_Mask.Location = New System.Drawing.Point(0, 52)
        Me.ucT_Mask.MaskProperties = MaskProperties3
        Me.ucT_Mask.Name = "ucT_Mask"
        Me.ucT_Mask.Obj = Nothing
        Me.ucT_Mask.Size = New System.Drawing.Size(295, 26)
        Me.ucT_Mask.TabIndex = 14
        '
        'ucT_Background
        '
        BackgroundProperties3.BackColor = System.Drawing.SystemColors.Control
        BackgroundProperties3.Opacity = 100.0!
        Me.ucT_Background.BackgroundProperties = BackgroundProperties3
        Me.ucT_Background.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucT_Background.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucT_Background.IsCollapsable = True
        Me.ucT_Background.Location = New System.Drawing.Point(0, 26)
        Me.ucT_Background.Name = "ucT_Background"
        Me.ucT_Background.Obj = Nothing
        Me.ucT_Background.Size = New System.Drawing.Size(295, 26)
        Me.ucT_Background.TabIndex = 12
        '
        'ucT_Text
        '
        Me.ucT_Text.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucT_Text.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FontProperties1.Bold = False
        FontProperties1.FontColor = System.Drawing.Color.Black
        FontProperties1.FontName = "Arial"
        FontProperties1.Italic = False
        FontProperties1.Margin = New System.Windows.Forms.Padding(0)
        FontProperties1.Opacity = 100.0!
        FontProperties1.Strikethrough = False
        FontProperties1.Stroke = 0.0!
        FontProperties1.StrokeColor = System.Drawing.Color.Black
        FontProperties1.StrokeOpacity = 100.0!
        FontProperties1.Underline = False
        Me.ucT_Text.FontDetails = FontProperties1
        Me.ucT_Text.IsCollapsable = True
        Me.ucT_Text.IsOpen = True
        Me.ucT_Text.Location = New System.Drawing.Point(0, 0)
        Me.ucT_Text.Name = "ucT_Text"
        Me.ucT_Text.Obj = Nothing
        Me.ucT_Text.Size = New System.Drawing.Size(295, 26)
        Me.ucT_Text.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(320, 194)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lstLayers)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(312, 168)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Layer"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lstLayers
        '
        Me.lstLayers.BaseCanvas = Me.cvCanvas
        Me.lstLayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLayers.GridColor = System.Drawing.Color.White
        Me.lstLayers.Location = New System.Drawing.Point(0, 0)
        Me.lstLayers.Margin = New System.Windows.Forms.Padding(0)
        Me.lstLayers.Name = "lstLayers"
        Me.lstLayers.Size = New System.Drawing.Size(312, 168)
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
        Me.cvCanvas.Location = New System.Drawing.Point(64, 73)
        Me.cvCanvas.MakingChange = False
        Me.cvCanvas.Margin = New System.Windows.Forms.Padding(15)
        Me.cvCanvas.Name = "cvCanvas"
        Me.cvCanvas.ProjectMode = TelvaLin.Paint.Enums.ProjectModes.Template
        Me.TableLayoutPanel1.SetRowSpan(Me.cvCanvas, 10)
        Me.cvCanvas.Size = New System.Drawing.Size(528, 401)
        Me.cvCanvas.SkipHistory = False
        Me.cvCanvas.TabIndex = 1
        Me.cvCanvas.Template = ""
        Me.cvCanvas.ZoomFactor = 1.0R
        '
        'tsObjects
        '
        Me.tsObjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsObjects.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnLine, Me.btnCloudeOne, Me.btnCloudeTwo, Me.btnCloudeThree, Me.btnRect, Me.ToolStripButton4, Me.btnRoundRect, Me.ToolStripButton5, Me.btnHexa, Me.ToolStripButton6, Me.btnPenta, Me.ToolStripButton16, Me.btnTriangle, Me.ToolStripButton17, Me.btnEllipse, Me.ToolStripButton18, Me.btnCircle, Me.ToolStripButton19, Me.ToolStripButton21, Me.ToolStripButton22})
        Me.tsObjects.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tsObjects.Location = New System.Drawing.Point(2, 205)
        Me.tsObjects.Name = "tsObjects"
        Me.tsObjects.Padding = New System.Windows.Forms.Padding(0)
        Me.tsObjects.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TableLayoutPanel1.SetRowSpan(Me.tsObjects, 3)
        Me.tsObjects.Size = New System.Drawing.Size(47, 284)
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
        Me.btnCloudeThree.Text = "Hình mây"
        '
        'btnRect
        '
        Me.btnRect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRect.Image = CType(resources.GetObject("btnRect.Image"), System.Drawing.Image)
        Me.btnRect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRect.Name = "btnRect"
        Me.btnRect.Size = New System.Drawing.Size(23, 20)
        Me.btnRect.Text = "Rect"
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
        Me.btnRoundRect.Text = "Chữ nhật bo góc"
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
        Me.btnHexa.Text = "Lục giác"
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
        Me.btnPenta.Text = "Ngũ giác đều"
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
        Me.btnTriangle.Text = "Tâm giác"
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
        Me.btnEllipse.Text = "Hình elip"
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
        Me.btnCircle.Text = "Hình tròn"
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
        'tpSimpleShape
        '
        Me.tpSimpleShape.AutoScroll = True
        Me.tpSimpleShape.BackColor = System.Drawing.SystemColors.Control
        Me.tpSimpleShape.Controls.Add(Me.ucNormalShape)
        Me.tpSimpleShape.Dock = System.Windows.Forms.DockStyle.Top
        Me.tpSimpleShape.Location = New System.Drawing.Point(0, 357)
        Me.tpSimpleShape.Name = "tpSimpleShape"
        Me.tpSimpleShape.Size = New System.Drawing.Size(295, 82)
        Me.tpSimpleShape.TabIndex = 6
        Me.tpSimpleShape.Visible = False
        '
        'ucNormalShape
        '
        Me.ucNormalShape.BorderProperties = BorderProperties4
        Me.ucNormalShape.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucNormalShape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucNormalShape.IsCollapsable = True
        Me.ucNormalShape.Location = New System.Drawing.Point(0, 0)
        Me.ucNormalShape.Name = "ucNormalShape"
        Me.ucNormalShape.Obj = Nothing
        Me.ucNormalShape.Size = New System.Drawing.Size(295, 26)
        Me.ucNormalShape.TabIndex = 0
        '
        'Paint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Name = "Paint"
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
        Me.BufferedPannel1.ResumeLayout(False)
        Me.tpSettings.ResumeLayout(False)
        Me.tpTemplate.ResumeLayout(False)
        Me.tpProperties.ResumeLayout(False)
        Me.tpShape.ResumeLayout(False)
        Me.tpImage.ResumeLayout(False)
        Me.tpText.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.tsObjects.ResumeLayout(False)
        Me.tsObjects.PerformLayout()
        Me.tpSimpleShape.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents tbZoom As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtZoom As TelvaLin.Paint.ToolStripTrackBar
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn100p As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn075p As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn050p As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtX As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblPath As System.Windows.Forms.ToolStripLabel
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
    Friend WithEvents tsGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtAngle As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtX_ As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtY_ As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtWidth As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtHeight As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnKeepRatio As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEditSvg As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BufferedPannel1 As TelvaLin.Paint.BufferedPannel
    Friend WithEvents tpSettings As System.Windows.Forms.TabControl
    Friend WithEvents tpTemplate As System.Windows.Forms.TabPage
    Friend WithEvents ucTemplates As TelvaLin.Paint.ucTheme
    Friend WithEvents tpProperties As System.Windows.Forms.TabPage
    Friend WithEvents tpShape As System.Windows.Forms.Panel
    Friend WithEvents ucS_Border As TelvaLin.Paint.ucBorder
    Friend WithEvents ucS_Mask As TelvaLin.Paint.ucMask
    Friend WithEvents ucS_Background As TelvaLin.Paint.ucBackground
    Friend WithEvents ucS_Image As TelvaLin.Paint.ucImage
    Friend WithEvents ucS_Colors As TelvaLin.Paint.ucEditSvg
    Friend WithEvents tpImage As System.Windows.Forms.Panel
    Friend WithEvents ucI_Border As TelvaLin.Paint.ucBorder
    Friend WithEvents ucI_Mask As TelvaLin.Paint.ucMask
    Friend WithEvents ucI_Background As TelvaLin.Paint.ucBackground
    Friend WithEvents ucI_Image As TelvaLin.Paint.ucImage
    Friend WithEvents tpText As System.Windows.Forms.Panel
    Friend WithEvents ucT_Border As TelvaLin.Paint.ucBorder
    Friend WithEvents ucT_Mask As TelvaLin.Paint.ucMask
    Friend WithEvents ucT_Background As TelvaLin.Paint.ucBackground
    Friend WithEvents ucT_Text As TelvaLin.Paint.ucFonts
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lstLayers As TelvaLin.Paint.LayerListBoxV2
    Friend WithEvents cvCanvas As TelvaLin.Paint.Canvas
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
    Friend WithEvents tpSimpleShape As System.Windows.Forms.Panel
    Friend WithEvents ucNormalShape As TelvaLin.Paint.ucNormalShape

End Class
End Namespace
