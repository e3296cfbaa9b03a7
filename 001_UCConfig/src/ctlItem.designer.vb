<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlItem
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
        Me.Label = New System.Windows.Forms.Label()
        Me.picR = New System.Windows.Forms.PictureBox()
        Me.picL = New System.Windows.Forms.PictureBox()
        Me.Pic = New System.Windows.Forms.PictureBox()
        CType(Me.picR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label
        '
        Me.Label.AutoEllipsis = True
        Me.Label.AutoSize = True
        Me.Label.BackColor = System.Drawing.Color.Transparent
        Me.Label.Location = New System.Drawing.Point(32, 5)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(39, 13)
        Me.Label.TabIndex = 0
        Me.Label.Text = "Label1"
        Me.Label.UseMnemonic = False
        '
        'picR
        '
        Me.picR.Dock = System.Windows.Forms.DockStyle.Right
        Me.picR.Location = New System.Drawing.Point(182, 0)
        Me.picR.Name = "picR"
        Me.picR.Size = New System.Drawing.Size(3, 23)
        Me.picR.TabIndex = 5
        Me.picR.TabStop = False
        '
        'picL
        '
        Me.picL.Dock = System.Windows.Forms.DockStyle.Left
        Me.picL.Location = New System.Drawing.Point(0, 0)
        Me.picL.Name = "picL"
        Me.picL.Size = New System.Drawing.Size(3, 23)
        Me.picL.TabIndex = 4
        Me.picL.TabStop = False
        '
        'Pic
        '
        Me.Pic.BackColor = System.Drawing.Color.Transparent
        Me.Pic.Location = New System.Drawing.Point(10, 3)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(16, 16)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic.TabIndex = 3
        Me.Pic.TabStop = False
        '
        'ctlItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.picR)
        Me.Controls.Add(Me.picL)
        Me.Controls.Add(Me.Pic)
        Me.Controls.Add(Me.Label)
        Me.Name = "ctlItem"
        Me.Size = New System.Drawing.Size(185, 23)
        CType(Me.picR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents picR As System.Windows.Forms.PictureBox
    Friend WithEvents picL As System.Windows.Forms.PictureBox

End Class
