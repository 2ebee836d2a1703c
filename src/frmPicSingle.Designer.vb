<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicSingle
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.picShow = New System.Windows.Forms.PictureBox
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picShow
        '
        Me.picShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picShow.Location = New System.Drawing.Point(0, 0)
        Me.picShow.Name = "picShow"
        Me.picShow.Size = New System.Drawing.Size(544, 517)
        Me.picShow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picShow.TabIndex = 0
        Me.picShow.TabStop = False
        '
        'frmPicSingle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(544, 517)
        Me.Controls.Add(Me.picShow)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPicSingle"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "תמונה"
        CType(Me.picShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picShow As System.Windows.Forms.PictureBox
End Class
