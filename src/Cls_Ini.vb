Option Strict Off
Option Explicit On

''' <summary>
''' INI ファイルの読み書き。Read で Path のファイルを読み込み、Section の中のキーを取得・設定し、
''' Save で Path に書き出す。文字コードは読み書きとも Shift_JIS。
''' </summary>
Friend Class Cls_Ini
	''' <summary>
	''' Sections in the order they were first met, each holding its own ordered key table. Both
	''' levels compare names case-insensitively, so "[Main]" and "[MAIN]" merge into one section,
	''' and Save writes the spelling that was added first.
	''' </summary>
	Private M_colSections As New System.Collections.Specialized.OrderedDictionary(System.StringComparer.OrdinalIgnoreCase)

	Public Path As String
	Public Section As String

	Private Shared ReadOnly Property IniEncoding() As System.Text.Encoding
		Get
			IniEncoding = System.Text.Encoding.GetEncoding(932)
		End Get
	End Property

	'ファイルがなければ空のまま
	Public Sub Read()
		Dim strLine As String
		Dim intPos As Integer
		Dim colKeys As System.Collections.Specialized.OrderedDictionary = Nothing

		' Clearing first makes Read replace all contents. A missing file therefore leaves no
		' sections rather than the earlier ones.
		M_colSections.Clear()
		If Not System.IO.File.Exists(Path) Then Exit Sub
		For Each strLine In System.IO.File.ReadAllLines(Path, IniEncoding)
			strLine = Trim(strLine)
			' "[Alarm]" selects section "Alarm", and "[]" selects a section with an empty name.
			' Key lines before the first header are dropped, because colKeys is still Nothing.
			If strLine.StartsWith("[") And strLine.EndsWith("]") Then
				colKeys = GetKeys(Mid(strLine, 2, Len(strLine) - 2))
			ElseIf strLine <> "" And Not strLine.StartsWith(";") Then
				' The key must have at least one character before the first "=", so "=x" is
				' skipped. The value is everything after that "=": "a = b=c" stores key "a" with
				' value "b=c". A repeated key keeps its last value.
				intPos = InStr(strLine, "=")
				If intPos > 1 And Not colKeys Is Nothing Then
					colKeys(Trim(Left(strLine, intPos - 1))) = Trim(Mid(strLine, intPos + 1))
				End If
			End If
		Next
	End Sub

	Public Sub Save()
		Dim sbText As New System.Text.StringBuilder
		Dim strSection As String
		Dim strKey As String

		' Only sections and keys are written back, so comment and blank lines from the read file
		' are lost, and Path is overwritten.
		For Each strSection In M_colSections.Keys
			sbText.Append("[" & strSection & "]" & vbCrLf)
			For Each strKey In GetKeys(strSection).Keys
				sbText.Append(strKey & "=" & GetKeys(strSection)(strKey) & vbCrLf)
			Next
		Next
		System.IO.File.WriteAllText(Path, sbText.ToString(), IniEncoding)
	End Sub

	Private Function GetKeys(ByVal strSection As String) As System.Collections.Specialized.OrderedDictionary
		' A missing section is created here, so every caller of GetKeys adds the section as a side
		' effect.
		If Not M_colSections.Contains(strSection) Then
			M_colSections.Add(strSection, New System.Collections.Specialized.OrderedDictionary(System.StringComparer.OrdinalIgnoreCase))
		End If
		GetKeys = M_colSections(strSection)
	End Function

	'キーがなければ既定値
	Public Function GetString(ByVal strKey As String, ByVal strDefault As String) As String
		' Contains is tested before GetKeys so that a lookup never creates an empty section that
		' Save would then write.
		If M_colSections.Contains(Section) AndAlso GetKeys(Section).Contains(strKey) Then
			GetString = GetKeys(Section)(strKey)
		Else
			GetString = strDefault
		End If
	End Function

	'数値でなければ既定値
	Public Function GetInt(ByVal strKey As String, ByVal intDefault As Integer) As Integer
		Dim intValue As Integer
		' A missing key yields "", which fails to parse. "12.5" or "abc" also fails, so each of
		' these returns intDefault.
		If Integer.TryParse(GetString(strKey, ""), intValue) Then
			GetInt = intValue
		Else
			GetInt = intDefault
		End If
	End Function

	Public Function GetLong(ByVal strKey As String, ByVal lngDefault As Integer) As Integer
		' Both parameter and result are Integer, so this behaves exactly like GetInt.
		GetLong = GetInt(strKey, lngDefault)
	End Function

	'True/False か数値（0 以外は True）
	Public Function GetBool(ByVal strKey As String, ByVal blnDefault As Boolean) As Boolean
		Dim strValue As String = GetString(strKey, "")
		' Boolean.TryParse accepts "True" or "false" in any case, and on success GetBool already
		' holds the result. On failure it has set GetBool to False, which is replaced below.
		If Boolean.TryParse(strValue, GetBool) Then Exit Function
		If IsNumeric(strValue) Then
			' Numeric text is converted by CBool: "0" gives False, and "2" or "-1" gives True.
			GetBool = CBool(strValue)
		Else
			GetBool = blnDefault
		End If
	End Function

	Public Sub SetString(ByVal strKey As String, ByVal strValue As String)
		' Concatenating with "" stores "" when strValue is Nothing. GetKeys creates Section if it
		' is missing.
		GetKeys(Section)(strKey) = "" & strValue
	End Sub

	Public Sub SetInt(ByVal strKey As String, ByVal intValue As Integer)
		SetString(strKey, CStr(intValue))
	End Sub

	Public Sub SetLong(ByVal strKey As String, ByVal lngValue As Integer)
		SetInt(strKey, lngValue)
	End Sub

	Public Sub SetBool(ByVal strKey As String, ByVal blnValue As Boolean)
		' CStr gives "True" or "False", which GetBool reads back through Boolean.TryParse.
		SetString(strKey, CStr(blnValue))
	End Sub
End Class
