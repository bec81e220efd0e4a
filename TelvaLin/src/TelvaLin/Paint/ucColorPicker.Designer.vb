Imports System.Windows.Forms

Namespace TelvaLin.Paint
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
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnColor, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTransparent, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(185, 80)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(94, 15)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Title"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.SystemColors.Control
        Me.btnColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnColor.Location = New System.Drawing.Point(3, 23)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(179, 19)
        Me.btnColor.TabIndex = 6
        Me.btnColor.UseVisualStyleBackColor = False
        '
        'ecpColor
        '
        Me.ecpColor.HexAllowed = False
        Me.ecpColor.Location = New System.Drawing.Point(0, 0)
        Me.ecpColor.Name = "ecpColor"
        Me.ecpColor.NamedColorsOnly = True
        Me.ecpColor.RGBAllowed = False
        Me.ecpColor.Size = New System.Drawing.Size(29, 19)
        Me.ecpColor.TabIndex = 5
        '
        'chkTransparent
        '
        Me.chkTransparent.BackColor = System.Drawing.SystemColors.Control
        Me.chkTransparent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTransparent.Location = New System.Drawing.Point(3, 48)
        Me.chkTransparent.Name = "chkTransparent"
        Me.chkTransparent.Size = New System.Drawing.Size(179, 24)
        Me.chkTransparent.TabIndex = 7
        Me.chkTransparent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkTransparent.UseVisualStyleBackColor = False
        '
        'ucColorPicker
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ecpColor)
        Me.Name = "ucColorPicker"
        Me.Size = New System.Drawing.Size(185, 80)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents ecpColor As TelvaLin.ColorPicker.EyedropColorPicker
    Friend WithEvents chkTransparent As System.Windows.Forms.CheckBox

End Class
End Namespace
