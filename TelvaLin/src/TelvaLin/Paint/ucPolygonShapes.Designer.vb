Namespace TelvaLin.Paint
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPolygonShapes
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CustomLabel3 = New TelvaLin.Paint.CustomLabel()
        Me.tbOpacity = New TelvaLin.Paint.gTrackBar()
        Me.txtOpacity = New TelvaLin.Paint.TextBoxControl()
        Me.tbSize = New TelvaLin.Paint.gTrackBar()
        Me.txtSize = New TelvaLin.Paint.TextBoxControl()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CustomLabel1 = New TelvaLin.Paint.CustomLabel()
        Me.cpcBorder = New TelvaLin.Paint.ucColorPicker()
        Me.cpcFill = New TelvaLin.Paint.ucColorPicker()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CustomLabel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbOpacity, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOpacity, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbSize, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSize, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBox1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CustomLabel1, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cpcBorder, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cpcFill, 1, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(300, 180)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 30)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Borders"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.ForeColor = System.Drawing.Color.Brown
        Me.Label6.Location = New System.Drawing.Point(225, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 30)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "X"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(150, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 24)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Clear"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(78, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "_"
        '
        'CustomLabel3
        '
        Me.CustomLabel3.AutoSize = True
        Me.CustomLabel3.BackColor = System.Drawing.Color.Transparent
        Me.CustomLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomLabel3.ForeColor = System.Drawing.Color.White
        Me.CustomLabel3.Location = New System.Drawing.Point(3, 30)
        Me.CustomLabel3.Name = "CustomLabel3"
        Me.CustomLabel3.Size = New System.Drawing.Size(69, 30)
        Me.CustomLabel3.TabIndex = 39
        Me.CustomLabel3.Text = "Opacity"
        Me.CustomLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbOpacity
        '
        Me.tbOpacity.BackColor = System.Drawing.Color.Transparent
        Me.tbOpacity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOpacity.ForeColor = System.Drawing.Color.Black
        Me.tbOpacity.Location = New System.Drawing.Point(78, 33)
        Me.tbOpacity.Maximum = 5
        Me.tbOpacity.Minimum = 1
        Me.tbOpacity.Name = "tbOpacity"
        Me.tbOpacity.Size = New System.Drawing.Size(66, 24)
        Me.tbOpacity.TabIndex = 40
        Me.tbOpacity.Value = 5
        '
        'txtOpacity
        '
        Me.txtOpacity.BackColor = System.Drawing.Color.White
        Me.txtOpacity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOpacity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.txtOpacity.Location = New System.Drawing.Point(150, 33)
        Me.txtOpacity.Name = "txtOpacity"
        Me.txtOpacity.ReadOnly = True
        Me.txtOpacity.Size = New System.Drawing.Size(69, 19)
        Me.txtOpacity.TabIndex = 41
        Me.txtOpacity.Text = "0"
        Me.txtOpacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSize
        '
        Me.tbSize.BackColor = System.Drawing.Color.Transparent
        Me.tbSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSize.ForeColor = System.Drawing.Color.Black
        Me.tbSize.Location = New System.Drawing.Point(78, 63)
        Me.tbSize.Maximum = 50
        Me.tbSize.Minimum = 1
        Me.tbSize.Name = "tbSize"
        Me.tbSize.Size = New System.Drawing.Size(66, 24)
        Me.tbSize.TabIndex = 42
        Me.tbSize.Value = 1
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.Color.White
        Me.txtSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.txtSize.Location = New System.Drawing.Point(150, 63)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.ReadOnly = True
        Me.txtSize.Size = New System.Drawing.Size(69, 19)
        Me.txtSize.TabIndex = 43
        Me.txtSize.Text = "0"
        Me.txtSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox1.Items.AddRange(New Object() {"Rectangle", "Ellipse", "Triangle", "Line", "Arrow Start", "Arrow End", "Arrow Both"})
        Me.ComboBox1.Location = New System.Drawing.Point(78, 93)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(66, 22)
        Me.ComboBox1.TabIndex = 44
        '
        'CustomLabel1
        '
        Me.CustomLabel1.AutoSize = True
        Me.CustomLabel1.BackColor = System.Drawing.Color.Transparent
        Me.CustomLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomLabel1.ForeColor = System.Drawing.Color.White
        Me.CustomLabel1.Location = New System.Drawing.Point(3, 120)
        Me.CustomLabel1.Name = "CustomLabel1"
        Me.CustomLabel1.Size = New System.Drawing.Size(69, 30)
        Me.CustomLabel1.TabIndex = 33
        Me.CustomLabel1.Text = "Border"
        Me.CustomLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cpcBorder
        '
        Me.cpcBorder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpcBorder.Location = New System.Drawing.Point(78, 123)
        Me.cpcBorder.Margin = New System.Windows.Forms.Padding(0)
        Me.cpcBorder.Name = "cpcBorder"
        Me.cpcBorder.Size = New System.Drawing.Size(66, 24)
        Me.cpcBorder.TabIndex = 0
        '
        'cpcFill
        '
        Me.cpcFill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpcFill.Location = New System.Drawing.Point(78, 153)
        Me.cpcFill.Margin = New System.Windows.Forms.Padding(0)
        Me.cpcFill.Name = "cpcFill"
        Me.cpcFill.Size = New System.Drawing.Size(66, 24)
        Me.cpcFill.TabIndex = 1
        '
        'ucPolygonShapes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucPolygonShapes"
        Me.Size = New System.Drawing.Size(300, 180)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CustomLabel3 As CustomLabel
    Friend WithEvents tbOpacity As gTrackBar
    Friend WithEvents txtOpacity As TextBoxControl
    Friend WithEvents tbSize As gTrackBar
    Friend WithEvents txtSize As TextBoxControl
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CustomLabel1 As CustomLabel
    Friend WithEvents cpcBorder As ucColorPicker
    Friend WithEvents cpcFill As ucColorPicker

End Class
End Namespace
