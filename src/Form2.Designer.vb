<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.PictureBox_Gif = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Gif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox_Gif
        '
        Me.PictureBox_Gif.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox_Gif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Gif.Location = New System.Drawing.Point(1, 0)
        Me.PictureBox_Gif.Name = "PictureBox_Gif"
        Me.PictureBox_Gif.Size = New System.Drawing.Size(260, 184)
        Me.PictureBox_Gif.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Gif.TabIndex = 10
        Me.PictureBox_Gif.TabStop = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(262, 184)
        Me.Controls.Add(Me.PictureBox_Gif)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.Text = "ImagesMixer GIF"
        CType(Me.PictureBox_Gif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox_Gif As System.Windows.Forms.PictureBox
End Class
