'Drives AddItemForm as a user would: shows it, gives the passkey when it waits for one, and
'answers each message (OK, or Yes) and the open dialog (pw.dat), noting their captions.
Friend Class Driver
	Inherits Timer

	Public Form As New AddItemForm
	Public Captions As New List(Of String)
	Private Keys As New Queue(Of String)
	Private Shared Cancel As Boolean

	'A new working folder holding C:/program files, where XPass.txt names Remembered, if given
	Public Shared Sub NewFolder(Optional ByVal Remembered As String = Nothing)
		Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
		IO.Directory.CreateDirectory("C:/program files")
		If Remembered IsNot Nothing Then IO.File.WriteAllText("C:/program files/XPass.txt", Remembered & vbCrLf)
	End Sub

	Public Sub New()
		Interval = 50
		Start()
		Form.Show()
	End Sub

	'Types and accepts the first key once the form waits for it, each next one after a wrong one
	Public Sub Give(ByVal ParamArray Keys As String())
		Me.Keys = New Queue(Of String)(Keys)
		Form.BeginInvoke(New MethodInvoker(AddressOf NextKey))
		Do While Me.Keys.Count > 0
			Application.DoEvents()
		Loop
	End Sub

	Private Sub NextKey()
		Form.KeyBox.Text = Keys.Dequeue()
		Form.AcceptPasskey.PerformClick()
	End Sub

	Public Sub Add(ByVal ParamArray Names As String())
		Form.LoggedOnChk.CheckState = CheckState.Unchecked
		For Each Name In Names
			Form.ComBox1_0.Text = Name
			Form.ComBox1_1.Text = Name & " user"
			Form.ComBox1_2.Text = Name & " pw"
			Form.ComBox1_3.Text = Name & " note"
			Form.AddItem.PerformClick()
		Next
	End Sub

	Public Function Rows() As String()
		Dim Boxes = {Form.ComBox1_0, Form.ComBox1_1, Form.ComBox1_2, Form.ComBox1_3}
		Return Enumerable.Range(0, Form.ComBox1_0.Items.Count).Select(Function(Row) String.Join("|", Boxes.Select(Function(Box) CStr(Box.Items(Row))))).ToArray()
	End Function

	Protected Overrides Sub OnTick(ByVal e As EventArgs)
		For Each Open As Form In Application.OpenForms
			If Not TypeOf Open Is AddItemForm AndAlso Open.Visible Then
				Captions.Add(Open.Text)
				If TypeOf Open.ActiveControl Is ComboBox Then Open.ActiveControl.Text = "pw.dat"
				If Cancel Then Open.CancelButton.PerformClick() Else Open.AcceptButton.PerformClick()
				Exit Sub
			End If
		Next
		If Keys.Count > 0 AndAlso Captions.LastOrDefault() = "Wrong passkey" Then NextKey()
	End Sub

	'The program in a child process, as Quit ends it. Args: the passkey; a new passkey or "";
	'"nosave" to tick Do Not Save; the rows to add. No Args: cancel the open dialog
	Public Shared Sub Main(ByVal Args As String())
		Cancel = (Args.Length = 0)
		Dim Run As New Driver()
		Run.Give(Args(0))
		Run.Add(Args.Skip(3).ToArray())
		If Args(1) <> "" Then
			Run.Form.KeyBox.Text = Args(1)
			Run.Form.mnuChange.PerformClick()
		End If
		Run.Form.chkDoNotSave.Checked = (Args(2) = "nosave")
		Run.Form.StopBtn.PerformClick()
	End Sub
End Class
