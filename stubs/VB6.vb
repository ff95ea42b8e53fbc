' Stand-in for the two members of the VB6 compatibility library that the form calls, a library
' that is not to be had here: it keeps an integer with each row of a list.
Option Strict Off
Option Explicit On

Namespace Microsoft.VisualBasic.Compatibility
	Public Module VB6
		Private ReadOnly ItemData As New Dictionary(Of Tuple(Of System.Windows.Forms.ListControl, Integer), Integer)

		Public Sub SetItemData(ByVal List As System.Windows.Forms.ListControl, ByVal Index As Integer, ByVal Value As Integer)
			ItemData(Tuple.Create(List, Index)) = Value
		End Sub

		Public Function GetItemData(ByVal List As System.Windows.Forms.ListControl, ByVal Index As Integer) As Integer
			Return ItemData(Tuple.Create(List, Index))
		End Function
	End Module
End Namespace
