''' <summary>
''' For the tests of the jobs that end the program with End: run as a child process, it opens the
''' window, then for each argument fills a box ("Name=Text") or clicks a button ("Name"), all
''' printed to standard output, and prints "still running" if it gets to the end.
''' </summary>
Module Child
	Sub Main(ByVal args() As String)
		Dim window As New Window
		Console.SetOut(New StreamWriter(Console.OpenStandardOutput()) With {.AutoFlush = True})
		For Each action As String In args
			If InStr(action, "=") <> 0 Then
				window.Fill(Split(action, "=")(0), Split(action, "=")(1))
			Else
				window.Click(action)
			End If
		Next
		Console.WriteLine("still running")
	End Sub
End Module
