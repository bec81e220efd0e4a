Namespace TelvaLin.Paint
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFilters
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
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.Label6 = New Label()
        Me.btnCancel = New Button()
        Me.Label5 = New Label()
        Me.tbRadius = New gTrackBar()
        Me.CustomLabel3 = New CustomLabel()
        Me.tbOpacity = New gTrackBar()
        Me.txtRadius = New TextBoxControl()
        Me.CustomLabel4 = New CustomLabel()
        Me.txtOpacity = New TextBoxControl()
        Me.tbSize = New gTrackBar()
        Me.txtSize = New TextBoxControl()
        Me.Label4 = New Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 14)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(305, 174)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(286, 13)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "________________________________________________"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 230)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 29)
        Me.btnCancel.TabIndex = 174
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(313, 13)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "__________________________________________________________"
        '
        'tbRadius
        '
        Me.tbRadius.ColorChannel = False
        Me.tbRadius.Location = New System.Drawing.Point(11, 108)
        Me.tbRadius.Maximum = 10000
        Me.tbRadius.Minimum = 0
        Me.tbRadius.Name = "tbRadius"
        Me.tbRadius.Size = New System.Drawing.Size(219, 15)
        Me.tbRadius.TabIndex = 0
        Me.tbRadius.Value = CType(0, Short)
        '
        'CustomLabel3
        '
        Me.CustomLabel3.Location = New System.Drawing.Point(11, 82)
        Me.CustomLabel3.Name = "CustomLabel3"
        Me.CustomLabel3.Size = New System.Drawing.Size(139, 20)
        Me.CustomLabel3.TabIndex = 172
        Me.CustomLabel3.Text = "Radius"
        Me.CustomLabel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CustomLabel3.TrackBarFormat = ""
        '
        'tbOpacity
        '
        Me.tbOpacity.ColorChannel = False
        Me.tbOpacity.Location = New System.Drawing.Point(11, 254)
        Me.tbOpacity.Maximum = 100
        Me.tbOpacity.Minimum = 0
        Me.tbOpacity.Name = "tbOpacity"
        Me.tbOpacity.Size = New System.Drawing.Size(219, 15)
        Me.tbOpacity.TabIndex = 0
        Me.tbOpacity.Value = CType(100, Short)
        '
        'txtRadius
        '
        Me.txtRadius.BackColor = System.Drawing.Color.White
        Me.txtRadius.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRadius.Enabled = False
        Me.txtRadius.Location = New System.Drawing.Point(196, 79)
        Me.txtRadius.Maximum = 10000
        Me.txtRadius.Minimum = 0
        Me.txtRadius.Name = "txtRadius"
        Me.txtRadius.Size = New System.Drawing.Size(34, 31)
        Me.txtRadius.TabIndex = 171
        Me.txtRadius.Text = "0"
        Me.txtRadius.TextBoxType = TextBoxControl.DataTypes.Int
        '
        'CustomLabel4
        '
        Me.CustomLabel4.Location = New System.Drawing.Point(6, 228)
        Me.CustomLabel4.Name = "CustomLabel4"
        Me.CustomLabel4.Size = New System.Drawing.Size(139, 20)
        Me.CustomLabel4.TabIndex = 172
        Me.CustomLabel4.Text = "Opacity"
        Me.CustomLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CustomLabel4.TrackBarFormat = "%"
        '
        'txtOpacity
        '
        Me.txtOpacity.BackColor = System.Drawing.Color.White
        Me.txtOpacity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOpacity.Location = New System.Drawing.Point(196, 228)
        Me.txtOpacity.Maximum = 100
        Me.txtOpacity.Minimum = 0
        Me.txtOpacity.Name = "txtOpacity"
        Me.txtOpacity.Size = New System.Drawing.Size(34, 20)
        Me.txtOpacity.TabIndex = 171
        Me.txtOpacity.Text = "100"
        Me.txtOpacity.TextBoxType = TextBoxControl.DataTypes.Int
        '
        'tbSize
        '
        Me.tbSize.ColorChannel = False
        Me.tbSize.Location = New System.Drawing.Point(11, 181)
        Me.tbSize.Maximum = 32
        Me.tbSize.Minimum = -8
        Me.tbSize.Name = "tbSize"
        Me.tbSize.Size = New System.Drawing.Size(219, 15)
        Me.tbSize.TabIndex = 0
        Me.tbSize.Value = CType(0, Short)
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.Color.White
        Me.txtSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSize.Enabled = False
        Me.txtSize.Location = New System.Drawing.Point(196, 153)
        Me.txtSize.Maximum = 32
        Me.txtSize.Minimum = -8
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(36, 31)
        Me.txtSize.TabIndex = 171
        Me.txtSize.Text = "0"
        Me.txtSize.TextBoxType = TextBoxControl.DataTypes.Int
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 20)
        Me.Label4.TabIndex = 169
        Me.Label4.Text = "Size"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ucFilters
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbRadius)
        Me.Controls.Add(Me.CustomLabel3)
        Me.Controls.Add(Me.tbOpacity)
        Me.Controls.Add(Me.txtRadius)
        Me.Controls.Add(Me.CustomLabel4)
        Me.Controls.Add(Me.txtOpacity)
        Me.Controls.Add(Me.tbSize)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucFilters"
        Me.Size = New System.Drawing.Size(331, 268)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbRadius As TelvaLin.Paint.gTrackBar
    Friend WithEvents CustomLabel3 As TelvaLin.Paint.CustomLabel
    Friend WithEvents tbOpacity As TelvaLin.Paint.gTrackBar
    Friend WithEvents txtRadius As TelvaLin.Paint.TextBoxControl
    Friend WithEvents CustomLabel4 As TelvaLin.Paint.CustomLabel
    Friend WithEvents txtOpacity As TelvaLin.Paint.TextBoxControl
    Friend WithEvents tbSize As TelvaLin.Paint.gTrackBar
    Friend WithEvents txtSize As TelvaLin.Paint.TextBoxControl
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
End Namespace
