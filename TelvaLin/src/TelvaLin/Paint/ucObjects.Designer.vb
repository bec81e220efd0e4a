Imports System.Windows.Forms

Namespace TelvaLin.Paint
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucObjects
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
        Me.components = New System.ComponentModel.Container()
        Me.cbPath = New System.Windows.Forms.ComboBox()
        Me.lvItems = New System.Windows.Forms.ListView()
        Me.ilImages = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'cbPath
        '
        Me.cbPath.BackColor = System.Drawing.SystemColors.Window
        Me.cbPath.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbPath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbPath.FormattingEnabled = True
        Me.cbPath.Location = New System.Drawing.Point(0, 0)
        Me.cbPath.Name = "cbPath"
        Me.cbPath.Size = New System.Drawing.Size(191, 21)
        Me.cbPath.TabIndex = 0
        '
        'lvItems
        '
        Me.lvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvItems.LargeImageList = Me.ilImages
        Me.lvItems.MultiSelect = False
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(191, 379)
        Me.lvItems.TabIndex = 1
        Me.lvItems.UseCompatibleStateImageBehavior = False
        '
        'ilImages
        '
        Me.ilImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ilImages.ImageSize = New System.Drawing.Size(32, 32)
        Me.ilImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucObjects
        '
        Me.Controls.Add(Me.lvItems)
        Me.Controls.Add(Me.cbPath)
        Me.Name = "ucObjects"
        Me.Size = New System.Drawing.Size(191, 379)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbPath As System.Windows.Forms.ComboBox
    Friend WithEvents lvItems As System.Windows.Forms.ListView
    Friend WithEvents ilImages As System.Windows.Forms.ImageList

End Class
End Namespace
