' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6),
' which is not to be had here: only the members that AddItemForm calls.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

	'A control array: each control set in it with SetIndex raises the array's Click,
	'with that control as sender, and GetIndex gives back its index.
	Public Class ControlArray
		Inherits System.ComponentModel.Component
		Implements System.ComponentModel.ISupportInitialize

		Private Indexes As New Dictionary(Of Object, Short)

		Public Event Click As EventHandler

		Public Sub New(ByVal Container As System.ComponentModel.IContainer)
			Container.Add(Me)
		End Sub

		Public Sub SetIndex(ByVal Item As Control, ByVal Index As Short)
			Indexes(Item) = Index
			AddHandler Item.Click, AddressOf Item_Click
		End Sub

		Public Function GetIndex(ByVal Item As Object) As Short
			If Indexes.ContainsKey(Item) Then Return Indexes(Item)
			Return -1
		End Function

		Private Sub Item_Click(ByVal sender As Object, ByVal e As EventArgs)
			RaiseEvent Click(sender, e)
		End Sub

		Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
		End Sub
	End Class

	Public Class ButtonArray
		Inherits ControlArray

		Public Sub New(ByVal Container As System.ComponentModel.IContainer)
			MyBase.New(Container)
		End Sub
	End Class

	Public Class ComboBoxArray
		Inherits ControlArray

		Public Sub New(ByVal Container As System.ComponentModel.IContainer)
			MyBase.New(Container)
		End Sub
	End Class

	Public Module Support
		Public Function GetItemString(ByVal List As ComboBox, ByVal Index As Integer) As String
			Return CStr(List.Items(Index))
		End Function

		Public Sub SetItemString(ByVal List As ComboBox, ByVal Index As Integer, ByVal Item As String)
			List.Items(Index) = Item
		End Sub
	End Module

End Namespace
