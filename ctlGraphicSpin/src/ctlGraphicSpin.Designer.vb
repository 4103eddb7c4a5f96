<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlGraphicSpin

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
            If Disposing AndAlso Not components Is Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(Disposing)
        End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PicSpinButton = New System.Windows.Forms.PictureBox()
        CType(Me.PicSpinButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'PicSpinButton
        '
        Me.PicSpinButton.Location = New System.Drawing.Point(3, 3)
        Me.PicSpinButton.Name = "PicSpinButton"
        Me.PicSpinButton.Size = New System.Drawing.Size(40, 50)
        Me.PicSpinButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSpinButton.TabIndex = 0
        Me.PicSpinButton.TabStop = False
        '
        'ctlGraphicSpin
        '
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.PicSpinButton)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctlGraphicSpin"
        Me.Size = New System.Drawing.Size(114, 121)
        CType(Me.PicSpinButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicSpinButton As System.Windows.Forms.PictureBox

End Class
