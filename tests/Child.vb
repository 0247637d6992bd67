''' <summary>
''' For the tests of the jobs that end the program with End: run as a child process, it opens the
''' window, runs the actions named by its arguments (see Window.Run) with all output on standard
''' output, and prints "still running" if it gets to the end.
''' </summary>
Module Child
	Sub Main(ByVal args() As String)
		Dim window As New Window
		Console.SetOut(New StreamWriter(Console.OpenStandardOutput()) With {.AutoFlush = True})
		window.Run(args)
		Console.WriteLine("still running")
	End Sub
End Module
