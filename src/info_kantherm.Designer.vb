<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class info_kantherm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(info_kantherm))
        Me.warmtepomp_3 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        CType(Me.warmtepomp_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'warmtepomp_3
        '
        Me.warmtepomp_3.Image = CType(resources.GetObject("warmtepomp_3.Image"), System.Drawing.Image)
        Me.warmtepomp_3.Location = New System.Drawing.Point(3, 8)
        Me.warmtepomp_3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.warmtepomp_3.Name = "warmtepomp_3"
        Me.warmtepomp_3.Size = New System.Drawing.Size(469, 341)
        Me.warmtepomp_3.TabIndex = 148
        Me.warmtepomp_3.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 353)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(470, 196)
        Me.TextBox1.TabIndex = 149
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'info_kantherm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 560)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.warmtepomp_3)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "info_kantherm"
        Me.Text = "kantherm"
        CType(Me.warmtepomp_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents warmtepomp_3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
