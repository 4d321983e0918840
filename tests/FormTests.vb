<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets its own instance, so Run holds at most one form and Dispose closes it. Tests
''' change the process-wide working folder and clipboard, which is why the assembly turns off
''' parallel runs.
''' </summary>
Public Class FormTests
	Implements IDisposable

	Private Run As Driver

	'A new list under the passkey k1, with the rows named
	Private Sub NewList(ByVal ParamArray Names As String())
		' The remembered name new.dat lets the form start on a new list instead of asking for a
		' file.
		Driver.NewFolder("new.dat")
		Run = New Driver()
		Run.Give("k1")
		Run.Add(Names)
	End Sub

	'Quit ends the program's process, so it runs in a child process: see Driver.Main
	Private Shared Sub RunProgram(ByVal ParamArray Args As String())
		' Each argument is wrapped in double quotes, so an empty one still arrives:
		' RunProgram("k1", "", "save", "a") runs mono "<test assembly>" "k1" "" "save" "a", and
		' Driver.Main gets those four.
		Dim Child As Process = Process.Start(New ProcessStartInfo("mono", String.Join(" ", {New Uri(GetType(Driver).Assembly.CodeBase).LocalPath}.Concat(Args).Select(Function(A) """" & A & """"))) With {.UseShellExecute = False})
		' After 60 seconds the child is killed, so a dialog left open cannot hang the run; the
		' test then checks only the files it left.
		If Not Child.WaitForExit(60000) Then Child.Kill()
	End Sub

	''' <summary>
	''' Stopping the timer first keeps OnTick from pressing buttons on a form that is being
	''' disposed.
	''' </summary>
	Public Sub Dispose() Implements IDisposable.Dispose
		If Run IsNot Nothing Then
			Run.Stop()
			Run.Form.Dispose()
		End If
	End Sub

	<Fact>
	Public Sub QuitSavesTheListAndTheNextStartFindsAndOpensIt()
		Driver.NewFolder()
		' With no arguments the child cancels the open dialog, and cancelling must not write
		' XPass.txt.
		RunProgram()
		Assert.False(IO.File.Exists("C:/program files/XPass.txt"))
		' "save" is not "nosave", so Do Not Save stays unticked and Quit writes the file named
		' pw.dat in the dialog.
		RunProgram("", "", "save", "b", "a")
		Assert.True(IO.File.Exists("pw.dat"))
		Assert.False(IO.File.Exists("C:/program files/NetXPasswordsTempFile"))
		Run = New Driver()
		Run.Give("ABCD")
		Assert.Equal("pw.dat", IO.Path.GetFileName(Run.Form.FileLbl.Text))
		' No captions means no open dialog and no wrong-key message, so XPass.txt now names
		' pw.dat.
		Assert.Empty(Run.Captions)
		' The rows were added as b then a but come back sorted.
		Assert.Equal({"a|a user|a pw|a note", "b|b user|b pw|b note"}, Run.Rows())
		Assert.Equal("2 Items", Run.Form.lblCount.Text)
	End Sub

	<Fact>
	Public Sub AddItem_SortsRowsAndRefusesAccentsAndTheSeventhInTheFreeVersion()
		' The names go f, c, café, a, e, b, d, g. café is refused with "Item entry", the six plain
		' ones before g are kept, and g, the seventh accepted, brings "Registration required".
		NewList("f", "c", "café", "a", "e", "b", "d", "g")
		Assert.Equal({"a|a user|a pw|a note", "b|b user|b pw|b note", "c|c user|c pw|c note", "d|d user|d pw|d note", "e|e user|e pw|e note", "f|f user|f pw|f note"}, Run.Rows())
		Assert.Equal("6 Items", Run.Form.lblCount.Text)
		Assert.Equal({"Item entry", "Registration required"}, Run.Captions)
	End Sub

	<Fact>
	Public Sub AfterAPasskeyChangeTheOldKeyIsRefusedUntilTheNewOneIsGiven()
		Driver.NewFolder()
		RunProgram("k1", "", "save", "a")
		' This run opens with k1, adds nothing, and changes the passkey to k2 before saving.
		RunProgram("k1", "k2", "save")
		Run = New Driver()
		'k151 is a wrong key that this file's 3DES padding lets through
		Run.Give("k1", "k151", "k2")
		' There is one caption for k1 and one for k151, and after each one OnTick types the next
		' key.
		Assert.Equal({"Wrong passkey", "Wrong passkey"}, Run.Captions)
		Assert.Equal({"a|a user|a pw|a note"}, Run.Rows())
		Run.Form.KeyBox.Text = ""
		' Changing to an empty passkey is refused with a "PassKey entry" message.
		Run.Form.mnuChange.PerformClick()
		Assert.Equal({"Wrong passkey", "Wrong passkey", "PassKey entry"}, Run.Captions)
	End Sub

	<Fact>
	Public Sub DoNotSaveLeavesTheFileAsItWas()
		Driver.NewFolder()
		RunProgram("k1", "", "save", "a")
		Dim Saved As Byte() = IO.File.ReadAllBytes("pw.dat")
		RunProgram("k1", "", "nosave", "b")
		Assert.Equal(Saved, IO.File.ReadAllBytes("pw.dat"))
		' Neither run may leave the temporary file behind.
		Assert.False(IO.File.Exists("C:/program files/NetXPasswordsTempFile"))
	End Sub

	<Fact>
	Public Sub PickingARowInBoxOneShowsItInBoxesTwoToFour()
		NewList("b", "a")
		' The rows sort to a, b, so index 1 is b.
		Run.Form.ComBox1_0.SelectedIndex = 1
		Assert.Equal({"b", "b user", "b pw", "b note"}, {Run.Form.ComBox1_0.Text, Run.Form.ComBox1_1.Text, Run.Form.ComBox1_2.Text, Run.Form.ComBox1_3.Text})
	End Sub

	<Fact>
	Public Sub EraseItemRemovesThePickedRowFromAllFourBoxesUnlessLocked()
		NewList("a", "b", "c")
		Run.Form.ComBox1_0.SelectedIndex = 1
		Run.Form.DelItem.PerformClick()
		' The delete lock starts ticked, so the first erase removes nothing.
		Assert.Equal(3, Run.Rows().Length)
		Run.Form.DeleteLockChk.CheckState = CheckState.Unchecked
		Run.Form.ComBox1_0.SelectedIndex = 1
		Run.Form.DelItem.PerformClick()
		Assert.Equal({"a|a user|a pw|a note", "c|c user|c pw|c note"}, Run.Rows())
		Assert.Equal("2 Items", Run.Form.lblCount.Text)
	End Sub

	<Fact>
	Public Sub PokePutsThatFieldOfThePickedRowOnTheClipboard()
		NewList("b", "a")
		Run.Form.ComBox1_0.SelectedIndex = 1
		' Button index 2 pokes the third field, the password.
		Run.Form._PokeBtn_2.PerformClick()
		Assert.Equal("b pw", Clipboard.GetText())
		Assert.Equal("b pw", Run.Form.ClipBox.Text)
	End Sub

	<Fact>
	Public Sub TheClipboardIsCheckedAndClearedByButtonAndMenu()
		NewList()
		Clipboard.SetText("one")
		Run.Form.PollClipBtn.PerformClick()
		Assert.Equal("one", Run.Form.ClipBox.Text)
		Run.Form.ClearClipBtn.PerformClick()
		Assert.Equal("", Run.Form.ClipBox.Text)
		Assert.Equal("", Clipboard.GetText())
		Clipboard.SetText("two")
		Run.Form.mnuCheck.PerformClick()
		Assert.Equal("two", Run.Form.ClipBox.Text)
		Run.Form.mnuClear.PerformClick()
		Assert.Equal("", Run.Form.ClipBox.Text)
		Assert.Equal("", Clipboard.GetText())
	End Sub

	<Fact>
	Public Sub LoggedOnLocksTheEditBoxesAndAddItem()
		NewList()
		Assert.True(Run.Form.AddItem.Enabled And Run.Form.ComBox1_3.Enabled And Run.Form.SortCheck.Enabled)
		Run.Form.LoggedOnChk.CheckState = CheckState.Checked
		' ComBox1_0 is left out, so only the other three boxes must lock.
		Assert.False(Run.Form.AddItem.Enabled Or Run.Form.ComBox1_1.Enabled Or Run.Form.ComBox1_2.Enabled Or Run.Form.ComBox1_3.Enabled Or Run.Form.SortCheck.Enabled)
	End Sub

	<Fact>
	Public Sub OnTopTogglesTopMost()
		NewList()
		Run.Form.OnTopCheck.CheckState = CheckState.Unchecked
		Assert.False(Run.Form.TopMost)
		Run.Form.OnTopCheck.CheckState = CheckState.Checked
		Assert.True(Run.Form.TopMost)
	End Sub

	<Fact>
	Public Sub ShrinkShrinksAndFadesTheWindowAndAgainRestoresIt()
		NewList()
		Dim Size As Size = Run.Form.Size
		Run.Form.mnuShrink.PerformClick()
		Assert.Equal(New Size(140, 60), Run.Form.Size)
		Assert.Equal(0.6, Run.Form.Opacity, 2)
		Run.Form.mnuShrink.PerformClick()
		Assert.Equal(Size, Run.Form.Size)
		Assert.Equal(1.0, Run.Form.Opacity)
	End Sub

	<Fact>
	Public Sub HintsShowTheClipboardAndClearAndMaskThePasskeyBox()
		NewList()
		Run.Form.ClipBox.Text = "hint"
		' OnMouseHover is protected, so it is reached through reflection to raise a hover without
		' a mouse.
		GetType(Control).GetMethod("OnMouseHover", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Run.Form.ClipBox, {EventArgs.Empty})
		Assert.Equal("hint", Run.Form.ToolTip2.GetToolTip(Run.Form.ClipBox))
		GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Run.Form.KeyBox, {EventArgs.Empty})
		Assert.Equal("", Run.Form.KeyBox.Text)
		Assert.Equal("*"c, Run.Form.KeyBox.PasswordChar)
	End Sub
End Class
