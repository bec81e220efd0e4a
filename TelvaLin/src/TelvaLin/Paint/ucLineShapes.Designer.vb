Namespace TelvaLin.Paint
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLineShapes
    Inherits System.Windows.Forms.UserControl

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSize = New TelvaLin.Paint.TextBoxControl()
        Me.txtOpacity = New TelvaLin.Paint.TextBoxControl()
        Me.tbSize = New TelvaLin.Paint.gTrackBar()
        Me.tbOpacity = New TelvaLin.Paint.gTrackBar()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CustomLabel3 = New TelvaLin.Paint.CustomLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cpLineType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbcStartCap = New System.Windows.Forms.ComboBox()
        Me.cpcColor = New TelvaLin.Paint.ucColorPicker()
        Me.cbEndCap = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSize
        '
        Me.txtSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSize.HidePassword = False
        Me.txtSize.Location = New System.Drawing.Point(95, 104)
        Me.txtSize.Lowercased = True
        Me.txtSize.LowercaseLetterOnly = False
        Me.txtSize.Multiline = False
        Me.txtSize.Name = "txtSize"
        Me.txtSize.ReadOnly = True
        Me.txtSize.RestrictKeys = Nothing
        Me.txtSize.ShortcutsEnabled = True
        Me.txtSize.Size = New System.Drawing.Size(44, 20)
        Me.txtSize.SuggestionMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSize.SuggestionSource = Nothing
        Me.txtSize.TabIndex = 55
        Me.txtSize.Text = "1"
        Me.txtSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSize.UppercaseLetterOnly = False
        '
        'txtOpacity
        '
        Me.txtOpacity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpacity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOpacity.HidePassword = False
        Me.txtOpacity.Location = New System.Drawing.Point(95, 79)
        Me.txtOpacity.Lowercased = True
        Me.txtOpacity.LowercaseLetterOnly = False
        Me.txtOpacity.Multiline = False
        Me.txtOpacity.Name = "txtOpacity"
        Me.txtOpacity.ReadOnly = True
        Me.txtOpacity.RestrictKeys = Nothing
        Me.txtOpacity.ShortcutsEnabled = True
        Me.txtOpacity.Size = New System.Drawing.Size(44, 20)
        Me.txtOpacity.SuggestionMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtOpacity.SuggestionSource = Nothing
        Me.txtOpacity.TabIndex = 54
        Me.txtOpacity.Text = "1"
        Me.txtOpacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOpacity.UppercaseLetterOnly = False
        '
        'tbSize
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.tbSize, 2)
        Me.tbSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSize.Location = New System.Drawing.Point(3, 104)
        Me.tbSize.Maximum = 40
        Me.tbSize.Minimum = 1
        Me.tbSize.Name = "tbSize"
        Me.tbSize.Size = New System.Drawing.Size(86, 20)
        Me.tbSize.TabIndex = 5
        Me.tbSize.Value = 1
        '
        'tbOpacity
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.tbOpacity, 2)
        Me.tbOpacity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOpacity.Location = New System.Drawing.Point(3, 79)
        Me.tbOpacity.Maximum = 100
        Me.tbOpacity.Minimum = 0
        Me.tbOpacity.Name = "tbOpacity"
        Me.tbOpacity.Size = New System.Drawing.Size(86, 20)
        Me.tbOpacity.TabIndex = 4
        Me.tbOpacity.Value = 100
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.SteelBlue
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnCancel, 2)
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Image = Global.My.Resources.Icon._remove
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(3, 3)
        Me.btnCancel.MaximumSize = New System.Drawing.Size(0, 20)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(136, 20)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Tag = "bg"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cpLineType, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CustomLabel3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cpcColor, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOpacity, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbOpacity, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSize, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tbSize, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cbcStartCap, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cbEndCap, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 10)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 25)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(142, 300)
        Me.TableLayoutPanel1.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Image = Global.My.Resources.Icon.line
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(7, 1, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(136, 24)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Line"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semilight", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Edit Annotation"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustomLabel3
        '
        Me.CustomLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CustomLabel3.AutoSize = True
        Me.CustomLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomLabel3.ForeColor = System.Drawing.Color.White
        Me.CustomLabel3.Location = New System.Drawing.Point(3, 54)
        Me.CustomLabel3.Name = "CustomLabel3"
        Me.CustomLabel3.Size = New System.Drawing.Size(35, 15)
        Me.CustomLabel3.TabIndex = 20
        Me.CustomLabel3.Text = "Color"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(2, 0, 5, 0)
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Type"
        '
        'cpLineType
        '
        Me.cpLineType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpLineType.Items.AddRange(New Object() {System.Drawing.Drawing2D.DashStyle.Solid, System.Drawing.Drawing2D.DashStyle.Dash, System.Drawing.Drawing2D.DashStyle.Dot, System.Drawing.Drawing2D.DashStyle.DashDot, System.Drawing.Drawing2D.DashStyle.DashDotDot})
        Me.cpLineType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cpLineType.Location = New System.Drawing.Point(95, 29)
        Me.cpLineType.Name = "cpLineType"
        Me.cpLineType.Size = New System.Drawing.Size(44, 21)
        Me.cpLineType.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Label3.Size = New System.Drawing.Size(32, 20)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Size"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Label2.Size = New System.Drawing.Size(49, 20)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Opacity"
        '
        'cbcStartCap
        '
        Me.cbcStartCap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbcStartCap.Items.AddRange(New Object() {System.Drawing.Drawing2D.LineCap.Flat, System.Drawing.Drawing2D.LineCap.Square, System.Drawing.Drawing2D.LineCap.Round, System.Drawing.Drawing2D.LineCap.Triangle, System.Drawing.Drawing2D.LineCap.NoAnchor, System.Drawing.Drawing2D.LineCap.SquareAnchor, System.Drawing.Drawing2D.LineCap.RoundAnchor, System.Drawing.Drawing2D.LineCap.DiamondAnchor, System.Drawing.Drawing2D.LineCap.ArrowAnchor})
        Me.cbcStartCap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcStartCap.Location = New System.Drawing.Point(95, 129)
        Me.cbcStartCap.Name = "cbcStartCap"
        Me.cbcStartCap.Size = New System.Drawing.Size(44, 21)
        Me.cbcStartCap.TabIndex = 8
        '
        'cpcColor
        '
        Me.cpcColor.BackColor = System.Drawing.Color.Transparent
        Me.cpcColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpcColor.Location = New System.Drawing.Point(95, 54)
        Me.cpcColor.MinimumSize = New System.Drawing.Size(50, 45)
        Me.cpcColor.Name = "cpcColor"
        Me.cpcColor.Size = New System.Drawing.Size(50, 15)
        Me.cpcColor.TabIndex = 23
        '
        'cbEndCap
        '
        Me.cbEndCap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbEndCap.Items.AddRange(New Object() {System.Drawing.Drawing2D.LineCap.Flat, System.Drawing.Drawing2D.LineCap.Square, System.Drawing.Drawing2D.LineCap.Round, System.Drawing.Drawing2D.LineCap.Triangle, System.Drawing.Drawing2D.LineCap.NoAnchor, System.Drawing.Drawing2D.LineCap.SquareAnchor, System.Drawing.Drawing2D.LineCap.RoundAnchor, System.Drawing.Drawing2D.LineCap.DiamondAnchor, System.Drawing.Drawing2D.LineCap.ArrowAnchor})
        Me.cbEndCap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEndCap.Location = New System.Drawing.Point(95, 154)
        Me.cbEndCap.Name = "cbEndCap"
        Me.cbEndCap.Size = New System.Drawing.Size(44, 21)
        Me.cbEndCap.TabIndex = 9
        '
        'ucLineShapes
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucLineShapes"
        Me.Size = New System.Drawing.Size(144, 325)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSize As TextBoxControl
    Friend WithEvents txtOpacity As TextBoxControl
    Friend WithEvents tbSize As gTrackBar
    Friend WithEvents tbOpacity As gTrackBar
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CustomLabel3 As CustomLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents cpLineType As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cbcStartCap As ComboBox
    Friend WithEvents cpcColor As ucColorPicker
    Friend WithEvents cbEndCap As System.Windows.Forms.ComboBox
End Class
End Namespace
