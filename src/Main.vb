''' <summary>
''' Installs an embedded helper executable into the Windows folder and sends it a width chosen on
''' the form. Change writes that width into a hidden startup script and runs it now. Restore clears
''' the saved width and the startup entry, then sends 2.333333.
''' </summary>
Public Class Main
	''' <summary>
	''' Ends with a backslash, so file names are appended directly.
	''' </summary>
	Dim WD As String = Environ("windir") & "\"

	Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		If Not My.Computer.FileSystem.FileExists(WD & "wcbr.exe") Then
			' A SysWOW64 folder is taken as the sign of a 64-bit system.
			If My.Computer.FileSystem.DirectoryExists(WD & "\SysWOW64") Then
				My.Computer.FileSystem.WriteAllBytes(WD & "wcbr.exe", My.Resources.EXE64, False)
			Else
				My.Computer.FileSystem.WriteAllBytes(WD & "wcbr.exe", My.Resources.EXE32, False)
			End If
		End If

		Dim Value = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\WCBR", "", 0)
		' The default of 0 means no width has been saved, so the form's starting value stays.
		If Not Value = 0 Then nudWidth.Value = Value
	End Sub

	Private Sub clChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clChange.Click
		' Run's 0 hides the cmd window; the width, for example 2.5, is echoed into wcbr.exe's
		' standard input.
		My.Computer.FileSystem.WriteAllText(WD & "wcbr.vbs", String.Format("WScript.CreateObject(""WScript.Shell"").Run ""cmd /c echo {0} | {1}wcbr.exe"",0", nudWidth.Value, WD), False, System.Text.Encoding.ASCII) ' 非 ascii 编码写入可执行vb脚本会报错
		My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\WCBR", "", nudWidth.Value)
		My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run", "WCBR", WD & "wcbr.vbs")
		Shell("wscript " & WD & "wcbr.vbs")
	End Sub

	Private Sub clRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clRestore.Click
		My.Computer.Registry.LocalMachine.DeleteSubKey("Software\WCBR", False)
		Shell("REG DELETE HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run /V WCBR /F", AppWinStyle.Hide, True)
		nudWidth.Value = 2.333
		' The control shows 2.333 while the full 2.333333 is piped.
		Shell(String.Format("cmd /c echo 2.333333 | {0}wcbr", WD), AppWinStyle.Hide, True)
	End Sub

	Private Sub lllDev_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lllDev.LinkClicked
		Process.Start("http://www.closebutton-tools.example/")
	End Sub
End Class
