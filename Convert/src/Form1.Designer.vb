<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents cboLanguage As System.Windows.Forms.ComboBox
	Public WithEvents txtFont As System.Windows.Forms.TextBox
	Public WithEvents grdCaption As System.Windows.Forms.DataGridView
	Public WithEvents colKey As System.Windows.Forms.DataGridViewTextBoxColumn
	Public WithEvents colCaption As System.Windows.Forms.DataGridViewTextBoxColumn
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cboLanguage = New System.Windows.Forms.ComboBox()
		Me.txtFont = New System.Windows.Forms.TextBox()
		Me.grdCaption = New System.Windows.Forms.DataGridView()
		Me.colKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colCaption = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.cmdSave = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		CType(Me.grdCaption, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cboLanguage
		'
		Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboLanguage.Location = New System.Drawing.Point(88, 12)
		Me.cboLanguage.Name = "cboLanguage"
		Me.cboLanguage.Size = New System.Drawing.Size(168, 23)
		Me.cboLanguage.TabIndex = 0
		'
		'txtFont
		'
		Me.txtFont.Location = New System.Drawing.Point(328, 12)
		Me.txtFont.Name = "txtFont"
		Me.txtFont.Size = New System.Drawing.Size(172, 23)
		Me.txtFont.TabIndex = 1
		'
		'grdCaption
		'
		Me.grdCaption.AllowUserToAddRows = False
		Me.grdCaption.AllowUserToDeleteRows = False
		Me.grdCaption.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colKey, Me.colCaption})
		Me.grdCaption.Location = New System.Drawing.Point(12, 45)
		Me.grdCaption.Name = "grdCaption"
		Me.grdCaption.RowHeadersVisible = False
		Me.grdCaption.Size = New System.Drawing.Size(488, 360)
		Me.grdCaption.TabIndex = 2
		'
		'colKey
		'
		Me.colKey.HeaderText = "Key"
		Me.colKey.Name = "colKey"
		Me.colKey.ReadOnly = True
		Me.colKey.Width = 150
		'
		'colCaption
		'
		Me.colCaption.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.colCaption.HeaderText = "Caption"
		Me.colCaption.Name = "colCaption"
		'
		'cmdSave
		'
		Me.cmdSave.Location = New System.Drawing.Point(400, 415)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.Size = New System.Drawing.Size(100, 30)
		Me.cmdSave.TabIndex = 3
		Me.cmdSave.Text = "Save"
		Me.cmdSave.UseVisualStyleBackColor = True
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(12, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(63, 15)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Language"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(280, 15)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(35, 15)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Font"
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(512, 457)
		Me.Controls.Add(Me.cboLanguage)
		Me.Controls.Add(Me.txtFont)
		Me.Controls.Add(Me.grdCaption)
		Me.Controls.Add(Me.cmdSave)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "Form1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Convert"
		CType(Me.grdCaption, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
