' Runs Main as the program shows it, each test in a Windows folder of its own, all in one registry store of
' the tests' own; the stand-ins in stubs/ must be first on PATH and MONO_IOMAP=all set (see the README).
Public Class MainTests
	Implements IDisposable

	Shared ReadOnly Store As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
	ReadOnly WinDir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
	ReadOnly RunValues As String = Path.Combine(Store, "LocalMachine/software/microsoft/windows/currentversion/run/values.xml")

	Shared Sub New()
		Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Store)
		' As in the program, a fault in Main's handlers is not passed over.
		AddHandler Application.ThreadException, Sub(sender, e) Throw e.Exception
	End Sub

	Sub New()
		Environment.SetEnvironmentVariable("windir", WinDir)
	End Sub

	Sub Dispose() Implements IDisposable.Dispose
		Directory.Delete(WinDir, True)
	End Sub

	Function Shown() As WCBR.Main
		Shown = New WCBR.Main()
		Shown.Show()
	End Function

	Function Applied() As String
		Dim Recorded = Path.Combine(WinDir, "wcbr.width")
		Return If(File.Exists(Recorded), File.ReadAllText(Recorded).Trim(), "")
	End Function

	Sub Await(Done As Func(Of Boolean))
		For i = 1 To 100
			If Done() Then Return
			Threading.Thread.Sleep(100)
		Next
	End Sub

	<Fact>
	Sub ShowingWritesTheMissingHelperAndKeepsAnExistingOne()
		Using Form = Shown()
			Assert.Equal(WCBR.My.Resources.EXE32, File.ReadAllBytes(Path.Combine(WinDir, "wcbr.exe")))
		End Using
		File.WriteAllText(Path.Combine(WinDir, "wcbr.exe"), "existing")
		Using Form = Shown()
			Assert.Equal("existing", File.ReadAllText(Path.Combine(WinDir, "wcbr.exe")))
		End Using
	End Sub

	<Fact>
	Sub ShowingShowsTheStoredWidthElseTheDefault()
		My.Computer.Registry.LocalMachine.DeleteSubKeyTree("Software\WCBR", False)
		Using Form = Shown()
			Assert.Equal(2.333D, Form.nudWidth.Value)
		End Using
		My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\WCBR", "", 7.25D)
		Using Form = Shown()
			Assert.Equal(7.25D, Form.nudWidth.Value)
		End Using
	End Sub

	<Fact>
	Sub ChangeStoresAndAppliesTheWidth()
		Dim WD = WinDir & "\"
		Using Form = Shown()
			Form.nudWidth.Value = 4.5D
			Form.clChange.PerformClick()
			Await(Function() Applied() <> "")
		End Using
		Assert.Equal("4.5", Applied())
		Assert.Equal("WScript.CreateObject(""WScript.Shell"").Run ""cmd /c echo 4.5 | " & WD & "wcbr.exe"",0", File.ReadAllText(WD & "wcbr.vbs"))
		Assert.Equal("4.5", My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\WCBR", "", Nothing))
		Assert.Equal(WD & "wcbr.vbs", My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run", "WCBR", Nothing))
	End Sub

	<Fact>
	Sub RestoreRemovesTheStoredWidthAndAppliesTheDefault()
		Using Form = Shown()
			Form.nudWidth.Value = 6D
			Form.clChange.PerformClick()
			' Waits for the helper and for this process to write the Run entry to the store, where REG deletes it.
			Await(Function() Applied() = "6" AndAlso File.Exists(RunValues) AndAlso File.ReadAllText(RunValues).Contains(WinDir & "\wcbr.vbs"))
			Form.clRestore.PerformClick()
			Assert.Equal(2.333D, Form.nudWidth.Value)
		End Using
		Assert.Equal("2.333333", Applied())
		Assert.Null(My.Computer.Registry.LocalMachine.OpenSubKey("Software\WCBR"))
		Assert.DoesNotContain("name=""WCBR""", File.ReadAllText(RunValues))
	End Sub
End Class
