Partial Friend Class AddItemForm
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents SortCheck As System.Windows.Forms.CheckBox
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents OnTopCheck As System.Windows.Forms.CheckBox
	Public WithEvents AcceptPasskey As System.Windows.Forms.Button
	Public WithEvents KeyBox As System.Windows.Forms.TextBox
	Public WithEvents ClearClipBtn As System.Windows.Forms.Button
	Public WithEvents PollClipBtn As System.Windows.Forms.Button
	Public WithEvents DeleteLockChk As System.Windows.Forms.CheckBox
	Public WithEvents ClipBox As System.Windows.Forms.TextBox
	Public WithEvents LoggedOnChk As System.Windows.Forms.CheckBox
	Public WithEvents _PokeBtn_3 As System.Windows.Forms.Button
	Public WithEvents DelItem As System.Windows.Forms.Button
	Public WithEvents AddItem As System.Windows.Forms.Button
	Public WithEvents _PokeBtn_2 As System.Windows.Forms.Button
	Public WithEvents _PokeBtn_1 As System.Windows.Forms.Button
	Public WithEvents _PokeBtn_0 As System.Windows.Forms.Button
	Public WithEvents StopBtn As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents FileLbl As System.Windows.Forms.Label
	Public WithEvents OKLamp As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Combo1 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents PokeBtn As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents ComBox1_3 As System.Windows.Forms.ComboBox
	Public WithEvents ComBox1_2 As System.Windows.Forms.ComboBox
	Public WithEvents ComBox1_1 As System.Windows.Forms.ComboBox
	Public WithEvents ComBox1_0 As System.Windows.Forms.ComboBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
	Friend WithEvents mnuClear As System.Windows.Forms.MenuItem
	Friend WithEvents mnuCheck As System.Windows.Forms.MenuItem
	Friend WithEvents mnuChange As System.Windows.Forms.MenuItem
	Friend WithEvents mnuQuit As System.Windows.Forms.MenuItem
	Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Friend WithEvents mnuVersion As System.Windows.Forms.MenuItem
	Friend WithEvents mnuItemHelp As System.Windows.Forms.MenuItem
	Friend WithEvents mnuShrink As System.Windows.Forms.MenuItem
	Friend WithEvents lblShrinkUnderline As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents lblCount As System.Windows.Forms.Label
	Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
	Friend WithEvents chkDoNotSave As System.Windows.Forms.CheckBox
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AddItemForm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.KeyBox = New System.Windows.Forms.TextBox
		Me.OnTopCheck = New System.Windows.Forms.CheckBox
		Me.LoggedOnChk = New System.Windows.Forms.CheckBox
		Me.DelItem = New System.Windows.Forms.Button
		Me.chkDoNotSave = New System.Windows.Forms.CheckBox
		Me.SortCheck = New System.Windows.Forms.CheckBox
		Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
		Me.AcceptPasskey = New System.Windows.Forms.Button
		Me.ClearClipBtn = New System.Windows.Forms.Button
		Me.PollClipBtn = New System.Windows.Forms.Button
		Me.DeleteLockChk = New System.Windows.Forms.CheckBox
		Me.ClipBox = New System.Windows.Forms.TextBox
		Me._PokeBtn_3 = New System.Windows.Forms.Button
		Me.ComBox1_3 = New System.Windows.Forms.ComboBox
		Me.ComBox1_2 = New System.Windows.Forms.ComboBox
		Me.ComBox1_1 = New System.Windows.Forms.ComboBox
		Me.ComBox1_0 = New System.Windows.Forms.ComboBox
		Me.AddItem = New System.Windows.Forms.Button
		Me._PokeBtn_2 = New System.Windows.Forms.Button
		Me._PokeBtn_1 = New System.Windows.Forms.Button
		Me._PokeBtn_0 = New System.Windows.Forms.Button
		Me.StopBtn = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.FileLbl = New System.Windows.Forms.Label
		Me.OKLamp = New System.Windows.Forms.Label
		Me.Line4 = New System.Windows.Forms.Label
		Me.Line3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Line2 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.Combo1 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
		Me.PokeBtn = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.mnuMain = New System.Windows.Forms.MenuItem
		Me.mnuClear = New System.Windows.Forms.MenuItem
		Me.mnuCheck = New System.Windows.Forms.MenuItem
		Me.mnuChange = New System.Windows.Forms.MenuItem
		Me.mnuQuit = New System.Windows.Forms.MenuItem
		Me.mnuShrink = New System.Windows.Forms.MenuItem
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.mnuVersion = New System.Windows.Forms.MenuItem
		Me.mnuItemHelp = New System.Windows.Forms.MenuItem
		Me.lblShrinkUnderline = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.lblCount = New System.Windows.Forms.Label
		Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Combo1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PokeBtn, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'KeyBox
		'
		Me.KeyBox.AcceptsReturn = True
		Me.KeyBox.AutoSize = False
		Me.KeyBox.BackColor = System.Drawing.SystemColors.Menu
		Me.KeyBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.KeyBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.KeyBox.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KeyBox.ForeColor = System.Drawing.Color.Blue
		Me.KeyBox.Location = New System.Drawing.Point(40, 176)
		Me.KeyBox.MaxLength = 0
		Me.KeyBox.Name = "KeyBox"
		Me.KeyBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.KeyBox.Size = New System.Drawing.Size(121, 25)
		Me.KeyBox.TabIndex = 12
		Me.KeyBox.TabStop = False
		Me.KeyBox.Text = "Enter your passkey"
		Me.ToolTip1.SetToolTip(Me.KeyBox, "Enter a passkey for an existing file, or leave empty for a new file")
		'
		'OnTopCheck
		'
		Me.OnTopCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.OnTopCheck.Checked = True
		Me.OnTopCheck.CheckState = System.Windows.Forms.CheckState.Checked
		Me.OnTopCheck.Cursor = System.Windows.Forms.Cursors.Default
		Me.OnTopCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OnTopCheck.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OnTopCheck.Location = New System.Drawing.Point(344, 80)
		Me.OnTopCheck.Name = "OnTopCheck"
		Me.OnTopCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OnTopCheck.Size = New System.Drawing.Size(64, 17)
		Me.OnTopCheck.TabIndex = 14
		Me.OnTopCheck.TabStop = False
		Me.OnTopCheck.Text = "On Top"
		Me.ToolTip1.SetToolTip(Me.OnTopCheck, "Determines whether NetXPasswords floats above all other applications")
		'
		'LoggedOnChk
		'
		Me.LoggedOnChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LoggedOnChk.Checked = True
		Me.LoggedOnChk.CheckState = System.Windows.Forms.CheckState.Checked
		Me.LoggedOnChk.Cursor = System.Windows.Forms.Cursors.Default
		Me.LoggedOnChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoggedOnChk.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LoggedOnChk.Location = New System.Drawing.Point(24, 96)
		Me.LoggedOnChk.Name = "LoggedOnChk"
		Me.LoggedOnChk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LoggedOnChk.Size = New System.Drawing.Size(81, 17)
		Me.LoggedOnChk.TabIndex = 4
		Me.LoggedOnChk.Text = "Logged On"
		Me.ToolTip1.SetToolTip(Me.LoggedOnChk, "Uncheck this before using the Add Item function")
		'
		'DelItem
		'
		Me.DelItem.BackColor = System.Drawing.SystemColors.Control
		Me.DelItem.Cursor = System.Windows.Forms.Cursors.Default
		Me.DelItem.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DelItem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DelItem.Location = New System.Drawing.Point(352, 120)
		Me.DelItem.Name = "DelItem"
		Me.DelItem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DelItem.Size = New System.Drawing.Size(65, 25)
		Me.DelItem.TabIndex = 7
		Me.DelItem.Text = "Erase Item"
		Me.ToolTip1.SetToolTip(Me.DelItem, "Uncheck the Delete Lock before using this function")
		'
		'chkDoNotSave
		'
		Me.chkDoNotSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.chkDoNotSave.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkDoNotSave.Location = New System.Drawing.Point(272, 176)
		Me.chkDoNotSave.Name = "chkDoNotSave"
		Me.chkDoNotSave.Size = New System.Drawing.Size(72, 24)
		Me.chkDoNotSave.TabIndex = 31
		Me.chkDoNotSave.TabStop = False
		Me.chkDoNotSave.Text = "Do Not Save"
		Me.ToolTip1.SetToolTip(Me.chkDoNotSave, "Check if you DO NOT want to save the changes")
		'
		'SortCheck
		'
		Me.SortCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.SortCheck.Checked = True
		Me.SortCheck.CheckState = System.Windows.Forms.CheckState.Checked
		Me.SortCheck.Cursor = System.Windows.Forms.Cursors.Default
		Me.SortCheck.Enabled = False
		Me.SortCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SortCheck.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SortCheck.Location = New System.Drawing.Point(24, 80)
		Me.SortCheck.Name = "SortCheck"
		Me.SortCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SortCheck.Size = New System.Drawing.Size(73, 17)
		Me.SortCheck.TabIndex = 17
		Me.SortCheck.TabStop = False
		Me.SortCheck.Text = "Sort"
		'
		'CommonDialog1
		'
		Me.CommonDialog1.Enabled = True
		Me.CommonDialog1.Location = New System.Drawing.Point(416, 56)
		Me.CommonDialog1.Name = "CommonDialog1"
		Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.CommonDialog1.Size = New System.Drawing.Size(32, 32)
		Me.CommonDialog1.TabIndex = 22
		Me.CommonDialog1.TabStop = False
		'
		'AcceptPasskey
		'
		Me.AcceptPasskey.BackColor = System.Drawing.SystemColors.Control
		Me.AcceptPasskey.Cursor = System.Windows.Forms.Cursors.Default
		Me.AcceptPasskey.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AcceptPasskey.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AcceptPasskey.Location = New System.Drawing.Point(168, 176)
		Me.AcceptPasskey.Name = "AcceptPasskey"
		Me.AcceptPasskey.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AcceptPasskey.Size = New System.Drawing.Size(97, 25)
		Me.AcceptPasskey.TabIndex = 13
		Me.AcceptPasskey.TabStop = False
		Me.AcceptPasskey.Text = "Accept Passkey"
		'
		'ClearClipBtn
		'
		Me.ClearClipBtn.BackColor = System.Drawing.SystemColors.Control
		Me.ClearClipBtn.Cursor = System.Windows.Forms.Cursors.Default
		Me.ClearClipBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ClearClipBtn.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ClearClipBtn.Location = New System.Drawing.Point(232, 120)
		Me.ClearClipBtn.Name = "ClearClipBtn"
		Me.ClearClipBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ClearClipBtn.Size = New System.Drawing.Size(97, 25)
		Me.ClearClipBtn.TabIndex = 13
		Me.ClearClipBtn.Text = "Clear clipboard"
		'
		'PollClipBtn
		'
		Me.PollClipBtn.BackColor = System.Drawing.SystemColors.Control
		Me.PollClipBtn.Cursor = System.Windows.Forms.Cursors.Default
		Me.PollClipBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PollClipBtn.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PollClipBtn.Location = New System.Drawing.Point(112, 120)
		Me.PollClipBtn.Name = "PollClipBtn"
		Me.PollClipBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PollClipBtn.Size = New System.Drawing.Size(97, 25)
		Me.PollClipBtn.TabIndex = 12
		Me.PollClipBtn.Text = "Check clipboard"
		'
		'DeleteLockChk
		'
		Me.DeleteLockChk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.DeleteLockChk.Checked = True
		Me.DeleteLockChk.CheckState = System.Windows.Forms.CheckState.Checked
		Me.DeleteLockChk.Cursor = System.Windows.Forms.Cursors.Default
		Me.DeleteLockChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DeleteLockChk.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DeleteLockChk.Location = New System.Drawing.Point(344, 96)
		Me.DeleteLockChk.Name = "DeleteLockChk"
		Me.DeleteLockChk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DeleteLockChk.Size = New System.Drawing.Size(81, 17)
		Me.DeleteLockChk.TabIndex = 6
		Me.DeleteLockChk.Text = "Delete Lock"
		'
		'ClipBox
		'
		Me.ClipBox.AcceptsReturn = True
		Me.ClipBox.AutoSize = False
		Me.ClipBox.BackColor = System.Drawing.SystemColors.Menu
		Me.ClipBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ClipBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ClipBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ClipBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ClipBox.Location = New System.Drawing.Point(112, 96)
		Me.ClipBox.MaxLength = 0
		Me.ClipBox.Name = "ClipBox"
		Me.ClipBox.ReadOnly = True
		Me.ClipBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ClipBox.Size = New System.Drawing.Size(217, 19)
		Me.ClipBox.TabIndex = 12
		Me.ClipBox.Text = ""
		'
		'_PokeBtn_3
		'
		Me._PokeBtn_3.BackColor = System.Drawing.SystemColors.Control
		Me._PokeBtn_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._PokeBtn_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PokeBtn_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PokeBtn.SetIndex(Me._PokeBtn_3, CType(3, Short))
		Me._PokeBtn_3.Location = New System.Drawing.Point(352, 40)
		Me._PokeBtn_3.Name = "_PokeBtn_3"
		Me._PokeBtn_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PokeBtn_3.Size = New System.Drawing.Size(65, 17)
		Me._PokeBtn_3.TabIndex = 11
		Me._PokeBtn_3.Text = "Poke 4"
		'
		'ComBox1_3
		'
		Me.ComBox1_3.BackColor = System.Drawing.SystemColors.Menu
		Me.ComBox1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComBox1_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		Me.ComBox1_3.Enabled = False
		Me.ComBox1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComBox1_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.SetIndex(Me.ComBox1_3, CType(3, Short))
		Me.ComBox1_3.Location = New System.Drawing.Point(352, 16)
		Me.ComBox1_3.Name = "ComBox1_3"
		Me.ComBox1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComBox1_3.Size = New System.Drawing.Size(65, 21)
		Me.ComBox1_3.TabIndex = 3
		'
		'ComBox1_2
		'
		Me.ComBox1_2.BackColor = System.Drawing.SystemColors.Menu
		Me.ComBox1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComBox1_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		Me.ComBox1_2.Enabled = False
		Me.ComBox1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComBox1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.SetIndex(Me.ComBox1_2, CType(2, Short))
		Me.ComBox1_2.Location = New System.Drawing.Point(288, 16)
		Me.ComBox1_2.Name = "ComBox1_2"
		Me.ComBox1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComBox1_2.Size = New System.Drawing.Size(65, 21)
		Me.ComBox1_2.TabIndex = 2
		'
		'ComBox1_1
		'
		Me.ComBox1_1.BackColor = System.Drawing.SystemColors.Menu
		Me.ComBox1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComBox1_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		Me.ComBox1_1.Enabled = False
		Me.ComBox1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComBox1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.SetIndex(Me.ComBox1_1, CType(1, Short))
		Me.ComBox1_1.Location = New System.Drawing.Point(184, 16)
		Me.ComBox1_1.Name = "ComBox1_1"
		Me.ComBox1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComBox1_1.Size = New System.Drawing.Size(105, 21)
		Me.ComBox1_1.TabIndex = 1
		'
		'ComBox1_0
		'
		Me.ComBox1_0.BackColor = System.Drawing.SystemColors.Menu
		Me.ComBox1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComBox1_0.DropDownWidth = 394
		Me.ComBox1_0.Enabled = False
		Me.ComBox1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComBox1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.SetIndex(Me.ComBox1_0, CType(0, Short))
		Me.ComBox1_0.Location = New System.Drawing.Point(24, 16)
		Me.ComBox1_0.Name = "ComBox1_0"
		Me.ComBox1_0.Size = New System.Drawing.Size(161, 22)
		Me.ComBox1_0.TabIndex = 0
		'
		'AddItem
		'
		Me.AddItem.BackColor = System.Drawing.SystemColors.Control
		Me.AddItem.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddItem.Enabled = False
		Me.AddItem.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddItem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddItem.Location = New System.Drawing.Point(24, 120)
		Me.AddItem.Name = "AddItem"
		Me.AddItem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddItem.Size = New System.Drawing.Size(65, 25)
		Me.AddItem.TabIndex = 5
		Me.AddItem.Text = "Add Item"
		'
		'_PokeBtn_2
		'
		Me._PokeBtn_2.BackColor = System.Drawing.SystemColors.Control
		Me._PokeBtn_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._PokeBtn_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PokeBtn_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PokeBtn.SetIndex(Me._PokeBtn_2, CType(2, Short))
		Me._PokeBtn_2.Location = New System.Drawing.Point(288, 40)
		Me._PokeBtn_2.Name = "_PokeBtn_2"
		Me._PokeBtn_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PokeBtn_2.Size = New System.Drawing.Size(65, 17)
		Me._PokeBtn_2.TabIndex = 10
		Me._PokeBtn_2.Text = "Poke 3"
		'
		'_PokeBtn_1
		'
		Me._PokeBtn_1.BackColor = System.Drawing.SystemColors.Control
		Me._PokeBtn_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._PokeBtn_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PokeBtn_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PokeBtn.SetIndex(Me._PokeBtn_1, CType(1, Short))
		Me._PokeBtn_1.Location = New System.Drawing.Point(184, 40)
		Me._PokeBtn_1.Name = "_PokeBtn_1"
		Me._PokeBtn_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PokeBtn_1.Size = New System.Drawing.Size(104, 17)
		Me._PokeBtn_1.TabIndex = 9
		Me._PokeBtn_1.Text = "Poke 2"
		'
		'_PokeBtn_0
		'
		Me._PokeBtn_0.BackColor = System.Drawing.SystemColors.Control
		Me._PokeBtn_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._PokeBtn_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PokeBtn_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PokeBtn.SetIndex(Me._PokeBtn_0, CType(0, Short))
		Me._PokeBtn_0.Location = New System.Drawing.Point(24, 40)
		Me._PokeBtn_0.Name = "_PokeBtn_0"
		Me._PokeBtn_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PokeBtn_0.Size = New System.Drawing.Size(160, 17)
		Me._PokeBtn_0.TabIndex = 8
		Me._PokeBtn_0.Text = "Poke 1"
		'
		'StopBtn
		'
		Me.StopBtn.BackColor = System.Drawing.SystemColors.Control
		Me.StopBtn.Cursor = System.Windows.Forms.Cursors.Default
		Me.StopBtn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StopBtn.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StopBtn.Location = New System.Drawing.Point(352, 176)
		Me.StopBtn.Name = "StopBtn"
		Me.StopBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StopBtn.Size = New System.Drawing.Size(65, 25)
		Me.StopBtn.TabIndex = 14
		Me.StopBtn.TabStop = False
		Me.StopBtn.Text = "Quit"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(24, 208)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(216, 17)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = "(c) 2006 renvitix.co.uk         Filename:"
		'
		'FileLbl
		'
		Me.FileLbl.BackColor = System.Drawing.Color.Silver
		Me.FileLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.FileLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FileLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FileLbl.Location = New System.Drawing.Point(240, 208)
		Me.FileLbl.Name = "FileLbl"
		Me.FileLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FileLbl.Size = New System.Drawing.Size(192, 17)
		Me.FileLbl.TabIndex = 24
		'
		'OKLamp
		'
		Me.OKLamp.BackColor = System.Drawing.SystemColors.Menu
		Me.OKLamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.OKLamp.Location = New System.Drawing.Point(24, 176)
		Me.OKLamp.Name = "OKLamp"
		Me.OKLamp.Size = New System.Drawing.Size(9, 25)
		Me.OKLamp.TabIndex = 21
		'
		'Line4
		'
		Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line4.Location = New System.Drawing.Point(24, 160)
		Me.Line4.Name = "Line4"
		Me.Line4.Size = New System.Drawing.Size(392, 1)
		Me.Line4.TabIndex = 23
		'
		'Line3
		'
		Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line3.Location = New System.Drawing.Point(24, 72)
		Me.Line3.Name = "Line3"
		Me.Line3.Size = New System.Drawing.Size(392, 1)
		Me.Line3.TabIndex = 27
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(112, 80)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(104, 17)
		Me.Label1.TabIndex = 26
		Me.Label1.Text = "Clipboard contents:"
		'
		'Line2
		'
		Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Location = New System.Drawing.Point(56, 112)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(1, 8)
		Me.Line2.TabIndex = 26
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(384, 112)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(1, 8)
		Me.Line1.TabIndex = 25
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuShrink, Me.mnuHelp})
		'
		'mnuMain
		'
		Me.mnuMain.Index = 0
		Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClear, Me.mnuCheck, Me.mnuChange, Me.mnuQuit})
		Me.mnuMain.Text = "&Menu"
		'
		'mnuClear
		'
		Me.mnuClear.Index = 0
		Me.mnuClear.Text = "C&lear Clipboard"
		'
		'mnuCheck
		'
		Me.mnuCheck.Index = 1
		Me.mnuCheck.Text = "C&heck Clipboard"
		'
		'mnuChange
		'
		Me.mnuChange.Index = 2
		Me.mnuChange.Text = "Change &Passkey"
		Me.mnuChange.Visible = False
		'
		'mnuQuit
		'
		Me.mnuQuit.Index = 3
		Me.mnuQuit.Text = "&Quit"
		'
		'mnuShrink
		'
		Me.mnuShrink.Index = 1
		Me.mnuShrink.Shortcut = System.Windows.Forms.Shortcut.ShiftF1
		Me.mnuShrink.Text = "&Shrink"
		'
		'mnuHelp
		'
		Me.mnuHelp.Index = 2
		Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuVersion, Me.mnuItemHelp})
		Me.mnuHelp.Text = "&Help"
		'
		'mnuVersion
		'
		Me.mnuVersion.Index = 0
		Me.mnuVersion.Text = "Version 2.1"
		'
		'mnuItemHelp
		'
		Me.mnuItemHelp.Index = 1
		Me.mnuItemHelp.Shortcut = System.Windows.Forms.Shortcut.F1
		Me.mnuItemHelp.Text = "&Help"
		'
		'lblShrinkUnderline
		'
		Me.lblShrinkUnderline.Location = New System.Drawing.Point(40, 0)
		Me.lblShrinkUnderline.Name = "lblShrinkUnderline"
		Me.lblShrinkUnderline.Size = New System.Drawing.Size(48, 5)
		Me.lblShrinkUnderline.TabIndex = 28
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(40, 163)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(120, 12)
		Me.Label3.TabIndex = 29
		Me.Label3.Text = "Pass Key"
		'
		'lblCount
		'
		Me.lblCount.Location = New System.Drawing.Point(240, 80)
		Me.lblCount.Name = "lblCount"
		Me.lblCount.Size = New System.Drawing.Size(88, 16)
		Me.lblCount.TabIndex = 30
		Me.lblCount.Text = "Item count"
		Me.lblCount.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ToolTip2
		'
		Me.ToolTip2.AutomaticDelay = 50
		Me.ToolTip2.AutoPopDelay = 30000
		Me.ToolTip2.InitialDelay = 0
		Me.ToolTip2.ReshowDelay = 10
		Me.ToolTip2.ShowAlways = True
		'
		'HelpProvider1
		'
		Me.HelpProvider1.HelpNamespace = "c:\NXPHelp\Help1.chm"
		'
		'AddItemForm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(443, 230)
		Me.ControlBox = False
		Me.Controls.Add(Me.chkDoNotSave)
		Me.Controls.Add(Me.lblCount)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.lblShrinkUnderline)
		Me.Controls.Add(Me.SortCheck)
		Me.Controls.Add(Me.CommonDialog1)
		Me.Controls.Add(Me.OnTopCheck)
		Me.Controls.Add(Me.AcceptPasskey)
		Me.Controls.Add(Me.KeyBox)
		Me.Controls.Add(Me.ClearClipBtn)
		Me.Controls.Add(Me.PollClipBtn)
		Me.Controls.Add(Me.DeleteLockChk)
		Me.Controls.Add(Me.ClipBox)
		Me.Controls.Add(Me.LoggedOnChk)
		Me.Controls.Add(Me._PokeBtn_3)
		Me.Controls.Add(Me.ComBox1_3)
		Me.Controls.Add(Me.ComBox1_2)
		Me.Controls.Add(Me.ComBox1_1)
		Me.Controls.Add(Me.ComBox1_0)
		Me.Controls.Add(Me.DelItem)
		Me.Controls.Add(Me.AddItem)
		Me.Controls.Add(Me._PokeBtn_2)
		Me.Controls.Add(Me._PokeBtn_1)
		Me.Controls.Add(Me._PokeBtn_0)
		Me.Controls.Add(Me.StopBtn)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.FileLbl)
		Me.Controls.Add(Me.OKLamp)
		Me.Controls.Add(Me.Line4)
		Me.Controls.Add(Me.Line3)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Line2)
		Me.Controls.Add(Me.Line1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.HelpProvider1.SetHelpKeyword(Me, "Initialise")
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.MinimizeBox = False
		Me.Name = "AddItemForm"
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.Tag = "0"
		Me.Text = "NetXPasswords 2"
		Me.TopMost = True
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Combo1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PokeBtn, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
