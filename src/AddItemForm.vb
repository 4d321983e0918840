Option Explicit On 
Imports System.Security.Cryptography
Imports System.Security
Imports System.Text
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class AddItemForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Cipher table filled in AddItemForm_Load: row i, column j holds the printable character j
	''' moved on by i and wrapped within codes 32 to 126. For example, row 3, column 125 gives 128,
	''' which wraps to 33, "!". Row 0 maps each column to its own character.
	''' </summary>
	Dim LUT(94, 126) As Char
	Dim i As Short
	Dim j As Short
	Dim CharValue As Short
	''' <summary>
	''' Set only by KeyChange. WaitForPasskey keeps asking until this is true, and StopAll saves
	''' only when it is true.
	''' </summary>
	Dim CorrectPasskey As Boolean
	Dim Key As String
	''' <summary>
	''' The passkey in force. It keys the per-item cipher and the 3DES key. When a file is opened it
	''' is replaced by the passkey stored in the file's first line.
	''' </summary>
	Dim ClearKey As String
	Dim TextBoxKey As String
	''' <summary>
	''' Handshake between AcceptPasskey_Click, which sets this flag, and the polling loop in
	''' WaitForPasskey, which clears it.
	''' </summary>
	Dim KeyClicked As Boolean = False
	Dim Word As String
	Dim ClearWord As String
	''' <summary>
	''' Once a passkey has been accepted, further clicks on the accept button or menu set a new
	''' passkey instead of checking one.
	''' </summary>
	Dim ChangeFlag As Boolean = False
	Dim MsgTemp As Short
	''' <summary>
	''' StopAll rewrites the file only when this flag is set. It is set by adding items, deleting
	''' items and changing the key.
	''' </summary>
	Dim FileChangedFlag As Boolean
	Dim Filename As String
	''' <summary>
	''' Holds the decrypted, line-based form of the list between 3DES and the per-item cipher.
	''' StopAll deletes it on exit.
	''' </summary>
	Dim TempFileName As String = "C:/program files/NetXPasswordsTempFile"
	Dim LastFileName As String
	Dim OldWidth As Short
	Dim OldHeight As Short
	Dim RegCode As String
	''' <summary>
	''' Limits the list to six items unless the key file's first line equals OKCode.
	''' </summary>
	Dim LimitList As Boolean = True
	Dim EmailAddress As String

	Dim VigEncrypt As String
	Dim HelpFile As String

	Const OKCode As String = "SSXP-001398-2"

	Const keyfilename As String = "C:/program files/XPKey.sys"
	<STAThread()> Public Shared Sub Main()
		Application.Run(New AddItemForm())
	End Sub
	Public Sub New()
		MyBase.New()
		' The first form made while DefInstance is creating one, or the start-up form, becomes the
		' shared default instance.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		AddHandler MyBase.Load, AddressOf AddItemForm_Load
	End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As AddItemForm
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Creates a new form when none exists or the old one is disposed. The flag makes the
	''' constructor store that form as the default.
	''' </summary>
	Public Shared Property DefInstance() As AddItemForm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New AddItemForm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As AddItemForm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	Private Sub AddItemForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		'build the cipher table: row i holds the printable characters shifted on by i
		For i = 0 To 94
			For j = 32 To 126
				CharValue = j + i
				If CharValue > 126 Then CharValue = CShort(CharValue - 95)
				LUT(i, j) = Chr(CharValue)
			Next j
		Next i

		' A matching registration line lifts the six-item limit checked in AddItem_Click.
		If System.IO.File.Exists(keyfilename) Then
			FileOpen(3, keyfilename, OpenMode.Input)
			RegCode = LineInput(3)
			FileClose(3)
			If RegCode = OKCode Then LimitList = False
		End If

		'the password file used last time, else ask for one
		If System.IO.File.Exists("C:/program files/XPass.txt") Then
			FileOpen(2, "C:/program files/XPass.txt", OpenMode.Input)
			LastFileName = RTrim(LineInput(2))
			FileClose(2)
		End If
		' With no remembered file, the user picks one, and its path is saved for the next start.
		' Cancelling the dialog ends the program.
		If LastFileName = "" Then
			CommonDialog1.ShowOpen()
			LastFileName = CommonDialog1.FileName
			'no file chosen: there is nowhere to keep the list
			If LastFileName = "" Then End
			SaveAddressFile()
		End If
		Filename = LastFileName
		FileLbl.Text = Filename

		' Posting WaitForPasskey runs it after Load returns, so the window is shown while the
		' passkey loop pumps messages.
		BeginInvoke(New MethodInvoker(AddressOf WaitForPasskey))
	End Sub

	'Once the window shows: wait for the passkey, then open the file or start a new one
	Private Sub WaitForPasskey()
		' Runs on the UI thread. DoEvents lets the accept button's click handler run while this
		' loop waits.
		Dim IV As Byte()
		Dim keyg As Byte()

		Do Until CorrectPasskey
			Do Until KeyClicked
				Application.DoEvents()
				System.Threading.Thread.Sleep(10)
			Loop
			KeyClicked = False
			' The typed key becomes ClearKey first, because MakeTDESKey derives the 3DES key from
			' ClearKey.
			ClearKey = TextBoxKey

			If System.IO.File.Exists(Filename) Then
				MakeTDESKey(keyg, IV)
				Try
					' Decrypting into the temporary file and then parsing it checks the key twice.
					' A wrong key usually fails 3DES padding, and otherwise the stored header must
					' match.
					TDESEncryptData(Filename, TempFileName, keyg, IV, False)
					MakeOrOpenFile()
				Catch ex As CryptographicException
					'a wrong key can also get through 3DES: MakeOrOpenFile then meets garbage
					'outside the cipher table, or a first line too short to unquote
				Catch ex As IndexOutOfRangeException
				Catch ex As ArgumentException
				Finally
					' MakeOrOpenFile can throw while file 1 is open, so it is closed here whatever
					' happens.
					FileClose(1)
				End Try
			Else
				' A new file: ClearKey was just set equal to TextBoxKey, so KeyChange accepts the
				' key and switches to change mode.
				KeyChange()
				OKLamp.BackColor = Color.Red
			End If

			If CorrectPasskey = False Then
				MsgBox("This passkey does not open the file, try again", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Wrong passkey")
			End If
		Loop
	End Sub

	Private Sub AcceptPasskey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AcceptPasskey.Click, mnuChange.Click
		' An empty box, or the placeholder text, before any key is accepted offers a new file,
		' using the fixed key "ABCD".
		If ((KeyBox.Text = "" Or String.Compare(KeyBox.Text, "Enter your passkey", True) = 0) And ChangeFlag = False) Then
			If MsgBox("You have not entered a key, click 'YES' to start a new file 'NO' to return and enter a key", MsgBoxStyle.YesNo, "PassKey entry") = MsgBoxResult.Yes Then
				TextBoxKey = "ABCD"
				KeyClicked = True
			End If

		ElseIf KeyBox.Text = "" Or KeyBox.Text Like "*[! -~]*" Then
			MsgBox("A passkey is one or more of the keyboard's plain characters: no accented letters or tabs", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "PassKey entry")
		Else
			If ChangeFlag = False Then
				TextBoxKey = KeyBox.Text
				KeyClicked = True
			Else
				' In change mode the box text becomes the new passkey straight away. The file is
				' re-encrypted with it on exit.
				KeyChange()
				Exit Sub
			End If
		End If
	End Sub

	'Checks the passkey against the file's; once it is accepted, takes a new one
	Private Sub KeyChange()
		' In check mode the key typed by the user is compared with ClearKey. In change mode the
		' box text replaces ClearKey and marks the file as changed.
		If ChangeFlag = False Then
			CorrectPasskey = (TextBoxKey = ClearKey)
			If CorrectPasskey Then
				ChangeFlag = True
				mnuChange.Visible = True
			End If
		Else
			ClearKey = KeyBox.Text
			FileChangedFlag = True
		End If
	End Sub

	Private Sub MakeOrOpenFile()
		' The file holds one quoted header line, then four quoted lines per item: one for each of
		' the four lists, in order.
		FileOpen(1, TempFileName, OpenMode.Input)
		OKLamp.BackColor = Color.Yellow

		'get test message to get password for the hed
		Key = LineInput(1)
		' WriteLine wrapped each string in quotes, and Mid strips them. A line shorter than two
		' characters gives a negative length and throws, which WaitForPasskey catches.
		Key = Mid(Key, 2, Len(Key) - 2)
		' The header holds the passkey, enciphered with the fixed key. It is deciphered into
		' ClearKey so that KeyChange can compare it with TextBoxKey.
		decrypt(Key, "kaHopmm8MbpPqabc", ClearKey)
		KeyChange()
		If CorrectPasskey = True Then


			OKLamp.BackColor = Color.Red
			Dim TempStr(4) As String


			' Reads four lines per pass, so the item lists stay the same length and rows stay
			' aligned by index.
			Do Until EOF(1)
				For i = 0 To 3

					Word = LineInput(1)
					Word = Mid(Word, 2, Len(Word) - 2)
					decrypt(Word, ClearKey, TempStr(i))
				Next i

				ComBox1_0.Items.Add(TempStr(0))
				ComBox1_1.Items.Add(TempStr(1))
				ComBox1_2.Items.Add(TempStr(2))
				ComBox1_3.Items.Add(TempStr(3))

			Loop

		End If

		FileClose(1)
		lblCount.Text = ComBox1_0.Items.Count & " Items"
	End Sub

	Private Sub AddItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddItem.Click

		If LimitList AndAlso ComBox1_0.Items.Count >= 6 Then
			MsgBox("In the free version you can only have 6 items in your list " & vbCrLf & "See Help for payment options", MsgBoxStyle.OkOnly, "Registration required")
		ElseIf ComBox1_0.Text & ComBox1_1.Text & ComBox1_2.Text & ComBox1_3.Text Like "*[! -~]*" Then
			MsgBox("Only the keyboard's plain characters can be kept in the file: no accented letters or tabs", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Item entry")
		Else


			' While LoggedOnChk is checked nothing is added. The sort below still runs if it is
			' selected.
			If LoggedOnChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then

				ComBox1_0.Items.Add(ComBox1_0.Text)
				ComBox1_1.Items.Add(ComBox1_1.Text)
				ComBox1_2.Items.Add(ComBox1_2.Text)
				ComBox1_3.Items.Add(ComBox1_3.Text)

				ComBox1_0.Text = ""
				ComBox1_1.Text = ""
				ComBox1_2.Text = ""
				ComBox1_3.Text = ""
				FileChangedFlag = True
			End If

			If SortCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				Sort()
			End If

			lblCount.Text = ComBox1_0.Items.Count & " Items"
		End If
	End Sub

	''' <summary>
	''' Bubble sort on the first list, compared as text so case is ignored. Each swap is repeated on
	''' the other three lists to keep the rows together. Count minus 1 passes are always enough.
	''' </summary>
	Private Sub Sort()
		Dim TempStr As String
		Dim i As Short
		Dim j As Short

		For j = 0 To ComBox1_0.Items.Count - 2
			For i = 0 To ComBox1_0.Items.Count - 2
				If StrComp(VB6.GetItemString(ComBox1_0, i), VB6.GetItemString(ComBox1_0, i + 1), CompareMethod.Text) = 1 Then

					TempStr = VB6.GetItemString(ComBox1_0, i)
					VB6.SetItemString(ComBox1_0, i, VB6.GetItemString(ComBox1_0, i + 1))
					VB6.SetItemString(ComBox1_0, i + 1, TempStr)

					TempStr = VB6.GetItemString(ComBox1_1, i)
					VB6.SetItemString(ComBox1_1, i, VB6.GetItemString(ComBox1_1, i + 1))
					VB6.SetItemString(ComBox1_1, i + 1, TempStr)

					TempStr = VB6.GetItemString(ComBox1_2, i)
					VB6.SetItemString(ComBox1_2, i, VB6.GetItemString(ComBox1_2, i + 1))
					VB6.SetItemString(ComBox1_2, i + 1, TempStr)

					TempStr = VB6.GetItemString(ComBox1_3, i)
					VB6.SetItemString(ComBox1_3, i, VB6.GetItemString(ComBox1_3, i + 1))
					VB6.SetItemString(ComBox1_3, i + 1, TempStr)
				End If
			Next i
		Next j

		ComBox1_0.Text = ""
		ComBox1_1.Text = ""
		ComBox1_2.Text = ""
		ComBox1_3.Text = ""
	End Sub

	Private Sub DelItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelItem.Click
		Dim j As Short

		' The same index is removed from all four lists so the rows stay aligned. DeleteLockChk
		' blocks deletion.
		If ComBox1_0.SelectedIndex > -1 And DeleteLockChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			j = CShort(ComBox1_0.SelectedIndex)
			ComBox1_0.Items.RemoveAt(j)
			ComBox1_1.Items.RemoveAt(j)
			ComBox1_2.Items.RemoveAt(j)
			ComBox1_3.Items.RemoveAt(j)
			FileChangedFlag = True
			ComBox1_0.Text = ""
			ComBox1_1.Text = ""
			ComBox1_2.Text = ""
			ComBox1_3.Text = ""
		End If

		lblCount.Text = ComBox1_0.Items.Count & " Items"
	End Sub

	Private Sub ComBox1_0_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComBox1_0.SelectedIndexChanged
		Dim j As Short

		' Selecting in the first list selects the same row in the other three.
		j = CShort(ComBox1_0.SelectedIndex)

		ComBox1_1.SelectedIndex = j
		ComBox1_2.SelectedIndex = j
		ComBox1_3.SelectedIndex = j
	End Sub

	Private Sub LoggedOnChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoggedOnChk.CheckStateChanged


		If LoggedOnChk.CheckState = System.Windows.Forms.CheckState.Checked Then
			SortCheck.Enabled = False
			AddItem.Enabled = False
			ComBox1_1.Enabled = False
			ComBox1_2.Enabled = False
			ComBox1_3.Enabled = False
		Else
			SortCheck.Enabled = True
			AddItem.Enabled = True
			ComBox1_1.Enabled = True
			ComBox1_2.Enabled = True
			ComBox1_3.Enabled = True

			ComBox1_1.Text = ""
			ComBox1_2.Text = ""
			ComBox1_3.Text = ""
			ComBox1_0.Text = ""

		End If
	End Sub

	Private Sub PokeBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PokeBtn.Click
		' PokeBtn is a control array. The index picks which list's entry of the selected row goes
		' to the clipboard.
		Dim Index As Short = PokeBtn.GetIndex(eventSender)

		Dim j As Short

		j = CShort(ComBox1_0.SelectedIndex)

		' The clipboard is emptied first. With no row selected, Items(-1) throws, the Catch
		' swallows it, and the clipboard stays empty.
		Clipboard.SetDataObject("")
		Try
			If Index = -1 Then Index = 0
			Dim p As String
			Select Case Index
				Case 0
					p = CStr(ComBox1_0.Items(j))

				Case 1
					p = CStr(ComBox1_1.Items(j))
				Case 2
					p = CStr(ComBox1_2.Items(j))
				Case 3
					p = CStr(ComBox1_3.Items(j))
				Case Else
					p = "Error - select a poke box"
			End Select
			' Passing True keeps the text on the clipboard after the program ends.
			Clipboard.SetDataObject(p, True)
			ClipBox.Text = CStr(Clipboard.GetDataObject.GetData(DataFormats.Text))
		Catch
		End Try

	End Sub

	Private Sub PollClipBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PollClipBtn.Click
		ClipBox.Text = CStr(Clipboard.GetDataObject.GetData(DataFormats.Text))
	End Sub

	Private Sub ClearClipBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearClipBtn.Click
		Clipboard.SetDataObject("")
		ClipBox.Text = CStr(Clipboard.GetDataObject.GetData(DataFormats.Text))
	End Sub

	Private Sub StopBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StopBtn.Click, mnuQuit.Click
		StopAll()
	End Sub

	''' <summary>
	''' Reverses encrypt. With enciphered character e and key character c, the result is code c − e
	''' + 32, wrapped into 32 to 126. For example, "@" (64) with key "A" (65) gives 33, "!".
	''' </summary>
	Sub decrypt(ByVal Encrypted As String, ByVal Key As String, ByRef Clear As String)
		Dim EncChar As Char
		Dim KeyChar As Char
		Dim j As Short
		Dim i As Short
		Dim k As Short

		'fill the key to be as long as or longer than the true message
		While Len(Key) < Len(Encrypted)
			Key = Key & Key
		End While

		j = 1
		Clear = ""
		Do Until j = Len(Encrypted) + 1
			EncChar = CChar(Mid(Encrypted, j, 1))
			' Restores the double quote that encrypt replaced with Chr(127). Chr(127) has no row
			' in LUT.
			If EncChar = Chr(127) Then EncChar = """"
			i = 0
			' The row index i is the character code minus 32, because column 32 of row i holds
			' Chr(32 + i).
			Do Until EncChar = LUT(i, 32)
				i = CShort(i + 1)
			Loop
			KeyChar = CChar(Mid(Key, j, 1))
			k = 32
			' The column where row i holds the key character gives the output character LUT(0, k),
			' which is Chr(k).
			Do Until KeyChar = LUT(i, k)
				k = CShort(k + 1)
			Loop
			Clear = Clear & LUT(0, k)
			j = CShort(j + 1)
		Loop
	End Sub

	''' <summary>
	''' Shifts the key back by the message character. For example, "!" (33) with key "A" (65) gives
	''' row 1, and LUT(1, k) = "A" at k = 64, so the output is "@".
	''' </summary>
	Sub encrypt(ByVal Clear As String, ByVal Key As String, ByRef Encrypted As String)
		Dim ClearChar As Char
		Dim KeyChar As Char
		Dim j As Short
		Dim i As Short
		Dim k As Short

		'fill the key to be as long as or longer than the true message
		If Len(Key) > 0 Then
			While Len(Key) < Len(Clear)
				Key = Key & Key
			End While
		End If

		j = 1
		Encrypted = ""
		Do Until j = Len(Clear) + 1
			ClearChar = CChar(Mid(Clear, j, 1))
			i = 0
			Do Until ClearChar = LUT(i, 32)
				i = CShort(i + 1)
			Loop
			KeyChar = CChar(Mid(Key, j, 1))
			k = 32
			Do Until KeyChar = LUT(i, k)
				k = CShort(k + 1)
			Loop
			'This bit translates the double quotes in the message from 
			'the one place in 32,Low ASCII code to a character higher up the scale
			'This translation avoids problems when saving data to file
			If LUT(0, k) = """" Then
				Encrypted = Encrypted & Chr(127)
			Else
				Encrypted = Encrypted & LUT(0, k)
			End If
			j = CShort(j + 1)
		Loop
	End Sub

	Sub OnTopCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnTopCheck.CheckedChanged
		Me.TopMost = Not (Me.TopMost)
	End Sub

	Private Sub mnuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClear.Click
		Clipboard.SetDataObject("")
		ClipBox.Text = CStr(Clipboard.GetDataObject.GetData(DataFormats.Text))
	End Sub

	Private Sub mnuCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheck.Click
		ClipBox.Text = CStr(Clipboard.GetDataObject.GetData(DataFormats.Text))
	End Sub

	''' <summary>
	''' Saving writes the header and then four enciphered lines per item to the temporary file,
	''' closes it, and 3DES-encrypts it into Filename. Then the temporary file is deleted, the
	''' clipboard is cleared and the program ends.
	''' </summary>
	Private Sub StopAll()
		Dim i As Short

		If chkDoNotSave.Checked = False Then

			If CorrectPasskey = True And FileChangedFlag = True Then
				FileOpen(1, TempFileName, OpenMode.Output)

				'OK, we've got this file open to save the new data.
				encrypt(ClearKey, "kaHopmm8MbpPqabc", Key)
				WriteLine(1, Key)

				For i = 0 To ComBox1_0.Items.Count - 1

					ClearWord = ComBox1_0.Items(i).ToString
					encrypt(ClearWord, ClearKey, Word)
					WriteLine(1, Word)

					ClearWord = ComBox1_1.Items(i).ToString
					encrypt(ClearWord, ClearKey, Word)
					WriteLine(1, Word)

					ClearWord = ComBox1_2.Items(i).ToString
					encrypt(ClearWord, ClearKey, Word)
					WriteLine(1, Word)

					ClearWord = ComBox1_3.Items(i).ToString
					encrypt(ClearWord, ClearKey, Word)
					WriteLine(1, Word)
				Next

				Dim IV As Byte()
				Dim keyg As Byte()

				' The temporary file must be closed before TDESEncryptData opens it for reading.
				FileClose(1)
				'encrypt with 3DES!!!
				MakeTDESKey(keyg, IV)

				TDESEncryptData(TempFileName, Filename, keyg, IV, True)
				MsgBox("File encryption with 3DES successful", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "NetXPasswords Security")
				'encryption done
			End If

		End If 'end of check for do not save


		If System.IO.File.Exists(TempFileName) Then
			System.IO.File.Delete(TempFileName)
		End If

		Clipboard.SetDataObject("")
		End
	End Sub


	Private Sub mnuShrink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShrink.Click

		' Tag toggles between the small, translucent form and the saved size.
		If Me.Tag = 0 Then
			Me.Tag = 1
			OldHeight = CShort(Me.Size.Height)
			OldWidth = CShort(Me.Size.Width)
			Me.Width = 140
			Me.Height = 60
			lblShrinkUnderline.BackColor = Color.Azure
			mnuShrink.Text = "UNShrink"
			Me.Opacity = 0.6

		Else
			Me.Tag = 0
			Me.Width = OldWidth
			Me.Height = OldHeight
			lblShrinkUnderline.BackColor = Me.BackColor
			mnuShrink.Text = "Shrink"
			Me.Opacity = 1
		End If

	End Sub

	Private Sub SaveAddressFile()
		' AddItemForm_Load reads back only the first line, the path, and trims it. The second line
		' is a note.
		FileOpen(2, "C:\program files\XPass.txt", OpenMode.Output)
		Print(2, LastFileName, vbNewLine, "BEWARE: This file is required by NetXPasswords - do not modify or delete")
		FileClose(2)

	End Sub

	Private Sub ComBox1_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComBox1_0.Click

		If AddItem.Enabled = True Then
			ComBox1_0.Text = ""
			ComBox1_1.Text = ""
			ComBox1_2.Text = ""
			ComBox1_3.Text = ""
		End If

	End Sub

	Private Sub ClipBox_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipBox.MouseHover
		ToolTip2.SetToolTip(ClipBox, ClipBox.Text)
	End Sub

	Private Sub KeyBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeyBox.MouseEnter
		ComBox1_0.Enabled = True
		KeyBox.Font = ComBox1_0.Font
		' Clears the placeholder text and masks the typed passkey with asterisks.
		KeyBox.Text = ""
		KeyBox.ForeColor = System.Drawing.Color.Black
		KeyBox.PasswordChar = Chr(42)
		KeyBox.Focus()
	End Sub


	'On line help
	Private Sub mnuItemHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemHelp.Click
		Dim HelpFile As String
		HelpFile = "c:\NXPHelp\Help1.chm"
		HelpProvider1.HelpNamespace = HelpFile
		Help.ShowHelp(Me, HelpFile)
	End Sub

	'3DES key and IV, made from the passkey
	Private Sub MakeTDESKey(ByRef keyg As Byte(), ByRef IV As Byte())
		Dim KeyIn As Byte()
		Dim KeyT As Byte()
		Dim HashObj As SHA1Managed

		' SHA-1 gives 20 bytes, and ReDim Preserve pads them with zeros to the 24 bytes 3DES
		' needs.
		HashObj = New SHA1Managed

		KeyIn = System.Text.Encoding.ASCII.GetBytes(ClearKey)
		KeyT = HashObj.ComputeHash(KeyIn)
		ReDim Preserve KeyT(23)
		' keyg and IV name the same array, so the XOR pass below changes the key bytes too. The
		' same passkey always yields the same pair, so encrypting and decrypting agree.
		keyg = KeyT
		IV = KeyT
		Dim x As Int32
		' Going upward, each byte is XORed with the next byte before that byte is changed. The
		' last byte is left as it is.
		For x = 0 To 22
			IV(x) = IV(x + 1) Xor IV(x)
		Next x
	End Sub

	'3DES data encrypt routine
	Private Shared Sub TDESEncryptData(ByVal inName As String, ByVal outName As String, ByVal tdesKey As Byte(), ByVal tdesIV As Byte(), ByVal WhichWay As Boolean)
		' Create the file streams to handle the input and output files.    
		Dim fin As New System.IO.FileStream(inName, IO.FileMode.Open, IO.FileAccess.Read)
		' OpenOrCreate does not truncate, so SetLength(0) stops stale tail bytes from an older,
		' longer file remaining.
		Dim fout As New System.IO.FileStream(outName, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)

		fout.SetLength(0)
		' Create variables to help with read and write.
		Dim bin(4096) As Byte 'This is intermediate storage for the encryption.
		Dim rdlen As Long = 0 'This is the total number of bytes read.
		Dim totlen As Long = fin.Length 'This is the total length of the input file.
		Dim len As Integer    'This is the number of bytes to be written at a time.
		' Create the 3DES objects
		Dim tdes As New TripleDESCryptoServiceProvider

		' Create the 3DES encryptor from the 3DES objects using the 
		' given key and IV.
		Dim tdesencrypt As CryptoStream = _
		New CryptoStream(fout, tdes.CreateEncryptor(tdesKey, tdesIV), _
		CryptoStreamMode.Write)

		' Create the 3DES decryptor.
		Dim tdesdecrypt As CryptoStream = _
		New CryptoStream(fout, tdes.CreateDecryptor(tdesKey, tdesIV), _
		CryptoStreamMode.Write)

		' Read from the input file, then encrypt and write to the output file.
		If WhichWay = True Then
			' WhichWay True encrypts and False decrypts. Both streams wrap fout, but only the one
			' chosen is written to and closed.
			Do While rdlen < totlen
				len = fin.Read(bin, 0, 4096)
				tdesencrypt.Write(bin, 0, len)
				rdlen = rdlen + len
			Loop
			' Closing the stream writes the final padded block and closes fout.
			tdesencrypt.Close()
		Else
			Do While rdlen < totlen
				len = fin.Read(bin, 0, 4096)
				tdesdecrypt.Write(bin, 0, len)
				rdlen = rdlen + len
			Loop
			Try
				' With a wrong key, the padding check at close usually throws
				' CryptographicException, which WaitForPasskey catches.
				tdesdecrypt.Close()
			Finally
				'a wrong key throws here: let go of both files all the same
				fin.Close()
				fout.Close()
			End Try
		End If

		fin.Close()
	End Sub 'TDESEncryptData

End Class
