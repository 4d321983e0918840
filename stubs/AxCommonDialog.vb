' Stand-in for the ActiveX common dialog control AxMSComDlg.AxCommonDialog (there is no COM here):
' only the members that AddItemForm sets and calls. Its open dialog is Windows Forms' own.
Namespace Global.AxMSComDlg

	Public Class AxCommonDialog
		Inherits Control
		Implements System.ComponentModel.ISupportInitialize

		Public Property OcxState As AxHost.State

		Public Property FileName As String = ""

		Public Sub New()
			Visible = False
		End Sub

		'Like the control's open dialog, it takes the name of a file that does not exist yet.
		Public Sub ShowOpen()
			Using Dialog As New OpenFileDialog
				Dialog.CheckFileExists = False
				Dialog.FileName = FileName
				If Dialog.ShowDialog() = DialogResult.OK Then FileName = Dialog.FileName
			End Using
		End Sub

		Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
		End Sub
	End Class

End Namespace
