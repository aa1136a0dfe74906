<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Splash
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
        Me.lProgress = New System.Windows.Forms.Label()
        Me.pbSplash = New System.Windows.Forms.PictureBox()
        Me.lIntro = New System.Windows.Forms.Label()
        CType(Me.pbSplash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lProgress
        '
        Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lProgress.ForeColor = System.Drawing.Color.YellowGreen
        Me.lProgress.Location = New System.Drawing.Point(-1, 297)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(519, 23)
        Me.lProgress.TabIndex = 133
        Me.lProgress.Text = "Loading resources, please wait"
        Me.lProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbSplash
        '
        Me.pbSplash.Image = Global.My.Resources.Resources.splash
        Me.pbSplash.Location = New System.Drawing.Point(0, 0)
        Me.pbSplash.Name = "pbSplash"
        Me.pbSplash.Size = New System.Drawing.Size(520, 321)
        Me.pbSplash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbSplash.TabIndex = 0
        Me.pbSplash.TabStop = False
        '
        'lIntro
        '
        Me.lIntro.Font = New System.Drawing.Font("Segoe UI", 18.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lIntro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lIntro.Location = New System.Drawing.Point(9, 105)
        Me.lIntro.Name = "lIntro"
        Me.lIntro.Size = New System.Drawing.Size(502, 58)
        Me.lIntro.TabIndex = 134
        Me.lIntro.Text = "See More Properties of Recent Used Resources"
        Me.lIntro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.lIntro)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.pbSplash)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Splash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.pbSplash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbSplash As System.Windows.Forms.PictureBox
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents lIntro As System.Windows.Forms.Label

End Class
