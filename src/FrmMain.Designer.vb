<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.TambolaTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TokList = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnTokenShow = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnRandom = New System.Windows.Forms.Button()
        Me.ChkSpeech = New System.Windows.Forms.CheckBox()
        Me.ChkRow3 = New System.Windows.Forms.CheckBox()
        Me.ChkFull = New System.Windows.Forms.CheckBox()
        Me.ChkRow2 = New System.Windows.Forms.CheckBox()
        Me.ChkRow1 = New System.Windows.Forms.CheckBox()
        Me.ChkJ5 = New System.Windows.Forms.CheckBox()
        Me.LblNumber = New System.Windows.Forms.Label()
        Me.LblHeader = New System.Windows.Forms.Label()
        Me.FrmSplitter = New System.Windows.Forms.SplitContainer()
        Me.TLPTokens = New System.Windows.Forms.TableLayoutPanel()
        Me.TLPOptions = New System.Windows.Forms.TableLayoutPanel()
        Me.TLPWinButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnSettings = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnMin = New System.Windows.Forms.Button()
        Me.BtnWeb = New System.Windows.Forms.Button()
        Me.FrmSplitter.Panel1.SuspendLayout()
        Me.FrmSplitter.Panel2.SuspendLayout()
        Me.FrmSplitter.SuspendLayout()
        Me.TLPTokens.SuspendLayout()
        Me.TLPOptions.SuspendLayout()
        Me.TLPWinButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImgList
        '
        Me.ImgList.ImageStream = CType(resources.GetObject("ImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgList.Images.SetKeyName(0, "left_48.png")
        Me.ImgList.Images.SetKeyName(1, "right_48.png")
        '
        'TambolaTip
        '
        Me.TambolaTip.ForeColor = System.Drawing.Color.Maroon
        '
        'TokList
        '
        Me.TokList.ColumnCount = 9
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TokList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TokList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TokList.ForeColor = System.Drawing.Color.Crimson
        Me.TokList.Location = New System.Drawing.Point(0, 0)
        Me.TokList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TokList.Name = "TokList"
        Me.TokList.RowCount = 10
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TokList.Size = New System.Drawing.Size(457, 100)
        Me.TokList.TabIndex = 2
        Me.TambolaTip.SetToolTip(Me.TokList, "Virtual Tambola Board")
        '
        'BtnTokenShow
        '
        Me.BtnTokenShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnTokenShow.BackColor = System.Drawing.Color.Transparent
        Me.BtnTokenShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnTokenShow.ImageIndex = 0
        Me.BtnTokenShow.ImageList = Me.ImgList
        Me.BtnTokenShow.Location = New System.Drawing.Point(1, 487)
        Me.BtnTokenShow.Name = "BtnTokenShow"
        Me.BtnTokenShow.Size = New System.Drawing.Size(48, 48)
        Me.BtnTokenShow.TabIndex = 9
        Me.TambolaTip.SetToolTip(Me.BtnTokenShow, "Hide/Unhide Board")
        Me.BtnTokenShow.UseVisualStyleBackColor = False
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnClear.BackColor = System.Drawing.Color.LightBlue
        Me.BtnClear.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Location = New System.Drawing.Point(310, 132)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(199, 30)
        Me.BtnClear.TabIndex = 8
        Me.BtnClear.Text = "&Re-Start Game"
        Me.TambolaTip.SetToolTip(Me.BtnClear, "Start the game again.")
        Me.BtnClear.UseVisualStyleBackColor = False
        '
        'BtnRandom
        '
        Me.BtnRandom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnRandom.BackColor = System.Drawing.Color.LightBlue
        Me.BtnRandom.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRandom.Location = New System.Drawing.Point(351, 43)
        Me.BtnRandom.Name = "BtnRandom"
        Me.BtnRandom.Size = New System.Drawing.Size(118, 32)
        Me.BtnRandom.TabIndex = 6
        Me.BtnRandom.Text = "&Tambola"
        Me.TambolaTip.SetToolTip(Me.BtnRandom, "Call Next Number")
        Me.BtnRandom.UseVisualStyleBackColor = False
        '
        'ChkSpeech
        '
        Me.ChkSpeech.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChkSpeech.AutoSize = True
        Me.ChkSpeech.Location = New System.Drawing.Point(337, 93)
        Me.ChkSpeech.Name = "ChkSpeech"
        Me.ChkSpeech.Size = New System.Drawing.Size(146, 19)
        Me.ChkSpeech.TabIndex = 7
        Me.ChkSpeech.Text = "&Announce the Number"
        Me.TambolaTip.SetToolTip(Me.ChkSpeech, "Check to announce the Number")
        Me.ChkSpeech.UseVisualStyleBackColor = True
        '
        'ChkRow3
        '
        Me.ChkRow3.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkRow3.AutoSize = True
        Me.ChkRow3.BackColor = System.Drawing.Color.LightPink
        Me.ChkRow3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkRow3.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.ChkRow3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Azure
        Me.ChkRow3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.ChkRow3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightPink
        Me.ChkRow3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkRow3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRow3.Location = New System.Drawing.Point(465, 3)
        Me.ChkRow3.Name = "ChkRow3"
        Me.ChkRow3.Size = New System.Drawing.Size(148, 25)
        Me.ChkRow3.TabIndex = 4
        Me.ChkRow3.Text = "Row &3"
        Me.ChkRow3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TambolaTip.SetToolTip(Me.ChkRow3, "Indicate Row 3 Complete")
        Me.ChkRow3.UseVisualStyleBackColor = False
        '
        'ChkFull
        '
        Me.ChkFull.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkFull.AutoSize = True
        Me.ChkFull.BackColor = System.Drawing.Color.LightPink
        Me.ChkFull.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkFull.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.ChkFull.FlatAppearance.CheckedBackColor = System.Drawing.Color.Azure
        Me.ChkFull.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.ChkFull.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightPink
        Me.ChkFull.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkFull.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFull.Location = New System.Drawing.Point(619, 3)
        Me.ChkFull.Name = "ChkFull"
        Me.ChkFull.Size = New System.Drawing.Size(192, 25)
        Me.ChkFull.TabIndex = 5
        Me.ChkFull.Text = "Full Housie"
        Me.ChkFull.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TambolaTip.SetToolTip(Me.ChkFull, "Indicate Full Housie or Tambola")
        Me.ChkFull.UseVisualStyleBackColor = False
        '
        'ChkRow2
        '
        Me.ChkRow2.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkRow2.AutoSize = True
        Me.ChkRow2.BackColor = System.Drawing.Color.LightPink
        Me.ChkRow2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkRow2.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.ChkRow2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Azure
        Me.ChkRow2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.ChkRow2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightPink
        Me.ChkRow2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkRow2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRow2.Location = New System.Drawing.Point(311, 3)
        Me.ChkRow2.Name = "ChkRow2"
        Me.ChkRow2.Size = New System.Drawing.Size(148, 25)
        Me.ChkRow2.TabIndex = 3
        Me.ChkRow2.Text = "Row &2"
        Me.ChkRow2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TambolaTip.SetToolTip(Me.ChkRow2, "Indicate Row 2 Complete")
        Me.ChkRow2.UseVisualStyleBackColor = False
        '
        'ChkRow1
        '
        Me.ChkRow1.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkRow1.AutoSize = True
        Me.ChkRow1.BackColor = System.Drawing.Color.LightPink
        Me.ChkRow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkRow1.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.ChkRow1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Azure
        Me.ChkRow1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.ChkRow1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightPink
        Me.ChkRow1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkRow1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRow1.Location = New System.Drawing.Point(157, 3)
        Me.ChkRow1.Name = "ChkRow1"
        Me.ChkRow1.Size = New System.Drawing.Size(148, 25)
        Me.ChkRow1.TabIndex = 2
        Me.ChkRow1.Text = "Row &1"
        Me.ChkRow1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TambolaTip.SetToolTip(Me.ChkRow1, "Indicate Row 1 Complete")
        Me.ChkRow1.UseVisualStyleBackColor = False
        '
        'ChkJ5
        '
        Me.ChkJ5.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkJ5.AutoSize = True
        Me.ChkJ5.BackColor = System.Drawing.Color.LightPink
        Me.ChkJ5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkJ5.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.ChkJ5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Azure
        Me.ChkJ5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.ChkJ5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightPink
        Me.ChkJ5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkJ5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkJ5.Location = New System.Drawing.Point(3, 3)
        Me.ChkJ5.Name = "ChkJ5"
        Me.ChkJ5.Size = New System.Drawing.Size(148, 25)
        Me.ChkJ5.TabIndex = 1
        Me.ChkJ5.Text = "&Fast 5"
        Me.ChkJ5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TambolaTip.SetToolTip(Me.ChkJ5, "Indicate Fast 5 option")
        Me.ChkJ5.UseVisualStyleBackColor = False
        '
        'LblNumber
        '
        Me.LblNumber.BackColor = System.Drawing.Color.Transparent
        Me.LblNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumber.Font = New System.Drawing.Font("Cambria", 150.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumber.ForeColor = System.Drawing.Color.Crimson
        Me.LblNumber.ImageKey = "(none)"
        Me.LblNumber.Location = New System.Drawing.Point(0, 0)
        Me.LblNumber.Name = "LblNumber"
        Me.LblNumber.Size = New System.Drawing.Size(820, 535)
        Me.LblNumber.TabIndex = 0
        Me.LblNumber.Text = "00"
        Me.LblNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TambolaTip.SetToolTip(Me.LblNumber, "Number currently called")
        Me.LblNumber.UseCompatibleTextRendering = True
        '
        'LblHeader
        '
        Me.LblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblHeader.Font = New System.Drawing.Font("Calibri", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.ForeColor = System.Drawing.Color.Crimson
        Me.LblHeader.Location = New System.Drawing.Point(0, 0)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Padding = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.LblHeader.Size = New System.Drawing.Size(820, 42)
        Me.LblHeader.TabIndex = 1
        Me.LblHeader.Text = "TalsaLia Solutions"
        Me.LblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmSplitter
        '
        Me.FrmSplitter.BackColor = System.Drawing.Color.Lavender
        Me.FrmSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.FrmSplitter.Location = New System.Drawing.Point(0, 42)
        Me.FrmSplitter.Name = "FrmSplitter"
        '
        'FrmSplitter.Panel1
        '
        Me.FrmSplitter.Panel1.Controls.Add(Me.TokList)
        Me.FrmSplitter.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmSplitter.Panel1Collapsed = True
        '
        'FrmSplitter.Panel2
        '
        Me.FrmSplitter.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.FrmSplitter.Panel2.Controls.Add(Me.BtnTokenShow)
        Me.FrmSplitter.Panel2.Controls.Add(Me.TLPTokens)
        Me.FrmSplitter.Panel2.Controls.Add(Me.LblNumber)
        Me.FrmSplitter.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmSplitter.Size = New System.Drawing.Size(820, 535)
        Me.FrmSplitter.SplitterDistance = 457
        Me.FrmSplitter.SplitterWidth = 3
        Me.FrmSplitter.TabIndex = 2
        '
        'TLPTokens
        '
        Me.TLPTokens.ColumnCount = 1
        Me.TLPTokens.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPTokens.Controls.Add(Me.BtnClear, 0, 3)
        Me.TLPTokens.Controls.Add(Me.BtnRandom, 0, 1)
        Me.TLPTokens.Controls.Add(Me.ChkSpeech, 0, 2)
        Me.TLPTokens.Controls.Add(Me.TLPOptions, 0, 0)
        Me.TLPTokens.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TLPTokens.Location = New System.Drawing.Point(0, 365)
        Me.TLPTokens.Name = "TLPTokens"
        Me.TLPTokens.RowCount = 4
        Me.TLPTokens.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TLPTokens.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 26.0!))
        Me.TLPTokens.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 26.0!))
        Me.TLPTokens.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 26.0!))
        Me.TLPTokens.Size = New System.Drawing.Size(820, 170)
        Me.TLPTokens.TabIndex = 16
        '
        'TLPOptions
        '
        Me.TLPOptions.ColumnCount = 5
        Me.TLPOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.0!))
        Me.TLPOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.0!))
        Me.TLPOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.0!))
        Me.TLPOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.0!))
        Me.TLPOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TLPOptions.Controls.Add(Me.ChkRow3, 3, 0)
        Me.TLPOptions.Controls.Add(Me.ChkFull, 4, 0)
        Me.TLPOptions.Controls.Add(Me.ChkRow2, 2, 0)
        Me.TLPOptions.Controls.Add(Me.ChkRow1, 1, 0)
        Me.TLPOptions.Controls.Add(Me.ChkJ5, 0, 0)
        Me.TLPOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPOptions.Location = New System.Drawing.Point(3, 3)
        Me.TLPOptions.Name = "TLPOptions"
        Me.TLPOptions.RowCount = 1
        Me.TLPOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPOptions.Size = New System.Drawing.Size(814, 31)
        Me.TLPOptions.TabIndex = 17
        '
        'TLPWinButtons
        '
        Me.TLPWinButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TLPWinButtons.ColumnCount = 4
        Me.TLPWinButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLPWinButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLPWinButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLPWinButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TLPWinButtons.Controls.Add(Me.BtnSettings, 1, 0)
        Me.TLPWinButtons.Controls.Add(Me.BtnClose, 3, 0)
        Me.TLPWinButtons.Controls.Add(Me.BtnMin, 2, 0)
        Me.TLPWinButtons.Controls.Add(Me.BtnWeb, 0, 0)
        Me.TLPWinButtons.Location = New System.Drawing.Point(719, 0)
        Me.TLPWinButtons.Name = "TLPWinButtons"
        Me.TLPWinButtons.RowCount = 1
        Me.TLPWinButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLPWinButtons.Size = New System.Drawing.Size(101, 24)
        Me.TLPWinButtons.TabIndex = 18
        '
        'BtnSettings
        '
        Me.BtnSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSettings.BackColor = System.Drawing.Color.Transparent
        Me.BtnSettings.BackgroundImage = CType(resources.GetObject("BtnSettings.BackgroundImage"), System.Drawing.Image)
        Me.BtnSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnSettings.FlatAppearance.BorderSize = 0
        Me.BtnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSettings.Location = New System.Drawing.Point(31, 3)
        Me.BtnSettings.Name = "BtnSettings"
        Me.BtnSettings.Size = New System.Drawing.Size(16, 18)
        Me.BtnSettings.TabIndex = 20
        Me.BtnSettings.UseVisualStyleBackColor = False
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackColor = System.Drawing.Color.Transparent
        Me.BtnClose.BackgroundImage = CType(resources.GetObject("BtnClose.BackgroundImage"), System.Drawing.Image)
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Location = New System.Drawing.Point(82, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(16, 18)
        Me.BtnClose.TabIndex = 13
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'BtnMin
        '
        Me.BtnMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMin.BackColor = System.Drawing.Color.Transparent
        Me.BtnMin.BackgroundImage = CType(resources.GetObject("BtnMin.BackgroundImage"), System.Drawing.Image)
        Me.BtnMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnMin.FlatAppearance.BorderSize = 0
        Me.BtnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMin.Location = New System.Drawing.Point(56, 3)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Size = New System.Drawing.Size(16, 18)
        Me.BtnMin.TabIndex = 14
        Me.BtnMin.UseVisualStyleBackColor = False
        '
        'BtnWeb
        '
        Me.BtnWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnWeb.BackColor = System.Drawing.Color.Transparent
        Me.BtnWeb.BackgroundImage = CType(resources.GetObject("BtnWeb.BackgroundImage"), System.Drawing.Image)
        Me.BtnWeb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnWeb.FlatAppearance.BorderSize = 0
        Me.BtnWeb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnWeb.Location = New System.Drawing.Point(6, 3)
        Me.BtnWeb.Name = "BtnWeb"
        Me.BtnWeb.Size = New System.Drawing.Size(16, 18)
        Me.BtnWeb.TabIndex = 19
        Me.BtnWeb.UseVisualStyleBackColor = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(820, 577)
        Me.ControlBox = False
        Me.Controls.Add(Me.TLPWinButtons)
        Me.Controls.Add(Me.FrmSplitter)
        Me.Controls.Add(Me.LblHeader)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FrmSplitter.Panel1.ResumeLayout(False)
        Me.FrmSplitter.Panel2.ResumeLayout(False)
        Me.FrmSplitter.ResumeLayout(False)
        Me.TLPTokens.ResumeLayout(False)
        Me.TLPTokens.PerformLayout()
        Me.TLPOptions.ResumeLayout(False)
        Me.TLPOptions.PerformLayout()
        Me.TLPWinButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents TambolaTip As System.Windows.Forms.ToolTip
    Friend WithEvents LblHeader As System.Windows.Forms.Label
    Friend WithEvents FrmSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents TokList As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TLPWinButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnWeb As System.Windows.Forms.Button
    Friend WithEvents BtnMin As System.Windows.Forms.Button
    Friend WithEvents BtnTokenShow As System.Windows.Forms.Button
    Friend WithEvents TLPTokens As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnRandom As System.Windows.Forms.Button
    Friend WithEvents ChkSpeech As System.Windows.Forms.CheckBox
    Friend WithEvents TLPOptions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChkRow3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFull As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRow2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRow1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJ5 As System.Windows.Forms.CheckBox
    Friend WithEvents LblNumber As System.Windows.Forms.Label
    Friend WithEvents BtnSettings As System.Windows.Forms.Button

End Class
