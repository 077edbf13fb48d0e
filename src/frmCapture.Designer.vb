<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCapture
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
        Me.nuGenScreenCap1 = New NuGenScreenCap
        Me.SuspendLayout()
        '
        'nuGenScreenCap1
        '
        Me.nuGenScreenCap1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nuGenScreenCap1.Location = New System.Drawing.Point(0, 0)
        Me.nuGenScreenCap1.Name = "nuGenScreenCap1"
        Me.nuGenScreenCap1.TabIndex = 0
        '
        'frmCapture
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.nuGenScreenCap1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmCapture"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Capture"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nuGenScreenCap1 As NuGenScreenCap

End Class
