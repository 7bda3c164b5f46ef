<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSettings))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnFont = New System.Windows.Forms.Button
        Me.LblHeadText = New System.Windows.Forms.Label
        Me.TxtHeadText = New System.Windows.Forms.TextBox
        Me.ChkShowHeading = New System.Windows.Forms.CheckBox
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnForeColor = New System.Windows.Forms.Button
        Me.BtnBackColor = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImgBackColor = New System.Windows.Forms.PictureBox
        Me.ImgForeColor = New System.Windows.Forms.PictureBox
        Me.BtnBackground = New System.Windows.Forms.Button
        Me.BtnClrBackground = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.ImgBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnClrBackground)
        Me.GroupBox1.Controls.Add(Me.BtnBackground)
        Me.GroupBox1.Controls.Add(Me.ImgForeColor)
        Me.GroupBox1.Controls.Add(Me.ImgBackColor)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BtnBackColor)
        Me.GroupBox1.Controls.Add(Me.BtnForeColor)
        Me.GroupBox1.Controls.Add(Me.BtnFont)
        Me.GroupBox1.Controls.Add(Me.LblHeadText)
        Me.GroupBox1.Controls.Add(Me.TxtHeadText)
        Me.GroupBox1.Controls.Add(Me.ChkShowHeading)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(363, 190)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Header Details"
        '
        'BtnFont
        '
        Me.BtnFont.Location = New System.Drawing.Point(72, 94)
        Me.BtnFont.Name = "BtnFont"
        Me.BtnFont.Size = New System.Drawing.Size(84, 23)
        Me.BtnFont.TabIndex = 3
        Me.BtnFont.Text = "&Font"
        Me.BtnFont.UseVisualStyleBackColor = True
        '
        'LblHeadText
        '
        Me.LblHeadText.AutoSize = True
        Me.LblHeadText.Location = New System.Drawing.Point(14, 62)
        Me.LblHeadText.Name = "LblHeadText"
        Me.LblHeadText.Size = New System.Drawing.Size(58, 15)
        Me.LblHeadText.TabIndex = 2
        Me.LblHeadText.Text = "&Heading: "
        '
        'TxtHeadText
        '
        Me.TxtHeadText.Location = New System.Drawing.Point(72, 58)
        Me.TxtHeadText.MaxLength = 100
        Me.TxtHeadText.Name = "TxtHeadText"
        Me.TxtHeadText.Size = New System.Drawing.Size(277, 23)
        Me.TxtHeadText.TabIndex = 1
        '
        'ChkShowHeading
        '
        Me.ChkShowHeading.AutoSize = True
        Me.ChkShowHeading.Checked = True
        Me.ChkShowHeading.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.ChkShowHeading.Location = New System.Drawing.Point(72, 26)
        Me.ChkShowHeading.Name = "ChkShowHeading"
        Me.ChkShowHeading.Size = New System.Drawing.Size(103, 19)
        Me.ChkShowHeading.TabIndex = 0
        Me.ChkShowHeading.Text = "&Show Heading"
        Me.ChkShowHeading.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(159, 210)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(90, 30)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "&Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(273, 210)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(90, 30)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "&Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnForeColor
        '
        Me.BtnForeColor.Location = New System.Drawing.Point(165, 94)
        Me.BtnForeColor.Name = "BtnForeColor"
        Me.BtnForeColor.Size = New System.Drawing.Size(84, 23)
        Me.BtnForeColor.TabIndex = 4
        Me.BtnForeColor.Text = "&ForeColor"
        Me.BtnForeColor.UseVisualStyleBackColor = True
        '
        'BtnBackColor
        '
        Me.BtnBackColor.Location = New System.Drawing.Point(258, 94)
        Me.BtnBackColor.Name = "BtnBackColor"
        Me.BtnBackColor.Size = New System.Drawing.Size(84, 23)
        Me.BtnBackColor.TabIndex = 5
        Me.BtnBackColor.Text = "&BackColor"
        Me.BtnBackColor.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(43, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Set: "
        '
        'ImgBackColor
        '
        Me.ImgBackColor.Location = New System.Drawing.Point(285, 122)
        Me.ImgBackColor.Name = "ImgBackColor"
        Me.ImgBackColor.Size = New System.Drawing.Size(30, 12)
        Me.ImgBackColor.TabIndex = 7
        Me.ImgBackColor.TabStop = False
        '
        'ImgForeColor
        '
        Me.ImgForeColor.Location = New System.Drawing.Point(192, 122)
        Me.ImgForeColor.Name = "ImgForeColor"
        Me.ImgForeColor.Size = New System.Drawing.Size(30, 12)
        Me.ImgForeColor.TabIndex = 8
        Me.ImgForeColor.TabStop = False
        '
        'BtnBackground
        '
        Me.BtnBackground.Location = New System.Drawing.Point(72, 151)
        Me.BtnBackground.Name = "BtnBackground"
        Me.BtnBackground.Size = New System.Drawing.Size(127, 23)
        Me.BtnBackground.TabIndex = 9
        Me.BtnBackground.Text = "Back&ground"
        Me.BtnBackground.UseVisualStyleBackColor = True
        '
        'BtnClrBackground
        '
        Me.BtnClrBackground.Location = New System.Drawing.Point(215, 151)
        Me.BtnClrBackground.Name = "BtnClrBackground"
        Me.BtnClrBackground.Size = New System.Drawing.Size(127, 23)
        Me.BtnClrBackground.TabIndex = 10
        Me.BtnClrBackground.Text = "&Clear Background"
        Me.BtnClrBackground.UseVisualStyleBackColor = True
        '
        'FrmSettings
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(389, 252)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ImgBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkShowHeading As System.Windows.Forms.CheckBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtHeadText As System.Windows.Forms.TextBox
    Friend WithEvents LblHeadText As System.Windows.Forms.Label
    Friend WithEvents BtnFont As System.Windows.Forms.Button
    Friend WithEvents BtnBackColor As System.Windows.Forms.Button
    Friend WithEvents BtnForeColor As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImgForeColor As System.Windows.Forms.PictureBox
    Friend WithEvents ImgBackColor As System.Windows.Forms.PictureBox
    Friend WithEvents BtnBackground As System.Windows.Forms.Button
    Friend WithEvents BtnClrBackground As System.Windows.Forms.Button
End Class
