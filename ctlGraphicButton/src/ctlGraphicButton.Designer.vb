<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlGraphicButton
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PicButton As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicButton = New System.Windows.Forms.PictureBox()
        CType(Me.PicButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicButton
        '
        Me.PicButton.BackColor = System.Drawing.SystemColors.Window
        Me.PicButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicButton.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicButton.Location = New System.Drawing.Point(6, 6)
        Me.PicButton.Name = "PicButton"
        Me.PicButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicButton.Size = New System.Drawing.Size(40, 58)
        Me.PicButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicButton.TabIndex = 0
        Me.PicButton.TabStop = False
        '
        'ctlGraphicButton
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.PicButton)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctlGraphicButton"
        Me.Size = New System.Drawing.Size(154, 75)
        CType(Me.PicButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
