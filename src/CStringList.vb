Option Strict Off
Option Explicit On

''' <summary>
''' 文字列の一覧。位置は 0 から数える。
''' </summary>
Friend Class CStringList
	''' <summary>
	''' Backing store for the list. Items keep the order they were added in, and duplicates and
	''' Nothing are accepted as they are.
	''' </summary>
	Private M_lstItems As New System.Collections.Generic.List(Of String)

	Public Sub Add(ByVal strItem As String)
		M_lstItems.Add(strItem)
	End Sub

	Public Sub Clear()
		M_lstItems.Clear()
	End Sub

	Public ReadOnly Property Count() As Integer
		Get
			Count = M_lstItems.Count
		End Get
	End Property

	'見つからなければ -1
	Public Function IndexOf(ByVal strItem As String) As Integer
		' List.IndexOf uses ordinal, case-sensitive string equality, so "a" does not match "A",
		' and with duplicates the first position is returned.
		IndexOf = M_lstItems.IndexOf(strItem)
	End Function

	Public Function Item(ByVal intIndex As Integer) As String
		' An index below 0, or equal to or above Count, throws ArgumentOutOfRangeException.
		Item = M_lstItems(intIndex)
	End Function
End Class
