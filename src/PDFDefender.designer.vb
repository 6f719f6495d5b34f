<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PDFDefender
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PDFDefender))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Button1 = New System.Windows.Forms.Button
        Me.ImportBtn = New System.Windows.Forms.Button
        Me.HeaderPanel = New System.Windows.Forms.Panel
        Me.FileContainerView = New System.Windows.Forms.DataGridView
        Me.OpenFile = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PDFFileName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pages = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenPassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OwnerPassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FilePath = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportFolderBtn = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnClear = New System.Windows.Forms.Button
        Me.BtnDefendPDF = New System.Windows.Forms.Button
        Me.BtnSupport = New System.Windows.Forms.Button
        Me.BtnBuyNow = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnExt = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.ToolTipSource = New System.Windows.Forms.ToolTip(Me.components)
        Me.ChkDateStamp = New System.Windows.Forms.CheckBox
        Me.ChkTimeStamp = New System.Windows.Forms.CheckBox
        Me.RefreshPanelTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CustomGroupBox4 = New PDFEncryption_Demo_.CustomGroupBox
        Me.BasePanel3 = New System.Windows.Forms.Panel
        Me.OptNewSaveLocation = New System.Windows.Forms.RadioButton
        Me.OptSameSaveLocation = New System.Windows.Forms.RadioButton
        Me.txtSuffix = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFileSaveLocation = New System.Windows.Forms.TextBox
        Me.lblFile = New System.Windows.Forms.Label
        Me.grpRestrictions = New PDFEncryption_Demo_.CustomGroupBox
        Me.AllRestrictionsChk = New System.Windows.Forms.CheckBox
        Me.chkRestrictions = New System.Windows.Forms.CheckedListBox
        Me.CustomGroupBox3 = New PDFEncryption_Demo_.CustomGroupBox
        Me.BasePanel1 = New System.Windows.Forms.Panel
        Me.opt256AES = New System.Windows.Forms.RadioButton
        Me.opt128AES = New System.Windows.Forms.RadioButton
        Me.optFortyBits = New System.Windows.Forms.RadioButton
        Me.optRC4 = New System.Windows.Forms.RadioButton
        Me.CustomGroupBox2 = New PDFEncryption_Demo_.CustomGroupBox
        Me.BasePanel2 = New System.Windows.Forms.Panel
        Me.chkOpenPwd = New System.Windows.Forms.CheckBox
        Me.lblopenPwd = New System.Windows.Forms.Label
        Me.chkOwnerPwd = New System.Windows.Forms.CheckBox
        Me.lblownerPwd = New System.Windows.Forms.Label
        Me.txtOwnerPwd = New System.Windows.Forms.TextBox
        Me.txtOpenPwd = New System.Windows.Forms.TextBox
        Me.CustomGroupBox1 = New PDFEncryption_Demo_.CustomGroupBox
        Me.BasePanel4 = New System.Windows.Forms.Panel
        Me.LinkClearRowSelection = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblLockedCount = New System.Windows.Forms.Label
        Me.lblErrorCount = New System.Windows.Forms.Label
        Me.LinkTotalPDF = New System.Windows.Forms.LinkLabel
        Me.LinkLockedPDF = New System.Windows.Forms.LinkLabel
        Me.LinkErrorPDF = New System.Windows.Forms.LinkLabel
        Me.LinkUnlockedPDF = New System.Windows.Forms.LinkLabel
        Me.GrpFileContainer = New PDFEncryption_Demo_.CustomGroupBox
        CType(Me.FileContainerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomGroupBox4.SuspendLayout()
        Me.BasePanel3.SuspendLayout()
        Me.grpRestrictions.SuspendLayout()
        Me.CustomGroupBox3.SuspendLayout()
        Me.BasePanel1.SuspendLayout()
        Me.CustomGroupBox2.SuspendLayout()
        Me.BasePanel2.SuspendLayout()
        Me.CustomGroupBox1.SuspendLayout()
        Me.BasePanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.AllowDrop = True
        Me.Button1.Location = New System.Drawing.Point(757, 552)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 26)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ImportBtn
        '
        Me.ImportBtn.AllowDrop = True
        Me.ImportBtn.AutoSize = True
        Me.ImportBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImportBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImportBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ImportBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportBtn.FlatAppearance.BorderSize = 0
        Me.ImportBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.ImportBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ImportBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.ImportBtn.Image = CType(resources.GetObject("ImportBtn.Image"), System.Drawing.Image)
        Me.ImportBtn.Location = New System.Drawing.Point(681, 103)
        Me.ImportBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.ImportBtn.Name = "ImportBtn"
        Me.ImportBtn.Size = New System.Drawing.Size(126, 66)
        Me.ImportBtn.TabIndex = 1
        Me.ImportBtn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTipSource.SetToolTip(Me.ImportBtn, "Browse One or Multiple Unlocked PDF Files To Apply Restrictions.")
        Me.ImportBtn.UseMnemonic = False
        Me.ImportBtn.UseVisualStyleBackColor = False
        '
        'HeaderPanel
        '
        Me.HeaderPanel.AllowDrop = True
        Me.HeaderPanel.AutoSize = True
        Me.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HeaderPanel.BackgroundImage = CType(resources.GetObject("HeaderPanel.BackgroundImage"), System.Drawing.Image)
        Me.HeaderPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.HeaderPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 1)
        Me.HeaderPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(810, 85)
        Me.HeaderPanel.TabIndex = 8
        '
        'FileContainerView
        '
        Me.FileContainerView.AllowDrop = True
        Me.FileContainerView.AllowUserToAddRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FileContainerView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.FileContainerView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FileContainerView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OpenFile, Me.Status, Me.PDFFileName, Me.Pages, Me.OpenPassword, Me.OwnerPassword, Me.FilePath})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FileContainerView.DefaultCellStyle = DataGridViewCellStyle8
        Me.FileContainerView.Location = New System.Drawing.Point(14, 112)
        Me.FileContainerView.Name = "FileContainerView"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FileContainerView.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.FileContainerView.RowHeadersWidth = 24
        Me.FileContainerView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FileContainerView.ShowCellToolTips = False
        Me.FileContainerView.Size = New System.Drawing.Size(655, 252)
        Me.FileContainerView.TabIndex = 0
        Me.FileContainerView.TabStop = False
        Me.ToolTipSource.SetToolTip(Me.FileContainerView, "Drag & Drop Multiple Unlocked PDF Files or Multiple Folders Containing UnLocked P" & _
                "DF Files To Apply Restrictions.")
        '
        'OpenFile
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.OpenFile.DefaultCellStyle = DataGridViewCellStyle6
        Me.OpenFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpenFile.HeaderText = "Open File"
        Me.OpenFile.MinimumWidth = 70
        Me.OpenFile.Name = "OpenFile"
        Me.OpenFile.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OpenFile.Text = "Open"
        Me.OpenFile.ToolTipText = "Open File."
        Me.OpenFile.UseColumnTextForButtonValue = True
        Me.OpenFile.Width = 70
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.MinimumWidth = 20
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 60
        '
        'PDFFileName
        '
        Me.PDFFileName.DataPropertyName = "Name"
        Me.PDFFileName.HeaderText = "PDF File"
        Me.PDFFileName.MinimumWidth = 30
        Me.PDFFileName.Name = "PDFFileName"
        Me.PDFFileName.ReadOnly = True
        '
        'Pages
        '
        Me.Pages.DataPropertyName = "Pages"
        Me.Pages.HeaderText = "Pages"
        Me.Pages.MinimumWidth = 20
        Me.Pages.Name = "Pages"
        Me.Pages.ReadOnly = True
        Me.Pages.Width = 50
        '
        'OpenPassword
        '
        Me.OpenPassword.HeaderText = "Open Password"
        Me.OpenPassword.MaxInputLength = 32
        Me.OpenPassword.MinimumWidth = 20
        Me.OpenPassword.Name = "OpenPassword"
        Me.OpenPassword.Visible = False
        Me.OpenPassword.Width = 130
        '
        'OwnerPassword
        '
        Me.OwnerPassword.HeaderText = "Owner Password"
        Me.OwnerPassword.MaxInputLength = 32
        Me.OwnerPassword.MinimumWidth = 20
        Me.OwnerPassword.Name = "OwnerPassword"
        Me.OwnerPassword.Visible = False
        Me.OwnerPassword.Width = 130
        '
        'FilePath
        '
        Me.FilePath.DataPropertyName = "FilePath"
        Me.FilePath.HeaderText = "File Path"
        Me.FilePath.MinimumWidth = 450
        Me.FilePath.Name = "FilePath"
        Me.FilePath.ReadOnly = True
        Me.FilePath.Width = 450
        '
        'ImportFolderBtn
        '
        Me.ImportFolderBtn.AllowDrop = True
        Me.ImportFolderBtn.AutoSize = True
        Me.ImportFolderBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportFolderBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ImportFolderBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImportFolderBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ImportFolderBtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportFolderBtn.FlatAppearance.BorderSize = 0
        Me.ImportFolderBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportFolderBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportFolderBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportFolderBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.ImportFolderBtn.Image = CType(resources.GetObject("ImportFolderBtn.Image"), System.Drawing.Image)
        Me.ImportFolderBtn.Location = New System.Drawing.Point(681, 169)
        Me.ImportFolderBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.ImportFolderBtn.Name = "ImportFolderBtn"
        Me.ImportFolderBtn.Size = New System.Drawing.Size(126, 66)
        Me.ImportFolderBtn.TabIndex = 2
        Me.ImportFolderBtn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTipSource.SetToolTip(Me.ImportFolderBtn, "Browse Folder Containing Nested Folders of Unlocked PDF Files To Apply Restrictio" & _
                "ns.")
        Me.ImportFolderBtn.UseMnemonic = False
        Me.ImportFolderBtn.UseVisualStyleBackColor = False
        '
        'BtnDelete
        '
        Me.BtnDelete.AllowDrop = True
        Me.BtnDelete.AutoSize = True
        Me.BtnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDelete.FlatAppearance.BorderSize = 0
        Me.BtnDelete.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.BtnDelete.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
        Me.BtnDelete.Location = New System.Drawing.Point(681, 237)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(126, 66)
        Me.BtnDelete.TabIndex = 3
        Me.BtnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTipSource.SetToolTip(Me.BtnDelete, "Delete Selected PDF Files or Use Delete Keyboard Button.")
        Me.BtnDelete.UseMnemonic = False
        Me.BtnDelete.UseVisualStyleBackColor = False
        '
        'BtnClear
        '
        Me.BtnClear.AllowDrop = True
        Me.BtnClear.AutoSize = True
        Me.BtnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnClear.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClear.Enabled = False
        Me.BtnClear.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClear.FlatAppearance.BorderSize = 0
        Me.BtnClear.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClear.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.BtnClear.Image = CType(resources.GetObject("BtnClear.Image"), System.Drawing.Image)
        Me.BtnClear.Location = New System.Drawing.Point(681, 307)
        Me.BtnClear.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(126, 66)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTipSource.SetToolTip(Me.BtnClear, "Clear Everything to Fresh Start Defending UnLocked PDF's.")
        Me.BtnClear.UseMnemonic = False
        Me.BtnClear.UseVisualStyleBackColor = False
        '
        'BtnDefendPDF
        '
        Me.BtnDefendPDF.AllowDrop = True
        Me.BtnDefendPDF.AutoSize = True
        Me.BtnDefendPDF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDefendPDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnDefendPDF.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDefendPDF.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnDefendPDF.Enabled = False
        Me.BtnDefendPDF.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnDefendPDF.FlatAppearance.BorderSize = 0
        Me.BtnDefendPDF.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDefendPDF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDefendPDF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDefendPDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.BtnDefendPDF.Image = CType(resources.GetObject("BtnDefendPDF.Image"), System.Drawing.Image)
        Me.BtnDefendPDF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDefendPDF.Location = New System.Drawing.Point(681, 564)
        Me.BtnDefendPDF.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDefendPDF.Name = "BtnDefendPDF"
        Me.BtnDefendPDF.Size = New System.Drawing.Size(126, 66)
        Me.BtnDefendPDF.TabIndex = 21
        Me.BtnDefendPDF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTipSource.SetToolTip(Me.BtnDefendPDF, "Apply Restrictions.")
        Me.BtnDefendPDF.UseMnemonic = False
        Me.BtnDefendPDF.UseVisualStyleBackColor = False
        '
        'BtnSupport
        '
        Me.BtnSupport.AutoSize = True
        Me.BtnSupport.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSupport.BackgroundImage = My.Resources.help
        Me.BtnSupport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnSupport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSupport.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnSupport.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnSupport.FlatAppearance.BorderSize = 0
        Me.BtnSupport.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSupport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSupport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSupport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.BtnSupport.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnSupport.Location = New System.Drawing.Point(15, 643)
        Me.BtnSupport.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSupport.Name = "BtnSupport"
        Me.BtnSupport.Size = New System.Drawing.Size(46, 46)
        Me.BtnSupport.TabIndex = 22
        Me.ToolTipSource.SetToolTip(Me.BtnSupport, "Help")
        Me.BtnSupport.UseVisualStyleBackColor = False
        '
        'BtnBuyNow
        '
        Me.BtnBuyNow.AutoSize = True
        Me.BtnBuyNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBuyNow.BackgroundImage = My.Resources.buy_now
        Me.BtnBuyNow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnBuyNow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBuyNow.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnBuyNow.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnBuyNow.FlatAppearance.BorderSize = 0
        Me.BtnBuyNow.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBuyNow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBuyNow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBuyNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBuyNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.BtnBuyNow.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnBuyNow.Location = New System.Drawing.Point(64, 642)
        Me.BtnBuyNow.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBuyNow.Name = "BtnBuyNow"
        Me.BtnBuyNow.Size = New System.Drawing.Size(118, 50)
        Me.BtnBuyNow.TabIndex = 23
        Me.ToolTipSource.SetToolTip(Me.BtnBuyNow, "Buy Licensed Version.")
        Me.BtnBuyNow.UseMnemonic = False
        Me.BtnBuyNow.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(4, 634)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(799, 7)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'btnExt
        '
        Me.btnExt.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnExt.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnExt.Location = New System.Drawing.Point(698, 648)
        Me.btnExt.Name = "btnExt"
        Me.btnExt.Size = New System.Drawing.Size(106, 32)
        Me.btnExt.TabIndex = 25
        Me.btnExt.Text = "E&xit"
        Me.btnExt.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAbout.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnAbout.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAbout.Location = New System.Drawing.Point(590, 648)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(102, 32)
        Me.btnAbout.TabIndex = 24
        Me.btnAbout.Text = "&About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'ToolTipSource
        '
        Me.ToolTipSource.AutoPopDelay = 7000
        Me.ToolTipSource.InitialDelay = 200
        Me.ToolTipSource.ReshowDelay = 100
        Me.ToolTipSource.ToolTipTitle = "Information:"
        '
        'ChkDateStamp
        '
        Me.ChkDateStamp.AllowDrop = True
        Me.ChkDateStamp.AutoSize = True
        Me.ChkDateStamp.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ChkDateStamp.Location = New System.Drawing.Point(178, 4)
        Me.ChkDateStamp.Name = "ChkDateStamp"
        Me.ChkDateStamp.Size = New System.Drawing.Size(113, 17)
        Me.ChkDateStamp.TabIndex = 16
        Me.ChkDateStamp.Text = "Suffix Date Stamp"
        Me.ToolTipSource.SetToolTip(Me.ChkDateStamp, "_MMDDYYYY")
        Me.ChkDateStamp.UseVisualStyleBackColor = True
        '
        'ChkTimeStamp
        '
        Me.ChkTimeStamp.AllowDrop = True
        Me.ChkTimeStamp.AutoSize = True
        Me.ChkTimeStamp.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ChkTimeStamp.Location = New System.Drawing.Point(178, 23)
        Me.ChkTimeStamp.Name = "ChkTimeStamp"
        Me.ChkTimeStamp.Size = New System.Drawing.Size(112, 17)
        Me.ChkTimeStamp.TabIndex = 17
        Me.ChkTimeStamp.Text = "Suffix Time Stamp"
        Me.ToolTipSource.SetToolTip(Me.ChkTimeStamp, "_HHMMSS")
        Me.ChkTimeStamp.UseVisualStyleBackColor = True
        '
        'RefreshPanelTimer
        '
        Me.RefreshPanelTimer.Enabled = True
        Me.RefreshPanelTimer.Interval = 10000
        '
        'CustomGroupBox4
        '
        Me.CustomGroupBox4.BorderColor = System.Drawing.Color.Black
        Me.CustomGroupBox4.Controls.Add(Me.BasePanel3)
        Me.CustomGroupBox4.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.CustomGroupBox4.Location = New System.Drawing.Point(7, 562)
        Me.CustomGroupBox4.Name = "CustomGroupBox4"
        Me.CustomGroupBox4.Size = New System.Drawing.Size(671, 65)
        Me.CustomGroupBox4.TabIndex = 33
        Me.CustomGroupBox4.TabStop = False
        Me.CustomGroupBox4.Text = "Save File Information: "
        Me.CustomGroupBox4.UseCompatibleTextRendering = True
        '
        'BasePanel3
        '
        Me.BasePanel3.BackColor = System.Drawing.Color.White
        Me.BasePanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BasePanel3.Controls.Add(Me.OptNewSaveLocation)
        Me.BasePanel3.Controls.Add(Me.OptSameSaveLocation)
        Me.BasePanel3.Controls.Add(Me.ChkDateStamp)
        Me.BasePanel3.Controls.Add(Me.ChkTimeStamp)
        Me.BasePanel3.Controls.Add(Me.txtSuffix)
        Me.BasePanel3.Controls.Add(Me.Label3)
        Me.BasePanel3.Controls.Add(Me.txtFileSaveLocation)
        Me.BasePanel3.Controls.Add(Me.lblFile)
        Me.BasePanel3.Location = New System.Drawing.Point(6, 17)
        Me.BasePanel3.Name = "BasePanel3"
        Me.BasePanel3.Size = New System.Drawing.Size(661, 44)
        Me.BasePanel3.TabIndex = 4
        '
        'OptNewSaveLocation
        '
        Me.OptNewSaveLocation.AutoSize = True
        Me.OptNewSaveLocation.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.OptNewSaveLocation.ForeColor = System.Drawing.Color.Black
        Me.OptNewSaveLocation.Location = New System.Drawing.Point(379, 20)
        Me.OptNewSaveLocation.Name = "OptNewSaveLocation"
        Me.OptNewSaveLocation.Size = New System.Drawing.Size(99, 17)
        Me.OptNewSaveLocation.TabIndex = 19
        Me.OptNewSaveLocation.Text = "Select Folder..."
        Me.OptNewSaveLocation.UseVisualStyleBackColor = True
        '
        'OptSameSaveLocation
        '
        Me.OptSameSaveLocation.AutoSize = True
        Me.OptSameSaveLocation.Checked = True
        Me.OptSameSaveLocation.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.OptSameSaveLocation.ForeColor = System.Drawing.Color.Black
        Me.OptSameSaveLocation.Location = New System.Drawing.Point(379, 1)
        Me.OptSameSaveLocation.Name = "OptSameSaveLocation"
        Me.OptSameSaveLocation.Size = New System.Drawing.Size(123, 17)
        Me.OptSameSaveLocation.TabIndex = 18
        Me.OptSameSaveLocation.TabStop = True
        Me.OptSameSaveLocation.Text = "Same of Source File."
        Me.OptSameSaveLocation.UseVisualStyleBackColor = True
        '
        'txtSuffix
        '
        Me.txtSuffix.AllowDrop = True
        Me.txtSuffix.BackColor = System.Drawing.Color.LightYellow
        Me.txtSuffix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSuffix.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtSuffix.Location = New System.Drawing.Point(47, 10)
        Me.txtSuffix.Margin = New System.Windows.Forms.Padding(10)
        Me.txtSuffix.MaxLength = 100
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Size = New System.Drawing.Size(123, 21)
        Me.txtSuffix.TabIndex = 15
        Me.txtSuffix.Text = "_Restricted"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(4, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 14)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Suffix"
        '
        'txtFileSaveLocation
        '
        Me.txtFileSaveLocation.AllowDrop = True
        Me.txtFileSaveLocation.BackColor = System.Drawing.Color.LightYellow
        Me.txtFileSaveLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFileSaveLocation.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtFileSaveLocation.Location = New System.Drawing.Point(478, 18)
        Me.txtFileSaveLocation.Margin = New System.Windows.Forms.Padding(10)
        Me.txtFileSaveLocation.MaxLength = 100000
        Me.txtFileSaveLocation.Name = "txtFileSaveLocation"
        Me.txtFileSaveLocation.Size = New System.Drawing.Size(172, 21)
        Me.txtFileSaveLocation.TabIndex = 20
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFile.Location = New System.Drawing.Point(291, 14)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(89, 14)
        Me.lblFile.TabIndex = 0
        Me.lblFile.Text = "Save location"
        '
        'grpRestrictions
        '
        Me.grpRestrictions.BorderColor = System.Drawing.Color.Black
        Me.grpRestrictions.Controls.Add(Me.AllRestrictionsChk)
        Me.grpRestrictions.Controls.Add(Me.chkRestrictions)
        Me.grpRestrictions.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.grpRestrictions.Location = New System.Drawing.Point(226, 444)
        Me.grpRestrictions.Name = "grpRestrictions"
        Me.grpRestrictions.Size = New System.Drawing.Size(451, 110)
        Me.grpRestrictions.TabIndex = 32
        Me.grpRestrictions.TabStop = False
        Me.grpRestrictions.Text = "   PDF Restrictions:"
        Me.grpRestrictions.UseCompatibleTextRendering = True
        '
        'AllRestrictionsChk
        '
        Me.AllRestrictionsChk.AllowDrop = True
        Me.AllRestrictionsChk.AutoSize = True
        Me.AllRestrictionsChk.Enabled = False
        Me.AllRestrictionsChk.Location = New System.Drawing.Point(6, 3)
        Me.AllRestrictionsChk.Name = "AllRestrictionsChk"
        Me.AllRestrictionsChk.Size = New System.Drawing.Size(15, 14)
        Me.AllRestrictionsChk.TabIndex = 13
        Me.AllRestrictionsChk.UseVisualStyleBackColor = True
        '
        'chkRestrictions
        '
        Me.chkRestrictions.AllowDrop = True
        Me.chkRestrictions.BackColor = System.Drawing.SystemColors.Window
        Me.chkRestrictions.CheckOnClick = True
        Me.chkRestrictions.ColumnWidth = 200
        Me.chkRestrictions.Enabled = False
        Me.chkRestrictions.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkRestrictions.FormattingEnabled = True
        Me.chkRestrictions.Items.AddRange(New Object() {"Defend PDF Allow ScreenReaders", "Defend PDF Assembly", "Defend PDF Content Copying", "Defend PDF Form Filling", "Defend PDF Modify Annotations", "Defend PDF Modify Contents", "Defend PDF Printing"})
        Me.chkRestrictions.Location = New System.Drawing.Point(9, 25)
        Me.chkRestrictions.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRestrictions.MultiColumn = True
        Me.chkRestrictions.Name = "chkRestrictions"
        Me.chkRestrictions.Size = New System.Drawing.Size(435, 68)
        Me.chkRestrictions.TabIndex = 14
        Me.chkRestrictions.ThreeDCheckBoxes = True
        Me.chkRestrictions.UseCompatibleTextRendering = True
        '
        'CustomGroupBox3
        '
        Me.CustomGroupBox3.BorderColor = System.Drawing.Color.Black
        Me.CustomGroupBox3.Controls.Add(Me.BasePanel1)
        Me.CustomGroupBox3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.CustomGroupBox3.Location = New System.Drawing.Point(5, 444)
        Me.CustomGroupBox3.Name = "CustomGroupBox3"
        Me.CustomGroupBox3.Size = New System.Drawing.Size(215, 110)
        Me.CustomGroupBox3.TabIndex = 31
        Me.CustomGroupBox3.TabStop = False
        Me.CustomGroupBox3.Text = "Encryption Level:"
        Me.CustomGroupBox3.UseCompatibleTextRendering = True
        '
        'BasePanel1
        '
        Me.BasePanel1.AllowDrop = True
        Me.BasePanel1.BackColor = System.Drawing.SystemColors.Window
        Me.BasePanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BasePanel1.Controls.Add(Me.opt256AES)
        Me.BasePanel1.Controls.Add(Me.opt128AES)
        Me.BasePanel1.Controls.Add(Me.optFortyBits)
        Me.BasePanel1.Controls.Add(Me.optRC4)
        Me.BasePanel1.Location = New System.Drawing.Point(6, 20)
        Me.BasePanel1.Name = "BasePanel1"
        Me.BasePanel1.Size = New System.Drawing.Size(203, 83)
        Me.BasePanel1.TabIndex = 3
        '
        'opt256AES
        '
        Me.opt256AES.AutoSize = True
        Me.opt256AES.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.opt256AES.ForeColor = System.Drawing.Color.Black
        Me.opt256AES.Location = New System.Drawing.Point(3, 2)
        Me.opt256AES.Name = "opt256AES"
        Me.opt256AES.Size = New System.Drawing.Size(198, 17)
        Me.opt256AES.TabIndex = 9
        Me.opt256AES.Text = "256-bit AES  (Acrobat 9.x and later)"
        Me.opt256AES.UseVisualStyleBackColor = True
        '
        'opt128AES
        '
        Me.opt128AES.AutoSize = True
        Me.opt128AES.Checked = True
        Me.opt128AES.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.opt128AES.ForeColor = System.Drawing.Color.Black
        Me.opt128AES.Location = New System.Drawing.Point(3, 22)
        Me.opt128AES.Name = "opt128AES"
        Me.opt128AES.Size = New System.Drawing.Size(198, 17)
        Me.opt128AES.TabIndex = 10
        Me.opt128AES.TabStop = True
        Me.opt128AES.Text = "128-bit AES  (Acrobat 7.x and later)"
        Me.opt128AES.UseVisualStyleBackColor = True
        '
        'optFortyBits
        '
        Me.optFortyBits.AutoSize = True
        Me.optFortyBits.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.optFortyBits.ForeColor = System.Drawing.Color.Black
        Me.optFortyBits.Location = New System.Drawing.Point(3, 63)
        Me.optFortyBits.Name = "optFortyBits"
        Me.optFortyBits.Size = New System.Drawing.Size(173, 17)
        Me.optFortyBits.TabIndex = 12
        Me.optFortyBits.Text = "40-bit RC4    (Acrobat 3.x,4.x)"
        Me.optFortyBits.UseVisualStyleBackColor = True
        '
        'optRC4
        '
        Me.optRC4.AutoSize = True
        Me.optRC4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.optRC4.ForeColor = System.Drawing.Color.Black
        Me.optRC4.Location = New System.Drawing.Point(3, 43)
        Me.optRC4.Name = "optRC4"
        Me.optRC4.Size = New System.Drawing.Size(153, 17)
        Me.optRC4.TabIndex = 11
        Me.optRC4.Text = "128-bit RC4  (Acrobat 5.x)"
        Me.optRC4.UseVisualStyleBackColor = True
        '
        'CustomGroupBox2
        '
        Me.CustomGroupBox2.BorderColor = System.Drawing.Color.Black
        Me.CustomGroupBox2.Controls.Add(Me.BasePanel2)
        Me.CustomGroupBox2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.CustomGroupBox2.Location = New System.Drawing.Point(5, 381)
        Me.CustomGroupBox2.Name = "CustomGroupBox2"
        Me.CustomGroupBox2.Size = New System.Drawing.Size(672, 55)
        Me.CustomGroupBox2.TabIndex = 30
        Me.CustomGroupBox2.TabStop = False
        Me.CustomGroupBox2.Text = "Password Security:"
        Me.CustomGroupBox2.UseCompatibleTextRendering = True
        '
        'BasePanel2
        '
        Me.BasePanel2.AllowDrop = True
        Me.BasePanel2.BackColor = System.Drawing.SystemColors.Window
        Me.BasePanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BasePanel2.Controls.Add(Me.chkOpenPwd)
        Me.BasePanel2.Controls.Add(Me.lblopenPwd)
        Me.BasePanel2.Controls.Add(Me.chkOwnerPwd)
        Me.BasePanel2.Controls.Add(Me.lblownerPwd)
        Me.BasePanel2.Controls.Add(Me.txtOwnerPwd)
        Me.BasePanel2.Controls.Add(Me.txtOpenPwd)
        Me.BasePanel2.Location = New System.Drawing.Point(9, 16)
        Me.BasePanel2.Name = "BasePanel2"
        Me.BasePanel2.Size = New System.Drawing.Size(655, 30)
        Me.BasePanel2.TabIndex = 12
        '
        'chkOpenPwd
        '
        Me.chkOpenPwd.AllowDrop = True
        Me.chkOpenPwd.AutoSize = True
        Me.chkOpenPwd.Location = New System.Drawing.Point(11, 8)
        Me.chkOpenPwd.Name = "chkOpenPwd"
        Me.chkOpenPwd.Size = New System.Drawing.Size(15, 14)
        Me.chkOpenPwd.TabIndex = 5
        Me.chkOpenPwd.UseVisualStyleBackColor = True
        '
        'lblopenPwd
        '
        Me.lblopenPwd.AllowDrop = True
        Me.lblopenPwd.AutoSize = True
        Me.lblopenPwd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblopenPwd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblopenPwd.Location = New System.Drawing.Point(24, 8)
        Me.lblopenPwd.Name = "lblopenPwd"
        Me.lblopenPwd.Size = New System.Drawing.Size(82, 13)
        Me.lblopenPwd.TabIndex = 0
        Me.lblopenPwd.Text = "Open Password"
        '
        'chkOwnerPwd
        '
        Me.chkOwnerPwd.AllowDrop = True
        Me.chkOwnerPwd.AutoSize = True
        Me.chkOwnerPwd.Location = New System.Drawing.Point(335, 6)
        Me.chkOwnerPwd.Name = "chkOwnerPwd"
        Me.chkOwnerPwd.Size = New System.Drawing.Size(15, 14)
        Me.chkOwnerPwd.TabIndex = 6
        Me.chkOwnerPwd.UseVisualStyleBackColor = True
        '
        'lblownerPwd
        '
        Me.lblownerPwd.AllowDrop = True
        Me.lblownerPwd.AutoSize = True
        Me.lblownerPwd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblownerPwd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblownerPwd.Location = New System.Drawing.Point(348, 7)
        Me.lblownerPwd.Name = "lblownerPwd"
        Me.lblownerPwd.Size = New System.Drawing.Size(88, 13)
        Me.lblownerPwd.TabIndex = 1
        Me.lblownerPwd.Text = "Owner Password"
        '
        'txtOwnerPwd
        '
        Me.txtOwnerPwd.AllowDrop = True
        Me.txtOwnerPwd.BackColor = System.Drawing.Color.Silver
        Me.txtOwnerPwd.Enabled = False
        Me.txtOwnerPwd.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtOwnerPwd.Location = New System.Drawing.Point(441, 3)
        Me.txtOwnerPwd.Margin = New System.Windows.Forms.Padding(10)
        Me.txtOwnerPwd.MaxLength = 32
        Me.txtOwnerPwd.Name = "txtOwnerPwd"
        Me.txtOwnerPwd.Size = New System.Drawing.Size(200, 21)
        Me.txtOwnerPwd.TabIndex = 8
        '
        'txtOpenPwd
        '
        Me.txtOpenPwd.AllowDrop = True
        Me.txtOpenPwd.BackColor = System.Drawing.Color.Silver
        Me.txtOpenPwd.Enabled = False
        Me.txtOpenPwd.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtOpenPwd.Location = New System.Drawing.Point(114, 3)
        Me.txtOpenPwd.Margin = New System.Windows.Forms.Padding(10)
        Me.txtOpenPwd.MaxLength = 32
        Me.txtOpenPwd.Name = "txtOpenPwd"
        Me.txtOpenPwd.Size = New System.Drawing.Size(200, 21)
        Me.txtOpenPwd.TabIndex = 7
        '
        'CustomGroupBox1
        '
        Me.CustomGroupBox1.BorderColor = System.Drawing.Color.Black
        Me.CustomGroupBox1.Controls.Add(Me.BasePanel4)
        Me.CustomGroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.CustomGroupBox1.Location = New System.Drawing.Point(684, 381)
        Me.CustomGroupBox1.Name = "CustomGroupBox1"
        Me.CustomGroupBox1.Size = New System.Drawing.Size(124, 173)
        Me.CustomGroupBox1.TabIndex = 29
        Me.CustomGroupBox1.TabStop = False
        Me.CustomGroupBox1.Text = "PDF File Stats :"
        Me.CustomGroupBox1.UseCompatibleTextRendering = True
        '
        'BasePanel4
        '
        Me.BasePanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BasePanel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BasePanel4.Controls.Add(Me.LinkClearRowSelection)
        Me.BasePanel4.Controls.Add(Me.Label2)
        Me.BasePanel4.Controls.Add(Me.Label1)
        Me.BasePanel4.Controls.Add(Me.lblLockedCount)
        Me.BasePanel4.Controls.Add(Me.lblErrorCount)
        Me.BasePanel4.Controls.Add(Me.LinkTotalPDF)
        Me.BasePanel4.Controls.Add(Me.LinkLockedPDF)
        Me.BasePanel4.Controls.Add(Me.LinkErrorPDF)
        Me.BasePanel4.Controls.Add(Me.LinkUnlockedPDF)
        Me.BasePanel4.Location = New System.Drawing.Point(6, 21)
        Me.BasePanel4.Name = "BasePanel4"
        Me.BasePanel4.Size = New System.Drawing.Size(113, 141)
        Me.BasePanel4.TabIndex = 29
        '
        'LinkClearRowSelection
        '
        Me.LinkClearRowSelection.AutoSize = True
        Me.LinkClearRowSelection.Font = New System.Drawing.Font("Arial", 7.75!)
        Me.LinkClearRowSelection.Location = New System.Drawing.Point(0, 120)
        Me.LinkClearRowSelection.Name = "LinkClearRowSelection"
        Me.LinkClearRowSelection.Size = New System.Drawing.Size(106, 17)
        Me.LinkClearRowSelection.TabIndex = 32
        Me.LinkClearRowSelection.TabStop = True
        Me.LinkClearRowSelection.Text = "Clear Rows Selection"
        Me.LinkClearRowSelection.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.AllowDrop = True
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(-2, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 14)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Total Files:"
        '
        'Label1
        '
        Me.Label1.AllowDrop = True
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 7.75!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(-1, 36)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "UnLocked Files:"
        '
        'lblLockedCount
        '
        Me.lblLockedCount.AllowDrop = True
        Me.lblLockedCount.AutoSize = True
        Me.lblLockedCount.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockedCount.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLockedCount.Location = New System.Drawing.Point(-1, 67)
        Me.lblLockedCount.Name = "lblLockedCount"
        Me.lblLockedCount.Size = New System.Drawing.Size(76, 14)
        Me.lblLockedCount.TabIndex = 29
        Me.lblLockedCount.Text = "Locked Files:"
        '
        'lblErrorCount
        '
        Me.lblErrorCount.AllowDrop = True
        Me.lblErrorCount.AutoSize = True
        Me.lblErrorCount.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorCount.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblErrorCount.Location = New System.Drawing.Point(-1, 98)
        Me.lblErrorCount.Name = "lblErrorCount"
        Me.lblErrorCount.Size = New System.Drawing.Size(63, 14)
        Me.lblErrorCount.TabIndex = 9
        Me.lblErrorCount.Text = "Error Files:"
        '
        'LinkTotalPDF
        '
        Me.LinkTotalPDF.AutoSize = True
        Me.LinkTotalPDF.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkTotalPDF.Location = New System.Drawing.Point(78, 2)
        Me.LinkTotalPDF.Margin = New System.Windows.Forms.Padding(0)
        Me.LinkTotalPDF.Name = "LinkTotalPDF"
        Me.LinkTotalPDF.Size = New System.Drawing.Size(14, 14)
        Me.LinkTotalPDF.TabIndex = 25
        Me.LinkTotalPDF.TabStop = True
        Me.LinkTotalPDF.Text = "0"
        '
        'LinkLockedPDF
        '
        Me.LinkLockedPDF.AutoSize = True
        Me.LinkLockedPDF.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLockedPDF.ForeColor = System.Drawing.Color.Green
        Me.LinkLockedPDF.LinkColor = System.Drawing.Color.Green
        Me.LinkLockedPDF.Location = New System.Drawing.Point(78, 64)
        Me.LinkLockedPDF.Margin = New System.Windows.Forms.Padding(0)
        Me.LinkLockedPDF.Name = "LinkLockedPDF"
        Me.LinkLockedPDF.Size = New System.Drawing.Size(14, 14)
        Me.LinkLockedPDF.TabIndex = 26
        Me.LinkLockedPDF.TabStop = True
        Me.LinkLockedPDF.Text = "0"
        '
        'LinkErrorPDF
        '
        Me.LinkErrorPDF.AutoSize = True
        Me.LinkErrorPDF.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkErrorPDF.ForeColor = System.Drawing.Color.Red
        Me.LinkErrorPDF.LinkColor = System.Drawing.Color.Red
        Me.LinkErrorPDF.Location = New System.Drawing.Point(78, 95)
        Me.LinkErrorPDF.Margin = New System.Windows.Forms.Padding(0)
        Me.LinkErrorPDF.Name = "LinkErrorPDF"
        Me.LinkErrorPDF.Size = New System.Drawing.Size(14, 14)
        Me.LinkErrorPDF.TabIndex = 28
        Me.LinkErrorPDF.TabStop = True
        Me.LinkErrorPDF.Text = "0"
        '
        'LinkUnlockedPDF
        '
        Me.LinkUnlockedPDF.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkUnlockedPDF.AutoSize = True
        Me.LinkUnlockedPDF.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkUnlockedPDF.LinkColor = System.Drawing.Color.Black
        Me.LinkUnlockedPDF.Location = New System.Drawing.Point(79, 34)
        Me.LinkUnlockedPDF.Margin = New System.Windows.Forms.Padding(0)
        Me.LinkUnlockedPDF.Name = "LinkUnlockedPDF"
        Me.LinkUnlockedPDF.Size = New System.Drawing.Size(14, 14)
        Me.LinkUnlockedPDF.TabIndex = 27
        Me.LinkUnlockedPDF.TabStop = True
        Me.LinkUnlockedPDF.Text = "0"
        '
        'GrpFileContainer
        '
        Me.GrpFileContainer.BorderColor = System.Drawing.Color.Black
        Me.GrpFileContainer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GrpFileContainer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpFileContainer.ForeColor = System.Drawing.Color.Black
        Me.GrpFileContainer.Location = New System.Drawing.Point(5, 95)
        Me.GrpFileContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.GrpFileContainer.Name = "GrpFileContainer"
        Me.GrpFileContainer.Size = New System.Drawing.Size(672, 278)
        Me.GrpFileContainer.TabIndex = 24
        Me.GrpFileContainer.TabStop = False
        Me.GrpFileContainer.Text = "Drag-Drop Multiple Unrestricted PDF Files/Folders:  "
        Me.GrpFileContainer.UseCompatibleTextRendering = True
        '
        'PDFDefender
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(806, 667)
        Me.Controls.Add(Me.CustomGroupBox4)
        Me.Controls.Add(Me.grpRestrictions)
        Me.Controls.Add(Me.CustomGroupBox3)
        Me.Controls.Add(Me.CustomGroupBox2)
        Me.Controls.Add(Me.CustomGroupBox1)
        Me.Controls.Add(Me.FileContainerView)
        Me.Controls.Add(Me.BtnSupport)
        Me.Controls.Add(Me.BtnBuyNow)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnExt)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.BtnDefendPDF)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ImportFolderBtn)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.ImportBtn)
        Me.Controls.Add(Me.GrpFileContainer)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "PDFDefender"
        Me.RightToLeftLayout = True
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Braribex - PDF Defender (Demo)"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.FileContainerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomGroupBox4.ResumeLayout(False)
        Me.BasePanel3.ResumeLayout(False)
        Me.BasePanel3.PerformLayout()
        Me.grpRestrictions.ResumeLayout(False)
        Me.grpRestrictions.PerformLayout()
        Me.CustomGroupBox3.ResumeLayout(False)
        Me.BasePanel1.ResumeLayout(False)
        Me.BasePanel1.PerformLayout()
        Me.CustomGroupBox2.ResumeLayout(False)
        Me.BasePanel2.ResumeLayout(False)
        Me.BasePanel2.PerformLayout()
        Me.CustomGroupBox1.ResumeLayout(False)
        Me.BasePanel4.ResumeLayout(False)
        Me.BasePanel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ImportBtn As System.Windows.Forms.Button
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents chkRestrictions As System.Windows.Forms.CheckedListBox
    Friend WithEvents AllRestrictionsChk As System.Windows.Forms.CheckBox
    Friend WithEvents ImportFolderBtn As System.Windows.Forms.Button
    Friend WithEvents FileContainerView As System.Windows.Forms.DataGridView
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnDefendPDF As System.Windows.Forms.Button
    Friend WithEvents BtnSupport As System.Windows.Forms.Button
    Friend WithEvents BtnBuyNow As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExt As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents BasePanel3 As System.Windows.Forms.Panel
    Friend WithEvents txtFileSaveLocation As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileContainer As PDFEncryption_Demo_.CustomGroupBox
    Friend WithEvents LinkTotalPDF As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLockedPDF As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkUnlockedPDF As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkErrorPDF As System.Windows.Forms.LinkLabel
    Friend WithEvents CustomGroupBox1 As PDFEncryption_Demo_.CustomGroupBox
    Friend WithEvents BasePanel4 As System.Windows.Forms.Panel
    Friend WithEvents lblErrorCount As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLockedCount As System.Windows.Forms.Label
    Friend WithEvents LinkClearRowSelection As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTipSource As System.Windows.Forms.ToolTip
    Friend WithEvents BasePanel2 As System.Windows.Forms.Panel
    Friend WithEvents chkOpenPwd As System.Windows.Forms.CheckBox
    Friend WithEvents lblopenPwd As System.Windows.Forms.Label
    Friend WithEvents chkOwnerPwd As System.Windows.Forms.CheckBox
    Friend WithEvents lblownerPwd As System.Windows.Forms.Label
    Friend WithEvents txtOpenPwd As System.Windows.Forms.TextBox
    Friend WithEvents txtOwnerPwd As System.Windows.Forms.TextBox
    Friend WithEvents CustomGroupBox2 As PDFEncryption_Demo_.CustomGroupBox
    Friend WithEvents BasePanel1 As System.Windows.Forms.Panel
    Friend WithEvents opt256AES As System.Windows.Forms.RadioButton
    Friend WithEvents opt128AES As System.Windows.Forms.RadioButton
    Friend WithEvents optFortyBits As System.Windows.Forms.RadioButton
    Friend WithEvents optRC4 As System.Windows.Forms.RadioButton
    Friend WithEvents CustomGroupBox3 As PDFEncryption_Demo_.CustomGroupBox
    Friend WithEvents grpRestrictions As PDFEncryption_Demo_.CustomGroupBox
    Friend WithEvents CustomGroupBox4 As PDFEncryption_Demo_.CustomGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChkTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents txtSuffix As System.Windows.Forms.TextBox
    Friend WithEvents ChkDateStamp As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFile As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PDFFileName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pages As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpenPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnerPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FilePath As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OptSameSaveLocation As System.Windows.Forms.RadioButton
    Friend WithEvents OptNewSaveLocation As System.Windows.Forms.RadioButton
    Friend WithEvents RefreshPanelTimer As System.Windows.Forms.Timer

End Class
