<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucColorPicker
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.ecpColor = New TelvaLin.ColorPicker.EyedropColorPicker()
        Me.chkTransparent = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnColor, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ecpColor, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTransparent, 2, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(121, 71)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(16, 1)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(1, 1, 1, 2)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(88, 24)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnColor
        '
        Me.btnColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnColor.ForeColor = System.Drawing.Color.Red
        Me.btnColor.Location = New System.Drawing.Point(107, 1)
        Me.btnColor.Margin = New System.Windows.Forms.Padding(1)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(13, 25)
        Me.btnColor.TabIndex = 1
        Me.btnColor.Text = "*"
        Me.btnColor.UseVisualStyleBackColor = True
        '
        'ecpColor
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.ecpColor, 2)
        Me.ecpColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ecpColor.Location = New System.Drawing.Point(16, 29)
        Me.ecpColor.Margin = New System.Windows.Forms.Padding(1)
        Me.ecpColor.MinimumSize = New System.Drawing.Size(0, 41)
        Me.ecpColor.Name = "ecpColor"
        Me.ecpColor.Size = New System.Drawing.Size(104, 41)
        Me.ecpColor.TabIndex = 2
        '
        'chkTransparent
        '
        Me.chkTransparent.AutoSize = True
        Me.chkTransparent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTransparent.Location = New System.Drawing.Point(107, 28)
        Me.chkTransparent.Margin = New System.Windows.Forms.Padding(1)
        Me.chkTransparent.Name = "chkTransparent"
        Me.chkTransparent.Size = New System.Drawing.Size(13, 43)
        Me.chkTransparent.TabIndex = 3
        Me.chkTransparent.UseVisualStyleBackColor = True
        Me.chkTransparent.Visible = False
        '
        'ucColorPicker
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "ucColorPicker"
        Me.Size = New System.Drawing.Size(121, 71)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblTitle As Label
    Friend WithEvents btnColor As Button
    Friend WithEvents ecpColor As TelvaLin.ColorPicker.EyedropColorPicker
    Friend WithEvents chkTransparent As CheckBox
End Class
