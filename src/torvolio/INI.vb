' Saves and restores strings and the state of Windows Forms controls in INI files, working through
' the Win32 private-profile functions or, when kernel32 cannot be loaded, the
' WindowsApi.PrivateProfile methods with the same arguments. IniSetString escapes line breaks and
' a trailing space into marker words before writing, and IniGetString turns them back, so every
' value fits on one INI line. The control routines walk a container's whole control tree through
' AllControls and use each control's name, minus underscores, as the key. Saving and loading must
' use the same file and section for the keys to match.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports ClosedXML
Imports System.Linq
Imports System.Web.HttpUtility
Imports System.Web
Imports System.Reflection

Namespace torvolio
	Public Class INI

		''' <summary>
		''' A single NUL character, written as the value by IniDeleteStringByKey.
		''' </summary>
		Private Const vbNullStringChr As String = ChrW(0)

		'INI ETI
		'https://zetcode.com/vb/ini/
		'https://mcmap.net/q/11444/-how-to-save-the-inifile-in-appdata-folder-vb-net-combined-string

		'====================================INI=====================================
		'https://docs.microsoft.com/en-us/windows/win32/api/winbase/nf-winbase-writeprivateprofilestringw?redirectedfrom=MSDN
		<DllImport("kernel32.dll", EntryPoint:="WritePrivateProfileStringW", CharSet:=CharSet.Unicode, SetLastError:=True)>
		Private Shared Function WritePrivateProfileStringW(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, _
																													 ByVal lpFileName As String) As Integer
		End Function

		'http://www.pinvoke.net/default.aspx/kernel32.GetPrivateProfileString
		<DllImport("kernel32.dll", EntryPoint:="GetPrivateProfileStringW", CharSet:=CharSet.Unicode, SetLastError:=True)>
		Private Shared Function GetPrivateProfileStringW(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, _
																												 ByVal lpFileName As String) As Integer
		End Function

		' Where kernel32 is absent (Mono), the profile API's stand-in in stubs/WindowsApi does the work.
		Public Shared Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
			' The kernel32 call is tried first, and only a missing DLL or entry point switches to
			' the WindowsApi method, so any other exception still reaches the caller.
			Try
				Return WritePrivateProfileStringW(lpAppName, lpKeyName, lpString, lpFileName)
			Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
				Return WindowsApi.PrivateProfile.WritePrivateProfileString(lpAppName, lpKeyName, lpString, lpFileName)
			End Try
		End Function

		''' <summary>
		''' The return value is the number of characters copied into lpReturnedString, not counting
		''' the terminator, and callers use it as the valid length of the buffer.
		''' </summary>
		Public Shared Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
			Try
				Return GetPrivateProfileStringW(lpAppName, lpKeyName, lpDefault, lpReturnedString, nSize, lpFileName)
			Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
				Return WindowsApi.PrivateProfile.GetPrivateProfileString(lpAppName, lpKeyName, lpDefault, lpReturnedString, nSize, lpFileName)
			End Try
		End Function

		''' <summary>
		''' Returns True when the profile write reports success; with On Error Resume Next, a failed
		''' call leaves the result False.
		''' </summary>
		Public Shared Function IniSetString(ByVal IniFileName As String, ByVal Section As String, ByVal Key As String, ByVal Stroka As String, Optional ByVal ZamenaProbelKonec As Boolean = True) As Boolean
			' Errors are not raised; the result is False when the write failed.
			On Error Resume Next
			' Null or empty input is written as an empty value with no escaping, so the key still
			' exists and is empty.
			If String.IsNullOrEmpty(Stroka) Then
				IniSetString = WritePrivateProfileString(Section, Key, String.Empty, IniFileName) <> 0
				Exit Function
			End If
			If Stroka.Contains(vbNewLine) Then
				' Line breaks become the marker ETOINTER, because a profile value has to stay on
				' one line.
				Stroka = Stroka.Replace(vbNewLine, "ETOINTER")
			End If
			If ZamenaProbelKonec AndAlso Stroka.EndsWith(" ") Then
				' Only the last space is replaced, because the profile API trims trailing spaces;
				' for example "ab  " is stored as "ab ETOPROBEL" and read back as "ab  ".
				Stroka = Stroka.Substring(0, Stroka.Length - 1) & "ETOPROBEL"
			End If
			IniSetString = WritePrivateProfileString(Section, Key, Stroka, IniFileName) <> 0
		End Function

		''' <summary>
		''' Undoes the escaping done by IniSetString; the buffer holds 4096 characters, so a longer
		''' value comes back cut short.
		''' </summary>
		Public Shared Function IniGetString(ByVal IniFileName As String,
																				ByVal Section As String,
																				ByVal Key As String,
																				ByVal StrDefault As String) As String
			On Error Resume Next
			Dim RetVal As New StringBuilder(4096)
			Dim Length As Integer = GetPrivateProfileString(Section, Key, StrDefault, RetVal, RetVal.Capacity, IniFileName)
			' A length of zero covers both a missing key and an empty stored value, and in both
			' cases the caller's default is returned.
			If Length = 0 Then Return StrDefault
			Dim rv As String = RetVal.ToString(0, Length)
			' Markers are replaced wherever they appear, so text that really contains ETOINTER or
			' ETOPROBEL also changes when it is read.
			If rv.Contains("ETOINTER") Then
				rv = rv.Replace("ETOINTER", vbNewLine)
			End If
			If rv.Contains("ETOPROBEL") Then
				rv = rv.Replace("ETOPROBEL", " ")
			End If
			Return rv
		End Function

		Public Shared Sub IniDeleteSection(ByVal IniFileName As String, ByVal Section As String)
			' Passing Nothing as the key makes the profile API remove the whole section; the
			' existence checks skip the call when there is nothing to delete.
			If File.Exists(IniFileName) AndAlso IniSectionExists(IniFileName, Section) Then WritePrivateProfileString(Section, Nothing, Nothing, IniFileName)
		End Sub

		Public Shared Function IniSectionExists(ByVal IniFileName As String, ByVal Section As String) As Boolean
			Dim R As New StringBuilder(32768)
			' With a Nothing key, the API fills the buffer with the section's key names, so a
			' section that exists but holds no keys gives zero and counts as absent.
			Dim Length As Integer = GetPrivateProfileString(Section, Nothing, String.Empty, R, R.Capacity, IniFileName)
			Return Length > 0
		End Function

		'удаление строки по ключю
		Private Sub IniDeleteStringByKey(ByVal IniFileName As String, ByVal Section As String, ByVal Key As String)
			On Error Resume Next
			' Writes the NUL constant as the value for the key; errors are suppressed.
			WritePrivateProfileString(Section, Key, vbNullStringChr, IniFileName)
		End Sub
		'=============================================================================

		'создание файла в кодировке Unicode
		Public Shared Function IniSozdatFileUnicode(ByVal IniFileName As String) As Boolean
			On Error Resume Next
			'если файла нет, то создать
			If Not File.Exists(IniFileName) Then File.WriteAllText(IniFileName, String.Empty, System.Text.Encoding.Unicode)
			' The result reports whether the file exists afterwards, whether it was already there
			' or was just created.
			Return File.Exists(IniFileName)
		End Function

		Public Shared Function IniCreateFolderAPPDATAIniProgramm(ByVal NamePapkaINISaveOpen As String) As String
			On Error Resume Next
			' Clearing Err first means the later check only sees errors from the folder creation
			' below.
			Err.Clear()
			'create папку в папке APPDATA (C:\Users\...\AppData\Roaming\...)
			Dim appData As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), NamePapkaINISaveOpen)

			' Create folders if not exists
			If Not Directory.Exists(appData) Then Directory.CreateDirectory(appData)

			If Err.Number <> 0 Then
				TopMostMessageBox.Show("Error create INI file AppData", ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
			End If

			' The path is returned even when creating the folder failed, after the message box has
			' been shown.
			Return appData
		End Function

		Public Shared Sub IniSaveAllControlParam(ByVal Ctrl As Control, ByVal IniFileName As String, ByVal Section As String)
			On Error Resume Next
			'проверка наличия INI файла
			If Not Unicode.UnicodeNaitiFail(IniFileName) Then Unicode.UnicodeSozdatFile(IniFileName)
			IniSetControlParam(Ctrl, IniFileName, Section)
		End Sub

		''' <summary>
		''' Each supported control type gets its own pass over the full control tree; controls whose
		''' name is empty once underscores are removed are skipped.
		''' </summary>
		Private Shared Sub IniSetControlParam(ByVal Ctrl As Control, ByVal IniFileName As String, ByVal Section As String)
			On Error Resume Next
			For Each CBox As ComboBox In AllControls(Ctrl).OfType(Of ComboBox)()
				Dim KeyStr As String = CBox.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				IniSetString(IniFileName, Section, KeyStr, CBox.Text)
			Next

			For Each TBox As TextBox In AllControls(Ctrl).OfType(Of TextBox)()
				Dim KeyStr As String = TBox.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				IniSetString(IniFileName, Section, KeyStr, TBox.Text)
			Next

			For Each RButton As RadioButton In AllControls(Ctrl).OfType(Of RadioButton)()
				Dim KeyStr As String = RButton.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				' Booleans are stored as CStr text, which IniGetControlParam reads back with
				' CBool.
				IniSetString(IniFileName, Section, KeyStr, CStr(RButton.Checked))
			Next

			For Each CheckBoxx As CheckBox In AllControls(Ctrl).OfType(Of CheckBox)()
				Dim KeyStr As String = CheckBoxx.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				IniSetString(IniFileName, Section, KeyStr, CStr(CheckBoxx.Checked))
			Next

			For Each CheckedListBoxx As CheckedListBox In AllControls(Ctrl).OfType(Of CheckedListBox)()
				Dim KeyStr As String = CheckedListBoxx.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				' Each item gets its own key made of the control key and the item index, for
				' example "lst_Files" item 2 gives "lstFiles2"; the list items must be loaded
				' before saving and restoring so the indexes match.
				For CCountItem As Integer = 0 To CheckedListBoxx.Items.Count - 1
					IniSetString(IniFileName, Section, KeyStr & CStr(CCountItem), CStr(CheckedListBoxx.GetItemChecked(CCountItem)))
				Next
			Next

			For Each NumUpDownn As NumericUpDown In AllControls(Ctrl).OfType(Of NumericUpDown)()
				Dim KeyStr As String = NumUpDownn.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				IniSetString(IniFileName, Section, KeyStr, CStr(NumUpDownn.Value))
			Next
		End Sub

		''' <summary>
		''' Errors are suppressed, so a bad stored value leaves that control unchanged and the loop
		''' goes on with the next one.
		''' </summary>
		Public Shared Sub IniGetAllControlParam(ByVal Ctrl As Control, ByVal IniFileName As String, ByVal Section As String)
			On Error Resume Next
			IniGetControlParam(Ctrl, IniFileName, Section)
		End Sub

		Private Shared Sub IniGetControlParam(ByVal Ctrl As Control, ByVal IniFileName As String, ByVal Section As String)
			On Error Resume Next
			For Each RButton As RadioButton In AllControls(Ctrl).OfType(Of RadioButton)()
				Dim KeyStr As String = Replace(RButton.Name, "_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				' Names such as "Radio_Mode" are also looked up under "OptionMode"; that value is
				' applied first and the new key "RadioMode" is read second, so the new key wins
				' when both exist.
				Dim KeyStrOld As String = RButton.Name.Replace("Radio_", "Option")
				'старые сохраняаем для обратной совместимости
				RButton.Checked = CBool(IniGetString(IniFileName, Section, KeyStrOld, CStr(RButton.Checked)))
				RButton.Checked = CBool(IniGetString(IniFileName, Section, KeyStr, CStr(RButton.Checked)))
			Next

			For Each CheckBoxx As CheckBox In AllControls(Ctrl).OfType(Of CheckBox)()
				Dim KeyStr As String = CheckBoxx.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				CheckBoxx.Checked = CBool(IniGetString(IniFileName, Section, KeyStr, CStr(CheckBoxx.Checked)))
			Next

			For Each CheckedListBoxx As CheckedListBox In AllControls(Ctrl).OfType(Of CheckedListBox)()
				Dim KeyStr As String = CheckedListBoxx.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				For CCountItem As Integer = 0 To CheckedListBoxx.Items.Count - 1
					CheckedListBoxx.SetItemChecked(CCountItem, CBool(IniGetString(IniFileName, Section, KeyStr & CStr(CCountItem), CStr(CheckedListBoxx.GetItemChecked(CCountItem)))))
				Next
			Next

			For Each NumUpDownn As NumericUpDown In AllControls(Ctrl).OfType(Of NumericUpDown)()
				Dim KeyStr As String = NumUpDownn.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				' A value outside the control's Minimum and Maximum raises an error, which On
				' Error Resume Next skips, so the control keeps its old value.
				NumUpDownn.Value = CDec(IniGetString(IniFileName, Section, KeyStr, CStr(NumUpDownn.Value)))
			Next

			For Each CBox As ComboBox In AllControls(Ctrl).OfType(Of ComboBox)()
				Dim KeyStr As String = CBox.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				CBox.Text = IniGetString(IniFileName, Section, KeyStr, CBox.Text)
			Next

			For Each TBox As TextBox In AllControls(Ctrl).OfType(Of TextBox)()
				Dim KeyStr As String = TBox.Name.Replace("_", "")
				If String.IsNullOrEmpty(KeyStr) Then Continue For
				TBox.Text = IniGetString(IniFileName, Section, KeyStr, TBox.Text)
			Next
		End Sub

	End Class

	Module INIModul

		''' <summary>
		''' Returns every descendant of Container, depth first, with each parent listed before its
		''' children; Container itself is not included.
		''' </summary>
		Public Function AllControls(ByVal Container As Control) As IEnumerable(Of Control)
			Dim output As New List(Of Control)
			AddChildControls(output, Container)
			Return output
		End Function

		Private Sub AddChildControls(ByVal List As List(Of Control), ByVal container As Control)
			For Each ctrl As Control In container.Controls
				List.Add(ctrl)
				If ctrl.Controls.Count > 0 Then AddChildControls(List, ctrl)
			Next
		End Sub
	End Module

End Namespace
