Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SampleDriver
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents cmbMethod As System.Windows.Forms.ComboBox
	Public WithEvents chkFirstInBatch As System.Windows.Forms.CheckBox
    Public WithEvents txtInput As System.Windows.Forms.TextBox
    Public WithEvents txtOutput As System.Windows.Forms.TextBox
    Public WithEvents txtPassword As System.Windows.Forms.TextBox
    Public WithEvents txtUsername As System.Windows.Forms.TextBox
	Public WithEvents chkUseConfig As System.Windows.Forms.CheckBox
	Public WithEvents cmbTransactionType As System.Windows.Forms.ComboBox
    Public WithEvents txtMerchantID As System.Windows.Forms.TextBox
    Public WithEvents txtTerminalID As System.Windows.Forms.TextBox
	Public WithEvents cmdEdit As System.Windows.Forms.Button
	Public WithEvents cmdTest As System.Windows.Forms.Button
	Public WithEvents cmbFiles As System.Windows.Forms.ComboBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents lblTransactionMessage As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    '
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SampleDriver))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmbMethod = New System.Windows.Forms.ComboBox
        Me.chkFirstInBatch = New System.Windows.Forms.CheckBox
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.txtOutput = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtUsername = New System.Windows.Forms.TextBox
        Me.chkUseConfig = New System.Windows.Forms.CheckBox
        Me.cmbTransactionType = New System.Windows.Forms.ComboBox
        Me.txtMerchantID = New System.Windows.Forms.TextBox
        Me.txtTerminalID = New System.Windows.Forms.TextBox
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdTest = New System.Windows.Forms.Button
        Me.cmbFiles = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblTransactionMessage = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "NetConnect SDK VB Sample"
        Me.ClientSize = New System.Drawing.Size(699, 452)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "SampleDriver"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.Size = New System.Drawing.Size(73, 25)
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.CausesValidation = True
        Me.cmdExit.Enabled = True
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.TabStop = True
        Me.cmdExit.Name = "cmdExit"
        Me.cmbMethod.Size = New System.Drawing.Size(145, 21)
        Me.cmbMethod.Location = New System.Drawing.Point(536, 176)
        Me.cmbMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMethod.TabIndex = 23
        Me.cmbMethod.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMethod.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMethod.CausesValidation = True
        Me.cmbMethod.Enabled = True
        Me.cmbMethod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbMethod.IntegralHeight = True
        Me.cmbMethod.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbMethod.Sorted = False
        Me.cmbMethod.TabStop = True
        Me.cmbMethod.Visible = True
        Me.cmbMethod.Name = "cmbMethod"
        Me.chkFirstInBatch.Text = "First In Batch"
        Me.chkFirstInBatch.Size = New System.Drawing.Size(137, 17)
        Me.chkFirstInBatch.Location = New System.Drawing.Point(112, 208)
        Me.chkFirstInBatch.TabIndex = 21
        Me.chkFirstInBatch.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFirstInBatch.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkFirstInBatch.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.chkFirstInBatch.BackColor = System.Drawing.SystemColors.Control
        Me.chkFirstInBatch.CausesValidation = True
        Me.chkFirstInBatch.Enabled = True
        Me.chkFirstInBatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFirstInBatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkFirstInBatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFirstInBatch.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkFirstInBatch.TabStop = True
        Me.chkFirstInBatch.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkFirstInBatch.Visible = True
        Me.chkFirstInBatch.Name = "chkFirstInBatch"
        Me.txtInput.AutoSize = False
        Me.txtInput.Size = New System.Drawing.Size(673, 81)
        Me.txtInput.Location = New System.Drawing.Point(8, 56)
        Me.txtInput.Multiline = True
        Me.txtInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInput.TabIndex = 20
        Me.txtInput.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.AcceptsReturn = True
        Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtInput.BackColor = System.Drawing.SystemColors.Window
        Me.txtInput.CausesValidation = True
        Me.txtInput.Enabled = True
        Me.txtInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInput.HideSelection = True
        Me.txtInput.ReadOnly = False
        Me.txtInput.Maxlength = 0
        Me.txtInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInput.TabStop = True
        Me.txtInput.Visible = True
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtInput.Name = "txtInput"
        Me.txtOutput.AutoSize = False
        Me.txtOutput.Size = New System.Drawing.Size(673, 89)
        Me.txtOutput.Location = New System.Drawing.Point(8, 352)
        Me.txtOutput.Multiline = True
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOutput.TabIndex = 17
        Me.txtOutput.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutput.AcceptsReturn = True
        Me.txtOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtOutput.BackColor = System.Drawing.SystemColors.Window
        Me.txtOutput.CausesValidation = True
        Me.txtOutput.Enabled = True
        Me.txtOutput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOutput.HideSelection = True
        Me.txtOutput.ReadOnly = False
        Me.txtOutput.Maxlength = 0
        Me.txtOutput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOutput.TabStop = True
        Me.txtOutput.Visible = True
        Me.txtOutput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtOutput.Name = "txtOutput"
        Me.txtPassword.AutoSize = False
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Control
        Me.txtPassword.Enabled = False
        Me.txtPassword.Size = New System.Drawing.Size(145, 19)
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.Location = New System.Drawing.Point(536, 240)
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.TabIndex = 16
        Me.txtPassword.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.AcceptsReturn = True
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPassword.CausesValidation = True
        Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassword.HideSelection = True
        Me.txtPassword.ReadOnly = False
        Me.txtPassword.Maxlength = 0
        Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassword.MultiLine = False
        Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPassword.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPassword.TabStop = True
        Me.txtPassword.Visible = True
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPassword.Name = "txtPassword"
        Me.txtUsername.AutoSize = False
        Me.txtUsername.BackColor = System.Drawing.SystemColors.Control
        Me.txtUsername.Enabled = False
        Me.txtUsername.Size = New System.Drawing.Size(217, 19)
        Me.txtUsername.Location = New System.Drawing.Point(112, 240)
        Me.txtUsername.TabIndex = 14
        Me.txtUsername.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsername.AcceptsReturn = True
        Me.txtUsername.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtUsername.CausesValidation = True
        Me.txtUsername.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUsername.HideSelection = True
        Me.txtUsername.ReadOnly = False
        Me.txtUsername.Maxlength = 0
        Me.txtUsername.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUsername.MultiLine = False
        Me.txtUsername.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUsername.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtUsername.TabStop = True
        Me.txtUsername.Visible = True
        Me.txtUsername.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtUsername.Name = "txtUsername"
        Me.chkUseConfig.Text = "Get User Name and Password from Config"
        Me.chkUseConfig.Size = New System.Drawing.Size(225, 17)
        Me.chkUseConfig.Location = New System.Drawing.Point(456, 208)
        Me.chkUseConfig.TabIndex = 12
        Me.chkUseConfig.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseConfig.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseConfig.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkUseConfig.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.chkUseConfig.BackColor = System.Drawing.SystemColors.Control
        Me.chkUseConfig.CausesValidation = True
        Me.chkUseConfig.Enabled = True
        Me.chkUseConfig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseConfig.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseConfig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseConfig.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkUseConfig.TabStop = True
        Me.chkUseConfig.Visible = True
        Me.chkUseConfig.Name = "chkUseConfig"
        Me.cmbTransactionType.Size = New System.Drawing.Size(145, 21)
        Me.cmbTransactionType.Location = New System.Drawing.Point(536, 144)
        Me.cmbTransactionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTransactionType.TabIndex = 10
        Me.cmbTransactionType.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTransactionType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTransactionType.CausesValidation = True
        Me.cmbTransactionType.Enabled = True
        Me.cmbTransactionType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTransactionType.IntegralHeight = True
        Me.cmbTransactionType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTransactionType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTransactionType.Sorted = False
        Me.cmbTransactionType.TabStop = True
        Me.cmbTransactionType.Visible = True
        Me.cmbTransactionType.Name = "cmbTransactionType"
        Me.txtMerchantID.AutoSize = False
        Me.txtMerchantID.Size = New System.Drawing.Size(217, 19)
        Me.txtMerchantID.Location = New System.Drawing.Point(112, 176)
        Me.txtMerchantID.TabIndex = 9
        Me.txtMerchantID.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMerchantID.AcceptsReturn = True
        Me.txtMerchantID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMerchantID.BackColor = System.Drawing.SystemColors.Window
        Me.txtMerchantID.CausesValidation = True
        Me.txtMerchantID.Enabled = True
        Me.txtMerchantID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMerchantID.HideSelection = True
        Me.txtMerchantID.ReadOnly = False
        Me.txtMerchantID.Maxlength = 0
        Me.txtMerchantID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMerchantID.MultiLine = False
        Me.txtMerchantID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMerchantID.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMerchantID.TabStop = True
        Me.txtMerchantID.Visible = True
        Me.txtMerchantID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMerchantID.Name = "txtMerchantID"
        Me.txtTerminalID.AutoSize = False
        Me.txtTerminalID.Size = New System.Drawing.Size(217, 19)
        Me.txtTerminalID.Location = New System.Drawing.Point(112, 144)
        Me.txtTerminalID.TabIndex = 8
        Me.txtTerminalID.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTerminalID.AcceptsReturn = True
        Me.txtTerminalID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTerminalID.BackColor = System.Drawing.SystemColors.Window
        Me.txtTerminalID.CausesValidation = True
        Me.txtTerminalID.Enabled = True
        Me.txtTerminalID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTerminalID.HideSelection = True
        Me.txtTerminalID.ReadOnly = False
        Me.txtTerminalID.Maxlength = 0
        Me.txtTerminalID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTerminalID.MultiLine = False
        Me.txtTerminalID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTerminalID.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtTerminalID.TabStop = True
        Me.txtTerminalID.Visible = True
        Me.txtTerminalID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTerminalID.Name = "txtTerminalID"
        Me.cmdEdit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdEdit.Text = "Load Transaction"
        Me.cmdEdit.Size = New System.Drawing.Size(105, 25)
        Me.cmdEdit.Location = New System.Drawing.Point(384, 8)
        Me.cmdEdit.TabIndex = 3
        Me.cmdEdit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.CausesValidation = True
        Me.cmdEdit.Enabled = True
        Me.cmdEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEdit.TabStop = True
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdTest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdTest.Text = "Run Test"
        Me.AcceptButton = Me.cmdTest
        Me.cmdTest.Size = New System.Drawing.Size(105, 25)
        Me.cmdTest.Location = New System.Drawing.Point(496, 8)
        Me.cmdTest.TabIndex = 2
        Me.cmdTest.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTest.CausesValidation = True
        Me.cmdTest.Enabled = True
        Me.cmdTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTest.TabStop = True
        Me.cmdTest.Name = "cmdTest"
        Me.cmbFiles.Size = New System.Drawing.Size(321, 21)
        Me.cmbFiles.Location = New System.Drawing.Point(56, 8)
        Me.cmbFiles.TabIndex = 0
        Me.cmbFiles.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFiles.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFiles.CausesValidation = True
        Me.cmbFiles.Enabled = True
        Me.cmbFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbFiles.IntegralHeight = True
        Me.cmbFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbFiles.Sorted = False
        Me.cmbFiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbFiles.TabStop = True
        Me.cmbFiles.Visible = True
        Me.cmbFiles.Name = "cmbFiles"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label10.Text = "Method:"
        Me.Label10.Size = New System.Drawing.Size(113, 17)
        Me.Label10.Location = New System.Drawing.Point(416, 176)
        Me.Label10.TabIndex = 22
        Me.Label10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Enabled = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.UseMnemonic = True
        Me.Label10.Visible = True
        Me.Label10.AutoSize = False
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label10.Name = "Label10"
        Me.lblTransactionMessage.Text = "Transaction Message"
        Me.lblTransactionMessage.Size = New System.Drawing.Size(121, 17)
        Me.lblTransactionMessage.Location = New System.Drawing.Point(8, 32)
        Me.lblTransactionMessage.TabIndex = 19
        Me.lblTransactionMessage.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransactionMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTransactionMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblTransactionMessage.Enabled = True
        Me.lblTransactionMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTransactionMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTransactionMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTransactionMessage.UseMnemonic = True
        Me.lblTransactionMessage.Visible = True
        Me.lblTransactionMessage.AutoSize = False
        Me.lblTransactionMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTransactionMessage.Name = "lblTransactionMessage"
        Me.Label9.Text = "Output"
        Me.Label9.Size = New System.Drawing.Size(41, 17)
        Me.Label9.Location = New System.Drawing.Point(8, 336)
        Me.Label9.TabIndex = 18
        Me.Label9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Enabled = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.UseMnemonic = True
        Me.Label9.Visible = True
        Me.Label9.AutoSize = False
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label9.Name = "Label9"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label8.Text = "Password:"
        Me.Label8.Size = New System.Drawing.Size(89, 17)
        Me.Label8.Location = New System.Drawing.Point(440, 240)
        Me.Label8.TabIndex = 15
        Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Enabled = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.UseMnemonic = True
        Me.Label8.Visible = True
        Me.Label8.AutoSize = False
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label8.Name = "Label8"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label7.Text = "User Name:"
        Me.Label7.Size = New System.Drawing.Size(105, 17)
        Me.Label7.Location = New System.Drawing.Point(0, 240)
        Me.Label7.TabIndex = 13
        Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Enabled = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.UseMnemonic = True
        Me.Label7.Visible = True
        Me.Label7.AutoSize = False
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label7.Name = "Label7"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label6.Text = "Transaction Type:"
        Me.Label6.Size = New System.Drawing.Size(113, 17)
        Me.Label6.Location = New System.Drawing.Point(416, 144)
        Me.Label6.TabIndex = 11
        Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Enabled = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.UseMnemonic = True
        Me.Label6.Visible = True
        Me.Label6.AutoSize = False
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label6.Name = "Label6"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Text = "Merchant ID:"
        Me.Label5.Size = New System.Drawing.Size(97, 17)
        Me.Label5.Location = New System.Drawing.Point(8, 176)
        Me.Label5.TabIndex = 7
        Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Text = "Terminal ID:"
        Me.Label4.Size = New System.Drawing.Size(97, 17)
        Me.Label4.Location = New System.Drawing.Point(8, 144)
        Me.Label4.TabIndex = 6
        Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        Me.Label3.Size = New System.Drawing.Size(625, 17)
        Me.Label3.Location = New System.Drawing.Point(56, 304)
        Me.Label3.TabIndex = 5
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Name = "Label3"
        Me.Label2.Text = "Status:"
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.Location = New System.Drawing.Point(8, 304)
        Me.Label2.TabIndex = 4
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label1.Text = "File:"
        Me.Label1.Size = New System.Drawing.Size(25, 17)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.TabIndex = 1
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(cmdExit)
        Me.Controls.Add(cmbMethod)
        Me.Controls.Add(chkFirstInBatch)
        Me.Controls.Add(txtInput)
        Me.Controls.Add(txtOutput)
        Me.Controls.Add(txtPassword)
        Me.Controls.Add(txtUsername)
        Me.Controls.Add(chkUseConfig)
        Me.Controls.Add(cmbTransactionType)
        Me.Controls.Add(txtMerchantID)
        Me.Controls.Add(txtTerminalID)
        Me.Controls.Add(cmdEdit)
        Me.Controls.Add(cmdTest)
        Me.Controls.Add(cmbFiles)
        Me.Controls.Add(Label10)
        Me.Controls.Add(lblTransactionMessage)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
